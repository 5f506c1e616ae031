''' <summary>
''' Lists the ways a communication can be sent; value 3 marks having neither a valid address nor a
''' valid phone.
''' </summary>
Public Enum FormaComunicacionEnum
    NINGUNA = 0
    POR_SMS = 1
    POR_CARTA = 2
    SIN_DOMICILIO_NI_TLF_VALIDO = 3
    POR_EMAIL = 4
End Enum
