''' <summary>
''' A settlement form for selection lists: id holds a companias.FormaLiquidacionEnum value.
''' </summary>
Public Class FormaLiquidacion

    Public Property id As Integer

    Public Property Descripcion As String

End Class
