''' <summary>
''' Reduced statistics row holding contract and cancellation counts plus situation date, insurer,
''' branch family and sub-agent.
''' </summary>
Public Class vf_polizassg_estadisticas_reducido


    Public Property EsContratacion As Integer
    Public Property EsBaja As Integer

    Public Property FechaSituacion As Date

    Public Property Compania As String
    Public Property FamiliaRamo As String
    Public Property SubAgente As String

    Public ReadOnly Property Incremento As Integer
        Get
            ' Net change, computed on each read: EsContratacion 1 and EsBaja 0 gives 1, while 0
            ' and 1 gives -1.
            Return EsContratacion - EsBaja
        End Get
    End Property

End Class
