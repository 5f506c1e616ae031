' Holds one cash or bank account row as an Entity Framework EntityObject. Each scalar column has a
' private backing field behind a property. Each setter wraps the assignment in
' ReportPropertyChanging and ReportPropertyChanged, so the object context's change tracker sees
' the edit before and after it happens. Createcajas builds a detached instance with only the
' columns the model marks non-nullable. The three navigation properties hold no fields of their
' own: they look up the related permission, reconciliations and statements through the
' RelationshipManager by association name, so related data lives in the context's relationship
' graph.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity Framework entity for one cash or bank account, mapped to cajas in gestionseltefenModel.
''' IsReference keeps shared objects and cycles with reconciliations and statements intact when
''' serialized.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="cajas")>
<DataContractAttribute(IsReference:=True)>
Public Class cajas
    Inherits EntityObject

    ''' <summary>
    ''' Write these fields only through their property setters; a direct write bypasses change
    ''' tracking and the null checks in SetValidValue.
    ''' </summary>
    Private _idCaja As Integer
    Private _Descripcion As String
    Private _Tipo As Integer
    Private _idPermiso As Nullable(Of Integer)
    Private _IBAN As String
    Private _FechaBaja As Nullable(Of DateTime)
    ''' <summary>
    ''' Single keeps about seven significant digits. For example, 123456.78 is stored as
    ''' 123456.78125, because at that size the gap between representable values is 2^-7 = 0.0078125.
    ''' </summary>
    Private _SaldoAlCierre As Single
    Private _FechaCierre As Nullable(Of DateTime)
    Private _SufijoBancario As String
    Private _Codigo As String
    Private _Contador As Integer
    Private _CuentaContable As String

    ''' <summary>
    ''' The members take the default values 0 for METALICO and 1 for BANCO. Nothing in this class
    ''' converts Tipo to or from this enum, so reordering the members changes the numbers any caller
    ''' casting Tipo would get.
    ''' </summary>
    Public Enum TipoCaja
        METALICO
        BANCO
    End Enum

    ''' <summary>
    ''' Sets only the non-nullable columns; idPermiso, IBAN, both dates, SufijoBancario and
    ''' CuentaContable stay Nothing. Each assignment goes through its setter, so a Nothing
    ''' descripcion or codigo throws there. The result is not attached to any context until the
    ''' caller adds it.
    ''' </summary>
    Public Shared Function Createcajas(ByVal idCaja As Integer, ByVal descripcion As String, ByVal tipo As Integer, ByVal saldoAlCierre As Single, ByVal codigo As String, ByVal contador As Integer) As cajas
        Dim caja As New cajas()
        caja.idCaja = idCaja
        caja.Descripcion = descripcion
        caja.Tipo = tipo
        caja.SaldoAlCierre = saldoAlCierre
        caja.Codigo = codigo
        caja.Contador = contador
        Return caja
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCaja() As Integer
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Integer)
            ' As the key property, an equality check means reassigning the current id raises no
            ' change notifications. Every other setter here reports a change even when the value
            ' is the same.
            If Not (_idCaja = value) Then
                ReportPropertyChanging("idCaja")
                _idCaja = StructuralObject.SetValidValue(value, "idCaja")
                ReportPropertyChanged("idCaja")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' The False argument declares the column non-nullable, so Nothing throws a
            ' ConstraintException instead of being stored. IBAN, SufijoBancario and CuentaContable
            ' pass True and accept Nothing.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            ' Nothing is a valid value and is stored as is; the permisos navigation property below
            ' goes through the relationship manager instead of this field.
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property SaldoAlCierre() As Single
        Get
            Return _SaldoAlCierre
        End Get
        Set(ByVal value As Single)
            ReportPropertyChanging("SaldoAlCierre")
            _SaldoAlCierre = StructuralObject.SetValidValue(value, "SaldoAlCierre")
            ReportPropertyChanged("SaldoAlCierre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCierre() As Nullable(Of DateTime)
        Get
            Return _FechaCierre
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCierre")
            _FechaCierre = StructuralObject.SetValidValue(value, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SufijoBancario() As String
        Get
            Return _SufijoBancario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("SufijoBancario")
            _SufijoBancario = StructuralObject.SetValidValue(value, True, "SufijoBancario")
            ReportPropertyChanged("SufijoBancario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Contador() As Integer
        Get
            Return _Contador
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Contador")
            _Contador = StructuralObject.SetValidValue(value, "Contador")
            ReportPropertyChanged("Contador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaContable() As String
        Get
            Return _CuentaContable
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CuentaContable")
            _CuentaContable = StructuralObject.SetValidValue(value, True, "CuentaContable")
            ReportPropertyChanged("CuentaContable")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "cajas_permisos", "permisos")>
    Public Property permisos() As permisos
        Get
            ' Reads Value of the EntityReference for the cajas_permisos association, which is
            ' Nothing when no permission is related or loaded. Assigning through the setter
            ' changes the relationship in the context, and assigning Nothing removes it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.cajas_permisos", "permisos").Value
        End Get
        Set(ByVal value As permisos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.cajas_permisos", "permisos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            ' Exposes the EntityReference itself so callers can Load it or read its EntityKey. The
            ' association and role strings must match the model exactly, because the lookup is by
            ' name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.cajas_permisos", "permisos")
        End Get
        Set(ByVal value As EntityReference(Of permisos))
            ' A Nothing assignment is ignored and leaves the existing reference in place. A
            ' non-null value is connected through InitializeRelatedReference, so a reference set
            ' by the data contract deserializer is joined to this entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("gestionseltefenModel.cajas_permisos", "permisos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "conciliacionesbancaras_cajas", "conciliacionesbancarias")>
    Public Property conciliacionesbancarias() As EntityCollection(Of conciliacionesbancarias)
        Get
            ' Returns the live EntityCollection of this account's reconciliations. Adding or
            ' removing items changes the relationship in the context, not a private list, and with
            ' no reconciliations the collection is empty, not Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of conciliacionesbancarias)("gestionseltefenModel.conciliacionesbancaras_cajas", "conciliacionesbancarias")
        End Get
        Set(ByVal value As EntityCollection(Of conciliacionesbancarias))
            ' Same null rule as permisosReference: Nothing leaves the current collection
            ' untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of conciliacionesbancarias)("gestionseltefenModel.conciliacionesbancaras_cajas", "conciliacionesbancarias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "extracto_cajas", "extractosbancarios")>
    Public Property extractosbancarios() As EntityCollection(Of extractosbancarios)
        Get
            ' Statements follow the same pattern through the extracto_cajas association, so what
            ' holds for conciliacionesbancarias holds here.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of extractosbancarios)("gestionseltefenModel.extracto_cajas", "extractosbancarios")
        End Get
        Set(ByVal value As EntityCollection(Of extractosbancarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of extractosbancarios)("gestionseltefenModel.extracto_cajas", "extractosbancarios", value)
            End If
        End Set
    End Property

End Class
