' Maps one row of the avant2__sso entity set onto an Entity Framework EntityObject with an integer
' key and a nullable sub-agent id. The factory sets only the key. Both setters surround the store
' with partial hooks and change-tracker reports, but only the key setter skips equal values.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one row of avant2__sso; idSubagente links it to its sub-agent.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="avant2__sso")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class avant2__sso
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createavant2__sso(id As Integer) As avant2__sso
        Dim avant2__sso As avant2__sso = New avant2__sso
        avant2__sso.id = id
        Return avant2__sso
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property id() As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            ' The guard lets the key be re-assigned to its current value without touching the
            ' tracker, whose key-change check would otherwise apply.
            If (_id <> value) Then
                OnidChanging(value)
                ReportPropertyChanging("id")
                _id = StructuralObject.SetValidValue(value, "id")
                ReportPropertyChanged("id")
                OnidChanged()
            End If
        End Set
    End Property
    Private _id As Integer
    Partial Private Sub OnidChanging(value As Integer)
    End Sub
    Partial Private Sub OnidChanged()
    End Sub

    ''' <summary>
    ''' Not set by the factory, so a new row starts with Nothing, meaning no sub-agent is linked.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSubagente() As Nullable(Of Integer)
        Get
            Return _idSubagente
        End Get
        Set(value As Nullable(Of Integer))
            ' There is no equality check here, so writing the same id again still runs the hooks
            ' and marks the column modified.
            OnidSubagenteChanging(value)
            ReportPropertyChanging("idSubagente")
            _idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            ReportPropertyChanged("idSubagente")
            OnidSubagenteChanged()
        End Set
    End Property
    Private _idSubagente As Nullable(Of Integer)
    Partial Private Sub OnidSubagenteChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidSubagenteChanged()
    End Sub

#End Region

End Class
