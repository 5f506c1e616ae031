' Maps one departamentoscontactocompanias row of gestionseltefenModel onto an Entity Framework
' EntityObject, with a scalar property per column and navigation properties to a companias and an
' enumeraciones entity. Every scalar setter runs the same sequence: partial hook,
' ReportPropertyChanging, a store through StructuralObject.SetValidValue, ReportPropertyChanged,
' and a second partial hook. Because of that order, the change tracker sees the old value before
' it is overwritten. The navigation properties keep no fields; they read and write through the
' RelationshipManager by association and role name. Option Strict Off permits implicit narrowing
' conversions and late binding anywhere in the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True makes the data contract serializer write an object that is reached more than
''' once a single time and refer back to it afterwards, so a graph followed through the navigation
''' properties is not duplicated.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="departamentoscontactocompanias")>
<DataContractAttribute(IsReference:=True)>
Public Class departamentoscontactocompanias
    Inherits EntityObject
    
    ''' <summary>
    ''' Builds a detached instance with only the two non-nullable columns set. For example,
    ''' Createdepartamentoscontactocompanias(0, True) leaves the key at 0 without firing key
    ''' notifications, because the field already holds 0 and the key setter skips equal values. The
    ''' MostrarEnAPP setter has no such guard, so it still runs its notifications. Telefono, Email,
    ''' idCompania and idDepartamento stay Nothing.
    ''' </summary>
    Public Shared Function Createdepartamentoscontactocompanias(ByVal idDepartamentosContactoCompania As Integer, ByVal mostrarEnAPP As Boolean) As departamentoscontactocompanias
        Dim departamentoscontactocompanias As New departamentoscontactocompanias()
        departamentoscontactocompanias.idDepartamentosContactoCompania = idDepartamentosContactoCompania
        departamentoscontactocompanias.MostrarEnAPP = mostrarEnAPP
        Return departamentoscontactocompanias
    End Function
    
    ''' <summary>
    ''' Entity key column. The setter does nothing when the value is unchanged: the change tracker
    ''' can reject a key change on an attached entity, and the guard keeps a same-value write, such
    ''' as 12 over 12, from reaching ReportPropertyChanging.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property idDepartamentosContactoCompania() As Integer
        Get
            Return Me._idDepartamentosContactoCompania
        End Get
        Set
            If (Me._idDepartamentosContactoCompania <> value) Then
                Me.OnidDepartamentosContactoCompaniaChanging(value)
                ' This call must come before the assignment, so that the tracker can still read
                ' the value in the field as the original.
                Me.ReportPropertyChanging("idDepartamentosContactoCompania")
                ' The Integer overload of SetValidValue has no null to reject, so it returns the
                ' value unchanged.
                Me._idDepartamentosContactoCompania = StructuralObject.SetValidValue(value, "idDepartamentosContactoCompania")
                Me.ReportPropertyChanged("idDepartamentosContactoCompania")
                Me.OnidDepartamentosContactoCompaniaChanged
            End If
        End Set
    End Property
    Private _idDepartamentosContactoCompania As Integer
    Partial Private Sub OnidDepartamentosContactoCompaniaChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidDepartamentosContactoCompaniaChanged()
    End Sub
    
    ''' <summary>
    ''' Nullable column: Nothing is stored as given. Unlike the key, this setter has no equality
    ''' test, so assigning the current value still raises both hooks and both notifications.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idCompania() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCompania
        End Get
        Set
            ' The hook receives the incoming value while _idCompania still holds the old one.
            Me.OnidCompaniaChanging(value)
            Me.ReportPropertyChanging("idCompania")
            Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
            Me.ReportPropertyChanged("idCompania")
            Me.OnidCompaniaChanged
        End Set
    End Property
    Private _idCompania As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidCompaniaChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidCompaniaChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property idDepartamento() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDepartamento
        End Get
        Set
            Me.OnidDepartamentoChanging(value)
            Me.ReportPropertyChanging("idDepartamento")
            Me._idDepartamento = StructuralObject.SetValidValue(value, "idDepartamento")
            Me.ReportPropertyChanged("idDepartamento")
            Me.OnidDepartamentoChanged
        End Set
    End Property
    Private _idDepartamento As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidDepartamentoChanging(ByVal value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidDepartamentoChanged()
    End Sub
    
    ''' <summary>
    ''' The True argument marks the string as nullable, so SetValidValue lets Nothing through
    ''' instead of raising a ConstraintException.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Telefono() As String
        Get
            Return Me._Telefono
        End Get
        Set
            Me.OnTelefonoChanging(value)
            Me.ReportPropertyChanging("Telefono")
            Me._Telefono = StructuralObject.SetValidValue(value, true, "Telefono")
            Me.ReportPropertyChanged("Telefono")
            Me.OnTelefonoChanged
        End Set
    End Property
    Private _Telefono As String
    Partial Private Sub OnTelefonoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTelefonoChanged()
    End Sub
    
    ''' <summary>
    ''' Email is handled the same way as Telefono. SetValidValue checks only for null here, so any
    ''' text, including an empty string, is stored unchanged.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>
    <DataMemberAttribute()>
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set
            Me.OnEmailChanging(value)
            Me.ReportPropertyChanging("Email")
            Me._Email = StructuralObject.SetValidValue(value, true, "Email")
            Me.ReportPropertyChanged("Email")
            Me.OnEmailChanged
        End Set
    End Property
    Private _Email As String
    Partial Private Sub OnEmailChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnEmailChanged()
    End Sub
    
    ''' <summary>
    ''' Non-nullable Boolean: on a new instance it starts as False until something assigns it, as
    ''' the factory does.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>
    <DataMemberAttribute()>
    Public Property MostrarEnAPP() As Boolean
        Get
            Return Me._MostrarEnAPP
        End Get
        Set
            Me.OnMostrarEnAPPChanging(value)
            Me.ReportPropertyChanging("MostrarEnAPP")
            Me._MostrarEnAPP = StructuralObject.SetValidValue(value, "MostrarEnAPP")
            Me.ReportPropertyChanged("MostrarEnAPP")
            Me.OnMostrarEnAPPChanged
        End Set
    End Property
    Private _MostrarEnAPP As Boolean
    Partial Private Sub OnMostrarEnAPPChanging(ByVal value As Boolean)
    End Sub
    Partial Private Sub OnMostrarEnAPPChanged()
    End Sub
    
    ''' <summary>
    ''' No field backs this property. The getter returns the reference's Value, which is Nothing
    ''' when no related companias entity is attached or loaded. The setter replaces the relationship
    ''' through the same reference. XmlIgnore and SoapIgnore keep XML and SOAP serializers from
    ''' following the property, while DataMember keeps it for data contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentoscontactoscompania_compania", "companias")>  _
    Public Property companias() As bdGestionSeltefen.companias
        Get
            ' The association is looked up by its namespace-qualified name,
            ' "gestionseltefenModel." joined to the name given in the attribute, with role
            ' "companias". Both strings must match the model.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.companias)("gestionseltefenModel.departamentoscontactoscompania_compania", "companias").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.companias)("gestionseltefenModel.departamentoscontactoscompania_compania", "companias").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, for example for Load or IsLoaded. Browsable(false) hides
    ''' it from designers. The DataMember setter lets a deserializer hand a reference back, which
    ''' InitializeRelatedReference binds to this entity; a Nothing value is ignored.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property companiasReference() As EntityReference(Of bdGestionSeltefen.companias)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.companias)("gestionseltefenModel.departamentoscontactoscompania_compania", "companias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.companias)("gestionseltefenModel.departamentoscontactoscompania_compania", "companias", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Works the same way as companias, through the ..._EnumeracionesDepartamentos association and
    ''' the role "enumeraciones".
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentoscontactoscompanias_EnumeracionesDepartamentos", "enumeraciones")>  _
    Public Property enumeraciones() As bdGestionSeltefen.enumeraciones
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentoscontactoscompanias_EnumeracionesDepartamentos", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentoscontactoscompanias_EnumeracionesDepartamentos", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of bdGestionSeltefen.enumeraciones)
        Get
            ' Returns the EntityReference for enumeraciones, so the related entity can be loaded
            ' or inspected without going through Value.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentoscontactoscompanias_EnumeracionesDepartamentos", "enumeraciones")
        End Get
        Set
            ' The Nothing check means a deserializer that sends no reference leaves the existing
            ' one in place.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of bdGestionSeltefen.enumeraciones)("gestionseltefenModel.departamentoscontactoscompanias_EnumeracionesDepartamentos", "enumeraciones", value)
            End If
        End Set
    End Property
End Class
