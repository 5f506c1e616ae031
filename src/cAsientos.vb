''' <summary>
''' Accounting entry kinds, as stored in asientos.Tipo.
''' </summary>
Public Class cAsientos

    Public Enum TipoAsientoEnum
        Apertura = 1
        Cierre = 3
    End Enum

End Class
