''' <summary>
''' Plain holder pairing a numeric level with a text description.
''' </summary>
Public Class GrupoCuenta
    Public Property Nivel As Integer
    Public Property Descripcion As String
End Class
