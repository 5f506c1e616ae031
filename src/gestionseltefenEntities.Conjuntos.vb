' Completes the ObjectContext for the gestionseltefenEntities container with three constructors,
' which differ in how the connection is supplied and all turn lazy loading on, and one read-only
' property per entity set. Each set property creates its ObjectSet through CreateObjectSet on
' first read and returns the same instance afterwards, so the sets live and die with the context
' instance. Entities reached through any set are tracked by this context and written by its
' SaveChanges.
Imports System.Data.Entity.Core.Objects
Imports tsWPF

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements ItsObjectContext

#Region "Constructores"

    ''' <summary>
    ''' Inicializa una nueva instancia de la clase gestionseltefenEntities con los valores predeterminados
    ''' obtenidos del archivo Web.Config o app.config.
    ''' </summary>
    Public Sub New()
        ' "name=gestionseltefenEntities" makes the entity connection read the connection string of
        ' that name from the application's configuration file. If there is no entry with that
        ' name, construction throws before any set is touched. The second argument names the
        ' default entity container, which lets CreateObjectSet below take a bare set name such as
        ' "agentes" instead of "gestionseltefenEntities.agentes". An ObjectContext holds a
        ' connection and every entity it has tracked, so each instance is meant to be disposed,
        ' for example in a Using block, and the cached sets below go with it.
        MyBase.New("name=gestionseltefenEntities", "gestionseltefenEntities")
        ' With lazy loading on, reading a navigation property of an entity from this context runs
        ' a query the first time it is read. This only works while the context is alive, and
        ' reading an unloaded navigation property after the context is disposed throws. A loop
        ' that touches one navigation property on each of 200 entities can send up to 200 extra
        ' queries.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Inicializa una nueva instancia de la clase gestionseltefenEntities usando la cadena de conexión especificada para
    ''' conectar con el origen de datos.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        ' The string may be a full entity connection string, with metadata, provider and provider
        ' connection string parts, or a "name=..." reference into the configuration file. A plain
        ' database connection string without the entity parts is rejected with an exception.
        MyBase.New(connectionString, "gestionseltefenEntities")
        ' Kept in step with the other two constructors. Changing it in only one place would make
        ' loading behaviour depend on which overload created the context.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Inicializa una nueva instancia de la clase gestionseltefenEntities usando el objeto EntityConnection
    ''' especificado.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.Entity.Core.EntityClient.EntityConnection)
        ' The context uses the given EntityConnection as it is and does not take ownership of it.
        ' Disposing this context leaves the connection open or closed as it was, and the caller
        ' must close and dispose it. The connection's metadata must describe the container named
        ' "gestionseltefenEntities", because that name is passed here as the default container for
        ' every set below.
        MyBase.New(connection, "gestionseltefenEntities")
        ' Lazy loading is set here too so that every constructor gives the same loading behaviour.
        ' ObjectContext itself starts with lazy loading off. Without this line, a context built
        ' through this overload would leave unloaded collection navigation properties empty and
        ' reference ones Nothing until they were loaded explicitly.
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Every property below follows the same pattern. The ObjectSet is created on the first read
    ''' and cached in its private field, so every read on one context returns the same set instance.
    ''' Getting the set runs no query; a query goes to the database only when the set, or a LINQ
    ''' query built on it, is enumerated.
    ''' </summary>
    Public ReadOnly Property accionessiniestros_eiac As ObjectSet(Of accionessiniestros_eiac)
        Get
            ' The null check is the only guard and takes no lock. An ObjectContext is used from
            ' one thread at a time, and this caching depends on that.
            If Me._accionessiniestros_eiac Is Nothing Then
                ' The string is the entity set name in the container's model and must match it
                ' exactly, including case and underscores. If it does not match, or the set's
                ' element type is not accionessiniestros_eiac, CreateObjectSet throws on the first
                ' read of this property, not when the context is constructed.
                Me._accionessiniestros_eiac = CreateObjectSet(Of accionessiniestros_eiac)("accionessiniestros_eiac")
            End If
            ' The returned set is tied to this context. Entities added or attached through it are
            ' tracked here and are written only by SaveChanges on this same instance. An entity
            ' that another context is still tracking cannot be attached through this set.
            Return Me._accionessiniestros_eiac
        End Get
    End Property

    ''' <summary>
    ''' Queries built on this set run as reader or scalar commands, so each one passes through
    ''' BusquedasTextoInterceptor before it reaches the database.
    ''' </summary>
    Public ReadOnly Property actassiniestrosagrario As ObjectSet(Of actassiniestrosagrario)
        Get
            ' The backing field stays Nothing until the first read here, so code in this class
            ' that needs the set must go through the property, not the field.
            If Me._actassiniestrosagrario Is Nothing Then
                Me._actassiniestrosagrario = CreateObjectSet(Of actassiniestrosagrario)("actassiniestrosagrario")
            End If
            Return Me._actassiniestrosagrario
        End Get
    End Property

    ''' <summary>
    ''' Enumerating this set or a query on it loads and tracks every matching row. A filter placed
    ''' before ToList or For Each goes to the database, and one placed after runs in memory on rows
    ''' already loaded.
    ''' </summary>
    Public ReadOnly Property actualizacioneshp As ObjectSet(Of actualizacioneshp)
        Get
            If Me._actualizacioneshp Is Nothing Then
                Me._actualizacioneshp = CreateObjectSet(Of actualizacioneshp)("actualizacioneshp")
            End If
            Return Me._actualizacioneshp
        End Get
    End Property

    ''' <summary>
    ''' A query on this set that cannot be translated to SQL, such as one calling a method of this
    ''' program inside Where, throws NotSupportedException when it is enumerated, not when it is
    ''' built.
    ''' </summary>
    Public ReadOnly Property actualizacionessiniestros_eiac As ObjectSet(Of actualizacionessiniestros_eiac)
        Get
            If Me._actualizacionessiniestros_eiac Is Nothing Then
                Me._actualizacionessiniestros_eiac = CreateObjectSet(Of actualizacionessiniestros_eiac)("actualizacionessiniestros_eiac")
            End If
            Return Me._actualizacionessiniestros_eiac
        End Get
    End Property

    ''' <summary>
    ''' StartsWith, EndsWith or Contains over a variable reaches MySQL as a LIKE on the parameter's
    ''' name. The interceptor turns LIKE '%p__linq__0%' into LIKE CONCAT('%',
    ''' REPLACE(...@p__linq__0...), '%'), with '%', '_' and '\' in the value escaped.
    ''' </summary>
    Public ReadOnly Property agentes As ObjectSet(Of agentes)
        Get
            If Me._agentes Is Nothing Then
                Me._agentes = CreateObjectSet(Of agentes)("agentes")
            End If
            Return Me._agentes
        End Get
    End Property

    ''' <summary>
    ''' Because the set instance is cached, setting its MergeOption, for example to NoTracking,
    ''' changes every later query taken from this property on this context, not only the next one.
    ''' </summary>
    Public ReadOnly Property agrupacionrecibossepa As ObjectSet(Of agrupacionrecibossepa)
        Get
            If Me._agrupacionrecibossepa Is Nothing Then
                Me._agrupacionrecibossepa = CreateObjectSet(Of agrupacionrecibossepa)("agrupacionrecibossepa")
            End If
            Return Me._agrupacionrecibossepa
        End Get
    End Property

    ''' <summary>
    ''' Querying the same rows twice on one context returns the instances already tracked; with the
    ''' default merge option, values changed in the database since the first load are not copied
    ''' onto them.
    ''' </summary>
    Public ReadOnly Property amortizacionrecibos As ObjectSet(Of amortizacionrecibos)
        Get
            If Me._amortizacionrecibos Is Nothing Then
                Me._amortizacionrecibos = CreateObjectSet(Of amortizacionrecibos)("amortizacionrecibos")
            End If
            Return Me._amortizacionrecibos
        End Get
    End Property

    ''' <summary>
    ''' A LINQ query cannot combine this set with a set from another gestionseltefenEntities
    ''' instance; it throws when run, because each set belongs to exactly one context.
    ''' </summary>
    Public ReadOnly Property aplicacionesasientos As ObjectSet(Of aplicacionesasientos)
        Get
            If Me._aplicacionesasientos Is Nothing Then
                Me._aplicacionesasientos = CreateObjectSet(Of aplicacionesasientos)("aplicacionesasientos")
            End If
            Return Me._aplicacionesasientos
        End Get
    End Property

    ''' <summary>
    ''' AddObject on this set puts an entity in the Added state and DeleteObject puts a tracked one
    ''' in the Deleted state; neither touches the database until SaveChanges on this context.
    ''' </summary>
    Public ReadOnly Property apuntes As ObjectSet(Of apuntes)
        Get
            If Me._apuntes Is Nothing Then
                Me._apuntes = CreateObjectSet(Of apuntes)("apuntes")
            End If
            Return Me._apuntes
        End Get
    End Property

    ''' <summary>
    ''' Attach on this set takes a detached entity as Unchanged; attaching one whose key is already
    ''' tracked in this context throws instead of merging the two.
    ''' </summary>
    Public ReadOnly Property apuntesmodelo As ObjectSet(Of apuntesmodelo)
        Get
            If Me._apuntesmodelo Is Nothing Then
                Me._apuntesmodelo = CreateObjectSet(Of apuntesmodelo)("apuntesmodelo")
            End If
            Return Me._apuntesmodelo
        End Get
    End Property

    ''' <summary>
    ''' Tipo on these rows holds cAsientos.TipoAsientoEnum values, so a filter for opening entries
    ''' compares with 1 (Apertura) and one for closing entries with 3 (Cierre).
    ''' </summary>
    Public ReadOnly Property asientos As ObjectSet(Of asientos)
        Get
            If Me._asientos Is Nothing Then
                Me._asientos = CreateObjectSet(Of asientos)("asientos")
            End If
            Return Me._asientos
        End Get
    End Property

    Public ReadOnly Property asientosmodelos As ObjectSet(Of asientosmodelos)
        Get
            If Me._asientosmodelos Is Nothing Then
                Me._asientosmodelos = CreateObjectSet(Of asientosmodelos)("asientosmodelos")
            End If
            Return Me._asientosmodelos
        End Get
    End Property

    ''' <summary>
    ''' Scalar values of entities read here survive the context's disposal, but anything a caller
    ''' needs afterwards from their navigation properties must be loaded with Include or read before
    ''' the Using block ends.
    ''' </summary>
    Public ReadOnly Property autorizacionesgrupos As ObjectSet(Of autorizacionesgrupos)
        Get
            If Me._autorizacionesgrupos Is Nothing Then
                Me._autorizacionesgrupos = CreateObjectSet(Of autorizacionesgrupos)("autorizacionesgrupos")
            End If
            Return Me._autorizacionesgrupos
        End Get
    End Property

    Public ReadOnly Property autorizacionesusuarios As ObjectSet(Of autorizacionesusuarios)
        Get
            If Me._autorizacionesusuarios Is Nothing Then
                Me._autorizacionesusuarios = CreateObjectSet(Of autorizacionesusuarios)("autorizacionesusuarios")
            End If
            Return Me._autorizacionesusuarios
        End Get
    End Property

    Public ReadOnly Property avant2__agentes As ObjectSet(Of avant2__agentes)
        Get
            If Me._avant2__agentes Is Nothing Then
                Me._avant2__agentes = CreateObjectSet(Of avant2__agentes)("avant2__agentes")
            End If
            Return Me._avant2__agentes
        End Get
    End Property

    Public ReadOnly Property avant2__sso As ObjectSet(Of avant2__sso)
        Get
            If Me._avant2__sso Is Nothing Then
                Me._avant2__sso = CreateObjectSet(Of avant2__sso)("avant2__sso")
            End If
            Return Me._avant2__sso
        End Get
    End Property

    Public ReadOnly Property avant2__suborganizaciones As ObjectSet(Of avant2__suborganizaciones)
        Get
            If Me._avant2__suborganizaciones Is Nothing Then
                Me._avant2__suborganizaciones = CreateObjectSet(Of avant2__suborganizaciones)("avant2__suborganizaciones")
            End If
            Return Me._avant2__suborganizaciones
        End Get
    End Property

    ''' <summary>
    ''' bancos.Genericas.IBANCorrecto is Shared and needs neither this set nor a context. After
    ''' spaces are removed it accepts 15 to 34 characters (2 letters, 2 digits, then 11 to 30), and
    ''' it returns False for Nothing.
    ''' </summary>
    Public ReadOnly Property bancos As ObjectSet(Of bancos)
        Get
            If Me._bancos Is Nothing Then
                Me._bancos = CreateObjectSet(Of bancos)("bancos")
            End If
            Return Me._bancos
        End Get
    End Property

    ''' <summary>
    ''' An entity from Createbloqueos has only its key set; AddObject on this set followed by
    ''' SaveChanges on this context inserts it.
    ''' </summary>
    Public ReadOnly Property bloqueos As ObjectSet(Of bloqueos)
        Get
            If Me._bloqueos Is Nothing Then
                Me._bloqueos = CreateObjectSet(Of bloqueos)("bloqueos")
            End If
            Return Me._bloqueos
        End Get
    End Property

    Public ReadOnly Property cajas As ObjectSet(Of cajas)
        Get
            If Me._cajas Is Nothing Then
                Me._cajas = CreateObjectSet(Of cajas)("cajas")
            End If
            Return Me._cajas
        End Get
    End Property

    Public ReadOnly Property caser__autologin As ObjectSet(Of caser__autologin)
        Get
            If Me._caser__autologin Is Nothing Then
                Me._caser__autologin = CreateObjectSet(Of caser__autologin)("caser__autologin")
            End If
            Return Me._caser__autologin
        End Get
    End Property

    Public ReadOnly Property caser__marcas As ObjectSet(Of caser__marcas)
        Get
            If Me._caser__marcas Is Nothing Then
                Me._caser__marcas = CreateObjectSet(Of caser__marcas)("caser__marcas")
            End If
            Return Me._caser__marcas
        End Get
    End Property

    Public ReadOnly Property caser__modelos As ObjectSet(Of caser__modelos)
        Get
            If Me._caser__modelos Is Nothing Then
                Me._caser__modelos = CreateObjectSet(Of caser__modelos)("caser__modelos")
            End If
            Return Me._caser__modelos
        End Get
    End Property

    Public ReadOnly Property caser__tipos_combustible As ObjectSet(Of caser__tipos_combustible)
        Get
            If Me._caser__tipos_combustible Is Nothing Then
                Me._caser__tipos_combustible = CreateObjectSet(Of caser__tipos_combustible)("caser__tipos_combustible")
            End If
            Return Me._caser__tipos_combustible
        End Get
    End Property

    Public ReadOnly Property caser__tipos_vehiculos As ObjectSet(Of caser__tipos_vehiculos)
        Get
            If Me._caser__tipos_vehiculos Is Nothing Then
                Me._caser__tipos_vehiculos = CreateObjectSet(Of caser__tipos_vehiculos)("caser__tipos_vehiculos")
            End If
            Return Me._caser__tipos_vehiculos
        End Get
    End Property

    Public ReadOnly Property caser__versiones As ObjectSet(Of caser__versiones)
        Get
            If Me._caser__versiones Is Nothing Then
                Me._caser__versiones = CreateObjectSet(Of caser__versiones)("caser__versiones")
            End If
            Return Me._caser__versiones
        End Get
    End Property

    Public ReadOnly Property celdasinformescontables As ObjectSet(Of celdasinformescontables)
        Get
            If Me._celdasinformescontables Is Nothing Then
                Me._celdasinformescontables = CreateObjectSet(Of celdasinformescontables)("celdasinformescontables")
            End If
            Return Me._celdasinformescontables
        End Get
    End Property

    Public ReadOnly Property certificados As ObjectSet(Of certificados)
        Get
            If Me._certificados Is Nothing Then
                Me._certificados = CreateObjectSet(Of certificados)("certificados")
            End If
            Return Me._certificados
        End Get
    End Property

    ''' <summary>
    ''' FirstOrDefault on a query over this set returns Nothing when no row matches, while First
    ''' throws InvalidOperationException, as it would in ObtieneIPMysql on an empty result.
    ''' </summary>
    Public ReadOnly Property codigospostales As ObjectSet(Of codigospostales)
        Get
            If Me._codigospostales Is Nothing Then
                Me._codigospostales = CreateObjectSet(Of codigospostales)("codigospostales")
            End If
            Return Me._codigospostales
        End Get
    End Property

    Public ReadOnly Property colectivos As ObjectSet(Of colectivos)
        Get
            If Me._colectivos Is Nothing Then
                Me._colectivos = CreateObjectSet(Of colectivos)("colectivos")
            End If
            Return Me._colectivos
        End Get
    End Property

    Public ReadOnly Property comarcas As ObjectSet(Of comarcas)
        Get
            If Me._comarcas Is Nothing Then
                Me._comarcas = CreateObjectSet(Of comarcas)("comarcas")
            End If
            Return Me._comarcas
        End Get
    End Property

    Public ReadOnly Property comisionesagentes As ObjectSet(Of comisionesagentes)
        Get
            If Me._comisionesagentes Is Nothing Then
                Me._comisionesagentes = CreateObjectSet(Of comisionesagentes)("comisionesagentes")
            End If
            Return Me._comisionesagentes
        End Get
    End Property

    Public ReadOnly Property comisionescompanias As ObjectSet(Of comisionescompanias)
        Get
            If Me._comisionescompanias Is Nothing Then
                Me._comisionescompanias = CreateObjectSet(Of comisionescompanias)("comisionescompanias")
            End If
            Return Me._comisionescompanias
        End Get
    End Property

    Public ReadOnly Property comisionlineacompania As ObjectSet(Of comisionlineacompania)
        Get
            If Me._comisionlineacompania Is Nothing Then
                Me._comisionlineacompania = CreateObjectSet(Of comisionlineacompania)("comisionlineacompania")
            End If
            Return Me._comisionlineacompania
        End Get
    End Property

    ''' <summary>
    ''' Single and SingleOrDefault also throw when more than one row matches, which First and
    ''' FirstOrDefault never do.
    ''' </summary>
    Public ReadOnly Property companias As ObjectSet(Of companias)
        Get
            If Me._companias Is Nothing Then
                Me._companias = CreateObjectSet(Of companias)("companias")
            End If
            Return Me._companias
        End Get
    End Property

    Public ReadOnly Property conceptosapuntes As ObjectSet(Of conceptosapuntes)
        Get
            If Me._conceptosapuntes Is Nothing Then
                Me._conceptosapuntes = CreateObjectSet(Of conceptosapuntes)("conceptosapuntes")
            End If
            Return Me._conceptosapuntes
        End Get
    End Property

    Public ReadOnly Property conciliacionesbancarias As ObjectSet(Of conciliacionesbancarias)
        Get
            If Me._conciliacionesbancarias Is Nothing Then
                Me._conciliacionesbancarias = CreateObjectSet(Of conciliacionesbancarias)("conciliacionesbancarias")
            End If
            Return Me._conciliacionesbancarias
        End Get
    End Property

    ''' <summary>
    ''' This set reads the conexiones table over the current connection. It is unrelated to
    ''' ListaConexiones, the list read from Conexiones.xml, from which NuevoContexto picks the
    ''' connection name it opens.
    ''' </summary>
    Public ReadOnly Property conexiones As ObjectSet(Of conexiones)
        Get
            If Me._conexiones Is Nothing Then
                Me._conexiones = CreateObjectSet(Of conexiones)("conexiones")
            End If
            Return Me._conexiones
        End Get
    End Property

    Public ReadOnly Property conexionesbd As ObjectSet(Of conexionesbd)
        Get
            If Me._conexionesbd Is Nothing Then
                Me._conexionesbd = CreateObjectSet(Of conexionesbd)("conexionesbd")
            End If
            Return Me._conexionesbd
        End Get
    End Property

    ''' <summary>
    ''' gestionesvarias keeps its e-mail link as the nullable Integer idcorreo, so reaching a row
    ''' here from a task takes a query on this set with that value; a Nothing idcorreo leaves
    ''' nothing to look for.
    ''' </summary>
    Public ReadOnly Property correos As ObjectSet(Of correos)
        Get
            If Me._correos Is Nothing Then
                Me._correos = CreateObjectSet(Of correos)("correos")
            End If
            Return Me._correos
        End Get
    End Property

    Public ReadOnly Property cuentas As ObjectSet(Of cuentas)
        Get
            If Me._cuentas Is Nothing Then
                Me._cuentas = CreateObjectSet(Of cuentas)("cuentas")
            End If
            Return Me._cuentas
        End Get
    End Property

    Public ReadOnly Property cuentasceldasinformescontables As ObjectSet(Of cuentasceldasinformescontables)
        Get
            If Me._cuentasceldasinformescontables Is Nothing Then
                Me._cuentasceldasinformescontables = CreateObjectSet(Of cuentasceldasinformescontables)("cuentasceldasinformescontables")
            End If
            Return Me._cuentasceldasinformescontables
        End Get
    End Property

    Public ReadOnly Property cuentascorreo As ObjectSet(Of cuentascorreo)
        Get
            If Me._cuentascorreo Is Nothing Then
                Me._cuentascorreo = CreateObjectSet(Of cuentascorreo)("cuentascorreo")
            End If
            Return Me._cuentascorreo
        End Get
    End Property

    Public ReadOnly Property departamentos As ObjectSet(Of departamentos)
        Get
            If Me._departamentos Is Nothing Then
                Me._departamentos = CreateObjectSet(Of departamentos)("departamentos")
            End If
            Return Me._departamentos
        End Get
    End Property

    Public ReadOnly Property departamentoscontactocompanias As ObjectSet(Of departamentoscontactocompanias)
        Get
            If Me._departamentoscontactocompanias Is Nothing Then
                Me._departamentoscontactocompanias = CreateObjectSet(Of departamentoscontactocompanias)("departamentoscontactocompanias")
            End If
            Return Me._departamentoscontactocompanias
        End Get
    End Property

    Public ReadOnly Property departamentosmiembros As ObjectSet(Of departamentosmiembros)
        Get
            If Me._departamentosmiembros Is Nothing Then
                Me._departamentosmiembros = CreateObjectSet(Of departamentosmiembros)("departamentosmiembros")
            End If
            Return Me._departamentosmiembros
        End Get
    End Property

    Public ReadOnly Property destinos As ObjectSet(Of destinos)
        Get
            If Me._destinos Is Nothing Then
                Me._destinos = CreateObjectSet(Of destinos)("destinos")
            End If
            Return Me._destinos
        End Get
    End Property

    ''' <summary>
    ''' A set has no order of its own; without OrderBy the database chooses the row order, so First
    ''' on an unordered query is not bound to return the same row each time.
    ''' </summary>
    Public ReadOnly Property detallesagrupacionrecibossepa As ObjectSet(Of detallesagrupacionrecibossepa)
        Get
            If Me._detallesagrupacionrecibossepa Is Nothing Then
                Me._detallesagrupacionrecibossepa = CreateObjectSet(Of detallesagrupacionrecibossepa)("detallesagrupacionrecibossepa")
            End If
            Return Me._detallesagrupacionrecibossepa
        End Get
    End Property

    Public ReadOnly Property detallesamortizacionrecibos As ObjectSet(Of detallesamortizacionrecibos)
        Get
            If Me._detallesamortizacionrecibos Is Nothing Then
                Me._detallesamortizacionrecibos = CreateObjectSet(Of detallesamortizacionrecibos)("detallesamortizacionrecibos")
            End If
            Return Me._detallesamortizacionrecibos
        End Get
    End Property

    Public ReadOnly Property detallesfacturas As ObjectSet(Of detallesfacturas)
        Get
            If Me._detallesfacturas Is Nothing Then
                Me._detallesfacturas = CreateObjectSet(Of detallesfacturas)("detallesfacturas")
            End If
            Return Me._detallesfacturas
        End Get
    End Property

    Public ReadOnly Property direcciones As ObjectSet(Of direcciones)
        Get
            If Me._direcciones Is Nothing Then
                Me._direcciones = CreateObjectSet(Of direcciones)("direcciones")
            End If
            Return Me._direcciones
        End Get
    End Property

    Public ReadOnly Property documentosasolicitar As ObjectSet(Of documentosasolicitar)
        Get
            If Me._documentosasolicitar Is Nothing Then
                Me._documentosasolicitar = CreateObjectSet(Of documentosasolicitar)("documentosasolicitar")
            End If
            Return Me._documentosasolicitar
        End Get
    End Property

    Public ReadOnly Property documentospolizasagrario As ObjectSet(Of documentospolizasagrario)
        Get
            If Me._documentospolizasagrario Is Nothing Then
                Me._documentospolizasagrario = CreateObjectSet(Of documentospolizasagrario)("documentospolizasagrario")
            End If
            Return Me._documentospolizasagrario
        End Get
    End Property

    Public ReadOnly Property documentospolizassg As ObjectSet(Of documentospolizassg)
        Get
            If Me._documentospolizassg Is Nothing Then
                Me._documentospolizassg = CreateObjectSet(Of documentospolizassg)("documentospolizassg")
            End If
            Return Me._documentospolizassg
        End Get
    End Property

    Public ReadOnly Property documentossiniestros As ObjectSet(Of documentossiniestros)
        Get
            If Me._documentossiniestros Is Nothing Then
                Me._documentossiniestros = CreateObjectSet(Of documentossiniestros)("documentossiniestros")
            End If
            Return Me._documentossiniestros
        End Get
    End Property

    Public ReadOnly Property documentosvarios As ObjectSet(Of documentosvarios)
        Get
            If Me._documentosvarios Is Nothing Then
                Me._documentosvarios = CreateObjectSet(Of documentosvarios)("documentosvarios")
            End If
            Return Me._documentosvarios
        End Get
    End Property

    Public ReadOnly Property ejercicioscontables As ObjectSet(Of ejercicioscontables)
        Get
            If Me._ejercicioscontables Is Nothing Then
                Me._ejercicioscontables = CreateObjectSet(Of ejercicioscontables)("ejercicioscontables")
            End If
            Return Me._ejercicioscontables
        End Get
    End Property

    Public ReadOnly Property empresascontables As ObjectSet(Of empresascontables)
        Get
            If Me._empresascontables Is Nothing Then
                Me._empresascontables = CreateObjectSet(Of empresascontables)("empresascontables")
            End If
            Return Me._empresascontables
        End Get
    End Property

    ''' <summary>
    ''' On a context opened with events, SaveChanges raises SavingChanges, and GuardandoCambios
    ''' passes the context and its OtrosDatos to bdGestionSeltefen.entidades.GuardandoCambios before
    ''' rows changed through this set are written.
    ''' </summary>
    Public ReadOnly Property entidades As ObjectSet(Of entidades)
        Get
            If Me._entidades Is Nothing Then
                Me._entidades = CreateObjectSet(Of entidades)("entidades")
            End If
            Return Me._entidades
        End Get
    End Property

    Public ReadOnly Property entidades_tokens As ObjectSet(Of entidades_tokens)
        Get
            If Me._entidades_tokens Is Nothing Then
                Me._entidades_tokens = CreateObjectSet(Of entidades_tokens)("entidades_tokens")
            End If
            Return Me._entidades_tokens
        End Get
    End Property

    Public ReadOnly Property entidadespolizas As ObjectSet(Of entidadespolizas)
        Get
            If Me._entidadespolizas Is Nothing Then
                Me._entidadespolizas = CreateObjectSet(Of entidadespolizas)("entidadespolizas")
            End If
            Return Me._entidadespolizas
        End Get
    End Property

    Public ReadOnly Property entidadesrelacionadas As ObjectSet(Of entidadesrelacionadas)
        Get
            If Me._entidadesrelacionadas Is Nothing Then
                Me._entidadesrelacionadas = CreateObjectSet(Of entidadesrelacionadas)("entidadesrelacionadas")
            End If
            Return Me._entidadesrelacionadas
        End Get
    End Property

    ''' <summary>
    ''' Two shared caches read this set. LConfsi keeps only group CONF, and ObtieneSituacionWeb
    ''' loads every row with its group and keeps the TIPP rows apart. Neither sees rows added later
    ''' in the process.
    ''' </summary>
    Public ReadOnly Property enumeraciones As ObjectSet(Of enumeraciones)
        Get
            If Me._enumeraciones Is Nothing Then
                Me._enumeraciones = CreateObjectSet(Of enumeraciones)("enumeraciones")
            End If
            Return Me._enumeraciones
        End Get
    End Property

    Public ReadOnly Property estadossiniestros_eiac As ObjectSet(Of estadossiniestros_eiac)
        Get
            If Me._estadossiniestros_eiac Is Nothing Then
                Me._estadossiniestros_eiac = CreateObjectSet(Of estadossiniestros_eiac)("estadossiniestros_eiac")
            End If
            Return Me._estadossiniestros_eiac
        End Get
    End Property

    Public ReadOnly Property excepcionesciasramos As ObjectSet(Of excepcionesciasramos)
        Get
            If Me._excepcionesciasramos Is Nothing Then
                Me._excepcionesciasramos = CreateObjectSet(Of excepcionesciasramos)("excepcionesciasramos")
            End If
            Return Me._excepcionesciasramos
        End Get
    End Property

    ''' <summary>
    ''' Rows loaded through this set stay tracked until the context is disposed, so a long-lived
    ''' context that reads many rows keeps all of them in memory.
    ''' </summary>
    Public ReadOnly Property expedientesagentes As ObjectSet(Of expedientesagentes)
        Get
            If Me._expedientesagentes Is Nothing Then
                Me._expedientesagentes = CreateObjectSet(Of expedientesagentes)("expedientesagentes")
            End If
            Return Me._expedientesagentes
        End Get
    End Property

    Public ReadOnly Property expedientespolizas As ObjectSet(Of expedientespolizas)
        Get
            If Me._expedientespolizas Is Nothing Then
                Me._expedientespolizas = CreateObjectSet(Of expedientespolizas)("expedientespolizas")
            End If
            Return Me._expedientespolizas
        End Get
    End Property

    Public ReadOnly Property expedientesrecibos As ObjectSet(Of expedientesrecibos)
        Get
            If Me._expedientesrecibos Is Nothing Then
                Me._expedientesrecibos = CreateObjectSet(Of expedientesrecibos)("expedientesrecibos")
            End If
            Return Me._expedientesrecibos
        End Get
    End Property

    Public ReadOnly Property expedientessiniestros_eiac As ObjectSet(Of expedientessiniestros_eiac)
        Get
            If Me._expedientessiniestros_eiac Is Nothing Then
                Me._expedientessiniestros_eiac = CreateObjectSet(Of expedientessiniestros_eiac)("expedientessiniestros_eiac")
            End If
            Return Me._expedientessiniestros_eiac
        End Get
    End Property

    Public ReadOnly Property extractosbancarios As ObjectSet(Of extractosbancarios)
        Get
            If Me._extractosbancarios Is Nothing Then
                Me._extractosbancarios = CreateObjectSet(Of extractosbancarios)("extractosbancarios")
            End If
            Return Me._extractosbancarios
        End Get
    End Property

    Public ReadOnly Property facturas As ObjectSet(Of facturas)
        Get
            If Me._facturas Is Nothing Then
                Me._facturas = CreateObjectSet(Of facturas)("facturas")
            End If
            Return Me._facturas
        End Get
    End Property

    ''' <summary>
    ''' gestionesvarias.idFichero is a nullable Integer too; as with idcorreo, reaching a row here
    ''' takes a query with that value, and Nothing means no file.
    ''' </summary>
    Public ReadOnly Property ficheros As ObjectSet(Of ficheros)
        Get
            If Me._ficheros Is Nothing Then
                Me._ficheros = CreateObjectSet(Of ficheros)("ficheros")
            End If
            Return Me._ficheros
        End Get
    End Property

    Public ReadOnly Property ficherosadjuntos As ObjectSet(Of ficherosadjuntos)
        Get
            If Me._ficherosadjuntos Is Nothing Then
                Me._ficherosadjuntos = CreateObjectSet(Of ficherosadjuntos)("ficherosadjuntos")
            End If
            Return Me._ficherosadjuntos
        End Get
    End Property

    Public ReadOnly Property ficheroscompanias As ObjectSet(Of ficheroscompanias)
        Get
            If Me._ficheroscompanias Is Nothing Then
                Me._ficheroscompanias = CreateObjectSet(Of ficheroscompanias)("ficheroscompanias")
            End If
            Return Me._ficheroscompanias
        End Get
    End Property

    Public ReadOnly Property ficherosconfiguracion As ObjectSet(Of ficherosconfiguracion)
        Get
            If Me._ficherosconfiguracion Is Nothing Then
                Me._ficherosconfiguracion = CreateObjectSet(Of ficherosconfiguracion)("ficherosconfiguracion")
            End If
            Return Me._ficherosconfiguracion
        End Get
    End Property

    Public ReadOnly Property gestionespolizasagrario As ObjectSet(Of gestionespolizasagrario)
        Get
            If Me._gestionespolizasagrario Is Nothing Then
                Me._gestionespolizasagrario = CreateObjectSet(Of gestionespolizasagrario)("gestionespolizasagrario")
            End If
            Return Me._gestionespolizasagrario
        End Get
    End Property

    Public ReadOnly Property gestionespolizassg As ObjectSet(Of gestionespolizassg)
        Get
            If Me._gestionespolizassg Is Nothing Then
                Me._gestionespolizassg = CreateObjectSet(Of gestionespolizassg)("gestionespolizassg")
            End If
            Return Me._gestionespolizassg
        End Get
    End Property

    Public ReadOnly Property gestionesrecibos As ObjectSet(Of gestionesrecibos)
        Get
            If Me._gestionesrecibos Is Nothing Then
                Me._gestionesrecibos = CreateObjectSet(Of gestionesrecibos)("gestionesrecibos")
            End If
            Return Me._gestionesrecibos
        End Get
    End Property

    Public ReadOnly Property gestionessiniestros As ObjectSet(Of gestionessiniestros)
        Get
            If Me._gestionessiniestros Is Nothing Then
                Me._gestionessiniestros = CreateObjectSet(Of gestionessiniestros)("gestionessiniestros")
            End If
            Return Me._gestionessiniestros
        End Get
    End Property

    ''' <summary>
    ''' Entities here report every assignment to idcorreo or idFichero, even an unchanged one, so
    ''' saving a row whose links were re-set sends those columns again.
    ''' </summary>
    Public ReadOnly Property gestionesvarias As ObjectSet(Of gestionesvarias)
        Get
            If Me._gestionesvarias Is Nothing Then
                Me._gestionesvarias = CreateObjectSet(Of gestionesvarias)("gestionesvarias")
            End If
            Return Me._gestionesvarias
        End Get
    End Property

    Public ReadOnly Property grupobd As ObjectSet(Of grupobd)
        Get
            If Me._grupobd Is Nothing Then
                Me._grupobd = CreateObjectSet(Of grupobd)("grupobd")
            End If
            Return Me._grupobd
        End Get
    End Property

    ''' <summary>
    ''' The program's filters on Grupo, "CONF" and "TIPP", reach this table through the
    ''' enumeraciones_gruposenumeraciones relationship from the enumeraciones side rather than by
    ''' querying this set.
    ''' </summary>
    Public ReadOnly Property gruposenumeraciones As ObjectSet(Of gruposenumeraciones)
        Get
            If Me._gruposenumeraciones Is Nothing Then
                Me._gruposenumeraciones = CreateObjectSet(Of gruposenumeraciones)("gruposenumeraciones")
            End If
            Return Me._gruposenumeraciones
        End Get
    End Property

    Public ReadOnly Property gruposmenus As ObjectSet(Of gruposmenus)
        Get
            If Me._gruposmenus Is Nothing Then
                Me._gruposmenus = CreateObjectSet(Of gruposmenus)("gruposmenus")
            End If
            Return Me._gruposmenus
        End Get
    End Property

    Public ReadOnly Property gruposusuarios As ObjectSet(Of gruposusuarios)
        Get
            If Me._gruposusuarios Is Nothing Then
                Me._gruposusuarios = CreateObjectSet(Of gruposusuarios)("gruposusuarios")
            End If
            Return Me._gruposusuarios
        End Get
    End Property

    ''' <summary>
    ''' Include on a query takes the navigation as a string, as ObtieneSituacionWeb does with
    ''' "gruposenumeraciones"; a misspelled path is caught only when the query runs.
    ''' </summary>
    Public ReadOnly Property historicocomisiones As ObjectSet(Of historicocomisiones)
        Get
            If Me._historicocomisiones Is Nothing Then
                Me._historicocomisiones = CreateObjectSet(Of historicocomisiones)("historicocomisiones")
            End If
            Return Me._historicocomisiones
        End Get
    End Property

    Public ReadOnly Property incentivos As ObjectSet(Of incentivos)
        Get
            If Me._incentivos Is Nothing Then
                Me._incentivos = CreateObjectSet(Of incentivos)("incentivos")
            End If
            Return Me._incentivos
        End Get
    End Property

    Public ReadOnly Property informescontables As ObjectSet(Of informescontables)
        Get
            If Me._informescontables Is Nothing Then
                Me._informescontables = CreateObjectSet(Of informescontables)("informescontables")
            End If
            Return Me._informescontables
        End Get
    End Property

    ''' <summary>
    ''' SaveChanges writes the pending changes of every set of this context in one call; there is no
    ''' way to save only the rows of one set.
    ''' </summary>
    Public ReadOnly Property liquidacionesagenterecibos As ObjectSet(Of liquidacionesagenterecibos)
        Get
            If Me._liquidacionesagenterecibos Is Nothing Then
                Me._liquidacionesagenterecibos = CreateObjectSet(Of liquidacionesagenterecibos)("liquidacionesagenterecibos")
            End If
            Return Me._liquidacionesagenterecibos
        End Get
    End Property

    Public ReadOnly Property liquidacionesagentes As ObjectSet(Of liquidacionesagentes)
        Get
            If Me._liquidacionesagentes Is Nothing Then
                Me._liquidacionesagentes = CreateObjectSet(Of liquidacionesagentes)("liquidacionesagentes")
            End If
            Return Me._liquidacionesagentes
        End Get
    End Property

    Public ReadOnly Property liquidacionescompanias As ObjectSet(Of liquidacionescompanias)
        Get
            If Me._liquidacionescompanias Is Nothing Then
                Me._liquidacionescompanias = CreateObjectSet(Of liquidacionescompanias)("liquidacionescompanias")
            End If
            Return Me._liquidacionescompanias
        End Get
    End Property

    Public ReadOnly Property liquidacionescompaniasrecibos As ObjectSet(Of liquidacionescompaniasrecibos)
        Get
            If Me._liquidacionescompaniasrecibos Is Nothing Then
                Me._liquidacionescompaniasrecibos = CreateObjectSet(Of liquidacionescompaniasrecibos)("liquidacionescompaniasrecibos")
            End If
            Return Me._liquidacionescompaniasrecibos
        End Get
    End Property

    Public ReadOnly Property liquidacionesviajes As ObjectSet(Of liquidacionesviajes)
        Get
            If Me._liquidacionesviajes Is Nothing Then
                Me._liquidacionesviajes = CreateObjectSet(Of liquidacionesviajes)("liquidacionesviajes")
            End If
            Return Me._liquidacionesviajes
        End Get
    End Property

    ''' <summary>
    ''' Count or Any on this set returns a number or a Boolean computed by the database, without
    ''' loading or tracking any entity.
    ''' </summary>
    Public ReadOnly Property logs As ObjectSet(Of logs)
        Get
            If Me._logs Is Nothing Then
                Me._logs = CreateObjectSet(Of logs)("logs")
            End If
            Return Me._logs
        End Get
    End Property

    Public ReadOnly Property mensajes As ObjectSet(Of mensajes)
        Get
            If Me._mensajes Is Nothing Then
                Me._mensajes = CreateObjectSet(Of mensajes)("mensajes")
            End If
            Return Me._mensajes
        End Get
    End Property

    Public ReadOnly Property menus As ObjectSet(Of menus)
        Get
            If Me._menus Is Nothing Then
                Me._menus = CreateObjectSet(Of menus)("menus")
            End If
            Return Me._menus
        End Get
    End Property

    Public ReadOnly Property modificacionespolizasagrario As ObjectSet(Of modificacionespolizasagrario)
        Get
            If Me._modificacionespolizasagrario Is Nothing Then
                Me._modificacionespolizasagrario = CreateObjectSet(Of modificacionespolizasagrario)("modificacionespolizasagrario")
            End If
            Return Me._modificacionespolizasagrario
        End Get
    End Property

    ''' <summary>
    ''' The entities returned report each property change themselves from their setters; a value
    ''' written into a backing field by other means, such as reflection, is never seen by the
    ''' tracker.
    ''' </summary>
    Public ReadOnly Property movimientosbancarios As ObjectSet(Of movimientosbancarios)
        Get
            If Me._movimientosbancarios Is Nothing Then
                Me._movimientosbancarios = CreateObjectSet(Of movimientosbancarios)("movimientosbancarios")
            End If
            Return Me._movimientosbancarios
        End Get
    End Property

    Public ReadOnly Property municipios As ObjectSet(Of municipios)
        Get
            If Me._municipios Is Nothing Then
                Me._municipios = CreateObjectSet(Of municipios)("municipios")
            End If
            Return Me._municipios
        End Get
    End Property

    Public ReadOnly Property notificaciones As ObjectSet(Of notificaciones)
        Get
            If Me._notificaciones Is Nothing Then
                Me._notificaciones = CreateObjectSet(Of notificaciones)("notificaciones")
            End If
            Return Me._notificaciones
        End Get
    End Property

    Public ReadOnly Property pagosliquidacionescias As ObjectSet(Of pagosliquidacionescias)
        Get
            If Me._pagosliquidacionescias Is Nothing Then
                Me._pagosliquidacionescias = CreateObjectSet(Of pagosliquidacionescias)("pagosliquidacionescias")
            End If
            Return Me._pagosliquidacionescias
        End Get
    End Property

    Public ReadOnly Property pagossiniestros_eiac As ObjectSet(Of pagossiniestros_eiac)
        Get
            If Me._pagossiniestros_eiac Is Nothing Then
                Me._pagossiniestros_eiac = CreateObjectSet(Of pagossiniestros_eiac)("pagossiniestros_eiac")
            End If
            Return Me._pagossiniestros_eiac
        End Get
    End Property

    Public ReadOnly Property pagostelematicos As ObjectSet(Of pagostelematicos)
        Get
            If Me._pagostelematicos Is Nothing Then
                Me._pagostelematicos = CreateObjectSet(Of pagostelematicos)("pagostelematicos")
            End If
            Return Me._pagostelematicos
        End Get
    End Property

    Public ReadOnly Property permisos As ObjectSet(Of permisos)
        Get
            If Me._permisos Is Nothing Then
                Me._permisos = CreateObjectSet(Of permisos)("permisos")
            End If
            Return Me._permisos
        End Get
    End Property

    Public ReadOnly Property personasdecontactoagentes As ObjectSet(Of personasdecontactoagentes)
        Get
            If Me._personasdecontactoagentes Is Nothing Then
                Me._personasdecontactoagentes = CreateObjectSet(Of personasdecontactoagentes)("personasdecontactoagentes")
            End If
            Return Me._personasdecontactoagentes
        End Get
    End Property

    Public ReadOnly Property personasdecontactocompanias As ObjectSet(Of personasdecontactocompanias)
        Get
            If Me._personasdecontactocompanias Is Nothing Then
                Me._personasdecontactocompanias = CreateObjectSet(Of personasdecontactocompanias)("personasdecontactocompanias")
            End If
            Return Me._personasdecontactocompanias
        End Get
    End Property

    Public ReadOnly Property personasdecontactoentidades As ObjectSet(Of personasdecontactoentidades)
        Get
            If Me._personasdecontactoentidades Is Nothing Then
                Me._personasdecontactoentidades = CreateObjectSet(Of personasdecontactoentidades)("personasdecontactoentidades")
            End If
            Return Me._personasdecontactoentidades
        End Get
    End Property

    Public ReadOnly Property peticionescontrasena As ObjectSet(Of peticionescontrasena)
        Get
            If Me._peticionescontrasena Is Nothing Then
                Me._peticionescontrasena = CreateObjectSet(Of peticionescontrasena)("peticionescontrasena")
            End If
            Return Me._peticionescontrasena
        End Get
    End Property

    Public ReadOnly Property peticionesverifactu As ObjectSet(Of peticionesverifactu)
        Get
            If Me._peticionesverifactu Is Nothing Then
                Me._peticionesverifactu = CreateObjectSet(Of peticionesverifactu)("peticionesverifactu")
            End If
            Return Me._peticionesverifactu
        End Get
    End Property

    Public ReadOnly Property planeslineas As ObjectSet(Of planeslineas)
        Get
            If Me._planeslineas Is Nothing Then
                Me._planeslineas = CreateObjectSet(Of planeslineas)("planeslineas")
            End If
            Return Me._planeslineas
        End Get
    End Property

    Public ReadOnly Property plantillas As ObjectSet(Of plantillas)
        Get
            If Me._plantillas Is Nothing Then
                Me._plantillas = CreateObjectSet(Of plantillas)("plantillas")
            End If
            Return Me._plantillas
        End Get
    End Property

    ''' <summary>
    ''' ToList on an unfiltered query over this set reads the whole table into memory and tracks
    ''' every row, as ObtieneSituacionWeb does with enumeraciones; filtering first keeps the load
    ''' small.
    ''' </summary>
    Public ReadOnly Property polizasagrario As ObjectSet(Of polizasagrario)
        Get
            If Me._polizasagrario Is Nothing Then
                Me._polizasagrario = CreateObjectSet(Of polizasagrario)("polizasagrario")
            End If
            Return Me._polizasagrario
        End Get
    End Property

    Public ReadOnly Property polizassg As ObjectSet(Of polizassg)
        Get
            If Me._polizassg Is Nothing Then
                Me._polizassg = CreateObjectSet(Of polizassg)("polizassg")
            End If
            Return Me._polizassg
        End Get
    End Property

    Public ReadOnly Property procesos As ObjectSet(Of procesos)
        Get
            If Me._procesos Is Nothing Then
                Me._procesos = CreateObjectSet(Of procesos)("procesos")
            End If
            Return Me._procesos
        End Get
    End Property

    Public ReadOnly Property productos As ObjectSet(Of productos)
        Get
            If Me._productos Is Nothing Then
                Me._productos = CreateObjectSet(Of productos)("productos")
            End If
            Return Me._productos
        End Get
    End Property

    Public ReadOnly Property provincias As ObjectSet(Of provincias)
        Get
            If Me._provincias Is Nothing Then
                Me._provincias = CreateObjectSet(Of provincias)("provincias")
            End If
            Return Me._provincias
        End Get
    End Property

    Public ReadOnly Property ramos As ObjectSet(Of ramos)
        Get
            If Me._ramos Is Nothing Then
                Me._ramos = CreateObjectSet(Of ramos)("ramos")
            End If
            Return Me._ramos
        End Get
    End Property

    Public ReadOnly Property ramosdgs As ObjectSet(Of ramosdgs)
        Get
            If Me._ramosdgs Is Nothing Then
                Me._ramosdgs = CreateObjectSet(Of ramosdgs)("ramosdgs")
            End If
            Return Me._ramosdgs
        End Get
    End Property

    Public ReadOnly Property ramosdgscompania As ObjectSet(Of ramosdgscompania)
        Get
            If Me._ramosdgscompania Is Nothing Then
                Me._ramosdgscompania = CreateObjectSet(Of ramosdgscompania)("ramosdgscompania")
            End If
            Return Me._ramosdgscompania
        End Get
    End Property

    ''' <summary>
    ''' This set stays usable only as long as the context. After Dispose, enumerating it or a query
    ''' built on it throws ObjectDisposedException, even though the cached field still holds the
    ''' set.
    ''' </summary>
    Public ReadOnly Property recibos As ObjectSet(Of recibos)
        Get
            If Me._recibos Is Nothing Then
                Me._recibos = CreateObjectSet(Of recibos)("recibos")
            End If
            Return Me._recibos
        End Get
    End Property

#End Region

End Class
