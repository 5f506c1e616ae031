''' <summary>
''' Flattens a receipt entity and its linked policy, insurer, policyholder and agent records into
''' plain row objects for four listings: returned receipts, cancelled receipts, insured parties and
''' collection management. Each constructor copies the values once, so later changes to the entity
''' do not reach the row. Reading .Value on a nullable field throws InvalidOperationException when
''' that field is empty. The policy, insurer and policyholder navigations must also be loaded before
''' the constructors run.
''' </summary>
Public Class ListadoDevueltos
    Public Sub New(Recibo As recibos)
        NumeroRecibo = Recibo.NumeroRecibo
        NumeroPoliza = Recibo.polizassg.NumeroPolizaSuplementoLargo
        Compañia = Recibo.polizassg.companias.Nombre
        Tomador = Recibo.polizassg.Tomador.RazonSocial
        Teléfono = Recibo.polizassg.Telefono1Tomador
        FechaEfecto = Recibo.FechaEfecto
        ' TotalRecibo is required here and is stored as the gross premium.
        PrimaBruta = Recibo.TotalRecibo.Value
        TipoPago = Recibo.TipoPago
        IBAN = Recibo.IBAN
        ' FechaDevolucionBanco.Value throws if the receipt has no bank return date, so only
        ' receipts that were actually returned can build this row.
        FechaDevolucion = Recibo.FechaDevolucionBanco.Value
        CausaDevolucion = Recibo.CausaDevolucion
    End Sub
    Public Property NumeroRecibo As String
    Public Property NumeroPoliza As String
    Public Property Compañia As String
    Public Property Tomador As String
    Public Property Teléfono As String
    Public Property FechaEfecto As Date
    ''' <summary>
    ''' Holds the receipt total taken from TotalRecibo, not a separate premium field.
    ''' </summary>
    Public Property PrimaBruta As Double
    Public Property TipoPago As String
    Public Property IBAN As String
    Public Property FechaDevolucion As Date
    Public Property CausaDevolucion As String
End Class
''' <summary>
''' Carries the same columns as ListadoDevueltos, but uses the cancellation date and cause instead
''' of the return data, plus a derived possible annulment date.
''' </summary>
Public Class ListadoBajas
    Public Sub New(Recibo As recibos)
        NumeroRecibo = Recibo.NumeroRecibo
        NumeroPoliza = Recibo.polizassg.NumeroPolizaSuplementoLargo
        Compañia = Recibo.polizassg.companias.Nombre
        Tomador = Recibo.polizassg.Tomador.RazonSocial
        Teléfono = Recibo.polizassg.Telefono1Tomador
        FechaEfecto = Recibo.FechaEfecto
        PrimaBruta = Recibo.TotalRecibo.Value
        TipoPago = Recibo.TipoPago
        IBAN = Recibo.IBAN
        FechaBaja = Recibo.FechaBaja.Value
        CausaBaja = Recibo.CausaBaja
        ' Moves the cancellation date to the next 22nd on or after it. Day 10 of month 3 gives day
        ' 22 of month 3, and day 22 stays as it is. Day 23 of month 3 gives day 22 of month 4.
        PosibleFechaAnulacion = Recibo.FechaBaja.Value
        If PosibleFechaAnulacion.Day > 22 Then
            ' December needs its own branch because Month + 1 would be 13, which makes New Date
            ' throw. For example, day 23 of month 12 of year Y becomes day 22 of month 1 of year
            ' Y+1.
            If PosibleFechaAnulacion.Month = 12 Then
                PosibleFechaAnulacion = New Date(PosibleFechaAnulacion.Year + 1, 1, 22)
            Else
                PosibleFechaAnulacion = New Date(PosibleFechaAnulacion.Year, PosibleFechaAnulacion.Month + 1, 22)
            End If
        Else
            PosibleFechaAnulacion = New Date(PosibleFechaAnulacion.Year, PosibleFechaAnulacion.Month, 22)
        End If
    End Sub
    Public Property NumeroRecibo As String
    Public Property NumeroPoliza As String
    Public Property Compañia As String
    Public Property Tomador As String
    Public Property Teléfono As String
    Public Property FechaEfecto As Date
    Public Property PrimaBruta As Double
    Public Property TipoPago As String
    Public Property IBAN As String
    Public Property FechaBaja As Date
    Public Property CausaBaja As String
    Public Property PosibleFechaAnulacion As Date
End Class

Public Class ListadoAsegurados
    Public Sub New(Recibo As recibos)
        ' The proposal number is the policy's numeric id, not a receipt field.
        NumeroPropuesta = Recibo.polizassg.idPoliza
        NumeroPoliza = Recibo.polizassg.NumeroPolizaSuplementoLargo
        NumeroRecibo = Recibo.NumeroRecibo
        CIFTomador = Recibo.polizassg.Tomador.CIF
        Tomador = Recibo.polizassg.Tomador.RazonSocial
        Compañia = Recibo.polizassg.companias.Nombre
        ' Agent and subagent come from the receipt's own navigations rather than the policy's, so
        ' both must be loaded.
        Agente = Recibo.agentes.Nombre
        SubAgente = Recibo.subagentes.Nombre
        Ramo = Recibo.polizassg.ramos.Descripcion
        FechaEfecto = Recibo.FechaEfecto
        Teléfono1 = Recibo.polizassg.Telefono1Tomador
        Teléfono2 = Recibo.polizassg.Telefono2Tomador
        Email = Recibo.polizassg.EmailTomador
        BienesAsegurados = Recibo.polizassg.BienesAsegurados
        Matricula = Recibo.polizassg.Matricula
    End Sub
    ''' <summary>
    ''' Fills the same properties from a row that already holds the joined names as plain columns,
    ''' so no navigation properties are read. Both constructors yield rows of identical shape for
    ''' the same listing.
    ''' </summary>
    Public Sub New(Recibo As vf_recibosextendidos)
        NumeroPropuesta = Recibo.idPoliza
        NumeroPoliza = Recibo.NumeroPolizaSuplementoLargo
        NumeroRecibo = Recibo.NumeroRecibo
        CIFTomador = Recibo.CIFTomador
        Tomador = Recibo.Tomador
        Compañia = Recibo.Compania
        Agente = Recibo.Agente
        SubAgente = Recibo.SubAgente
        Ramo = Recibo.Ramo
        FechaEfecto = Recibo.FechaEfecto
        Teléfono1 = Recibo.Telefono1Tomador
        Teléfono2 = Recibo.Telefono2Tomador
        Email = Recibo.EmailTomador
        BienesAsegurados = Recibo.BienesAsegurados
        Matricula = Recibo.Matricula
    End Sub
    Public Property NumeroPropuesta As Integer
    Public Property NumeroPoliza As String
    Public Property NumeroRecibo As String
    Public Property CIFTomador As String
    Public Property Tomador As String
    Public Property Compañia As String
    Public Property Agente As String
    Public Property SubAgente As String
    Public Property Ramo As String
    Public Property FechaEfecto As Date
    Public Property Teléfono1 As String
    Public Property Teléfono2 As String
    Public Property Email As String
    Public Property BienesAsegurados As String
    Public Property Matricula As String
End Class
Public Class ListadoGestionCobro
    Public Sub New(Recibo As recibos)
        NumeroRecibo = Recibo.NumeroRecibo
        ' FechaExpedicion.Value throws when the issue date is empty.
        FechaExpedicion = Recibo.FechaExpedicion.Value
        NumeroPoliza = Recibo.polizassg.NumeroPolizaSuplementoLargo
        Compañia = Recibo.polizassg.companias.Nombre
        Tomador = Recibo.polizassg.Tomador.RazonSocial
        Teléfono = Recibo.polizassg.Telefono1Tomador
        FechaEfecto = Recibo.FechaEfecto
        PrimaBruta = Recibo.TotalRecibo.Value
        TipoPago = Recibo.TipoPago
        IBAN = Recibo.IBAN
        ' Only checks whether a remittance id is present, not which one: any value gives "SI" and
        ' no value gives "NO".
        Remesado = If(Recibo.idRemesa.HasValue, "SI", "NO")
    End Sub
    Public Property NumeroRecibo As String
    Public Property FechaExpedicion As Date
    Public Property NumeroPoliza As String
    Public Property Compañia As String
    Public Property Tomador As String
    Public Property Teléfono As String
    Public Property FechaEfecto As Date
    Public Property PrimaBruta As Double
    Public Property TipoPago As String
    Public Property IBAN As String
    Public Property Remesado As String
End Class
