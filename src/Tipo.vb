''' <summary>
''' Holds an id and its text, filled per TiposDocumentos value by apuntes.ListaTiposDocumentos.
''' </summary>
Public Class Tipo

    Public Property id As Integer

    Public Property Descripcion As String

End Class
