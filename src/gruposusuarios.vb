' Maps a gruposusuarios row to a tracked entity with a key, an optional Descripcion and an
' optional idGrupoMenu scalar, each behind change-reporting setters. Its links go through the
' RelationshipManager: a collection of autorizacionesgrupos, a collection of usuarios, and a
' single gruposmenus. That gruposmenus is the single end of GrupoUsuarios_GrupoMenus, whose
' collection end is gruposusuarios on gruposmenus. Nothing in this class copies idGrupoMenu into
' or out of the gruposmenus reference.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gruposusuarios")> _
<DataContractAttribute(IsReference:=True)> _
Public Class gruposusuarios
    Inherits EntityObject
    ''' <summary>
    ''' Only the key is required; idGrupoMenu and Descripcion start as Nothing.
    ''' </summary>
    Public Overloads Shared Function Creategruposusuarios(ByVal idGrupo As Integer) As gruposusuarios
        Dim gruposusuarios As New gruposusuarios()
        gruposusuarios.idGrupo = idGrupo
        Return gruposusuarios
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set
            ' Equal key values raise no notifications, so setting a tracked entity's key to its
            ' current value never reaches the change tracker.
            If (Me._idGrupo <> Value) Then
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(Value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property
    Private _idGrupo As Integer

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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idGrupoMenu() As Nullable(Of Integer)
        Get
            Return Me._idGrupoMenu
        End Get
        Set
            ' idGrupoMenu has no equality check, so every assignment reports a change, including
            ' Nothing over Nothing.
            Me.ReportPropertyChanging("idGrupoMenu")
            Me._idGrupoMenu = StructuralObject.SetValidValue(Value, "idGrupoMenu")
            Me.ReportPropertyChanged("idGrupoMenu")
        End Set
    End Property
    Private _idGrupoMenu As Nullable(Of Integer)

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")> _
    Public Property autorizacionesgrupos() As EntityCollection(Of autorizacionesgrupos)
        Get
            ' Live collection over autorizacionesgrupos_gruposusuarios. Adding or removing entries
            ' changes relationships, not this entity's own columns.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of autorizacionesgrupos)("gestionseltefenModel.autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of autorizacionesgrupos)("gestionseltefenModel.autorizacionesgrupos_gruposusuarios", "autorizacionesgrupos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "GrupoUsuarios_GrupoMenus", "gruposmenus")> _
    Public Property gruposmenus() As gruposmenus
        Get
            ' Returns Nothing when the reference holds no gruposmenus. Assigning here also updates
            ' the gruposusuarios collection of that gruposmenus through the shared association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestionseltefenModel.GrupoUsuarios_GrupoMenus", "gruposmenus").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestionseltefenModel.GrupoUsuarios_GrupoMenus", "gruposmenus").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),  _
     DataMemberAttribute()> _
    Public Property gruposmenusReference() As EntityReference(Of gruposmenus)
        Get
            ' Direct access to the EntityReference, for Load or EntityKey without reading Value;
            ' hidden from property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposmenus)("gestionseltefenModel.GrupoUsuarios_GrupoMenus", "gruposmenus")
        End Get
        Set
            ' Nothing is ignored. Otherwise InitializeRelatedReference installs the deserialized
            ' reference, and it rejects one once this entity is attached to a context.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposmenus)("gestionseltefenModel.GrupoUsuarios_GrupoMenus", "gruposmenus", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "Usuarios_GruposUsuarios", "usuarios")> _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            ' Runs over Usuarios_GruposUsuarios, a different association from the Usuarios_Grupobd
            ' one used by grupobd, so the two collections are tracked separately.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("gestionseltefenModel.Usuarios_GruposUsuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("gestionseltefenModel.Usuarios_GruposUsuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class
