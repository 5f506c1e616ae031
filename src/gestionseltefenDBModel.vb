' Defines entity classes for the gestionseltefenModel conceptual model, each deriving from
' EntityObject so the Entity Framework object-services change tracker can follow it. Scalar values
' sit in private fields behind properties whose setters call ReportPropertyChanging, pass the
' value through StructuralObject.SetValidValue, store it and then call ReportPropertyChanged,
' which is how a tracking context learns what changed. Links between entities go through the
' RelationshipManager under an association name and a role name; where both ends of an association
' appear, as for apuntesmodelo and asientosmodelos, a change made through one end shows at the
' other. Each Create function returns a new entity with every non-nullable scalar filled in.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' The EdmEntityType attribute binds this class to the aplicacionesasientos entity type of
''' gestionseltefenModel; with DataContract IsReference set, the data contract serializer writes
''' each object once and refers back to it, so a graph that links entities in both directions
''' serializes without endless recursion.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="aplicacionesasientos")>
<DataContract(IsReference:=True)>
Public Class aplicacionesasientos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the mapped columns; in the shown code they are written only inside the
    ''' property setters, so every change goes through the change notifications. The nullable ones
    ''' start as Nothing.
    ''' </summary>
    Private _idAplicacionAsiento As Integer
    Private _Tipo As Nullable(Of Integer)
    Private _idAplicacion As Nullable(Of Integer)
    Private _idAsiento As Nullable(Of Integer)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds a detached entity with only the key set, because it is the one non-nullable scalar;
    ''' Tipo, idAplicacion and idAsiento stay Nothing. For example Createaplicacionesasientos(7)
    ''' yields idAplicacionAsiento = 7 and three Nothing values.
    ''' </summary>
    Public Shared Function Createaplicacionesasientos(ByVal idAplicacionAsiento As Integer) As aplicacionesasientos
        Dim e As New aplicacionesasientos()
        e.idAplicacionAsiento = idAplicacionAsiento
        Return e
    End Function

    ''' <summary>
    ''' EntityKeyProperty True makes this the identity the context uses to tell instances apart: two
    ''' objects with the same idAplicacionAsiento cannot both be attached to one context.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAplicacionAsiento() As Integer
        Get
            Return _idAplicacionAsiento
        End Get
        Set(ByVal value As Integer)
            ' The equality guard matters for keys: the object-services change tracker refuses a
            ' change to a key property of an attached entity, so only a real change reaches
            ' ReportPropertyChanging and re-assigning the same key is harmless.
            If (_idAplicacionAsiento <> value) Then
                ReportPropertyChanging("idAplicacionAsiento")
                _idAplicacionAsiento = StructuralObject.SetValidValue(value, "idAplicacionAsiento")
                ReportPropertyChanged("idAplicacionAsiento")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Tipo() As Nullable(Of Integer)
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Non-key setters have no equality guard, so each assignment raises both notifications
            ' even when the value is the same; SetValidValue passes a Nullable(Of Integer) through
            ' unchanged, Nothing included.
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAplicacion() As Nullable(Of Integer)
        Get
            Return _idAplicacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' idAplicacion and idAsiento are plain nullable columns here; only idAsiento sits
            ' beside a navigation property in this class.
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsiento() As Nullable(Of Integer)
        Get
            Return _idAsiento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers off this navigation property,
    ''' while DataMember still lets the data contract serializer carry the related asientos.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "asientos1", "asientos")>
    Public Property asientos() As asientos
        Get
            ' The association and role names in these strings must match the conceptual model
            ' gestionseltefenModel exactly. The compiler does not check them, so a mismatch
            ' only fails at runtime. Assigning Nothing through this property removes the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.asientos1", "asientos").Value
        End Get
        Set(ByVal value As asientos)
            ' The reference holds at most one asientos, so assigning another entity replaces the
            ' current link rather than adding one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.asientos1", "asientos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself rather than its Value, for code that needs the reference
    ''' object; Browsable(False) hides it from designer property grids and DataMember lets it
    ''' round-trip through data contract serialization.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property asientosReference() As EntityReference(Of asientos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientos)("gestionseltefenModel.asientos1", "asientos")
        End Get
        Set(ByVal value As EntityReference(Of asientos))
            ' A Nothing value is ignored, so deserializing an empty reference keeps the one the
            ' relationship manager already has; InitializeRelatedReference attaches the given
            ' reference to this entity and is meant for an entity not yet attached to a context.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientos)("gestionseltefenModel.asientos1", "asientos", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Each apuntesmodelo links to a single asientosmodelos through the navigation property below,
''' while asientosmodelos sees its rows as a collection over the same association; it may also link
''' to one conceptosapuntes.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="apuntesmodelo")>
<DataContract(IsReference:=True)>
Public Class apuntesmodelo
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields; besides the key, NumeroCuenta, Debe, Haber, idAsientoModelo and Orden map to
    ''' non-nullable columns and the rest to nullable ones, which is why only that group appears in
    ''' Createapuntesmodelo.
    ''' </summary>
    Private _idApunteModelo As Integer
    Private _NumeroCuenta As String
    Private _Concepto As String
    Private _Debe As Double
    Private _Haber As Double
    Private _idAsientoModelo As Integer
    Private _idConcepto As Nullable(Of Integer)
    Private _NumeroDocumento As String
    Private _TipoDocumento As Nullable(Of Integer)
    Private _Orden As Integer

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets the key and every non-nullable column through the setters, leaving Concepto,
    ''' idConcepto, NumeroDocumento and TipoDocumento Nothing. Createapuntesmodelo(1, Nothing, ...)
    ''' would throw at the NumeroCuenta assignment, because that setter rejects Nothing.
    ''' </summary>
    Public Shared Function Createapuntesmodelo(ByVal idApunteModelo As Integer, ByVal numeroCuenta As String, ByVal debe As Double, ByVal haber As Double, ByVal idAsientoModelo As Integer, ByVal orden As Integer) As apuntesmodelo
        Dim e As New apuntesmodelo()
        e.idApunteModelo = idApunteModelo
        e.NumeroCuenta = numeroCuenta
        e.Debe = debe
        e.Haber = haber
        e.idAsientoModelo = idAsientoModelo
        e.Orden = orden
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idApunteModelo() As Integer
        Get
            Return _idApunteModelo
        End Get
        Set(ByVal value As Integer)
            If (_idApunteModelo <> value) Then
                ReportPropertyChanging("idApunteModelo")
                _idApunteModelo = StructuralObject.SetValidValue(value, "idApunteModelo")
                ReportPropertyChanged("idApunteModelo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroCuenta() As String
        Get
            Return _NumeroCuenta
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroCuenta")
            ' Passing False marks the string non-nullable, so SetValidValue throws a
            ' ConstraintException on Nothing; ReportPropertyChanging has already been raised by
            ' then, but the field keeps its old value and ReportPropertyChanged is not raised.
            _NumeroCuenta = StructuralObject.SetValidValue(value, False, "NumeroCuenta")
            ReportPropertyChanged("NumeroCuenta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Concepto() As String
        Get
            Return _Concepto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Concepto")
            ' True allows Nothing, so Concepto can be cleared; NumeroDocumento below follows the
            ' same rule.
            _Concepto = StructuralObject.SetValidValue(value, True, "Concepto")
            ReportPropertyChanged("Concepto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Debe() As Double
        Get
            Return _Debe
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Debe")
            ' SetValidValue stores a Double as given, so any value, zero or negative included, is
            ' kept; Haber is handled the same way.
            _Debe = StructuralObject.SetValidValue(value, "Debe")
            ReportPropertyChanged("Debe")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Haber() As Double
        Get
            Return _Haber
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("Haber")
            _Haber = StructuralObject.SetValidValue(value, "Haber")
            ReportPropertyChanged("Haber")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idAsientoModelo() As Integer
        Get
            Return _idAsientoModelo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idAsientoModelo")
            ' Not the key here (EntityKeyProperty False), so unlike the key of the same name in
            ' asientosmodelos this setter notifies on every assignment.
            _idAsientoModelo = StructuralObject.SetValidValue(value, "idAsientoModelo")
            ReportPropertyChanged("idAsientoModelo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idConcepto() As Nullable(Of Integer)
        Get
            Return _idConcepto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idConcepto")
            _idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
            ReportPropertyChanged("idConcepto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroDocumento() As String
        Get
            Return _NumeroDocumento
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroDocumento")
            _NumeroDocumento = StructuralObject.SetValidValue(value, True, "NumeroDocumento")
            ReportPropertyChanged("NumeroDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipoDocumento() As Nullable(Of Integer)
        Get
            Return _TipoDocumento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("TipoDocumento")
            _TipoDocumento = StructuralObject.SetValidValue(value, "TipoDocumento")
            ReportPropertyChanged("TipoDocumento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Orden() As Integer
        Get
            Return _Orden
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Orden")
            ' Orden is required and is 0 after New, so rows built without the factory all share
            ' order 0 until it is set.
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property

    ''' <summary>
    ''' Many-to-one end of apuntesmodelos_asientosmodelos. Setting a.asientosmodelos = m also makes
    ''' m.apuntesmodelo contain a, and m.apuntesmodelo.Add(a) makes this property return m, because
    ''' both ends share one relationship in the relationship manager.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntesmodelos_asientosmodelos", "asientosmodelos")>
    Public Property asientosmodelos() As asientosmodelos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("gestionseltefenModel.apuntesmodelos_asientosmodelos", "asientosmodelos").Value
        End Get
        Set(ByVal value As asientosmodelos)
            ' Assigning Nothing detaches this row from its asientosmodelos and also removes it
            ' from that parent's apuntesmodelo collection.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("gestionseltefenModel.apuntesmodelos_asientosmodelos", "asientosmodelos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property asientosmodelosReference() As EntityReference(Of asientosmodelos)
        Get
            ' When this entity is attached to a context, calling Load on the returned reference
            ' fetches the parent explicitly if it is not yet in memory; IsLoaded tells whether
            ' that happened.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of asientosmodelos)("gestionseltefenModel.apuntesmodelos_asientosmodelos", "asientosmodelos")
        End Get
        Set(ByVal value As EntityReference(Of asientosmodelos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of asientosmodelos)("gestionseltefenModel.apuntesmodelos_asientosmodelos", "asientosmodelos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Works like asientosmodelos above but over the apuntesmodelos_conceptosapuntes association,
    ''' with a matching conceptosapuntesReference property below.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntesmodelos_conceptosapuntes", "conceptosapuntes")>
    Public Property conceptosapuntes() As conceptosapuntes
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes").Value
        End Get
        Set(ByVal value As conceptosapuntes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property conceptosapuntesReference() As EntityReference(Of conceptosapuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes")
        End Get
        Set(ByVal value As EntityReference(Of conceptosapuntes))
            ' Same Nothing guard as asientosmodelosReference: a Nothing value leaves the current
            ' reference in place.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conceptosapuntes)("gestionseltefenModel.apuntesmodelos_conceptosapuntes", "conceptosapuntes", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Holds its apuntesmodelo and asientos as collections over two separate associations, and links to
''' a single usuarios.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="asientosmodelos")>
<DataContract(IsReference:=True)>
Public Class asientosmodelos
    Inherits EntityObject

    Private _idAsientoModelo As Integer
    Private _Codigo As String
    Private _FechaIntroduccion As DateTime
    Private _idUsuario As Nullable(Of Integer)
    Private _Descripcion As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Requires Codigo and Descripcion as well as the key and date, since their setters reject
    ''' Nothing; idUsuario is left Nothing. Createasientosmodelos(3, "A", d, Nothing) throws at the
    ''' Descripcion assignment after the first three values are already set.
    ''' </summary>
    Public Shared Function Createasientosmodelos(ByVal idAsientoModelo As Integer, ByVal codigo As String, ByVal fechaIntroduccion As DateTime, ByVal descripcion As String) As asientosmodelos
        Dim e As New asientosmodelos()
        e.idAsientoModelo = idAsientoModelo
        e.Codigo = codigo
        e.FechaIntroduccion = fechaIntroduccion
        e.Descripcion = descripcion
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAsientoModelo() As Integer
        Get
            Return _idAsientoModelo
        End Get
        Set(ByVal value As Integer)
            If (_idAsientoModelo <> value) Then
                ReportPropertyChanging("idAsientoModelo")
                _idAsientoModelo = StructuralObject.SetValidValue(value, "idAsientoModelo")
                ReportPropertyChanged("idAsientoModelo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Codigo")
            ' Codigo rejects Nothing the same way as NumeroCuenta in apuntesmodelo, with
            ' ReportPropertyChanging raised and ReportPropertyChanged skipped when it throws.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    ''' <summary>
    ''' After New and before any assignment this holds DateTime.MinValue, since a non-nullable
    ''' DateTime cannot be Nothing; SetValidValue stores any DateTime as given.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaIntroduccion() As DateTime
        Get
            Return _FechaIntroduccion
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaIntroduccion")
            _FechaIntroduccion = StructuralObject.SetValidValue(value, "FechaIntroduccion")
            ReportPropertyChanged("FechaIntroduccion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' Also non-nullable; Descripcion is the last required value Createasientosmodelos
            ' assigns.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    ''' <summary>
    ''' Collection end of apuntesmodelos_asientosmodelos; Add and Remove on it change the link seen
    ''' from each apuntesmodelo's asientosmodelos property, and the getter never returns Nothing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntesmodelos_asientosmodelos", "apuntesmodelo")>
    Public Property apuntesmodelo() As EntityCollection(Of apuntesmodelo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntesmodelo)("gestionseltefenModel.apuntesmodelos_asientosmodelos", "apuntesmodelo")
        End Get
        Set(ByVal value As EntityCollection(Of apuntesmodelo))
            ' Nothing is ignored, so assigning Nothing does not empty the collection; calling
            ' Clear on it removes the links instead.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntesmodelo)("gestionseltefenModel.apuntesmodelos_asientosmodelos", "apuntesmodelo", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "asientos_asientosmodelo", "asientos")>
    Public Property asientos() As EntityCollection(Of asientos)
        Get
            ' Reads the asientos linked over asientos_asientosmodelo, an association separate from
            ' the one used for apuntesmodelo, so the two collections are independent.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of asientos)("gestionseltefenModel.asientos_asientosmodelo", "asientos")
        End Get
        Set(ByVal value As EntityCollection(Of asientos))
            ' Same Nothing guard as apuntesmodelo; InitializeRelatedCollection is meant for an
            ' entity not yet attached, such as one being deserialized.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of asientos)("gestionseltefenModel.asientos_asientosmodelo", "asientos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "asientosmodelos_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Single usuarios reference over asientosmodelos_usuarios, beside the nullable
            ' idUsuario column that Createasientosmodelos leaves Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.asientosmodelos_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.asientosmodelos_usuarios", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.asientosmodelos_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.asientosmodelos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Row of seven Boolean flags, linked to an optional gruposusuarios and an optional permisos
''' through the nullable idGrupo and idPermiso columns, each with its own navigation reference.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="autorizacionesgrupos")>
<DataContract(IsReference:=True)>
Public Class autorizacionesgrupos
    Inherits EntityObject

    Private _idAutorizaciongrupo As Integer
    Private _idGrupo As Nullable(Of Integer)
    Private _idPermiso As Nullable(Of Integer)
    ''' <summary>
    ''' The seven flags are non-nullable Booleans, so a row built with New has all of them False
    ''' until set.
    ''' </summary>
    Private _PermitirConsultas As Boolean
    Private _PermitirNuevos As Boolean
    Private _PermitirModificaciones As Boolean
    Private _PermitirEliminaciones As Boolean
    Private _PermitirImpresiones As Boolean
    Private _PermitirExportar As Boolean
    Private _OtrosPermisos As Boolean

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Requires the key and all seven flags, in declaration order, and leaves idGrupo and idPermiso
    ''' Nothing. Createautorizacionesgrupos(4, True, False, False, False, True, False, False) gives
    ''' PermitirConsultas and PermitirImpresiones True and the other five flags False.
    ''' </summary>
    Public Shared Function Createautorizacionesgrupos(ByVal idAutorizaciongrupo As Integer, ByVal permitirConsultas As Boolean, ByVal permitirNuevos As Boolean, ByVal permitirModificaciones As Boolean, ByVal permitirEliminaciones As Boolean, ByVal permitirImpresiones As Boolean, ByVal permitirExportar As Boolean, ByVal otrosPermisos As Boolean) As autorizacionesgrupos
        Dim e As New autorizacionesgrupos()
        e.idAutorizaciongrupo = idAutorizaciongrupo
        e.PermitirConsultas = permitirConsultas
        e.PermitirNuevos = permitirNuevos
        e.PermitirModificaciones = permitirModificaciones
        e.PermitirEliminaciones = permitirEliminaciones
        e.PermitirImpresiones = permitirImpresiones
        e.PermitirExportar = permitirExportar
        e.OtrosPermisos = otrosPermisos
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idAutorizaciongrupo() As Integer
        Get
            Return _idAutorizaciongrupo
        End Get
        Set(ByVal value As Integer)
            If (_idAutorizaciongrupo <> value) Then
                ReportPropertyChanging("idAutorizaciongrupo")
                _idAutorizaciongrupo = StructuralObject.SetValidValue(value, "idAutorizaciongrupo")
                ReportPropertyChanged("idAutorizaciongrupo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so a row can exist with no group; idPermiso below is the same.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermitirConsultas() As Boolean
        Get
            Return _PermitirConsultas
        End Get
        Set(ByVal value As Boolean)
            ' A Boolean passes through SetValidValue unchanged, and like the other non-key setters
            ' this one notifies even when the flag keeps its value.
            ReportPropertyChanging("PermitirConsultas")
            _PermitirConsultas = StructuralObject.SetValidValue(value, "PermitirConsultas")
            ReportPropertyChanged("PermitirConsultas")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermitirNuevos() As Boolean
        Get
            Return _PermitirNuevos
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirNuevos")
            _PermitirNuevos = StructuralObject.SetValidValue(value, "PermitirNuevos")
            ReportPropertyChanged("PermitirNuevos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermitirModificaciones() As Boolean
        Get
            Return _PermitirModificaciones
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirModificaciones")
            _PermitirModificaciones = StructuralObject.SetValidValue(value, "PermitirModificaciones")
            ReportPropertyChanged("PermitirModificaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermitirEliminaciones() As Boolean
        Get
            Return _PermitirEliminaciones
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirEliminaciones")
            _PermitirEliminaciones = StructuralObject.SetValidValue(value, "PermitirEliminaciones")
            ReportPropertyChanged("PermitirEliminaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermitirImpresiones() As Boolean
        Get
            Return _PermitirImpresiones
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirImpresiones")
            _PermitirImpresiones = StructuralObject.SetValidValue(value, "PermitirImpresiones")
            ReportPropertyChanged("PermitirImpresiones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property PermitirExportar() As Boolean
        Get
            Return _PermitirExportar
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("PermitirExportar")
            _PermitirExportar = StructuralObject.SetValidValue(value, "PermitirExportar")
            ReportPropertyChanged("PermitirExportar")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property OtrosPermisos() As Boolean
        Get
            Return _OtrosPermisos
        End Get
        Set(ByVal value As Boolean)
            ' OtrosPermisos is a single flag like the six Permitir ones, stored and notified the
            ' same way.
            ReportPropertyChanging("OtrosPermisos")
            _OtrosPermisos = StructuralObject.SetValidValue(value, "OtrosPermisos")
            ReportPropertyChanged("OtrosPermisos")
        End Set
    End Property

    ''' <summary>
    ''' Reference to at most one gruposusuarios over autorizacionesgrupos_gruposusuarios; the
    ''' strings must match the model as described for aplicacionesasientos.asientos.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "autorizacionesgrupos_gruposusuarios", "gruposusuarios")>
    Public Property gruposusuarios() As gruposusuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("gestionseltefenModel.autorizacionesgrupos_gruposusuarios", "gruposusuarios").Value
        End Get
        Set(ByVal value As gruposusuarios)
            ' Assigning replaces the group link; the nullable idGrupo scalar is set through its
            ' own property.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("gestionseltefenModel.autorizacionesgrupos_gruposusuarios", "gruposusuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property gruposusuariosReference() As EntityReference(Of gruposusuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposusuarios)("gestionseltefenModel.autorizacionesgrupos_gruposusuarios", "gruposusuarios")
        End Get
        Set(ByVal value As EntityReference(Of gruposusuarios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposusuarios)("gestionseltefenModel.autorizacionesgrupos_gruposusuarios", "gruposusuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern for permisos over autorizacionesgrupos_permisos; in this class, assigning here
    ''' and setting idPermiso are separate operations.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "autorizacionesgrupos_permisos", "permisos")>
    Public Property permisos() As permisos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.autorizacionesgrupos_permisos", "permisos").Value
        End Get
        Set(ByVal value As permisos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.autorizacionesgrupos_permisos", "permisos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.autorizacionesgrupos_permisos", "permisos")
        End Get
        Set(ByVal value As EntityReference(Of permisos))
            ' A Nothing value leaves the permisos reference untouched, as in every Reference
            ' setter in this file.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("gestionseltefenModel.autorizacionesgrupos_permisos", "permisos", value)
            End If
        End Set
    End Property

End Class
