''' <summary>
''' Card type for Redsys payments: 0 means not provided, 1 credit, 2 debit.
''' </summary>
Public Enum RedsysTipoTarjeta
    NO_PROPORCIONADO = 0
    CREDITO = 1
    DEBITO = 2
End Enum
