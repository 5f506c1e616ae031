' Gives Compañia as empty text for a count of zero, Cia for exactly one, and "Varias" for any
' other count, negatives included.
Partial Class vf_liquidacionesciasextendidas

    Public ReadOnly Property Compañia As String
        Get
            If NumeroCias = 0 Then
                Return ""
            ElseIf NumeroCias = 1 Then
                Return Cia
            Else
                Return "Varias"
            End If

        End Get
    End Property

End Class
