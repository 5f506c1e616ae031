' Three unrelated classes, each a flat set of auto-implemented String properties with no methods,
' constructors or validation. A caller fills an instance and reads the same values back. Every
' property is Nothing until it is assigned.
Namespace CombinacionCorrespondencia
    ''' <summary>
    ''' Contact fields, policy dates, registration, account, coverage and premium are all kept as
    ''' text.
    ''' </summary>
    Public Class CombinacionCorrespondenciaRCMaquinariaAgricola

        Public Property AseguradoCIF As String
        Public Property AseguradoNombre As String
        Public Property AseguradoApellidos As String
        Public Property AseguradoDireccion As String
        Public Property AseguradoCodigoPostal As String
        Public Property AseguradoTelefono1 As String
        Public Property AseguradoTelefono2 As String
        Public Property AseguradoCorreo As String
        Public Property aseguradoPoblacion As String
        ''' <summary>
        ''' Dates are plain strings, so nothing is parsed or range-checked here. Whatever format the
        ''' caller writes is kept unchanged.
        ''' </summary>
        Public Property FechaEfecto As String
        Public Property FechaVencimiento As String
        Public Property Matricula As String
        Public Property IBAN As String
        Public Property Cobertura As String
        Public Property Elegida As String
        ''' <summary>
        ''' The premium is text too, so this class never sums or rounds it.
        ''' </summary>
        Public Property PrimaTotal As String

    End Class

    ''' <summary>
    ''' The blank line only separates the header and policy fields from the registration and person
    ''' fields.
    ''' </summary>
    Public Class CombinacionCorrespondenciaCertificadoTractores

        Public Property fechaCabecera As String
        Public Property NumeroPoliza As String
        Public Property Mediador As String
        Public Property vehiculoAsegurado As String
        Public Property plazasAseguradas As String

        Public Property matricula As String
        Public Property tomadorDeLaPoliza As String
        Public Property propietarioDelVehiculo As String
        Public Property conductor As String
        ''' <summary>
        ''' Each of these holds a combined value in one string, not separate parts.
        ''' </summary>
        Public Property diayHora As String
        Public Property lugaryFecha As String

    End Class

    ''' <summary>
    ''' Fields are grouped by the Tomador, Propietario and Conductor prefixes, then vehicle and
    ''' policy data.
    ''' </summary>
    Public Class CombinacionCorrespondenciaPresupuestoTractores

        Public Property TomadorCIF As String
        Public Property TomadorNombre As String
        Public Property TomadorApellidos As String
        Public Property TomadorTelefono As String
        Public Property TomadorDomicilio As String
        Public Property TomadorCodigoPostal As String
        Public Property tomadorPoblacion As String
        Public Property TomadorProvincia As String
        Public Property TomadorCodigoMunicipio As String

        Public Property PropietarioCIF As String
        Public Property PropietarioNombre As String
        Public Property PropietarioApellidos As String

        Public Property ConductorCIF As String
        Public Property ConductorNombre As String
        Public Property ConductorApellidos As String
        Public Property ConductorFechaPermisoConducir As String

        Public Property Matricula As String
        Public Property Marca As String
        Public Property Modelo As String
        Public Property FechaMatriculacion As String
        Public Property Peso As String
        ''' <summary>
        ''' Weight and price are strings, so any numeric formatting is left to whoever sets them.
        ''' </summary>
        Public Property Precio As String
        Public Property IBAN As String
        Public Property FechaEfecto As String
        Public Property FechaVencimiento As String


    End Class

End Namespace
