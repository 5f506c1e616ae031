' Maps one row of the menus table to an Entity Framework EntityObject with a key, idMenu, and an
' optional group reference, idGruposMenus. Each setter wraps a SetValidValue call in change
' notifications to the context's tracker and in partial hooks.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one menu entry of a menu group.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="menus")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class menus
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createmenus(idMenu As Integer) As menus
        ' Only the key is set; idGruposMenus stays Nothing until it is assigned.
        Dim menus As menus = New menus
        menus.idMenu = idMenu
        Return menus
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idMenu() As Integer
        Get
            Return _idMenu
        End Get
        Set(value As Integer)
            ' Reassigning the same key skips the hooks and notifications, so no change is
            ' reported.
            If (_idMenu <> value) Then
                OnidMenuChanging(value)
                ReportPropertyChanging("idMenu")
                _idMenu = StructuralObject.SetValidValue(value, "idMenu")
                ReportPropertyChanged("idMenu")
                OnidMenuChanged()
            End If
        End Set
    End Property
    Private _idMenu As Integer
    Partial Private Sub OnidMenuChanging(value As Integer)
    End Sub
    Partial Private Sub OnidMenuChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGruposMenus() As Nullable(Of Integer)
        Get
            Return _idGruposMenus
        End Get
        Set(value As Nullable(Of Integer))
            OnidGruposMenusChanging(value)
            ReportPropertyChanging("idGruposMenus")
            ' idGruposMenus is a plain nullable integer, not a navigation property, so the group
            ' is neither loaded nor checked here; Nothing leaves the entry without a group.
            _idGruposMenus = StructuralObject.SetValidValue(value, "idGruposMenus")
            ReportPropertyChanged("idGruposMenus")
            OnidGruposMenusChanged()
        End Set
    End Property
    Private _idGruposMenus As Nullable(Of Integer)
    Partial Private Sub OnidGruposMenusChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidGruposMenusChanged()
    End Sub

#End Region

End Class
