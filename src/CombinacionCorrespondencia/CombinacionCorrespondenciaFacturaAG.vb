' Holds one invoice's values as plain properties with no logic: every amount, percentage and date
' is a String stored exactly as assigned, and QRVisible is a separate flag.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaFacturaAG
    Public Property RazonSocial As String
    Public Property CIF As String
    Public Property Domicilio As String
    Public Property CodigoPostal As String
    Public Property PoblacionYProvincia As String
    Public Property NumeroFactura As String
    Public Property FechaFactura As String
    Public Property BaseImponible As String
    Public Property PorcentajeIVA As String
    Public Property IVA As String
    Public Property PorcentajeIRPF As String
    Public Property IRPF As String
    Public Property Total As String
    Public Property EnlaceQR As String
    ''' <summary>
    ''' Defaults to False regardless of whether EnlaceQR is set.
    ''' </summary>
    Public Property QRVisible As Boolean

End Class
End Namespace
