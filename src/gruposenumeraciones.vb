' Maps a gruposenumeraciones row to a tracked entity with a key, a required Grupo text, an
' optional Descripcion and a required Oculto flag, each in a field behind change-reporting
' setters. The factory takes all three non-nullable values. The enumeraciones property exposes the
' related entities as an EntityCollection owned by the RelationshipManager.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gruposenumeraciones")> _
<DataContractAttribute(IsReference:=True)> _
Public Class gruposenumeraciones
    Inherits EntityObject
    ''' <summary>
    ''' Grupo goes through its setter, so passing Nothing throws instead of producing an entity that
    ''' lacks a required value. Example: Creategruposenumeraciones(1, Nothing, False) fails with a
    ''' ConstraintException, while (1, "A", False) succeeds with Descripcion left Nothing.
    ''' </summary>
    Public Overloads Shared Function Creategruposenumeraciones(ByVal idGrupoEnumeracion As Integer, ByVal grupo As String, ByVal oculto As Boolean) As gruposenumeraciones
        Dim gruposenumeraciones As New gruposenumeraciones()
        gruposenumeraciones.idGrupoEnumeracion = idGrupoEnumeracion
        gruposenumeraciones.Grupo = grupo
        gruposenumeraciones.Oculto = oculto
        Return gruposenumeraciones
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idGrupoEnumeracion() As Integer
        Get
            Return Me._idGrupoEnumeracion
        End Get
        Set
            If (Me._idGrupoEnumeracion <> Value) Then
                Me.ReportPropertyChanging("idGrupoEnumeracion")
                Me._idGrupoEnumeracion = StructuralObject.SetValidValue(Value, "idGrupoEnumeracion")
                Me.ReportPropertyChanged("idGrupoEnumeracion")
            End If
        End Set
    End Property
    Private _idGrupoEnumeracion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Grupo() As String
        Get
            Return Me._Grupo
        End Get
        Set
            Me.ReportPropertyChanging("Grupo")
            ' The False argument marks Grupo non-nullable, so SetValidValue throws a
            ' ConstraintException for Nothing before the field is written. ReportPropertyChanging
            ' has already run by then.
            Me._Grupo = StructuralObject.SetValidValue(Value, False, "Grupo")
            Me.ReportPropertyChanged("Grupo")
        End Set
    End Property
    Private _Grupo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' Unlike Grupo, Descripcion accepts Nothing.
            Me._Descripcion = StructuralObject.SetValidValue(Value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Oculto() As Boolean
        Get
            Return Me._Oculto
        End Get
        Set
            Me.ReportPropertyChanging("Oculto")
            Me._Oculto = StructuralObject.SetValidValue(Value, "Oculto")
            Me.ReportPropertyChanged("Oculto")
        End Set
    End Property
    Private _Oculto As Boolean

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "enumeraciones_gruposenumeraciones", "enumeraciones")> _
    Public Property enumeraciones() As EntityCollection(Of enumeraciones)
        Get
            ' Related enumeraciones over the association enumeraciones_gruposenumeraciones. The
            ' collection is live, so changes to it become relationship changes tracked by the
            ' context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of enumeraciones)("gestionseltefenModel.enumeraciones_gruposenumeraciones", "enumeraciones")
        End Get
        Set
            ' Nothing is ignored; other values go to InitializeRelatedCollection to install a
            ' deserialized collection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of enumeraciones)("gestionseltefenModel.enumeraciones_gruposenumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property
End Class
