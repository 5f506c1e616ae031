''' <summary>
''' Plain data holder for one entity's listing fields, with no change tracking. PoblacionYProvincia
''' joins town and province for display, so "Getafe" and "Madrid" give "Getafe (Madrid)".
''' </summary>
Public Class ve_entidades
    Public Property idEntidad As String

    Public Property CIF As String

    Public Property RazonSocial As String

    Public Property FechaNacimiento As Nullable(Of Date)

    Public Property Direccion As String

    Public Property Poblacion As String

    Public Property Provincia As String

    Public Property Telefono1 As String

    Public Property email As String

    Public Property EsTaller As Boolean

    Public Property EsClienteSG As Boolean

    Public Property EsClienteSA As Boolean

    Public Property EsContrarioSiniestro As Boolean

    Public ReadOnly Property PoblacionYProvincia As String
        Get
            ' When the names are equal they are printed once, so "Madrid" and "Madrid" give
            ' "Madrid". VB string equality also treats Nothing as "", so two Nothing values return
            ' Nothing.
            If Provincia = Poblacion Then
                Return Poblacion
            Else
                Return Poblacion & " (" & Provincia & ")"
            End If

        End Get

    End Property

End Class
