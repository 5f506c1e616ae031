''' <summary>
''' One line of the commission breakdown of a receipt (see recibos.ObtieneDatosComisiones).
''' </summary>
Public Class DatoComision

    Public Property Concepto As String
    Public Property Base As Double
    Public Property Porcentaje As Double
    Public Property ComisionBruta As Double
    Public Property Sobrecomision As Double
    Public Property TotalComision As Double
    Public Property PorcentajeComisionPrevista As Double
    Public Property ComisionPrevista As Double
    Public Property Diferencia As Double

End Class
