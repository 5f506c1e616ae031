''' <summary>
''' Flat data class without change tracking that combines a detail row's month and amounts with
''' amortization, receipt and company fields. Every property is a plain auto-property except
''' MesFecha, which turns Mes such as 202403 into "2024/03" and throws when Mes has fewer than six
''' digits. Unlike the entity, idAmortizacion here is not nullable.
''' </summary>
Public Class ve_detallesamortizacionrecibos

    Public Property idDetalle As Integer
    Public Property idAmortizacion As Integer
    Public Property idRecibo As Nullable(Of Integer)
    Public Property FechaInicioAmortizacion As Date
    Public Property FechaFinAmortizacion As Date
    Public Property PorcentajeAnual As Nullable(Of Integer)
    Public Property FechaBaja As Nullable(Of Date)
    Public Property idMotivoBaja As Nullable(Of Integer)
    Public Property idEmpresa As Integer
    Public Property NumeroCuenta As String
    Public Property Observaciones As String
    Public Property FechaAlta As Nullable(Of Date)
    Public Property CodigoRecibo As String
    Public Property FechaEfecto As Date
    Public Property TotalRecibo As Double
    Public Property Ramo As String
    Public Property Compañía As String
    Public Property Tomador As String
    Public Property CIFTomador As String
    Public Property CausaBaja As String
    Public Property Empresa As String
    Public Property ValorAmortizado As Double
    Public Property ValorAcumulado As Double
    Public Property ValorResidual As Double
    Public Property Mes As Integer
    Public Property FechaAplicacion As Nullable(Of Date)
    Public ReadOnly Property MesFecha As String
        Get
            Dim mm As String = Me.Mes.ToString
            Return mm.Substring(0, 4) & "/" & mm.Substring(4, 2)
        End Get
    End Property
End Class
