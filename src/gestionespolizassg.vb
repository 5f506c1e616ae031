' Maps one gestionespolizassg row of gestionseltefenModel onto an ObjectContext-tracked entity.
' Each scalar column lives in a private field behind a property. Each setter passes the value
' through StructuralObject.SetValidValue and wraps the write in
' ReportPropertyChanging/ReportPropertyChanged, so the change tracker and any PropertyChanged
' listeners see it. Creategestionespolizassg fills only the two non-nullable columns and leaves
' the rest Nothing. The four single-valued links, to enumeraciones, gestionesvarias, polizassg and
' usuarios, have no fields; each property asks the RelationshipManager for the EntityReference of
' a named association and end. Nothing in the class copies between idTipo, idGestionVarias,
' idPoliza or idUsuario and those references.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for gestionespolizassg in gestionseltefenModel. IsReference keeps object identity in data
''' contract serialization, so an entity reached through two links is written once and loops between
''' related entities do not recurse.
''' </summary>
<Serializable()> _
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gestionespolizassg")> _
<DataContractAttribute(IsReference:=True)> _
Public Class gestionespolizassg
    Inherits EntityObject
    ''' <summary>
    ''' Builds an entity with the key and ContieneErrores set through their setters, so
    ''' notifications fire even though no context is attached yet. Example:
    ''' Creategestionespolizassg(5, False) yields idGestionPoliza 5, ContieneErrores False and every
    ''' nullable column Nothing.
    ''' </summary>
    Public Overloads Shared Function Creategestionespolizassg(ByVal idGestionPoliza As Integer, ByVal contieneErrores As Boolean) As gestionespolizassg
        Dim gestionespolizassg As New gestionespolizassg()
        gestionespolizassg.idGestionPoliza = idGestionPoliza
        gestionespolizassg.ContieneErrores = contieneErrores
        Return gestionespolizassg
    End Function

    ''' <summary>
    ''' Entity key. The setter reports nothing when the new value equals the current one. The
    ''' ObjectContext rejects a real key change on an entity it tracks as unchanged or modified, so
    ''' this check keeps a reassignment of the same key away from that rule. Example: key 5,
    ''' assigning 5 does nothing, while assigning 6 on an attached, unchanged entity throws.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idGestionPoliza() As Integer
        Get
            Return Me._idGestionPoliza
        End Get
        Set
            If (Me._idGestionPoliza <> Value) Then
                Me.ReportPropertyChanging("idGestionPoliza")
                Me._idGestionPoliza = StructuralObject.SetValidValue(Value, "idGestionPoliza")
                Me.ReportPropertyChanged("idGestionPoliza")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The backing fields hold the only copy of each scalar value; writing them directly would
    ''' bypass change tracking.
    ''' </summary>
    Private _idGestionPoliza As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            ' Non-key setters have no equality check, so every assignment raises both
            ' notifications, even when the value is unchanged.
            Me.ReportPropertyChanging("Fecha")
            ' For a nullable value type, SetValidValue has no null rule to enforce, so Nothing
            ' passes straight through.
            Me._Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property GestionesRealizadas() As String
        Get
            Return Me._GestionesRealizadas
        End Get
        Set
            Me.ReportPropertyChanging("GestionesRealizadas")
            ' The True argument marks the column nullable, so Nothing is accepted. With False, as
            ' gruposenumeraciones uses for Grupo, Nothing throws a ConstraintException.
            Me._GestionesRealizadas = StructuralObject.SetValidValue(Value, True, "GestionesRealizadas")
            Me.ReportPropertyChanged("GestionesRealizadas")
        End Set
    End Property
    Private _GestionesRealizadas As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(Value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' Same nullable-string rule as GestionesRealizadas; no length is checked here.
            Me._Observaciones = StructuralObject.SetValidValue(Value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idPoliza() As Nullable(Of Integer)
        Get
            Return Me._idPoliza
        End Get
        Set
            Me.ReportPropertyChanging("idPoliza")
            ' Only this scalar changes; the polizassg reference below is held by the
            ' RelationshipManager and is not touched by this setter.
            Me._idPoliza = StructuralObject.SetValidValue(Value, "idPoliza")
            Me.ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(Value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Nullable(Of Integer)

    ''' <summary>
    ''' A non-nullable Boolean, so an entity made with New rather than the factory starts at False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ContieneErrores() As Boolean
        Get
            Return Me._ContieneErrores
        End Get
        Set
            Me.ReportPropertyChanging("ContieneErrores")
            Me._ContieneErrores = StructuralObject.SetValidValue(Value, "ContieneErrores")
            Me.ReportPropertyChanged("ContieneErrores")
        End Set
    End Property
    Private _ContieneErrores As Boolean

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idGestionVarias() As Nullable(Of Integer)
        Get
            Return Me._idGestionVarias
        End Get
        Set
            Me.ReportPropertyChanging("idGestionVarias")
            Me._idGestionVarias = StructuralObject.SetValidValue(Value, "idGestionVarias")
            Me.ReportPropertyChanged("idGestionVarias")
        End Set
    End Property
    Private _idGestionVarias As Nullable(Of Integer)

    ''' <summary>
    ''' Single related enumeraciones through the association gestionespolizassg_01_tipos. XmlIgnore
    ''' and SoapIgnore keep related entities out of XML and SOAP output, while DataMember keeps them
    ''' in data-contract output. The getter returns Nothing when the reference holds no entity.
    ''' Assigning an entity adds the link, and assigning Nothing removes it.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizassg_01_tipos", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association and end names are plain strings, checked against the model only at
            ' run time. A rename in the model must be mirrored here, in the setter and in the
            ' Reference property.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizassg_01_tipos", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizassg_01_tipos", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can use Load or EntityKey without reading
    ''' Value. Browsable(False) hides it from property grids.
    ''' </summary>
    <BrowsableAttribute(False),  _
     DataMemberAttribute()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizassg_01_tipos", "enumeraciones")
        End Get
        Set
            ' Nothing is ignored, so an absent serialized member leaves the manager's own
            ' reference in place. InitializeRelatedReference installs a deserialized
            ' EntityReference and rejects it once this entity is attached to a context.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.gestionespolizassg_01_tipos", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same reference pattern as enumeraciones, over the association
    ''' gestionespolizassg_gestionesvarias.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizassg_gestionesvarias", "gestionesvarias")> _
    Public Property gestionesvarias() As gestionesvarias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizassg_gestionesvarias", "gestionesvarias").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizassg_gestionesvarias", "gestionesvarias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),  _
     DataMemberAttribute()> _
    Public Property gestionesvariasReference() As EntityReference(Of gestionesvarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizassg_gestionesvarias", "gestionesvarias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gestionesvarias)("gestionseltefenModel.gestionespolizassg_gestionesvarias", "gestionesvarias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association here is named gestionespolizassg_recibos while its end is polizassg; both
    ''' strings must match the model exactly.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizassg_recibos", "polizassg")> _
    Public Property polizassg() As polizassg
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.gestionespolizassg_recibos", "polizassg").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.gestionespolizassg_recibos", "polizassg").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),  _
     DataMemberAttribute()> _
    Public Property polizassgReference() As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.gestionespolizassg_recibos", "polizassg")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.gestionespolizassg_recibos", "polizassg", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same reference pattern, over gestionespolizassg_usuarios; idUsuario stays a separate scalar
    ''' column.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionespolizassg_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizassg_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizassg_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False),  _
     DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizassg_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.gestionespolizassg_usuarios", "usuarios", value)
            End If
        End Set
    End Property
End Class
