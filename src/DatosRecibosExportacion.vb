''' <summary>
''' Holds one receipt as a flat, serializable record of its policy, parties, dates, premium, tax and
''' commission fields. The record is either left empty by the parameterless constructor or filled by
''' copying every matching property from one of two source receipt types. Nothing is computed or
''' validated here, so values and totals arrive exactly as the source holds them.
''' </summary>
<Serializable>
Public Class DatosRecibosExportacion
    ''' <summary>
    ''' Leaves every property at its default: Nothing for the strings and nullable values, and
    ''' Date.MinValue for FechaEfecto and FechaVencimiento.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copies the same fields as the ve_recibos constructor except FechaRecepcionCia, so records
    ''' built from this type always have FechaRecepcionCia = Nothing. Passing Nothing for Recibo
    ''' throws NullReferenceException on the first property read.
    ''' </summary>
    Public Sub New(Recibo As vf_recibosextendidos)
        Me.CodigoRecibo = Recibo.CodigoRecibo
        Me.NumeroPoliza = Recibo.NumeroPoliza
        Me.Tomador = Recibo.Tomador
        Me.Matricula = Recibo.Matricula
        Me.FechaEfecto = Recibo.FechaEfecto
        Me.FechaVencimiento = Recibo.FechaVencimiento
        Me.Compania = Recibo.Compania
        Me.Agente = Recibo.Agente
        Me.SubAgente = Recibo.SubAgente
        Me.Ramo = Recibo.Ramo
        Me.FechaExpedicion = Recibo.FechaExpedicion
        Me.BienesAsegurados = Recibo.BienesAsegurados
        Me.FechaBaja = Recibo.FechaBaja
        Me.CausaBaja = Recibo.CausaBaja
        Me.TipoRecibo = Recibo.TipoRecibo
        Me.TipoPago = Recibo.TipoPago
        Me.Oficina = Recibo.Oficina
        Me.PrimaNeta = Recibo.PrimaNeta
        Me.BonificacionORecargo = Recibo.BonificacionORecargo
        Me.Consorcio = Recibo.Consorcio
        Me.Impuesto = Recibo.Impuesto
        Me.RecargoExterno = Recibo.RecargoExterno
        Me.TotalRecibo = Recibo.TotalRecibo
        Me.ComisionReciboPrimaNeta = Recibo.ComisionReciboPrimaNeta
        Me.PorcentajeReciboPrimaNeta = Recibo.PorcentajeReciboPrimaNeta
        Me.TotalComision = Recibo.TotalComision
        Me.PorcentajeComisionAgente = Recibo.PorcentajeComisionAgente
        Me.ComisionAgente = Recibo.ComisionAgente
    End Sub
    ''' <summary>
    ''' Copies every property of the class, including FechaRecepcionCia, so only records built this
    ''' way can carry a reception date.
    ''' </summary>
    Public Sub New(Recibo As ve_recibos)
        Me.CodigoRecibo = Recibo.CodigoRecibo
        Me.NumeroPoliza = Recibo.NumeroPoliza
        Me.Tomador = Recibo.Tomador
        Me.Matricula = Recibo.Matricula
        Me.FechaEfecto = Recibo.FechaEfecto
        Me.FechaRecepcionCia = Recibo.FechaRecepcionCia
        Me.FechaVencimiento = Recibo.FechaVencimiento
        Me.Compania = Recibo.Compania
        Me.Agente = Recibo.Agente
        Me.SubAgente = Recibo.SubAgente
        Me.Ramo = Recibo.Ramo
        Me.FechaExpedicion = Recibo.FechaExpedicion
        Me.BienesAsegurados = Recibo.BienesAsegurados
        Me.FechaBaja = Recibo.FechaBaja
        Me.CausaBaja = Recibo.CausaBaja
        Me.TipoRecibo = Recibo.TipoRecibo
        Me.TipoPago = Recibo.TipoPago
        Me.Oficina = Recibo.Oficina
        Me.PrimaNeta = Recibo.PrimaNeta
        Me.BonificacionORecargo = Recibo.BonificacionORecargo
        Me.Consorcio = Recibo.Consorcio
        Me.Impuesto = Recibo.Impuesto
        Me.RecargoExterno = Recibo.RecargoExterno
        Me.TotalRecibo = Recibo.TotalRecibo
        Me.ComisionReciboPrimaNeta = Recibo.ComisionReciboPrimaNeta
        Me.PorcentajeReciboPrimaNeta = Recibo.PorcentajeReciboPrimaNeta
        Me.TotalComision = Recibo.TotalComision
        Me.PorcentajeComisionAgente = Recibo.PorcentajeComisionAgente
        Me.ComisionAgente = Recibo.ComisionAgente
    End Sub
    Public Property CodigoRecibo As String
    Public Property NumeroPoliza As String
    Public Property Tomador As String
    Public Property Matricula As String
    ''' <summary>
    ''' FechaEfecto and FechaVencimiento are plain Date, unlike the other dates, so an unset value
    ''' reads as Date.MinValue rather than Nothing.
    ''' </summary>
    Public Property FechaEfecto As Date
    Public Property FechaRecepcionCia As Nullable(Of Date)
    Public Property FechaVencimiento As Date
    Public Property Compania As String
    Public Property Agente As String
    Public Property SubAgente As String
    Public Property Ramo As String
    Public Property FechaExpedicion As Nullable(Of Date)
    Public Property BienesAsegurados As String
    Public Property FechaBaja As Nullable(Of Date)
    Public Property CausaBaja As String
    Public Property TipoRecibo As String
    Public Property TipoPago As String
    Public Property Oficina As String
    ''' <summary>
    ''' Amounts are nullable, so Nothing means no value rather than zero. TotalRecibo and
    ''' TotalComision are copied as stored and are not recomputed from PrimaNeta, Impuesto or the
    ''' other parts, so any mismatch in the source carries through.
    ''' </summary>
    Public Property PrimaNeta As Nullable(Of Double)
    Public Property BonificacionORecargo As Nullable(Of Double)
    Public Property Consorcio As Nullable(Of Double)
    Public Property Impuesto As Nullable(Of Double)
    Public Property RecargoExterno As Nullable(Of Double)
    Public Property TotalRecibo As Nullable(Of Double)
    Public Property ComisionReciboPrimaNeta As Nullable(Of Double)
    Public Property PorcentajeReciboPrimaNeta As Nullable(Of Double)
    Public Property TotalComision As Nullable(Of Double)
    Public Property PorcentajeComisionAgente As Nullable(Of Double)
    Public Property ComisionAgente As Nullable(Of Double)
End Class
