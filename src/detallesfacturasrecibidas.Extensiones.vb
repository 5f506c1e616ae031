' Derives an invoice line's Importe (Cantidad times Precio, rounded to two decimals with halves
' away from zero) and a trimmed Descripcion from Observaciones. RefrescaImporte re-raises
' Importe's change notification.
Imports tsl5.Extensiones

Partial Class detallesfacturasrecibidas
    Public ReadOnly Property Importe As Double
        Get
            Return Math.Round(Cantidad * Precio, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    Public Overloads Sub RefrescaImporte()
        Me.OnPropertyChanged("Importe")
    End Sub
    Public ReadOnly Property Descripcion As String
        Get
            Return Observaciones.NothingAVacio.Trim
        End Get
    End Property
End Class
