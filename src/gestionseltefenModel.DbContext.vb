' Opens an Entity Framework context on the connection string named gestionseltefenEntities in
' configuration, and refuses Code First model building, so the model must come from mapping
' metadata.
Option Strict Off
Option Explicit On

Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class gestionseltefenEntities
    Inherits DbContext

    Public Sub New()
        MyBase.New("name=gestionseltefenEntities")

    End Sub

    Protected Overrides Sub OnModelCreating(ByVal modelBuilder As DbModelBuilder)
        Throw New UnintentionalCodeFirstException()
    End Sub

End Class
