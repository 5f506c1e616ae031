' Records one update entry for a claim as an Entity Framework entity: an integer key, the claim
' id, an optional company-file id, a required date, and an optional viewed date and user id.
' Scalar setters run the Changing hook, ReportPropertyChanging, SetValidValue,
' ReportPropertyChanged and the Changed hook in that order, so the change tracker and
' PropertyChanged listeners see each edit. Three relationships, to usuarios, ficheroscompanias and
' siniestros_eiac, are reached through the RelationshipManager by an association name and a role
' string. Each relationship has a navigation property for the related object and a Reference
' property for the EntityReference itself, and both must use the same strings. The integer id
' properties and the navigation properties are separate members; no code in this class copies a
' value from one to the other.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity type for a notice of a claim update; it links to the claim, the insurer's file and the
''' user who viewed it.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="actualizacionessiniestros_eiac")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class actualizacionessiniestros_eiac
    Inherits EntityObject
    ''' <summary>
    ''' Takes every non-nullable value. Fecha is included because a Date cannot be Nothing, and an
    ''' unset Date would otherwise hold Date.MinValue.
    ''' </summary>
    Public Shared Function Createactualizacionessiniestros_eiac(ByVal idActualizacion As Integer, ByVal idSiniestroEIAC As Integer, ByVal fecha As Date) As actualizacionessiniestros_eiac
        ' New runs no checks, so only this factory guarantees that the three required values are
        ' set together.
        Dim actualizacionessiniestros_eiac As New actualizacionessiniestros_eiac()
        actualizacionessiniestros_eiac.idActualizacion = idActualizacion
        ' Only the integer claim id is set; the siniestros_eiac navigation property stays Nothing
        ' until a related object is assigned or loaded.
        actualizacionessiniestros_eiac.idSiniestroEIAC = idSiniestroEIAC
        ' Fecha has no equality guard, so this assignment always raises its notifications, even
        ' for Date.MinValue.
        actualizacionessiniestros_eiac.Fecha = fecha
        Return actualizacionessiniestros_eiac
    End Function

    ''' <summary>
    ''' Backing field for the entity key; it reads 0 until assigned.
    ''' </summary>
    Private _idActualizacion As Integer

    ''' <summary>
    ''' EntityKeyProperty makes this the identity the object context uses, so two objects with the
    ''' same value cannot both be attached to one context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idActualizacion() As Integer
        Get
            Return _idActualizacion
        End Get
        Set(ByVal value As Integer)
            ' Skipping an unchanged key avoids notifications and avoids rejection on an already
            ' tracked record.
            If (_idActualizacion <> value) Then
                ' The hook runs before the field is written, so an implementation still sees the
                ' old key alongside the proposed one.
                OnidActualizacionChanging(value)
                ReportPropertyChanging("idActualizacion")
                ' For an Integer, SetValidValue returns the value unchanged.
                _idActualizacion = StructuralObject.SetValidValue(value, "idActualizacion")
                ' When the entity is attached, this marks the key member modified in the tracker
                ' and raises PropertyChanged.
                ReportPropertyChanged("idActualizacion")
                OnidActualizacionChanged()
            End If
        End Set
    End Property
    Private Partial Sub OnidActualizacionChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidActualizacionChanged()
    End Sub

    ''' <summary>
    ''' Non-nullable, so zero is stored as given; this class does not check that a matching
    ''' siniestros_eiac exists.
    ''' </summary>
    Private _idSiniestroEIAC As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSiniestroEIAC() As Integer
        Get
            Return _idSiniestroEIAC
        End Get
        Set(ByVal value As Integer)
            ' No equality guard here, so repeating the current claim id still reports a
            ' modification.
            OnidSiniestroEIACChanging(value)
            ReportPropertyChanging("idSiniestroEIAC")
            ' The value is stored as given; no range is enforced, so negative numbers are kept.
            _idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
            ReportPropertyChanged("idSiniestroEIAC")
            OnidSiniestroEIACChanged()
        End Set
    End Property
    Private Partial Sub OnidSiniestroEIACChanging(ByVal value As Integer)
    End Sub
    Private Partial Sub OnidSiniestroEIACChanged()
    End Sub

    ''' <summary>
    ''' Nothing means no company file is recorded for this update.
    ''' </summary>
    Private _idFicheroCompania As Nullable(Of Integer)

    ''' <summary>
    ''' Unlike idSiniestroEIAC, this column is nullable, so an update can exist with no company file
    ''' at all.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroCompania() As Nullable(Of Integer)
        Get
            Return _idFicheroCompania
        End Get
        Set(ByVal value As Nullable(Of Integer))
            OnidFicheroCompaniaChanging(value)
            ReportPropertyChanging("idFicheroCompania")
            ' For a Nullable(Of Integer), SetValidValue passes the value through, Nothing
            ' included.
            _idFicheroCompania = StructuralObject.SetValidValue(value, "idFicheroCompania")
            ReportPropertyChanged("idFicheroCompania")
            OnidFicheroCompaniaChanged()
        End Set
    End Property
    Private Partial Sub OnidFicheroCompaniaChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnidFicheroCompaniaChanged()
    End Sub

    ''' <summary>
    ''' Always holds a value; reading it never returns Nothing.
    ''' </summary>
    Private _Fecha As Date

    ''' <summary>
    ''' The model marks this column required, which is why the factory takes a date as a parameter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Date)
            OnFechaChanging(value)
            ReportPropertyChanging("Fecha")
            ' A Date is returned unchanged, so Date.MinValue is stored like any other date and is
            ' not treated as missing.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    Private Partial Sub OnFechaChanging(ByVal value As Date)
    End Sub
    Private Partial Sub OnFechaChanged()
    End Sub

    ''' <summary>
    ''' Optional date; it stays Nothing until a caller assigns one.
    ''' </summary>
    Private _FechaVisto As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaVisto() As Nullable(Of Date)
        Get
            Return _FechaVisto
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaVistoChanging(value)
            ReportPropertyChanging("FechaVisto")
            ' Nothing passes through unchanged, so readers must check HasValue before reading
            ' Value.
            _FechaVisto = StructuralObject.SetValidValue(value, "FechaVisto")
            ReportPropertyChanged("FechaVisto")
            OnFechaVistoChanged()
        End Set
    End Property
    Private Partial Sub OnFechaVistoChanging(ByVal value As Nullable(Of Date))
    End Sub
    Private Partial Sub OnFechaVistoChanged()
    End Sub

    ''' <summary>
    ''' Set independently of FechaVisto; assigning one never fills or clears the other.
    ''' </summary>
    Private _idUsuarioVisto As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioVisto() As Nullable(Of Integer)
        Get
            Return _idUsuarioVisto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            OnidUsuarioVistoChanging(value)
            ReportPropertyChanging("idUsuarioVisto")
            ' The value is stored without being compared against the usuarios navigation property,
            ' so the two can disagree until the context reconciles them.
            _idUsuarioVisto = StructuralObject.SetValidValue(value, "idUsuarioVisto")
            ReportPropertyChanged("idUsuarioVisto")
            OnidUsuarioVistoChanged()
        End Set
    End Property
    Private Partial Sub OnidUsuarioVistoChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Private Partial Sub OnidUsuarioVistoChanged()
    End Sub

    ''' <summary>
    ''' The association name keeps its exact spelling because it must match the model and the
    ''' strings below.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_actualizacionessiniestors_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Value is Nothing when no user is related, or when the user is not in memory and the
            ' context does not load it on access.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.fk_actualizacionessiniestors_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            ' Assigning Nothing drops the link to the user.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.fk_actualizacionessiniestors_usuarios", "usuarios").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Browsable(False) hides the EntityReference from designer property grids; as a DataMember it
    ''' is still carried by data-contract serialization.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            ' Returns the EntityReference itself, whose Load, IsLoaded and EntityKey members tell
            ' an unloaded user apart from one that does not exist.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.fk_actualizacionessiniestors_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            ' Nothing is ignored so deserialization without a value leaves any existing reference
            ' in place.
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedReference attaches a reference built elsewhere, such as one
                ' produced by deserialization, to this entity's relationship manager.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.fk_actualizacionessiniestors_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from following this link, while
    ''' DataMember lets data-contract serialization include it; IsReference on the class writes
    ''' shared or circular objects once.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_actualizacionessiniestros_ficheroscompania", "ficheroscompanias")>
    Public Property ficheroscompanias() As ficheroscompanias
        Get
            ' The association name and role here must match the attribute above, or the manager
            ' cannot find the relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_actualizacionessiniestros_ficheroscompania", "ficheroscompanias").Value
        End Get
        Set(ByVal value As ficheroscompanias)
            ' Assigning a file object changes the relationship only; idFicheroCompania is a
            ' separate field that this setter does not write.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_actualizacionessiniestros_ficheroscompania", "ficheroscompanias").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficheroscompaniasReference() As EntityReference(Of ficheroscompanias)
        Get
            ' The same EntityReference is returned as the one behind ficheroscompanias, so loading
            ' it fills that property's Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_actualizacionessiniestros_ficheroscompania", "ficheroscompanias")
        End Get
        Set(ByVal value As EntityReference(Of ficheroscompanias))
            If (Not (value) Is Nothing) Then
                ' As with usuariosReference, this adopts a reference created elsewhere instead of
                ' the one the manager would create.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_actualizacionessiniestros_ficheroscompania", "ficheroscompanias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name and role must stay identical across the attribute, the getter and the
    ''' setter.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_actualizacionessiniestroseiac_siniestroseiac", "siniestros_eiac")>
    Public Property siniestros_eiac() As siniestros_eiac
        Get
            ' Value can be Nothing even though idSiniestroEIAC always holds a number, because the
            ' related object is held apart from the integer.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestroseiac_siniestroseiac", "siniestros_eiac").Value
        End Get
        Set(ByVal value As siniestros_eiac)
            ' Setting a claim object changes the relationship only; idSiniestroEIAC is not
            ' rewritten by this setter.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestroseiac_siniestroseiac", "siniestros_eiac").Value = value
        End Set
    End Property
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property siniestros_eiacReference() As EntityReference(Of siniestros_eiac)
        Get
            ' Exposes the underlying EntityReference so callers can Load the claim or read its
            ' EntityKey without fetching the object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestroseiac_siniestroseiac", "siniestros_eiac")
        End Get
        Set(ByVal value As EntityReference(Of siniestros_eiac))
            If (Not (value) Is Nothing) Then
                ' A reference passed in here replaces the manager's own only because the value is
                ' not Nothing.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestroseiac_siniestroseiac", "siniestros_eiac", value)
            End If
        End Set
    End Property

End Class
