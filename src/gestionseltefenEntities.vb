' Extends the entity context gestionseltefenEntities, an ObjectContext, with shared state and
' factory methods that open MySQL-backed contexts. Each NuevoContexto* overload either builds a
' new context itself or hands the work on to another overload. When it builds one, it sets the
' command timeout, can hook GuardandoCambios to SavingChanges, records the server IP and attaches
' the calling tsWPF control. Small lookup functions find ids in the enumeraciones table by code
' the first time they are asked, then keep them in shared fields for the rest of the process. The
' session data exposed through dsc is not stored here but forwarded to tsl5.Utilidades, so every
' context and caller sees the same value.
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Windows
Imports tsl5
Imports tsl5.AppLocalData
Imports tsl5.Enums
Imports tsl5.ExcepcionesPersonalizadas
Imports tsl5.Gerente
Imports tsl5.MisColecciones
Imports tsl5.Resources
Imports tsl5.Utilidades
Imports tsl5.varios
Imports tsl5.bbdd

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements tsWPF.ItsObjectContext

    ''' <summary>
    ''' Shared across every instance and thread of the process, so any assignment replaces the value
    ''' that all contexts see.
    ''' </summary>
    Public Shared Usuario As String

    ''' <summary>
    ''' Backing fields for the entity sets, one ObjectSet per entity type, each typed by the entity
    ''' class of the same name.
    ''' </summary>
    Private _accionessiniestros_eiac As ObjectSet(Of accionessiniestros_eiac)
    Private _actassiniestrosagrario As ObjectSet(Of actassiniestrosagrario)
    Private _actualizacioneshp As ObjectSet(Of actualizacioneshp)
    Private _actualizacionessiniestros_eiac As ObjectSet(Of actualizacionessiniestros_eiac)
    Private _agentes As ObjectSet(Of agentes)
    Private _agrupacionrecibossepa As ObjectSet(Of agrupacionrecibossepa)
    Private _amortizacionrecibos As ObjectSet(Of amortizacionrecibos)
    Private _aplicacionesasientos As ObjectSet(Of aplicacionesasientos)
    Private _apuntes As ObjectSet(Of apuntes)
    Private _apuntesmodelo As ObjectSet(Of apuntesmodelo)
    Private _asientos As ObjectSet(Of asientos)
    Private _asientosmodelos As ObjectSet(Of asientosmodelos)
    Private _autorizacionesgrupos As ObjectSet(Of autorizacionesgrupos)
    Private _autorizacionesusuarios As ObjectSet(Of autorizacionesusuarios)
    Private _avant2__agentes As ObjectSet(Of avant2__agentes)
    Private _avant2__sso As ObjectSet(Of avant2__sso)
    Private _avant2__suborganizaciones As ObjectSet(Of avant2__suborganizaciones)
    Private _bancos As ObjectSet(Of bancos)
    Private _bloqueos As ObjectSet(Of bloqueos)
    Private _cajas As ObjectSet(Of cajas)
    Private _caser__autologin As ObjectSet(Of caser__autologin)
    Private _caser__marcas As ObjectSet(Of caser__marcas)
    Private _caser__modelos As ObjectSet(Of caser__modelos)
    Private _caser__tipos_combustible As ObjectSet(Of caser__tipos_combustible)
    Private _caser__tipos_vehiculos As ObjectSet(Of caser__tipos_vehiculos)
    Private _caser__versiones As ObjectSet(Of caser__versiones)
    Private _celdasinformescontables As ObjectSet(Of celdasinformescontables)
    Private _certificados As ObjectSet(Of certificados)
    Private _codigospostales As ObjectSet(Of codigospostales)
    Private _colectivos As ObjectSet(Of colectivos)
    Private _comarcas As ObjectSet(Of comarcas)
    Private _comisionesagentes As ObjectSet(Of comisionesagentes)
    Private _comisionescompanias As ObjectSet(Of comisionescompanias)
    Private _comisionlineacompania As ObjectSet(Of comisionlineacompania)
    Private _companias As ObjectSet(Of companias)
    Private _conceptosapuntes As ObjectSet(Of conceptosapuntes)
    Private _conciliacionesbancarias As ObjectSet(Of conciliacionesbancarias)
    Private _conexiones As ObjectSet(Of conexiones)
    Private _conexionesbd As ObjectSet(Of conexionesbd)
    Private _correos As ObjectSet(Of correos)
    Private _cuentas As ObjectSet(Of cuentas)
    Private _cuentasceldasinformescontables As ObjectSet(Of cuentasceldasinformescontables)
    Private _cuentascorreo As ObjectSet(Of cuentascorreo)
    Private _departamentos As ObjectSet(Of departamentos)
    Private _departamentoscontactocompanias As ObjectSet(Of departamentoscontactocompanias)
    Private _departamentosmiembros As ObjectSet(Of departamentosmiembros)
    Private _destinos As ObjectSet(Of destinos)
    Private _detallesagrupacionrecibossepa As ObjectSet(Of detallesagrupacionrecibossepa)
    Private _detallesamortizacionrecibos As ObjectSet(Of detallesamortizacionrecibos)
    Private _detallesfacturas As ObjectSet(Of detallesfacturas)
    Private _direcciones As ObjectSet(Of direcciones)
    Private _documentosasolicitar As ObjectSet(Of documentosasolicitar)
    Private _documentospolizasagrario As ObjectSet(Of documentospolizasagrario)
    Private _documentospolizassg As ObjectSet(Of documentospolizassg)
    Private _documentossiniestros As ObjectSet(Of documentossiniestros)
    Private _documentosvarios As ObjectSet(Of documentosvarios)
    Private _ejercicioscontables As ObjectSet(Of ejercicioscontables)
    Private _empresascontables As ObjectSet(Of empresascontables)
    Private _entidades As ObjectSet(Of entidades)
    Private _entidades_tokens As ObjectSet(Of entidades_tokens)
    Private _entidadespolizas As ObjectSet(Of entidadespolizas)
    Private _entidadesrelacionadas As ObjectSet(Of entidadesrelacionadas)
    Private _enumeraciones As ObjectSet(Of enumeraciones)
    Private _estadossiniestros_eiac As ObjectSet(Of estadossiniestros_eiac)
    Private _excepcionesciasramos As ObjectSet(Of excepcionesciasramos)
    Private _expedientesagentes As ObjectSet(Of expedientesagentes)
    Private _expedientespolizas As ObjectSet(Of expedientespolizas)
    Private _expedientesrecibos As ObjectSet(Of expedientesrecibos)
    Private _expedientessiniestros_eiac As ObjectSet(Of expedientessiniestros_eiac)
    Private _extractosbancarios As ObjectSet(Of extractosbancarios)
    Private _facturas As ObjectSet(Of facturas)
    Private _ficheros As ObjectSet(Of ficheros)
    Private _ficherosadjuntos As ObjectSet(Of ficherosadjuntos)
    Private _ficheroscompanias As ObjectSet(Of ficheroscompanias)
    Private _ficherosconfiguracion As ObjectSet(Of ficherosconfiguracion)
    Private _gestionespolizasagrario As ObjectSet(Of gestionespolizasagrario)
    Private _gestionespolizassg As ObjectSet(Of gestionespolizassg)
    Private _gestionesrecibos As ObjectSet(Of gestionesrecibos)
    Private _gestionessiniestros As ObjectSet(Of gestionessiniestros)
    Private _gestionesvarias As ObjectSet(Of gestionesvarias)
    Private _grupobd As ObjectSet(Of grupobd)
    Private _gruposenumeraciones As ObjectSet(Of gruposenumeraciones)
    Private _gruposmenus As ObjectSet(Of gruposmenus)
    Private _gruposusuarios As ObjectSet(Of gruposusuarios)
    Private _historicocomisiones As ObjectSet(Of historicocomisiones)
    Private _incentivos As ObjectSet(Of incentivos)
    Private _informescontables As ObjectSet(Of informescontables)
    Private _liquidacionesagenterecibos As ObjectSet(Of liquidacionesagenterecibos)
    Private _liquidacionesagentes As ObjectSet(Of liquidacionesagentes)
    Private _liquidacionescompanias As ObjectSet(Of liquidacionescompanias)
    Private _liquidacionescompaniasrecibos As ObjectSet(Of liquidacionescompaniasrecibos)
    Private _liquidacionesviajes As ObjectSet(Of liquidacionesviajes)
    Private _logs As ObjectSet(Of logs)
    Private _mensajes As ObjectSet(Of mensajes)
    Private _menus As ObjectSet(Of menus)
    Private _modificacionespolizasagrario As ObjectSet(Of modificacionespolizasagrario)
    Private _movimientosbancarios As ObjectSet(Of movimientosbancarios)
    Private _municipios As ObjectSet(Of municipios)
    Private _notificaciones As ObjectSet(Of notificaciones)
    Private _pagosliquidacionescias As ObjectSet(Of pagosliquidacionescias)
    Private _pagossiniestros_eiac As ObjectSet(Of pagossiniestros_eiac)
    Private _pagostelematicos As ObjectSet(Of pagostelematicos)
    Private _permisos As ObjectSet(Of permisos)
    Private _personasdecontactoagentes As ObjectSet(Of personasdecontactoagentes)
    Private _personasdecontactocompanias As ObjectSet(Of personasdecontactocompanias)
    Private _personasdecontactoentidades As ObjectSet(Of personasdecontactoentidades)
    Private _peticionescontrasena As ObjectSet(Of peticionescontrasena)
    Private _peticionesverifactu As ObjectSet(Of peticionesverifactu)
    Private _planeslineas As ObjectSet(Of planeslineas)
    Private _plantillas As ObjectSet(Of plantillas)
    Private _polizasagrario As ObjectSet(Of polizasagrario)
    Private _polizassg As ObjectSet(Of polizassg)
    Private _procesos As ObjectSet(Of procesos)
    Private _productos As ObjectSet(Of productos)
    Private _provincias As ObjectSet(Of provincias)
    Private _ramos As ObjectSet(Of ramos)
    Private _ramosdgs As ObjectSet(Of ramosdgs)
    Private _ramosdgscompania As ObjectSet(Of ramosdgscompania)
    Private _recibos As ObjectSet(Of recibos)


#Region "Propiedades Gestionseltefen"

    ''' <summary>
    ''' Shared across the process rather than held per context, so setting either one affects every
    ''' context at once.
    ''' </summary>
    Public Shared Property bdga As tsl5.Datos.BBDD
    Public Shared Property EsRemoto As Boolean

#End Region

    ''' <summary>
    ''' Per-instance backing field for ip; NuevoContextoCN fills it from ObtieneIPMysql when it is
    ''' still empty.
    ''' </summary>
    Private _Ip As String

    Public Property ip As String
        Get
            Return _Ip
        End Get
        Set(value As String)
            _Ip = value
        End Set
    End Property

    ''' <summary>
    ''' One shared instance per process: the session of tsl5.Utilidades.dsc, which the entities read.
    ''' </summary>
    Public Shared Property dsc As tsl5.Datos.DatosSesionCliente
        Get
            Return tsl5.Utilidades.dsc
        End Get
        Set(value As tsl5.Datos.DatosSesionCliente)
            tsl5.Utilidades.dsc = value
        End Set
    End Property

#Region "Datos en tablas que puedan variar o utilizarse mucho"

    ''' <summary>
    ''' Zero doubles as the "not loaded yet" marker, so the first call runs the query. If the stored
    ''' id were ever 0, the query would repeat on each call.
    ''' </summary>
    Private Shared _TippCIA As Integer = 0

    ''' <summary>
    ''' Returns the idEnumeracion of the row whose Codigo is TIPP.CIA. First throws
    ''' InvalidOperationException when no row matches; nothing is cached then, so the next call
    ''' tries again.
    ''' </summary>
    Public Shared Function TipoPagoCia() As Integer
        If _TippCIA = 0 Then
            ' A separate local context is opened and disposed by Using, so the lookup does not run
            ' on a caller's context or touch its pending changes.
            Using db = NuevoContexto(Remoto:=False, FuerzaSeleccion:=True)
                _TippCIA = (From x As enumeraciones In db.enumeraciones
                            Where x.Codigo = "TIPP.CIA").First.idEnumeracion
            End Using
        End If
        Return _TippCIA

    End Function

    ''' <summary>
    ''' Cache for TipoPagoFAE, with the same zero-means-unloaded rule as _TippCIA.
    ''' </summary>
    Private Shared _TippFAE As Integer = 0

    ''' <summary>
    ''' Same lazy pattern as TipoPagoCia, keyed on the code TIPP.FAE and cached in _TippFAE.
    ''' </summary>
    Public Shared Function TipoPagoFAE() As Integer
        If _TippFAE = 0 Then
            Using db = NuevoContexto(Remoto:=False, FuerzaSeleccion:=True)
                _TippFAE = (From x As enumeraciones In db.enumeraciones
                            Where x.Codigo = "TIPP.FAE").First.idEnumeracion
            End Using
        End If
        Return _TippFAE

    End Function

    ''' <summary>
    ''' Backing cache for CabaSupl below, declared ahead of CabaPGO, whose own field sits at the end
    ''' of the region.
    ''' </summary>
    Private Shared _CabaSupl As Integer = 0

    ''' <summary>
    ''' Lazy lookup of the code CABA.PGO. Its field _CabaPGO is declared later in the class, which
    ''' VB allows because shared fields are initialised before any shared member runs.
    ''' </summary>
    Public Shared Function CabaPGO() As Integer
        If _CabaPGO = 0 Then
            Using db = NuevoContexto(Remoto:=False, FuerzaSeleccion:=True)
                _CabaPGO = (From x As enumeraciones In db.enumeraciones
                            Where x.Codigo = "CABA.PGO").First.idEnumeracion
            End Using
        End If
        Return _CabaPGO

    End Function

    ''' <summary>
    ''' Same pattern for the code CABA.SUPL; it throws if no row matches and caches the id only on
    ''' success.
    ''' </summary>
    Public Shared Function CabaSupl() As Integer
        If _CabaSupl = 0 Then
            Using db = NuevoContexto(Remoto:=False, FuerzaSeleccion:=True)
                _CabaSupl = (From x As enumeraciones In db.enumeraciones
                             Where x.Codigo = "CABA.SUPL").First.idEnumeracion
            End Using
        End If
        Return _CabaSupl

    End Function

    ''' <summary>
    ''' Cache for CabaSust; 0 means the query has not succeeded yet.
    ''' </summary>
    Private Shared _CabaSust As Integer = 0

    ''' <summary>
    ''' Same pattern for the code CABA.SUST, resolved through its own short-lived local context.
    ''' </summary>
    Public Shared Function CabaSust() As Integer
        If _CabaSust = 0 Then
            Using db = NuevoContexto(Remoto:=False, FuerzaSeleccion:=True)
                _CabaSust = (From x As enumeraciones In db.enumeraciones
                             Where x.Codigo = "CABA.SUST").First.idEnumeracion
            End Using
        End If
        Return _CabaSust

    End Function

    ''' <summary>
    ''' Backing cache for CabaPGO; it starts at 0 like the other cached ids.
    ''' </summary>
    Private Shared _CabaPGO As Integer = 0

#End Region

#Region "Métodos para extraer de la tabla de Enumeraciones"

    ''' <summary>
    ''' Shared list caches that start as Nothing, so any reader must handle the unfilled case.
    ''' </summary>
    Private Shared _ListaSituacionesWeb As List(Of enumeraciones) = Nothing

    Private Shared _ListaPagoWeb As List(Of enumeraciones) = Nothing

#End Region

#Region "Conexiones y Tokens"

    ''' <summary>
    ''' Opens a context for a named entry of ListaConexiones. The name must match exactly: First
    ''' throws InvalidOperationException if no entry has it, and the first match wins if several
    ''' share it. For example, NuevoContextoCN("X", Remoto:=True) connects to entry X's
    ''' ServidorRemoto and PuertoRemoto with its Database, Usuario and Contraseña.
    ''' </summary>
    Public Shared Function NuevoContextoCN(NombreConexion As String, Optional ConEventos As Boolean = False, Optional Desarrollo As Boolean = False, Optional Remoto As Boolean? = Nothing, Optional FuerzaSeleccion As Boolean = True, Optional Aplicacion As tsWPF.tsUserControl = Nothing) As gestionseltefenEntities
        Dim Conex As Conexion = (From conexi As Conexion In gestionseltefenEntities.ListaConexiones Where conexi.Nombre = NombreConexion).First

        Dim bd = New tsl5.Datos.BBDD With {.Usuario = Conex.Usuario, .Password = Conex.Contraseña, .DataBase = Conex.Database, .Tipo = tsl5.Enumeraciones.TipoBD.Mysql}
        Dim Nuevo As gestionseltefenEntities

        ' Remoto is nullable, and If treats Nothing as False, so leaving it out selects the local
        ' server and port.
        If (Remoto) Then
            ' The remote and local branches differ only in which server and port of the entry they
            ' pass; every other argument is the same.
            Nuevo = New gestionseltefenEntities(tsl5.bbdd.ObtieneEntityConnectionStringMysql(Conex.ServidorRemoto, Conex.Database, Conex.PuertoRemoto, Conex.Usuario, Conex.Contraseña, "GestionSeltefen", True, False, "", "", 180UI))
        Else
            Nuevo = New gestionseltefenEntities(tsl5.bbdd.ObtieneEntityConnectionStringMysql(Conex.ServidorLocal, Conex.Database, Conex.PuertoLocal, Conex.Usuario, Conex.Contraseña, "GestionSeltefen", True, False, "", "", 180UI))
        End If

        ' ObjectContext.CommandTimeout is measured in seconds, so each command on this context may
        ' run for up to five minutes.
        Nuevo.CommandTimeout = 300
        ' GuardandoCambios then runs before every SaveChanges on this context; without ConEventos,
        ' saves skip it.
        If ConEventos Then AddHandler Nuevo.SavingChanges, AddressOf GuardandoCambios
        ' On a fresh context whose ip is still Nothing, VB's = treats it as equal to "", so the
        ' address is fetched through the new context itself.
        If Nuevo.ip = "" Then Nuevo.ip = ObtieneIPMysql(Nuevo)
        ' Links the context to the calling control; the default Nothing is stored as it is.
        Nuevo.Aplicacion = Aplicacion
        Return Nuevo
    End Function

    ''' <summary>
    ''' Builds a context with SavingChanges events turned on and tags it with the pipe-separated
    ''' application list in OtrosDatos, which by default is POLIZASSG and ENTIDADES.
    ''' </summary>
    Public Shared Function NuevoContextoCE(Optional Aplicaciones As String = "POLIZASSG|ENTIDADES", Optional Desarrollo As Boolean = False, Optional Remoto As Boolean? = Nothing, Optional FuerzaSeleccion As Boolean = True, Optional Aplicacion As tsWPF.tsUserControl = Nothing) As gestionseltefenEntities

        ' A Boolean first argument cannot bind to the String NombreConexion, so this call resolves
        ' to the overload below that takes no name, with ConEventos set to True, rather than to a
        ' named connection.
        Dim Nuevo As gestionseltefenEntities = NuevoContextoCN(True, Desarrollo, Remoto, FuerzaSeleccion, Aplicacion)
        ' OtrosDatos is set only after the context is built, so nothing that runs during
        ' construction can see this value.
        Nuevo.OtrosDatos = Aplicaciones
        Return Nuevo
    End Function

    ''' <summary>
    ''' Without a connection name, the work goes to NuevoContexto, with its third argument fixed to
    ''' False and the other arguments passed through in order.
    ''' </summary>
    Public Shared Function NuevoContextoCN(Optional ConEventos As Boolean = False, Optional Desarrollo As Boolean = False, Optional Remoto As Boolean? = Nothing, Optional FuerzaSeleccion As Boolean = True, Optional Aplicacion As tsWPF.tsUserControl = Nothing) As gestionseltefenEntities
        Return NuevoContexto(ConEventos, Desarrollo, False, Remoto, FuerzaSeleccion, Aplicacion)
    End Function

#End Region

End Class
