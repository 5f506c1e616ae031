''' <summary>
''' Flat row of an amortisation plan with the data of its receipt, filled by
''' gestionseltefenEntities.Obtiene_ve_amortizacionrecibos; it is not change-tracked.
''' </summary>
Public Class ve_amortizacionrecibos

    Public Property idAmortizacion As Integer
    Public Property idRecibo As Integer?
    Public Property FechaInicioAmortizacion As Date
    Public Property FechaFinAmortizacion As Date
    Public Property PorcentajeAnual As Integer?
    Public Property FechaBaja As Date?
    Public Property idMotivoBaja As Integer?
    Public Property idEmpresa As Integer
    Public Property NumeroCuenta As String
    Public Property Observaciones As String
    Public Property FechaAlta As Date?
    Public Property Ramo As String
    Public Property CausaBaja As String
    Public Property Empresa As String
    Public Property Compañía As String
    Public Property Tomador As String
    Public Property CodigoRecibo As String
    Public Property CIFTomador As String
    Public Property TotalRecibo As Double

End Class
