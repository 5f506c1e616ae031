' Carries the values for one policy record as auto-implemented String properties: a Tomador block,
' a Propietario block with the same ten fields, CapitalElegido, Observaciones, IBAN and two dates.
' With no constructor, method or validation, callers may set properties in any order, and each
' stays Nothing until assigned.
Namespace CombinacionCorrespondencia
    Public Class CombinacionCorrespondenciaAccidentesIndividualesAXA

        Public Property TomadorCIF As String
        Public Property TomadorNombre As String
        Public Property TomadorApellidos As String
        Public Property TomadorTelefono As String
        Public Property TomadorEmail As String
        Public Property TomadorDomicilio As String
        Public Property TomadorCodigoPostal As String
        Public Property tomadorPoblacion As String
        Public Property TomadorProvincia As String
        Public Property TomadorCodigoMunicipio As String

        Public Property PropietarioCIF As String
        Public Property PropietarioNombre As String
        Public Property PropietarioApellidos As String
        Public Property PropietarioTelefono As String
        Public Property PropietarioEmail As String
        Public Property PropietarioDomicilio As String
        Public Property PropietarioCodigoPostal As String
        Public Property PropietarioPoblacion As String
        Public Property PropietarioProvincia As String
        Public Property PropietarioCodigoMunicipio As String

        Public Property CapitalElegido As String

        Public Property Observaciones As String

        'LIBRE

        Public Property IBAN As String
        ''' <summary>
        ''' Both dates are plain text, so this class checks neither their format nor whether
        ''' FechaEfecto comes before FechaVencimiento.
        ''' </summary>
        Public Property FechaEfecto As String
        Public Property FechaVencimiento As String


    End Class

End Namespace
