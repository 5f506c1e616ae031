' Defines numeric codes for quote types and import listings inside the partial polizassg entity,
' plus two row classes that flatten one policy into report columns. Each row class reads
' everything in its constructor, so related entities such as companias and ramos must be reachable
' when the row is built. ListadoPropuestasRealizadas derives a status text, while ListadoGenerico
' adds policyholder contact data and the latest active receipt.
Imports tsl5.Extensiones

Partial Public Class polizassg
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Values are set explicitly, so renumbering changes any code stored or compared elsewhere;
    ''' import listings start at 100, apart from the quote types.
    ''' </summary>
    Public Enum TiposPresupuestos
        RCSOCIOSCASER = 1
        TRACTORES = 2
        RCCOTOSCAZACASER = 3
        TARIFICADORMAQUINARIA = 4
        AVANT2 = 5
        RCMAQUINARIAAGRICOLA = 6
        RCPERROS = 7
        PATINETES = 8
        RCCABALLOS = 9
        TRANSPORTESAXA = 10
        ACCIDENTESINDIVIDUALESAXA = 11
        SALUDMAPFRE = 12
        CASETASRIEGOAXA = 13
        RCSOCIOSZURICH = 14
        MAQUINARIAPLUSULTRA = 15
        TARIFICADORGENERICO = 16
        TRACTORESEUROPASSISTANCE = 17
        ' Listados de importación
        IMPORTACION_CSV_ALLIANZ_202111 = 100
        FICHERO_EIAC = 101
    End Enum

   
End Class

''' <summary>
''' Ramo is never assigned by the constructor, so it stays Nothing in every row.
''' </summary>
Public Class ListadoPropuestasRealizadas
    Public Sub New(Poliza As polizassg)
        Me.NumeroPropuesta = Poliza.idPoliza
        ' FechaAlta must have a value here, otherwise .Value throws InvalidOperationException.
        Me.FechaPropuesta = Poliza.FechaAlta.Value
        Me.NumeroPolizaSuplemento = Poliza.NumeroPolizaSuplementoLargo

        Me.FechaPoliza = Poliza.FechaReciboCompania
        Me.Compañia = Poliza.companias.Nombre
        ' Without a Tomador the row shows the placeholder name and an empty phone, instead of
        ' failing.
        Me.Tomador = If(Poliza.Tomador Is Nothing, "* DESCONOCIDO *", Poliza.Tomador.RazonSocial)
        Me.Teléfono = If(Poliza.Tomador Is Nothing, "", Poliza.Tomador.Telefono1.NothingAVacio)
        ' Status depends only on FechaReciboCompania: Nothing gives PENDIENTE EMITIR CIA., while
        ' any date gives EMITIDA.
        If Not Poliza.FechaReciboCompania.HasValue Then
            Me.Estado = "PENDIENTE EMITIR CIA."
        Else
            Me.Estado = "EMITIDA"
        End If
    End Sub

    Property NumeroPropuesta As Integer
    Property FechaPropuesta As Date
    Property NumeroPolizaSuplemento As String
    Property FechaPoliza As Date?
    Property Compañia As String
    Property Ramo As String
    Property Tomador As String
    Property Teléfono As String
    Property Estado As String


End Class

Public Class ListadoGenerico
    Public Sub New(Poliza As polizassg)
        NumeroPropuesta = Poliza.idPoliza
        FechaAlta = Poliza.FechaAlta
        NumeroPóliza = Poliza.NumeroPoliza
        Matrícula = Poliza.Matricula
        Compañía = Poliza.companias.Nombre
        Ramo = Poliza.ramos.CodigoYDescripcion
        BienesAsegurados = Poliza.BienesAsegurados
        TipoCobro = Poliza.TipoCobro
        TipoPago = Poliza.TipoPago

        ' Without EntidadPolizaTomador all five policyholder fields stay Nothing.
        If Poliza.EntidadPolizaTomador IsNot Nothing Then
            CIFTomador = Poliza.EntidadPolizaTomador.entidades.CIF
            Tomador = Poliza.EntidadPolizaTomador.entidades.RazonSocial
            Teléfono1 = Poliza.EntidadPolizaTomador.Telefono1
            Teléfono2 = Poliza.EntidadPolizaTomador.Telefono2
            Email = Poliza.EntidadPolizaTomador.Email
        End If

        ' Picks the active receipt with the latest FechaEfecto: given receipts effective in
        ' January and July with July cancelled (FechaBaja set), January is chosen.
        Dim ps As recibos = Poliza.recibos.
                Where(Function(x) x.FechaBaja Is Nothing).
                OrderByDescending(Function(x) x.FechaEfecto).
                FirstOrDefault
        ' With no active receipt, the three last-receipt fields stay Nothing.
        If ps IsNot Nothing Then
            UltimoRecibo = ps.CodigoRecibo
            FechaEfectoUltimoRecibo = ps.FechaEfecto
            FechaVencimientoUltimoRecibo = ps.FechaVencimiento
        End If
    End Sub

    Property NumeroPropuesta As Integer
    Property FechaAlta As Date?
    Property NumeroPóliza As String
    Property Matrícula As String
    Property BienesAsegurados As String
    Property Compañía As String
    Property Ramo As String
    Property TipoCobro As String
    Property TipoPago As String
    Property CIFTomador As String
    Property Tomador As String
    Property Teléfono1 As String
    Property Teléfono2 As String
    Property Email As String

    Property UltimoRecibo As String
    Property FechaEfectoUltimoRecibo As Date?
    Property FechaVencimientoUltimoRecibo As Date?
End Class
