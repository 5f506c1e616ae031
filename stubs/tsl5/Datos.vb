' Stand-in for tsl5 (the maker's utility library): session and database descriptors.
Namespace tsl5.Datos

    ''' <summary>Data of the client session: the logged-in user.</summary>
    Public Class DatosSesionCliente
        Public Property idUsuario As Integer
    End Class

    ''' <summary>Database a connection is made to: credentials, schema and engine.</summary>
    Public Class BBDD
        Public Property Usuario As String
        Public Property Password As String
        Public Property DataBase As String
        Public Property Tipo As Enumeraciones.TipoBD
    End Class

End Namespace

Namespace tsl5.Enumeraciones

    Public Enum TipoBD
        Mysql
    End Enum

    Public Enum TipoLog
        [ERROR]
    End Enum

End Namespace
