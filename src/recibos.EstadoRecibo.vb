Partial Public Class recibos

    ''' <summary>
    ''' State of a receipt, from pending to returned by the bank (see vf_recibosextendidos.Estado).
    ''' </summary>
    Public Enum EstadoRecibo
        PENDIENTE
        REMESADO
        GESTION_COBRO_CIA
        LIQUIDADO
        BAJA
        DEVUELTO_BANCO
    End Enum

    ''' <summary>
    ''' Descriptions of the payment type, the cancellation cause and the bank return cause; ""
    ''' when the receipt has none.
    ''' </summary>
    Public ReadOnly Property TipoPago As String
        Get
            Return If(enumeraciones2?.Descripcion, "")
        End Get
    End Property

    Public ReadOnly Property CausaBaja As String
        Get
            Return If(enumeraciones3?.Descripcion, "")
        End Get
    End Property

    Public ReadOnly Property CausaDevolucion As String
        Get
            Return If(enumeraciones4?.Descripcion, "")
        End Get
    End Property

End Class
