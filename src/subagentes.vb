' Defines the subagentes entity of the Entity Framework ObjectContext model gestionseltefenModel
' and adds hand-written members on top of the mapped columns. Each scalar property keeps its value
' in a private field and wraps every write in ReportPropertyChanging and ReportPropertyChanged, so
' the change tracker records the edit. Navigation properties hand off to the RelationshipManager,
' using fixed association and role names. The computed policy lists filter the related polizassg
' collection in memory. ListaSubAgentes loads all rows once through
' gestionseltefenEntities.NuevoContexto and keeps them in a Shared field. Only members marked
' DataMember take part in DataContract serialization, so the hand-written members are not sent.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
'''<summary>
'''No Metadoc
'''</summary>
<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="subagentes"),
 DataContract(IsReference:=True)>
Public Class subagentes
    Inherits EntityObject

    ''' <summary>
    ''' Backing cache for ListaSubAgentes. Because it is Shared, one list serves every caller in the
    ''' process. It is filled on the first call, and no member of this class sets it back to
    ''' Nothing, so later database changes never reach it.
    ''' </summary>
    Private Shared _ListaSubagentes As List(Of subagentes)

    ''' <summary>
    ''' Plain in-memory flag with no Edm or DataMember attribute. It is neither mapped to a column
    ''' nor carried by DataContract serialization, so its value lives only on this object instance.
    ''' </summary>
    Public Property AMarcarComoBaja As Boolean

    ''' <summary>
    ''' Lista con todas las polizas que tienen documentos pendientes de subir
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property PolizasConDocumentosPendientes As List(Of polizassg)
        Get
            ' In VB, And and AndAlso have equal precedence and group left to right, so a document
            ' counts as pending when it is Obligatorio, has no FechaComprobacion and has no
            ' idFichero. A single document with any of the three failing does not count. The
            ' filter runs in memory over the loaded polizassg and documentospolizassg collections
            ' and returns a new list each time the property is read.
            Return polizassg.Where(Function(x) x.documentospolizassg.Any(Function(y) y.Obligatorio And Not y.FechaComprobacion.HasValue AndAlso Not y.idFichero.HasValue)).ToList
        End Get
    End Property

    ''' <summary>
    ''' Lista con todas las polizas que tienen documentos pendientes cuya póliza se dió de alta en los últimos 7 días
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property PolizasConDocumentosPendientes7Dias As List(Of polizassg)
        Get
            ' Date.Today has no time part, so the cutoff is midnight seven days back. For example,
            ' read on the 10th, the cutoff is the 3rd at 00:00.
            Dim hace7 As Date = Date.Today.AddDays(-7)
            ' The FechaAlta filter runs first and is materialized with ToList; the
            ' pending-document test then runs only on those policies. With the cutoff above, a
            ' policy with FechaAlta on the 3rd at 18:00 is kept and one on the 2nd is dropped,
            ' giving eight calendar days including today. The document condition is the same one
            ' used by PolizasConDocumentosPendientes.
            Return polizassg.Where(Function(x) x.FechaAlta >= hace7).ToList.Where(Function(x) x.documentospolizassg.Any(Function(y) y.Obligatorio And Not y.FechaComprobacion.HasValue AndAlso Not y.idFichero.HasValue)).ToList
        End Get
    End Property

    ''' <summary>
    ''' Returns the cached list of all subagentes ordered by Nombre, querying the database only when
    ''' the cache is still Nothing. Every caller gets the same List instance, so adding, removing or
    ''' reordering items through the returned list changes what all later callers see.
    ''' </summary>
    Public Shared Function ListaSubAgentes() As List(Of subagentes)
        If _ListaSubagentes Is Nothing Then
            ' The arguments are passed to NuevoContexto as they stand. The context is kept only in
            ' this local, while the loaded entities are kept in the cache.
            Dim _dbg = gestionseltefenEntities.NuevoContexto(False, False, True, Nothing, True, Nothing)
            ' ToList runs the query at once, so the Shared field holds materialized entities
            ' rather than a deferred query that would run again on each enumeration.
            _ListaSubagentes = _dbg.subagentes.OrderBy(Function(x) x.Nombre).ToList
        End If
        Return _ListaSubagentes
    End Function

    Public ReadOnly Property CodigoYNombre As String
        Get
            ' VB's & turns Nothing into an empty string, so a missing part never throws. For
            ' example, Codigo "12" and Nombre "Norte" give "12 - Norte", and a Nothing Codigo
            ' gives " - Norte".
            Return Codigo & " - " & Nombre
        End Get
    End Property

    ''' <summary>
    ''' No Metadoc
    ''' </summary>
    Public Shared Function Createsubagentes( _
            ByVal idSubagente As Global.System.Int32, _
            ByVal idAgente As Global.System.Int32) _
            As subagentes
        ' Builds a detached instance with only the two non-nullable Int32 columns set. Every other
        ' field keeps its default of Nothing until the caller assigns it or the object is added to
        ' a context.
        Dim subagentes As New subagentes
        subagentes.idSubagente = idSubagente
        subagentes.idAgente = idAgente
        Return subagentes
    End Function

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idSubagente() As Global.System.Int32
        Get
            Return Me._idSubagente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only the key property compares before reporting. Assigning the value it already has
            ' skips change reporting, where Entity Framework refuses key edits on an entity it is
            ' tracking.
            If (Me._idSubagente <> value) Then
                Me.ReportPropertyChanging("idSubagente")
                ' For Int32 there is no null to check, so SetValidValue returns the value
                ' unchanged. The write goes through it to keep the same pattern as the other
                ' setters.
                Me._idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
                Me.ReportPropertyChanged("idSubagente")
            End If
        End Set
    End Property
    Private _idSubagente As Global.System.Int32

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Codigo() As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As Global.System.String)
            ' Unlike idSubagente, the non-key setters report a change even when the new value
            ' equals the old one.
            Me.ReportPropertyChanging("Codigo")
            ' The True argument declares the column nullable, so Nothing is stored as is. The same
            ' pattern repeats for every String property below.
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Nombre() As Global.System.String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Nombre")
            Me._Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Clave() As Global.System.String
        Get
            Return Me._Clave
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Clave")
            Me._Clave = StructuralObject.SetValidValue(value, True, "Clave")
            Me.ReportPropertyChanged("Clave")
        End Set
    End Property
    Private _Clave As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property CodigoPostal() As Global.System.String
        Get
            Return Me._CodigoPostal
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Telefono() As Global.System.String
        Get
            Return Me._Telefono
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Telefono")
            Me._Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            Me.ReportPropertyChanged("Telefono")
        End Set
    End Property
    Private _Telefono As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property Email() As Global.System.String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("Email")
            Me._Email = StructuralObject.SetValidValue(value, True, "Email")
            Me.ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False),
     DataMemberAttribute()>
    Public Property idAgente() As Global.System.Int32
        Get
            Return Me._idAgente
        End Get
        Set(ByVal value As Global.System.Int32)
            Me.ReportPropertyChanging("idAgente")
            ' idAgente is a non-nullable Int32, so an instance that never had it set holds 0.
            ' Createsubagentes sets it directly.
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Global.System.Int32

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property CodigoMunicipio() As Global.System.String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, True, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property FechaBaja() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me.ReportPropertyChanging("FechaBaja")
            ' Nullable(Of DateTime): Nothing means no date is stored. SetValidValue passes the
            ' value through for this type as well.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Global.System.DateTime)

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property idSuborganizacion() As Global.System.Nullable(Of Global.System.Int64)
        Get
            Return Me._idSuborganizacion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int64))
            Me.ReportPropertyChanging("idSuborganizacion")
            ' Stored as Nullable(Of Int64), a wider type than the Int32 identifiers idAgente and
            ' idUsuarioRelacionado.
            Me._idSuborganizacion = StructuralObject.SetValidValue(value, "idSuborganizacion")
            Me.ReportPropertyChanged("idSuborganizacion")
        End Set
    End Property
    Private _idSuborganizacion As Global.System.Nullable(Of Global.System.Int64)

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property codigoUsuarioAvant2() As Global.System.String
        Get
            Return Me._codigoUsuarioAvant2
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("codigoUsuarioAvant2")
            ' Stored and reported like the other nullable strings; the setter does no formatting
            ' or checks beyond SetValidValue.
            Me._codigoUsuarioAvant2 = StructuralObject.SetValidValue(value, True, "codigoUsuarioAvant2")
            Me.ReportPropertyChanged("codigoUsuarioAvant2")
        End Set
    End Property
    Private _codigoUsuarioAvant2 As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property contrasenaAvant2() As Global.System.String
        Get
            Return Me._contrasenaAvant2
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("contrasenaAvant2")
            Me._contrasenaAvant2 = StructuralObject.SetValidValue(value, True, "contrasenaAvant2")
            Me.ReportPropertyChanged("contrasenaAvant2")
        End Set
    End Property
    Private _contrasenaAvant2 As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property idUsuarioRelacionado() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuarioRelacionado
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            Me.ReportPropertyChanging("idUsuarioRelacionado")
            Me._idUsuarioRelacionado = StructuralObject.SetValidValue(value, "idUsuarioRelacionado")
            Me.ReportPropertyChanged("idUsuarioRelacionado")
        End Set
    End Property
    Private _idUsuarioRelacionado As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MapeoCaser() As Global.System.String
        Get
            Return Me._MapeoCaser
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("MapeoCaser")
            Me._MapeoCaser = StructuralObject.SetValidValue(value, True, "MapeoCaser")
            Me.ReportPropertyChanged("MapeoCaser")
        End Set
    End Property
    Private _MapeoCaser As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MapeoAllianz() As Global.System.String
        Get
            Return Me._MapeoAllianz
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("MapeoAllianz")
            Me._MapeoAllianz = StructuralObject.SetValidValue(value, True, "MapeoAllianz")
            Me.ReportPropertyChanged("MapeoAllianz")
        End Set
    End Property
    Private _MapeoAllianz As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property MapeoPelayo() As Global.System.String
        Get
            Return Me._MapeoPelayo
        End Get
        Set(ByVal value As Global.System.String)
            Me.ReportPropertyChanging("MapeoPelayo")
            Me._MapeoPelayo = StructuralObject.SetValidValue(value, True, "MapeoPelayo")
            Me.ReportPropertyChanged("MapeoPelayo")
        End Set
    End Property
    Private _MapeoPelayo As Global.System.String

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True),
     DataMemberAttribute()>
    Public Property hashContrasena() As Global.System.String
        Get
            Return Me._hashContrasena
        End Get
        Set(ByVal value As Global.System.String)
            ' Stored like the other nullable strings; the setter does not transform the value it
            ' receives.
            Me.ReportPropertyChanging("hashContrasena")
            Me._hashContrasena = StructuralObject.SetValidValue(value, True, "hashContrasena")
            Me.ReportPropertyChanged("hashContrasena")
        End Set
    End Property
    Private _hashContrasena As Global.System.String

#Region " Navigation Properties "

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "subagentes_agentes", "agentes")>
    Public Property agentes() As agentes
        Get
            ' Returns the Value of the EntityReference for the subagentes_agentes association. It
            ' is Nothing when no related agentes is attached or loaded; the getter does not load
            ' it itself.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.subagentes_agentes", "agentes").Value
        End Get
        Set(ByVal value As agentes)
            ' Assigning through Value changes the relationship in the RelationshipManager. Nothing
            ' removes the link to the current agentes.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.subagentes_agentes", "agentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property agentesReference() As EntityReference(Of agentes)
        Get
            ' Exposes the EntityReference itself, so callers can call Load or check IsLoaded.
            ' Browsable(False) hides it from designers and property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.subagentes_agentes", "agentes")
        End Get
        Set(ByVal value As EntityReference(Of agentes))
            ' A Nothing value is ignored. A non-null reference is handed to
            ' InitializeRelatedReference, the path serializers use to rebuild the relationship on
            ' an object that is not attached.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.subagentes_agentes", "agentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "FK_idSubagente", "avant2__sso")>
    Public Property avant2__sso() As EntityCollection(Of avant2__sso)
        Get
            ' Returns the live EntityCollection for the FK_idSubagente association. Adding or
            ' removing items changes the relationship, not just a local list.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avant2__sso)("gestionseltefenModel.FK_idSubagente", "avant2__sso")
        End Get
        Set(ByVal value As EntityCollection(Of avant2__sso))
            ' As with the reference setters, Nothing is ignored and a non-null collection is
            ' registered through InitializeRelatedCollection.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avant2__sso)("gestionseltefenModel.FK_idSubagente", "avant2__sso", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "subagentes_idSuborganizacion", "avant2__suborganizaciones")>
    Public Property avant2__suborganizaciones() As avant2__suborganizaciones
        Get
            ' Same pattern as agentes, for the subagentes_idSuborganizacion association. The
            ' getter gives Nothing when no related row is attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of avant2__suborganizaciones)("gestionseltefenModel.subagentes_idSuborganizacion", "avant2__suborganizaciones").Value
        End Get
        Set(ByVal value As avant2__suborganizaciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of avant2__suborganizaciones)("gestionseltefenModel.subagentes_idSuborganizacion", "avant2__suborganizaciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property avant2__suborganizacionesReference() As EntityReference(Of avant2__suborganizaciones)
        Get
            ' Raw reference for avant2__suborganizaciones, kept out of designers by
            ' Browsable(False) but still serialized because of DataMember.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of avant2__suborganizaciones)("gestionseltefenModel.subagentes_idSuborganizacion", "avant2__suborganizaciones")
        End Get
        Set(ByVal value As EntityReference(Of avant2__suborganizaciones))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of avant2__suborganizaciones)("gestionseltefenModel.subagentes_idSuborganizacion", "avant2__suborganizaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "subagentes_municipios", "municipios")>
    Public Property municipios() As municipios
        Get
            ' Same pattern as agentes, for the subagentes_municipios association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.subagentes_municipios", "municipios").Value
        End Get
        Set(ByVal value As municipios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.subagentes_municipios", "municipios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property municipiosReference() As EntityReference(Of municipios)
        Get
            ' Raw reference for municipios, with Load and IsLoaded available to callers.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.subagentes_municipios", "municipios")
        End Get
        Set(ByVal value As EntityReference(Of municipios))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("gestionseltefenModel.subagentes_municipios", "municipios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_subagente", "polizasagrario")>
    Public Property polizasagrario() As EntityCollection(Of polizasagrario)
        Get
            ' Live collection for polizasagrario_subagente. XmlIgnore and SoapIgnore keep it out
            ' of XML and SOAP serialization, while DataMember keeps it in DataContract
            ' serialization.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_subagente", "polizasagrario")
        End Get
        Set(ByVal value As EntityCollection(Of polizasagrario))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_subagente", "polizasagrario", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_subagentes", "polizassg")>
    Public Property polizassg() As EntityCollection(Of polizassg)
        Get
            ' Live collection that PolizasConDocumentosPendientes and
            ' PolizasConDocumentosPendientes7Dias filter in memory. Their results depend on what
            ' this collection holds when they run.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_subagentes", "polizassg")
        End Get
        Set(ByVal value As EntityCollection(Of polizassg))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_subagentes", "polizassg", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "recibos_subagentes", "recibos")>
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            ' Live collection for recibos_subagentes. It follows the same get and set rules as the
            ' other collections.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("gestionseltefenModel.recibos_subagentes", "recibos")
        End Get
        Set(ByVal value As EntityCollection(Of recibos))
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("gestionseltefenModel.recibos_subagentes", "recibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "subagentes_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Same pattern as agentes, for the subagentes_usuarios association. Setting Nothing
            ' removes the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.subagentes_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.subagentes_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadocumentation available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.subagentes_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            ' A Nothing value is ignored; a non-null reference is registered through
            ' InitializeRelatedReference, the same as the other Reference setters.
            If Not value Is Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.subagentes_usuarios", "usuarios", value)
            End If
        End Set
    End Property

#End Region

End Class
