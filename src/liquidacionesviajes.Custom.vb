' Computes TotalJustificado minus Anticipo, rounded to two decimals, and shows it through two
' currency strings, of which at most one is non-empty.
Partial Public Class liquidacionesviajes

#Region "Propiedades"

    Public ReadOnly Property Diferencia As Double
        Get
            Return Math.Round(TotalJustificado - Anticipo, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property ADevolver As String
        Get
            ' For example, justified 80 and advance 100 give -20, shown here as 20 in
            ' current-culture currency, while ARecibir stays empty.
            If Me.Diferencia < 0 Then Return Math.Abs(Me.Diferencia).ToString("c2")
            Return ""
        End Get
    End Property

    Public ReadOnly Property ARecibir As String
        Get
            If Me.Diferencia > 0 Then Return Me.Diferencia.ToString("c2")
            Return ""
        End Get
    End Property

#End Region

End Class
