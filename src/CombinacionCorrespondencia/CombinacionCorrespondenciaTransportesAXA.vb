' Holds the same ten Tomador fields as the accident class, then MatriculaRemolque, CalidadTomador,
' MedioTransporte, CapitalElegido, IBAN and two dates, all as unvalidated String auto-properties.
Namespace CombinacionCorrespondencia
    Public Class CombinacionCorrespondenciaTransportesAXA

        Public Property TomadorCIF As String
        Public Property TomadorNombre As String
        Public Property TomadorApellidos As String
        Public Property TomadorTelefono As String
        Public Property TomadorEmail As String
        Public Property TomadorDomicilio As String
        Public Property TomadorCodigoPostal As String
        ''' <summary>
        ''' Visual Basic ignores case in member names, so callers may write TomadorPoblacion, but
        ''' reflection sees the lowercase spelling.
        ''' </summary>
        Public Property tomadorPoblacion As String
        Public Property TomadorProvincia As String
        Public Property TomadorCodigoMunicipio As String

        Public Property MatriculaRemolque As String

        Public Property CalidadTomador As String
        Public Property MedioTransporte As String


        Public Property CapitalElegido As String


        'LIBRE

        Public Property IBAN As String
        Public Property FechaEfecto As String
        Public Property FechaVencimiento As String

    End Class

End Namespace
