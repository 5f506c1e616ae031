' Holds one flat record of string properties: contact blocks for a policyholder and an owner, the
' chosen cover, counts, premiums and prices in two parallel sets, details of a first animal,
' notes, an IBAN and start and end dates. Most members are auto-properties, while the last six
' wrap explicit private backing fields. Those six add no logic, so they behave the same as the
' rest. Nothing is validated or converted, and every value starts as Nothing.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaRCPerros
    Public Property TomadorCIF As String
    Public Property TomadorNombre As String
    Public Property TomadorApellidos As String
    Public Property TomadorTelefono As String
    Public Property TomadorEmail As String
    Public Property TomadorDomicilio As String
    Public Property TomadorCodigoPostal As String
    ''' <summary>
    ''' Declared with a lower-case t, but VB resolves names without regard to case, so VB callers
    ''' may also write TomadorPoblacion.
    ''' </summary>
    Public Property tomadorPoblacion As String
    Public Property TomadorProvincia As String
    Public Property TomadorCodigoMunicipio As String
    ''' <summary>
    ''' The Propietario block repeats the Tomador fields one for one, so a second person's details
    ''' can be held apart from the first.
    ''' </summary>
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
    Public Property CoberturaElegida As String
    ''' <summary>
    ''' Counts, premiums and prices are strings too, so no arithmetic happens here, and a caller
    ''' must parse them before computing any totals.
    ''' </summary>
    Public Property PrecioCobertura As String
    Public Property NumeroPerrosPeligrosos As String
    Public Property NumeroPerrosNoPeligrosos As String
    Public Property PrimaPerroPeligrosos As String
    Public Property PrimaPerrosNoPeligrosos As String
    Public Property PrecioPerrosPeligrosos As String
    Public Property PrecioPerrosNoPeligrosos As String
    Public Property PrimeroRaza As String
    Public Property PrimeroMicrochip As String
    Public Property PrimeroNombre As String
    Public Property PrimeroFechaNacimiento As String
    Public Property Observaciones As String
    Public Property IBAN As String
    Public Property FechaEfecto As String
    Public Property FechaVencimiento As String
    Public Property TipoPerro As String

    ''' <summary>
    ''' Works the same way as an auto-property: the getter returns whatever was last assigned, or
    ''' Nothing if nothing was assigned.
    ''' </summary>
    Public Property Op1P As String
        Get
            Return _Op1P
        End Get
        Set(value As String)
            _Op1P = value
        End Set
    End Property
    ''' <summary>
    ''' Each backing field is read and written only by its own property's getter and setter.
    ''' </summary>
    Private _Op1P As String

    Public Property Op2P As String
        Get
            Return _Op2P
        End Get
        Set(value As String)
            _Op2P = value
        End Set
    End Property
    Private _Op2P As String

    Public Property Op3P As String
        Get
            Return _Op3P
        End Get
        Set(value As String)
            _Op3P = value
        End Set
    End Property
    Private _Op3P As String

    Public Property Op1NP As String
        Get
            Return _Op1NP
        End Get
        Set(value As String)
            _Op1NP = value
        End Set
    End Property
    Private _Op1NP As String

    Public Property Op2NP As String
        Get
            Return _Op2NP
        End Get
        Set(value As String)
            _Op2NP = value
        End Set
    End Property
    Private _Op2NP As String

    Public Property Op3NP As String
        Get
            Return _Op3NP
        End Get
        Set(value As String)
            _Op3NP = value
        End Set
    End Property
    Private _Op3NP As String


End Class
End Namespace
