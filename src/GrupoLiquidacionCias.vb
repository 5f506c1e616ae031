''' <summary>
''' Groups one generated batch of company payments with its number and date, and totals their
''' amounts rounded to cents.
''' </summary>
Public Class GrupoLiquidacionCias
    Public Property NumeroGeneracion As Double
    Public Property FechaGeneracion As DateTime
    Public Property Pagos As List(Of pagosliquidacionescias)
    Public ReadOnly Property TotalLiquidacion As Double
        Get
            ' Pagos must be set before reading; midpoints round away from zero, so a 0.125 sum
            ' gives 0.13, not 0.12.
            Return Math.Round(Pagos.Sum(Function(x) x.ImportePago), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

End Class
