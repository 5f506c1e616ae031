' Maps a grupobd row to an ObjectContext-tracked entity with a key and a nullable Descripcion,
' each kept in a field behind change-reporting setters. Its two links, to conexionesbd and
' usuarios, are collection ends of their associations. Each property returns a live
' EntityCollection owned by the RelationshipManager rather than a stored list.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="grupobd")> _
<DataContractAttribute(IsReference:=True)> _
Public Class grupobd
    Inherits EntityObject
    ''' <summary>
    ''' Sets only the key, the one non-nullable column, so Descripcion stays Nothing.
    ''' </summary>
    Public Overloads Shared Function Creategrupobd(ByVal idGrupoBD As Integer) As grupobd
        Dim grupobd As New grupobd()
        grupobd.idGrupoBD = idGrupoBD
        Return grupobd
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idGrupoBD() As Integer
        Get
            Return Me._idGrupoBD
        End Get
        Set
            ' Equal key values skip the notifications. Example: after Creategrupobd(3), assigning
            ' 3 raises nothing, while assigning 4 reports a key change.
            If (Me._idGrupoBD <> Value) Then
                Me.ReportPropertyChanging("idGrupoBD")
                Me._idGrupoBD = StructuralObject.SetValidValue(Value, "idGrupoBD")
                Me.ReportPropertyChanged("idGrupoBD")
            End If
        End Set
    End Property
    Private _idGrupoBD As Integer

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
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "Conexionesbd_Grupobd", "conexionesbd")> _
    Public Property conexionesbd() As EntityCollection(Of conexionesbd)
        Get
            ' Adding to or removing from the returned collection creates or removes relationships
            ' in the RelationshipManager. Keep and modify this collection rather than assigning a
            ' new one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conexionesbd)("gestionseltefenModel.Conexionesbd_Grupobd", "conexionesbd")
        End Get
        Set
            ' Nothing is ignored. A non-null collection goes to InitializeRelatedCollection, which
            ' installs a deserialized collection rather than merging entries.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conexionesbd)("gestionseltefenModel.Conexionesbd_Grupobd", "conexionesbd", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "Usuarios_Grupobd", "usuarios")> _
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("gestionseltefenModel.Usuarios_Grupobd", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("gestionseltefenModel.Usuarios_Grupobd", "usuarios", value)
            End If
        End Set
    End Property
End Class
