' Sets up the Entity Framework object context for the gestionseltefenEntities container. Each
' constructor picks a connection source, turns lazy loading on and only then calls the
' OnContextCreated hook, so any implementation of that hook sees lazy loading already enabled.
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext

    Public Sub New()
        MyBase.New("name=gestionseltefenEntities", "gestionseltefenEntities")
        ' With this on, reading a navigation property of an attached entity can query the store
        ' the first time it is read.
        MyBase.ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Protected Sub New(ByVal connectionString As String, ByVal containerName As String)
        MyBase.New(connectionString, containerName)
        MyBase.ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Public Sub New(ByVal connection As EntityConnection)
        MyBase.New(connection, "gestionseltefenEntities")
        MyBase.ContextOptions.LazyLoadingEnabled = True
        OnContextCreated()
    End Sub

    Partial Private Sub OnContextCreated()
    End Sub

End Class
