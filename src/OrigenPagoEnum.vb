''' <summary>
''' Tells a generic payment (0) apart from a PAGO_RECIBO payment (1).
''' </summary>
Public Enum OrigenPagoEnum
    PAGO_GENERICO = 0
    PAGO_RECIBO = 1
End Enum
