' Represents one departamentosmiembros row as an Entity Framework EntityObject: a key, three
' required integer ids, and navigation properties to departamentos, enumeraciones and usuarios.
' All four scalar columns are non-nullable Integers, so Createdepartamentosmiembros takes each of
' them and returns a complete instance. Scalar setters notify the change tracker before and after
' storing, and only the key setter skips the work when the value is unchanged. Navigation
' properties carry no state of their own and go through the RelationshipManager. No code in this
' class copies between the id columns and the related objects.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True lets a member reached through several navigation paths be serialized once and
''' referenced afterwards, instead of being repeated or looping.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="departamentosmiembros")>
<DataContractAttribute(IsReference:=True)>
Public Class departamentosmiembros
    Inherits EntityObject

    ''' <summary>
    ''' Example: Createdepartamentosmiembros(5, 2, 9, 1) returns a detached object with
    ''' idDepartamentosMiembros 5, idDepartamento 2, idUsuario 9 and idPuesto 1. No navigation
    ''' property is set, so departamentos, usuarios and enumeraciones read Nothing until related
    ''' entities are attached or loaded.
    ''' </summary>
    Public Shared Function Createdepartamentosmiembros(ByVal idDepartamentosMiembros As Integer, ByVal idDepartamento As Integer, ByVal idUsuario As Integer, ByVal idPuesto As Integer) As departamentosmiembros
        Dim departamentosmiembros As New departamentosmiembros()
        departamentosmiembros.idDepartamentosMiembros = idDepartamentosMiembros
        departamentosmiembros.idDepartamento = idDepartamento
        departamentosmiembros.idUsuario = idUsuario
        departamentosmiembros.idPuesto = idPuesto
        Return departamentosmiembros
    End Function

    ''' <summary>
    ''' The key setter is guarded by an equality test. The tracker can reject a key change on an
    ''' attached entity, and the test keeps a same-value write from being reported as one.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDepartamentosMiembros() As Integer
        Get
            Return Me._idDepartamentosMiembros
        End Get
        Set
            If (Me._idDepartamentosMiembros <> value) Then
                Me.OnidDepartamentosMiembrosChanging(value)
                ' Reported before the field changes, so the tracker can still read the original
                ' key.
                Me.ReportPropertyChanging("idDepartamentosMiembros")
                Me._idDepartamentosMiembros = StructuralObject.SetValidValue(value, "idDepartamentosMiembros")
                Me.ReportPropertyChanged("idDepartamentosMiembros")
                Me.OnidDepartamentosMiembrosChanged
            End If
        End Set
    End Property
    Private _idDepartamentosMiembros As Integer
    Partial Private Sub OnidDepartamentosMiembrosChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDepartamentosMiembrosChanged()
    End Sub

    ''' <summary>
    ''' Required integer: there is no Nothing to reject, so SetValidValue passes the value through,
    ''' and 0 is accepted like any other number.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDepartamento() As Integer
        Get
            Return Me._idDepartamento
        End Get
        Set
            ' There is no equality guard here, so writing the current value still fires both hooks
            ' and both notifications.
            Me.OnidDepartamentoChanging(value)
            Me.ReportPropertyChanging("idDepartamento")
            Me._idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
            Me.OnidDepartamentoChanged
        End Set
    End Property
    Private _idDepartamento As Integer
    Partial Private Sub OnidDepartamentoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDepartamentoChanged()
    End Sub

    ''' <summary>
    ''' Follows the same required-integer pattern as idDepartamento. It is stored independently of
    ''' the usuarios navigation property below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Integer
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.OnidUsuarioChanging(value)
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
            Me.OnidUsuarioChanged
        End Set
    End Property
    Private _idUsuario As Integer
    Partial Private Sub OnidUsuarioChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    ''' <summary>
    ''' Required integer with no matching navigation property in this class, so the only link it
    ''' carries is the number itself.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idPuesto() As Integer
        Get
            Return Me._idPuesto
        End Get
        Set
            Me.OnidPuestoChanging(value)
            Me.ReportPropertyChanging("idPuesto")
            Me._idPuesto = StructuralObject.SetValidValue(value, "idPuesto")
            Me.ReportPropertyChanged("idPuesto")
            Me.OnidPuestoChanged
        End Set
    End Property
    Private _idPuesto As Integer
    Partial Private Sub OnidPuestoChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidPuestoChanged()
    End Sub

    ''' <summary>
    ''' The getter reads the Value of the departamentos reference and returns Nothing when nothing
    ''' is attached or loaded. The setter assigns through the same reference, so the
    ''' RelationshipManager records the new relationship.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentosmiembros_departamentos", "departamentos")>  _
    Public Property departamentos() As bdGestionSeltefen.departamentos
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.departamentos)("gestionseltefenModel.departamentosmiembros_departamentos", "departamentos").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.departamentos)("gestionseltefenModel.departamentosmiembros_departamentos", "departamentos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the EntityReference object so callers can use Load or IsLoaded. The setter serves
    ''' DataMember deserialization and ignores Nothing.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property departamentosReference() As EntityReference(Of bdGestionSeltefen.departamentos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.departamentos)("gestionseltefenModel.departamentosmiembros_departamentos", "departamentos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.departamentos)("gestionseltefenModel.departamentosmiembros_departamentos", "departamentos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name "departamentosmiembros1" is used as it stands. The attribute gives the
    ''' namespace and name separately, while the lookup string joins them as
    ''' "gestionseltefenModel.departamentosmiembros1"; the two must stay in step with the model.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentosmiembros1", "enumeraciones")>  _
    Public Property enumeraciones() As bdGestionSeltefen.enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentosmiembros1", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentosmiembros1", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of bdGestionSeltefen.enumeraciones)
        Get
            ' Same association and role strings as the enumeraciones property above; changing one
            ' without the other would point the two at different relationships.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentosmiembros1", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentosmiembros1", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore drop this property from XML and SOAP output. DataMember keeps it
    ''' for data contract serialization, where IsReference handles usuarios instances that are
    ''' shared.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentosmiembros_usuarios", "usuarios")>  _
    Public Property usuarios() As bdGestionSeltefen.usuarios
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.usuarios)("gestionseltefenModel.departamentosmiembros_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.usuarios)("gestionseltefenModel.departamentosmiembros_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of bdGestionSeltefen.usuarios)
        Get
            ' Returns the reference object for usuarios, which lets callers load the related user
            ' explicitly instead of reading Value.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.usuarios)("gestionseltefenModel.departamentosmiembros_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.usuarios)("gestionseltefenModel.departamentosmiembros_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class
