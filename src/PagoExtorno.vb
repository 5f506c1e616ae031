''' <summary>
''' Holds a generation number and date with a list of reversed receipt records, and derives the
''' settlement total by negating each receipt's TotalRecibo, summing, and rounding to two decimals
''' away from zero.
''' </summary>
Public Class PagoExtorno

#Region "Propiedades"

    Public Property NumeroGeneracion() As Double
    Public Property FechaGeneracion() As DateTime

    ' Lista de pagos extornados
    Public Property Pagos() As List(Of vf_recibosextendidos)

#End Region

#Region "Propiedades calculadas"

    ' El importe total de la liquidación
    Public ReadOnly Property TotalLiquidacion() As Double
        Get
            Return Math.Round(Me.Pagos.Sum(Function(x) x.TotalRecibo.Value * -1), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

#End Region

End Class
