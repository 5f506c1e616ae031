' Stand-in for tsl5 (the maker's utility library): MySQL connections for Entity Framework contexts.
Imports System.Data.Common
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects

Namespace tsl5

    Public Class bbdd

        ''' <summary>
        ''' Entity connection string for the model named Modelo (its csdl, ssdl and msl embedded as
        ''' resources) on a MySQL server. Pooling turns connection pooling on or off; with Ssl the
        ''' connection requires TLS, using the client certificate file and its password when given.
        ''' Timeout is the connect timeout in seconds.
        ''' </summary>
        Public Shared Function ObtieneEntityConnectionStringMysql(Servidor As String, DataBase As String, Puerto As Integer, Usuario As String, Password As String, Modelo As String, Pooling As Boolean, Ssl As Boolean, Certificado As String, PasswordCertificado As String, Timeout As UInteger) As String
            Dim pcs As New DbConnectionStringBuilder
            pcs("server") = Servidor
            pcs("port") = Puerto
            pcs("user id") = Usuario
            pcs("password") = Password
            pcs("database") = DataBase
            pcs("SslMode") = If(Ssl, "Required", "None")
            If Ssl AndAlso Certificado <> "" Then
                pcs("CertificateFile") = Certificado
                pcs("CertificatePassword") = PasswordCertificado
            End If
            pcs("CharSet") = "utf8mb4"
            ' Stored procedure arguments go in the order the model declares them, without reading the
            ' procedure's parameter list from the server.
            pcs("CheckParameters") = False
            pcs("Pooling") = Pooling
            pcs("Connection Timeout") = Timeout
            Dim ecs As New EntityConnectionStringBuilder
            ecs.Metadata = String.Format("res://*/{0}.csdl|res://*/{0}.ssdl|res://*/{0}.msl", Modelo)
            ecs.Provider = "MySql.Data.MySqlClient"
            ecs.ProviderConnectionString = pcs.ConnectionString
            Return ecs.ConnectionString
        End Function

        ''' <summary>Current date and time of the database server.</summary>
        Public Shared Function AhoraMysql(ctx As ObjectContext) As Date
            Return ctx.ExecuteStoreQuery(Of Date)("SELECT NOW()").First
        End Function

    End Class

End Namespace
