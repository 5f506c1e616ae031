''' <summary>
''' Models one insurance policy row with its list of insured people, plus a reduced copy and the
''' per-person record. Tomador on PolizaEIAC_Seltefen is not stored: it is read from the Asegurados
''' list on every access. PolizaEIAC_Seltefen_Reducida copies a subset of a policy's values once, in
''' its constructor, and renames Mensaje to MensajeError. AseguradoEIAC_Seltefen carries independent
''' role flags, and Tomador looks at EsTomador among them.
''' </summary>
Public Class PolizaEIAC_Seltefen

    Public Property Corregible As Boolean

    Public Property Correcto As Boolean


    Public Property idModelo As String

    Public Property idSubAgente As Integer?

    Public Property idFicheroCia As Integer

    Public Property idAgente As Integer


    Public Property idPoliza As Integer?

    Public Property NumeroPoliza As String

    Public Property Mensaje As String

    Public Property idRamo As Integer

    Public Property idRamoDGSCia As Integer


    Public Property Ramo As String

    Public Property idCompania As Integer

    Public Property CodigoCIA As String
    Public Property Compañia As String

    Public Property FechaEmision As DateTime

    Public Property FechaEfecto As DateTime

    Public Property FechaVencimiento As DateTime

    ''' <summary>
    ''' Unlike the other dates this one is nullable, so a policy can have no cancellation date at
    ''' all.
    ''' </summary>
    Public Property FechaAnulacion As DateTime?

    Public Property BienAsegurado As String

    Public Property idTipoCobro As Integer

    Public Property idTipoPago As Integer

    Public Property idDuracion As Integer

    Public Property CausaAnulacion As String
    Public Property Coberturas As String
    Public Property FormaPago As String
    Public Property IBAN As String

    ''' <summary>
    ''' The list starts empty, so Tomador on a freshly created policy returns an empty string
    ''' instead of failing.
    ''' </summary>
    Public Property Asegurados As New List(Of AseguradoEIAC_Seltefen)

    Public Property Matricula As String
    Public Property NumeroFichero As Integer
    Public Property FechaFichero As DateTime


    ''' <summary>
    ''' Takes the first insured person in list order with EsTomador set and returns that person's
    ''' RazonSocial. For example, with persons A (not tomador), B (tomador) and C (tomador), it
    ''' returns B's RazonSocial. If no one is flagged, it returns "".
    ''' </summary>
    Public ReadOnly Property Tomador As String
        Get
            Dim t = Asegurados.FirstOrDefault(Function(x) x.EsTomador)
            If t IsNot Nothing Then
                Return t.RazonSocial
            End If
            Return ""
        End Get
    End Property

End Class

Public Class PolizaEIAC_Seltefen_Reducida

    ''' <summary>
    ''' Each value is copied once, so later changes to the source policy or its Asegurados do not
    ''' reach this object. Passing Nothing fails on the first assignment.
    ''' </summary>
    Public Sub New(Poliza As PolizaEIAC_Seltefen)
        NumeroPoliza = Poliza.NumeroPoliza
        Ramo = Poliza.Ramo
        Compañia = Poliza.Compañia
        FechaEmision = Poliza.FechaEmision
        FechaEfecto = Poliza.FechaEfecto
        FechaVencimiento = Poliza.FechaVencimiento
        FechaAnulacion = Poliza.FechaAnulacion
        BienAsegurado = Poliza.BienAsegurado
        CausaAnulacion = Poliza.CausaAnulacion
        Coberturas = Poliza.Coberturas
        FormaPago = Poliza.FormaPago
        IBAN = Poliza.IBAN
        Matricula = Poliza.Matricula
        NumeroFichero = Poliza.NumeroFichero
        FechaFichero = Poliza.FechaFichero
        ' Tomador is fixed here as a string taken at construction time.
        Tomador = Poliza.Tomador
        MensajeError = Poliza.Mensaje
    End Sub

    Public Property NumeroPoliza As String

    Public Property Ramo As String

    Public Property Compañia As String
    Public Property FechaEmision As DateTime

    Public Property FechaEfecto As DateTime

    Public Property FechaVencimiento As DateTime

    Public Property FechaAnulacion As DateTime?

    Public Property CausaAnulacion As String

    Public Property BienAsegurado As String
    Public Property Coberturas As String
    Public Property FormaPago As String
    Public Property IBAN As String

    Public Property Matricula As String
    Public Property NumeroFichero As Integer
    Public Property FechaFichero As DateTime

    Public Property Tomador As String

    Public Property MensajeError As String

End Class

''' <summary>
''' The role flags are separate Booleans, so one person can be tomador, owner and driver at the same
''' time, or hold none of these roles.
''' </summary>
Public Class AseguradoEIAC_Seltefen


    Public Property Cif As String

    Public Property RazonSocial As String

    Public Property FechaNacimiento As Date?
    Public Property FechaCarnet As Date?

    Public Property Domicilio As String

    Public Property CodigoPostal As String

    Public Property Poblacion As String

    ''' <summary>
    ''' The type is unsigned, so it cannot hold a negative code.
    ''' </summary>
    Public Property Provincia As UInteger

    Public Property Tlf1 As String

    Public Property Tlf2 As String

    Public Property Email As String

    Public Property EsConductorHabitual As Boolean

    Public Property EsConductorOcasional As Boolean

    Public Property EsTomador As Boolean

    Public Property EsPropietario As Boolean
    Public Property Apellidos As String
    Public Property Nombre As String
    Public Property Sexo As String
End Class
