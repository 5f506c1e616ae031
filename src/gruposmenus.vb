' Maps a gruposmenus row to a tracked entity with a key and an optional Descripcion, and exposes
' two collection links through the RelationshipManager: gruposusuarios and menus. The
' gruposusuarios collection is one end of GrupoUsuarios_GrupoMenus, whose other end is the single
' gruposmenus reference on gruposusuarios. Adding a gruposusuarios here and setting its
' gruposmenus there therefore describe the same link, and the manager keeps both sides in step.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gruposmenus")> _
<DataContractAttribute(IsReference:=True)> _
Public Class gruposmenus
    Inherits EntityObject
    ''' <summary>
    ''' Only the key is required, so Descripcion starts as Nothing.
    ''' </summary>
    Public Overloads Shared Function Creategruposmenus(ByVal idGruposMenus As Integer) As gruposmenus
        Dim gruposmenus As New gruposmenus()
        gruposmenus.idGruposMenus = idGruposMenus
        Return gruposmenus
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idGruposMenus() As Integer
        Get
            Return Me._idGruposMenus
        End Get
        Set
            If (Me._idGruposMenus <> Value) Then
                Me.ReportPropertyChanging("idGruposMenus")
                Me._idGruposMenus = StructuralObject.SetValidValue(Value, "idGruposMenus")
                Me.ReportPropertyChanged("idGruposMenus")
            End If
        End Set
    End Property
    Private _idGruposMenus As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(Value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "GrupoUsuarios_GrupoMenus", "gruposusuarios")> _
    Public Property gruposusuarios() As EntityCollection(Of gruposusuarios)
        Get
            ' Uses the same association name as gruposusuarios.gruposmenus, from the opposite end.
            ' Renaming one string without the other breaks the pairing at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gruposusuarios)("gestionseltefenModel.GrupoUsuarios_GrupoMenus", "gruposusuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gruposusuarios)("gestionseltefenModel.GrupoUsuarios_GrupoMenus", "gruposusuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "Menus_GruposMenus", "menus")> _
    Public Property menus() As EntityCollection(Of menus)
        Get
            ' Live collection of menus over Menus_GruposMenus. Modify it rather than assign to it,
            ' because a non-null assignment goes to InitializeRelatedCollection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of menus)("gestionseltefenModel.Menus_GruposMenus", "menus")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of menus)("gestionseltefenModel.Menus_GruposMenus", "menus", value)
            End If
        End Set
    End Property
End Class
