' Holds a flat record of string values for policyholder, owner, risk, date, account and coverage
' fields; with no methods or validation, every property starts as Nothing until a caller sets it.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaRCCotosCazaCaser

    ''' <summary>
    ''' Numeric-looking values like this are stored as text, so nothing parses or range-checks them
    ''' here.
    ''' </summary>
    Public Property NumeroHectareas As String
    Public Property OpcionA As String
    Public Property OpcionB As String
    Public Property OpcionC As String

    Public Property TomadorCIF As String

    Public Property TomadorNombre As String
    Public Property TomadorApellidos As String
    Public Property TomadorTelefono As String
    Public Property TomadorDomicilio As String
    Public Property TomadorCodigoPostal As String
    Public Property tomadorPoblacion As String

    Public Property PropietarioCIF As String

    Public Property PropietarioNombre As String
    Public Property PropietarioApellidos As String
    Public Property PropietarioTelefono As String
    Public Property PropietarioDomicilio As String
    Public Property PropietarioCodigoPostal As String
    Public Property PropietarioPoblacion As String

    Public Property RiesgoSituacion As String
    Public Property RiesgoCodigoPostal As String
    Public Property RiesgoPoblacion As String
    Public Property RiesgoActividad As String
    Public Property RiesgoEpigrafe As String
    Public Property RiesgoDescripcion As String


    Public Property AclaracionesDeLaActividad As String
    Public Property Observaciones As String


    ''' <summary>
    ''' Dates are plain strings with no enforced format and no ordering check against
    ''' FechaVencimiento.
    ''' </summary>
    Public Property FechaEfecto As String

    Public Property IBAN As String

    Public Property CodigoMediador As String

    Public Property RamoModalidad As String

    ''' <summary>
    ''' Nothing ties the chosen option or its total to OpcionA, OpcionB or OpcionC.
    ''' </summary>
    Public Property OpcionElegida As String

    Public Property TotalOpcionElegida As String

    Public Property LimitePorSiniestro As String


    Public Property TomadorProvincia As String
    Public Property PropietarioProvincia As String
    Public Property RiesgoProvincia As String

    Public Property FechaVencimiento As String

    ''' <summary>
    ''' These four account parts are stored apart from IBAN, and neither is derived from the other.
    ''' </summary>
    Public Property Entidad As String

    Public Property Oficina As String

    Public Property DC As String

    Public Property NumCuenta As String

    Public Property NombreEntidad As String

End Class
End Namespace
