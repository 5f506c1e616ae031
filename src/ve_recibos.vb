''' <summary>
''' One row of the receipts list: the receipt's view row, plus the dates of its agent settlement,
''' company settlement and company return when there are any (Nothing otherwise).
''' </summary>
Public Class ve_recibos

    ''' <summary>
    ''' Copies the receipt columns from re into read-only properties and takes one date from each
    ''' settlement row that is present. re is required: its members are read unconditionally, so
    ''' Nothing throws a NullReferenceException on the first assignment.
    ''' </summary>
    Public Sub New(re As vp_recibosextendidos, lar As vp_liquidacionesagentesrecibos, lcr As vp_liquidacionescompaniasrecibos, lcd As vp_liquidacionescompaniasrecibos_devueltos)
        CodigoRecibo = re.CodigoRecibo
        NumeroPoliza = re.NumeroPoliza
        Tomador = re.Tomador
        Matricula = re.Matricula
        Compania = re.Compania
        Agente = re.Agente
        SubAgente = re.SubAgente
        Ramo = re.Ramo
        BienesAsegurados = re.BienesAsegurados
        CausaBaja = re.CausaBaja
        TipoRecibo = re.TipoRecibo
        TipoPago = re.TipoPago
        Oficina = re.Oficina
        FechaEfecto = re.FechaEfecto
        FechaVencimiento = re.FechaVencimiento
        FechaRecepcionCia = re.FechaRecepcionCia
        FechaExpedicion = re.FechaExpedicion
        FechaBaja = re.FechaBaja
        PrimaNeta = re.PrimaNeta
        BonificacionORecargo = re.BonificacionORecargo
        Consorcio = re.Consorcio
        Impuesto = re.Impuesto
        RecargoExterno = re.RecargoExterno
        ' TotalRecibo and the commission amounts after it are copied, not recomputed, so they stay
        ' as re holds them even if the component amounts above do not add up to them.
        TotalRecibo = re.TotalRecibo
        ComisionReciboPrimaNeta = re.ComisionReciboPrimaNeta
        PorcentajeReciboPrimaNeta = re.PorcentajeReciboPrimaNeta
        TotalComision = re.TotalComision
        PorcentajeComisionAgente = re.PorcentajeComisionAgente
        ComisionAgente = re.ComisionAgente
        ' The three settlement rows are checked independently. A receipt settled with its agent
        ' but not with its company gets FechaLiquidacionAgente, and both company dates stay
        ' Nothing.
        If lar IsNot Nothing Then FechaLiquidacionAgente = lar.FechaLiquidacionAgente
        If lcr IsNot Nothing Then FechaLiquidacionCia = lcr.FechaLiquidacionCia
        If lcd IsNot Nothing Then FechaLiquidacionDevueltoCia = lcd.FechaLiquidacionDevueltoCia
    End Sub

    ''' <summary>
    ''' ReadOnly auto-properties can only be assigned in the constructor, so each instance is a
    ''' fixed snapshot of the rows passed in. Later changes to those rows do not reach it.
    ''' </summary>
    Public ReadOnly Property CodigoRecibo As String
    Public ReadOnly Property NumeroPoliza As String
    Public ReadOnly Property Tomador As String
    Public ReadOnly Property Matricula As String
    Public ReadOnly Property Compania As String
    Public ReadOnly Property Agente As String
    Public ReadOnly Property SubAgente As String
    Public ReadOnly Property Ramo As String
    Public ReadOnly Property BienesAsegurados As String
    Public ReadOnly Property CausaBaja As String
    Public ReadOnly Property TipoRecibo As String
    Public ReadOnly Property TipoPago As String
    Public ReadOnly Property Oficina As String
    Public ReadOnly Property FechaEfecto As Date
    Public ReadOnly Property FechaVencimiento As Date
    Public ReadOnly Property FechaRecepcionCia As Date?
    Public ReadOnly Property FechaExpedicion As Date?
    Public ReadOnly Property FechaBaja As Date?
    Public ReadOnly Property PrimaNeta As Double?
    Public ReadOnly Property BonificacionORecargo As Double?
    Public ReadOnly Property Consorcio As Double?
    Public ReadOnly Property Impuesto As Double?
    Public ReadOnly Property RecargoExterno As Double?
    Public ReadOnly Property TotalRecibo As Double?
    Public ReadOnly Property ComisionReciboPrimaNeta As Double?
    Public ReadOnly Property PorcentajeReciboPrimaNeta As Double?
    Public ReadOnly Property TotalComision As Double?
    Public ReadOnly Property PorcentajeComisionAgente As Double?
    Public ReadOnly Property ComisionAgente As Double?
    ''' <summary>
    ''' Each of these three stays Nothing when its matching constructor argument was Nothing.
    ''' </summary>
    Public ReadOnly Property FechaLiquidacionAgente As Date?
    Public ReadOnly Property FechaLiquidacionCia As Date?
    Public ReadOnly Property FechaLiquidacionDevueltoCia As Date?

End Class
