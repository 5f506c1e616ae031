' Extends an Entity Framework ObjectContext with one typed AddTo method per entity set and with
' three methods that run stored procedures. Each AddTo method passes its entity and a fixed set
' name to AddObject. AddObject records the entity in the context's object state manager, which is
' the state all these methods share. Each procedure method wraps every Nullable argument in a
' named ObjectParameter, sending NULL for a missing value, and then calls ExecuteFunction, which
' returns an Integer. Option Strict Off allows implicit narrowing conversions at call sites, while
' Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports tsWPF
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements ItsObjectContext

    #Region "Métodos AddTo para cada conjunto de entidades principal y relacionado"

    ''' <summary>
    ''' Each AddTo method only attaches the entity to this context in the Added state. No row
    ''' reaches the database until SaveChanges runs on this same context instance. The string passed
    ''' to AddObject must equal the entity set name declared in the model's container. If a set is
    ''' renamed in the model and this string is not changed, the call fails at run time rather than
    ''' at compile time.
    ''' </summary>
    Public Sub AddToexcepcionesciasramos(ByVal excepcionesciasramos As excepcionesciasramos)
        ' AddObject throws if the entity is Nothing. It also throws if the entity is already
        ' attached to a different context, so an object loaded through another context must be
        ' detached there before it is added here.
        MyBase.AddObject("excepcionesciasramos", excepcionesciasramos)
    End Sub

    ''' <summary>
    ''' The parameter type restricts what can be passed at compile time, although AddObject itself
    ''' accepts any Object. With Option Strict Off, an argument typed Object is converted at run
    ''' time instead, and the call fails with a cast error if it is not an expedientesagentes.
    ''' </summary>
    Public Sub AddToexpedientesagentes(ByVal expedientesagentes As expedientesagentes)
        MyBase.AddObject("expedientesagentes", expedientesagentes)
    End Sub

    Public Sub AddToexpedientespolizas(ByVal expedientespolizas As expedientespolizas)
        ' AddObject also adds any related objects reachable through this entity's navigation
        ' properties that the context is not yet tracking. A new parent with new children attached
        ' is therefore queued for insert as one graph.
        MyBase.AddObject("expedientespolizas", expedientespolizas)
    End Sub

    Public Sub AddToexpedientesrecibos(ByVal expedientesrecibos As expedientesrecibos)
        MyBase.AddObject("expedientesrecibos", expedientesrecibos)
    End Sub

    Public Sub AddToexpedientessiniestros_eiac(ByVal expedientessiniestros_eiac As expedientessiniestros_eiac)
        ' A newly added entity receives a temporary EntityKey. Keys generated by the store replace
        ' it only after SaveChanges succeeds, so a store-generated key cannot be read straight
        ' after this call.
        MyBase.AddObject("expedientessiniestros_eiac", expedientessiniestros_eiac)
    End Sub

    Public Sub AddToextractosbancarios(ByVal extractosbancarios As extractosbancarios)
        MyBase.AddObject("extractosbancarios", extractosbancarios)
    End Sub

    Public Sub AddTofacturas(ByVal facturas As facturas)
        ' The order of AddTo calls does not decide the insert order. SaveChanges sorts its
        ' commands by the relationships between the entities it saves, so a child added before its
        ' parent is still inserted after it.
        MyBase.AddObject("facturas", facturas)
    End Sub

    Public Sub AddToficheros(ByVal ficheros As ficheros)
        MyBase.AddObject("ficheros", ficheros)
    End Sub

    Public Sub AddToficherosadjuntos(ByVal ficherosadjuntos As ficherosadjuntos)
        ' Until SaveChanges runs, a query against this set through the same context reads the
        ' database and does not return the added entity.
        MyBase.AddObject("ficherosadjuntos", ficherosadjuntos)
    End Sub

    Public Sub AddToficheroscompanias(ByVal ficheroscompanias As ficheroscompanias)
        MyBase.AddObject("ficheroscompanias", ficheroscompanias)
    End Sub

    Public Sub AddToficherosconfiguracion(ByVal ficherosconfiguracion As ficherosconfiguracion)
        ' To undo an add before saving, detach the object from this context. It then leaves the
        ' Added state and will not be inserted.
        MyBase.AddObject("ficherosconfiguracion", ficherosconfiguracion)
    End Sub

    Public Sub AddTogestionespolizasagrario(ByVal gestionespolizasagrario As gestionespolizasagrario)
        MyBase.AddObject("gestionespolizasagrario", gestionespolizasagrario)
    End Sub

    Public Sub AddTogestionespolizassg(ByVal gestionespolizassg As gestionespolizassg)
        ' If SaveChanges throws, the changes are not accepted. Entities added here stay in the
        ' Added state, and a later SaveChanges on the same context tries to insert them again.
        MyBase.AddObject("gestionespolizassg", gestionespolizassg)
    End Sub

    Public Sub AddTogestionesrecibos(ByVal gestionesrecibos As gestionesrecibos)
        MyBase.AddObject("gestionesrecibos", gestionesrecibos)
    End Sub

    Public Sub AddTogestionessiniestros(ByVal gestionessiniestros As gestionessiniestros)
        ' ObjectContext is not thread-safe. AddTo calls and SaveChanges on one instance must not
        ' run from several threads at the same time.
        MyBase.AddObject("gestionessiniestros", gestionessiniestros)
    End Sub

    Public Sub AddTogestionesvarias(ByVal gestionesvarias As gestionesvarias)
        MyBase.AddObject("gestionesvarias", gestionesvarias)
    End Sub

    Public Sub AddTogrupobd(ByVal grupobd As grupobd)
        ' After a successful SaveChanges the entity moves to the Unchanged state. It stays tracked
        ' by this context until it is detached or the context is disposed.
        MyBase.AddObject("grupobd", grupobd)
    End Sub

    Public Sub AddTogruposenumeraciones(ByVal gruposenumeraciones As gruposenumeraciones)
        MyBase.AddObject("gruposenumeraciones", gruposenumeraciones)
    End Sub

    Public Sub AddTogruposmenus(ByVal gruposmenus As gruposmenus)
        MyBase.AddObject("gruposmenus", gruposmenus)
    End Sub

    Public Sub AddTogruposusuarios(ByVal gruposusuarios As gruposusuarios)
        MyBase.AddObject("gruposusuarios", gruposusuarios)
    End Sub

    Public Sub AddTohistoricocomisiones(ByVal historicocomisiones As historicocomisiones)
        MyBase.AddObject("historicocomisiones", historicocomisiones)
    End Sub

    Public Sub AddToincentivos(ByVal incentivos As incentivos)
        MyBase.AddObject("incentivos", incentivos)
    End Sub

    Public Sub AddToinformescontables(ByVal informescontables As informescontables)
        MyBase.AddObject("informescontables", informescontables)
    End Sub

    Public Sub AddToliquidacionesagenterecibos(ByVal liquidacionesagenterecibos As liquidacionesagenterecibos)
        MyBase.AddObject("liquidacionesagenterecibos", liquidacionesagenterecibos)
    End Sub

    Public Sub AddToliquidacionesagentes(ByVal liquidacionesagentes As liquidacionesagentes)
        MyBase.AddObject("liquidacionesagentes", liquidacionesagentes)
    End Sub

    Public Sub AddToliquidacionescompanias(ByVal liquidacionescompanias As liquidacionescompanias)
        MyBase.AddObject("liquidacionescompanias", liquidacionescompanias)
    End Sub

    Public Sub AddToliquidacionescompaniasrecibos(ByVal liquidacionescompaniasrecibos As liquidacionescompaniasrecibos)
        MyBase.AddObject("liquidacionescompaniasrecibos", liquidacionescompaniasrecibos)
    End Sub

    Public Sub AddToliquidacionesviajes(ByVal liquidacionesviajes As liquidacionesviajes)
        MyBase.AddObject("liquidacionesviajes", liquidacionesviajes)
    End Sub

    Public Sub AddTologs(ByVal logs As logs)
        ' All entities added through these methods are written by one SaveChanges call. Rows
        ' queued here are therefore committed or rolled back together with every other pending add
        ' on this context.
        MyBase.AddObject("logs", logs)
    End Sub

    Public Sub AddTomensajes(ByVal mensajes As mensajes)
        MyBase.AddObject("mensajes", mensajes)
    End Sub

    Public Sub AddTomenus(ByVal menus As menus)
        ' An object that already carries a permanent key but belongs to no context is still put in
        ' the Added state here. SaveChanges will then try to insert it as a new row rather than
        ' update the existing one; Attach is the call that tracks an existing row without
        ' inserting it.
        MyBase.AddObject("menus", menus)
    End Sub

    Public Sub AddTomodificacionespolizasagrario(ByVal modificacionespolizasagrario As modificacionespolizasagrario)
        MyBase.AddObject("modificacionespolizasagrario", modificacionespolizasagrario)
    End Sub

    Public Sub AddTomovimientosbancarios(ByVal movimientosbancarios As movimientosbancarios)
        MyBase.AddObject("movimientosbancarios", movimientosbancarios)
    End Sub

    Public Sub AddTomunicipios(ByVal municipios As municipios)
        MyBase.AddObject("municipios", municipios)
    End Sub

    Public Sub AddTonotificaciones(ByVal notificaciones As notificaciones)
        MyBase.AddObject("notificaciones", notificaciones)
    End Sub

    Public Sub AddTopagosliquidacionescias(ByVal pagosliquidacionescias As pagosliquidacionescias)
        MyBase.AddObject("pagosliquidacionescias", pagosliquidacionescias)
    End Sub

    Public Sub AddTopagossiniestros_eiac(ByVal pagossiniestros_eiac As pagossiniestros_eiac)
        MyBase.AddObject("pagossiniestros_eiac", pagossiniestros_eiac)
    End Sub

    Public Sub AddTopagostelematicos(ByVal pagostelematicos As pagostelematicos)
        MyBase.AddObject("pagostelematicos", pagostelematicos)
    End Sub

    Public Sub AddTopermisos(ByVal permisos As permisos)
        MyBase.AddObject("permisos", permisos)
    End Sub

    Public Sub AddTopersonasdecontactoagentes(ByVal personasdecontactoagentes As personasdecontactoagentes)
        MyBase.AddObject("personasdecontactoagentes", personasdecontactoagentes)
    End Sub

    Public Sub AddTopersonasdecontactocompanias(ByVal personasdecontactocompanias As personasdecontactocompanias)
        ' Calling this on a context that has already been disposed throws, so the entity must be
        ' added while the context is still live.
        MyBase.AddObject("personasdecontactocompanias", personasdecontactocompanias)
    End Sub

    Public Sub AddTopersonasdecontactoentidades(ByVal personasdecontactoentidades As personasdecontactoentidades)
        MyBase.AddObject("personasdecontactoentidades", personasdecontactoentidades)
    End Sub

    Public Sub AddTopeticionescontrasena(ByVal peticionescontrasena As peticionescontrasena)
        MyBase.AddObject("peticionescontrasena", peticionescontrasena)
    End Sub

    Public Sub AddTopeticionesverifactu(ByVal peticionesverifactu As peticionesverifactu)
        MyBase.AddObject("peticionesverifactu", peticionesverifactu)
    End Sub

    Public Sub AddToplaneslineas(ByVal planeslineas As planeslineas)
        MyBase.AddObject("planeslineas", planeslineas)
    End Sub

    Public Sub AddToplantillas(ByVal plantillas As plantillas)
        MyBase.AddObject("plantillas", plantillas)
    End Sub

    Public Sub AddTopolizasagrario(ByVal polizasagrario As polizasagrario)
        MyBase.AddObject("polizasagrario", polizasagrario)
    End Sub

    Public Sub AddTopolizassg(ByVal polizassg As polizassg)
        MyBase.AddObject("polizassg", polizassg)
    End Sub

    Public Sub AddToprocesos(ByVal procesos As procesos)
        MyBase.AddObject("procesos", procesos)
    End Sub

    Public Sub AddToproductos(ByVal productos As productos)
        MyBase.AddObject("productos", productos)
    End Sub

    Public Sub AddToprovincias(ByVal provincias As provincias)
        ' AddObject does not check database constraints. An entity with a required value or
        ' relationship left unset is accepted here, and the problem appears only when SaveChanges
        ' sends the insert.
        MyBase.AddObject("provincias", provincias)
    End Sub

    Public Sub AddToramos(ByVal ramos As ramos)
        MyBase.AddObject("ramos", ramos)
    End Sub

    Public Sub AddToramosdgs(ByVal ramosdgs As ramosdgs)
        MyBase.AddObject("ramosdgs", ramosdgs)
    End Sub

    Public Sub AddToramosdgscompania(ByVal ramosdgscompania As ramosdgscompania)
        MyBase.AddObject("ramosdgscompania", ramosdgscompania)
    End Sub

    Public Sub AddTorecibos(ByVal recibos As recibos)
        ' The insert is built from the entity's values at save time. Property changes made after
        ' this call but before SaveChanges are the ones written.
        MyBase.AddObject("recibos", recibos)
    End Sub

    Public Sub AddToregistrosactualizados(ByVal registrosactualizados As registrosactualizados)
        MyBase.AddObject("registrosactualizados", registrosactualizados)
    End Sub

    Public Sub AddToregistrosverifactu(ByVal registrosverifactu As registrosverifactu)
        MyBase.AddObject("registrosverifactu", registrosverifactu)
    End Sub

    Public Sub AddToregularizacion(ByVal regularizacion As regularizacion)
        MyBase.AddObject("regularizacion", regularizacion)
    End Sub

    Public Sub AddToregularizacionespagosagentes(ByVal regularizacionespagosagentes As regularizacionespagosagentes)
        MyBase.AddObject("regularizacionespagosagentes", regularizacionespagosagentes)
    End Sub

    Public Sub AddToremesas(ByVal remesas As remesas)
        MyBase.AddObject("remesas", remesas)
    End Sub

    Public Sub AddToseriesfacturas(ByVal seriesfacturas As seriesfacturas)
        MyBase.AddObject("seriesfacturas", seriesfacturas)
    End Sub

    Public Sub AddTosesiones(ByVal sesiones As sesiones)
        MyBase.AddObject("sesiones", sesiones)
    End Sub

    Public Sub AddTosiniestros(ByVal siniestros As siniestros)
        ' Disposing the context before SaveChanges discards every pending add without writing it.
        MyBase.AddObject("siniestros", siniestros)
    End Sub

    Public Sub AddTosiniestros_eiac(ByVal siniestros_eiac As siniestros_eiac)
        MyBase.AddObject("siniestros_eiac", siniestros_eiac)
    End Sub

    Public Sub AddTosubagentes(ByVal subagentes As subagentes)
        MyBase.AddObject("subagentes", subagentes)
    End Sub

    Public Sub AddTotiposgestionsiniestros(ByVal tiposgestionsiniestros As tiposgestionsiniestros)
        MyBase.AddObject("tiposgestionsiniestros", tiposgestionsiniestros)
    End Sub

    Public Sub AddTousuarios(ByVal usuarios As usuarios)
        MyBase.AddObject("usuarios", usuarios)
    End Sub

    ''' <summary>
    ''' The temp1 through temp4 methods feed four separate sets, each with its own type. An entity
    ''' of one cannot be added through another's method, because each parameter is typed to its own
    ''' class.
    ''' </summary>
    Public Sub AddToaxa__tractores_temp1(ByVal axa__tractores_temp1 As axa__tractores_temp1)
        MyBase.AddObject("axa__tractores_temp1", axa__tractores_temp1)
    End Sub

    Public Sub AddToaxa__tractores_temp2(ByVal axa__tractores_temp2 As axa__tractores_temp2)
        MyBase.AddObject("axa__tractores_temp2", axa__tractores_temp2)
    End Sub

    Public Sub AddToaxa__tractores_temp3(ByVal axa__tractores_temp3 As axa__tractores_temp3)
        MyBase.AddObject("axa__tractores_temp3", axa__tractores_temp3)
    End Sub

    Public Sub AddToaxa__tractores_temp4(ByVal axa__tractores_temp4 As axa__tractores_temp4)
        MyBase.AddObject("axa__tractores_temp4", axa__tractores_temp4)
    End Sub

    Public Sub AddTocaser__autologin__agentes(ByVal caser__autologin__agentes As caser__autologin__agentes)
        ' The double underscores are part of the set name as the model declares it, and the string
        ' must keep them exactly.
        MyBase.AddObject("caser__autologin__agentes", caser__autologin__agentes)
    End Sub

    Public Sub AddToepiban(ByVal epiban As epiban)
        MyBase.AddObject("epiban", epiban)
    End Sub

    Public Sub AddTopolizas_avant2(ByVal polizas_avant2 As polizas_avant2)
        MyBase.AddObject("polizas_avant2", polizas_avant2)
    End Sub

    Public Sub AddTopolizas_avant2_agente3(ByVal polizas_avant2_agente3 As polizas_avant2_agente3)
        MyBase.AddObject("polizas_avant2_agente3", polizas_avant2_agente3)
    End Sub

    Public Sub AddTopolizas_avant2_ramos(ByVal polizas_avant2_ramos As polizas_avant2_ramos)
        MyBase.AddObject("polizas_avant2_ramos", polizas_avant2_ramos)
    End Sub

    Public Sub AddTov_act_apuntes(ByVal v_act_apuntes As v_act_apuntes)
        ' Whether SaveChanges can insert rows for this set depends on how the model maps it.
        ' AddObject only tracks the entity and does not consult that mapping, so an unsupported
        ' insert fails at save time, not here.
        MyBase.AddObject("v_act_apuntes", v_act_apuntes)
    End Sub

    Public Sub AddTov_act_entidades(ByVal v_act_entidades As v_act_entidades)
        MyBase.AddObject("v_act_entidades", v_act_entidades)
    End Sub

    Public Sub AddTov_act_polizassg(ByVal v_act_polizassg As v_act_polizassg)
        MyBase.AddObject("v_act_polizassg", v_act_polizassg)
    End Sub

    Public Sub AddTov_act_recibos(ByVal v_act_recibos As v_act_recibos)
        MyBase.AddObject("v_act_recibos", v_act_recibos)
    End Sub

    Public Sub AddTov_apuntesagrupados(ByVal v_apuntesagrupados As v_apuntesagrupados)
        MyBase.AddObject("v_apuntesagrupados", v_apuntesagrupados)
    End Sub

    Public Sub AddTov_apuntesextendidos(ByVal v_apuntesextendidos As v_apuntesextendidos)
        MyBase.AddObject("v_apuntesextendidos", v_apuntesextendidos)
    End Sub

    Public Sub AddTov_codigosrecibos(ByVal v_codigosrecibos As v_codigosrecibos)
        MyBase.AddObject("v_codigosrecibos", v_codigosrecibos)
    End Sub

    Public Sub AddTov_descobro_cia(ByVal v_descobro_cia As v_descobro_cia)
        MyBase.AddObject("v_descobro_cia", v_descobro_cia)
    End Sub

    Public Sub AddTov_devolucion_cia(ByVal v_devolucion_cia As v_devolucion_cia)
        MyBase.AddObject("v_devolucion_cia", v_devolucion_cia)
    End Sub

    Public Sub AddTov_documentos_pendientes_comprobacion(ByVal v_documentos_pendientes_comprobacion As v_documentos_pendientes_comprobacion)
        MyBase.AddObject("v_documentos_pendientes_comprobacion", v_documentos_pendientes_comprobacion)
    End Sub

    Public Sub AddTov_documentos_pendientes_subir(ByVal v_documentos_pendientes_subir As v_documentos_pendientes_subir)
        MyBase.AddObject("v_documentos_pendientes_subir", v_documentos_pendientes_subir)
    End Sub

    Public Sub AddTov_documentospendientes(ByVal v_documentospendientes As v_documentospendientes)
        MyBase.AddObject("v_documentospendientes", v_documentospendientes)
    End Sub

    Public Sub AddTov_liquidacion_agente(ByVal v_liquidacion_agente As v_liquidacion_agente)
        MyBase.AddObject("v_liquidacion_agente", v_liquidacion_agente)
    End Sub

    Public Sub AddTov_liquidacion_cia(ByVal v_liquidacion_cia As v_liquidacion_cia)
        MyBase.AddObject("v_liquidacion_cia", v_liquidacion_cia)
    End Sub

    Public Sub AddTov_liquidacion_cia_devuelto(ByVal v_liquidacion_cia_devuelto As v_liquidacion_cia_devuelto)
        MyBase.AddObject("v_liquidacion_cia_devuelto", v_liquidacion_cia_devuelto)
    End Sub

    Public Sub AddTov_liquidacionescompaniasrecibostipo(ByVal v_liquidacionescompaniasrecibostipo As v_liquidacionescompaniasrecibostipo)
        MyBase.AddObject("v_liquidacionescompaniasrecibostipo", v_liquidacionescompaniasrecibostipo)
    End Sub

    Public Sub AddTov_numero_gestiones_siniestros(ByVal v_numero_gestiones_siniestros As v_numero_gestiones_siniestros)
        MyBase.AddObject("v_numero_gestiones_siniestros", v_numero_gestiones_siniestros)
    End Sub

    Public Sub AddTov_recibospendientesdescobro_2(ByVal v_recibospendientesdescobro_2 As v_recibospendientesdescobro_2)
        MyBase.AddObject("v_recibospendientesdescobro_2", v_recibospendientesdescobro_2)
    End Sub

    Public Sub AddTov_tomadores(ByVal v_tomadores As v_tomadores)
        MyBase.AddObject("v_tomadores", v_tomadores)
    End Sub

    Public Sub AddTov_ultima_liquidacion_agente(ByVal v_ultima_liquidacion_agente As v_ultima_liquidacion_agente)
        MyBase.AddObject("v_ultima_liquidacion_agente", v_ultima_liquidacion_agente)
    End Sub

    Public Sub AddTov_ultima_liquidacion_cia(ByVal v_ultima_liquidacion_cia As v_ultima_liquidacion_cia)
        MyBase.AddObject("v_ultima_liquidacion_cia", v_ultima_liquidacion_cia)
    End Sub

    Public Sub AddTovf_cuentas(ByVal vf_cuentas As vf_cuentas)
        MyBase.AddObject("vf_cuentas", vf_cuentas)
    End Sub

    Public Sub AddTovf_documentospolizassgextendidas(ByVal vf_documentospolizassgextendidas As vf_documentospolizassgextendidas)
        MyBase.AddObject("vf_documentospolizassgextendidas", vf_documentospolizassgextendidas)
    End Sub

    Public Sub AddTovf_ficherosreducidos(ByVal vf_ficherosreducidos As vf_ficherosreducidos)
        MyBase.AddObject("vf_ficherosreducidos", vf_ficherosreducidos)
    End Sub

    Public Sub AddTovf_historicocomisiones(ByVal vf_historicocomisiones As vf_historicocomisiones)
        MyBase.AddObject("vf_historicocomisiones", vf_historicocomisiones)
    End Sub

    Public Sub AddTovf_liquidacionesagentes_estadisticas(ByVal vf_liquidacionesagentes_estadisticas As vf_liquidacionesagentes_estadisticas)
        MyBase.AddObject("vf_liquidacionesagentes_estadisticas", vf_liquidacionesagentes_estadisticas)
    End Sub

    Public Sub AddTovf_liquidacionesagentesagrarios_estadisticas(ByVal vf_liquidacionesagentesagrarios_estadisticas As vf_liquidacionesagentesagrarios_estadisticas)
        MyBase.AddObject("vf_liquidacionesagentesagrarios_estadisticas", vf_liquidacionesagentesagrarios_estadisticas)
    End Sub

    Public Sub AddTovf_liquidacionesagentesverifactu(ByVal vf_liquidacionesagentesverifactu As vf_liquidacionesagentesverifactu)
        MyBase.AddObject("vf_liquidacionesagentesverifactu", vf_liquidacionesagentesverifactu)
    End Sub

    Public Sub AddTovf_liquidacionesciasextendidas(ByVal vf_liquidacionesciasextendidas As vf_liquidacionesciasextendidas)
        MyBase.AddObject("vf_liquidacionesciasextendidas", vf_liquidacionesciasextendidas)
    End Sub

    Public Sub AddTovf_liquidacionesrecibosextendidas(ByVal vf_liquidacionesrecibosextendidas As vf_liquidacionesrecibosextendidas)
        MyBase.AddObject("vf_liquidacionesrecibosextendidas", vf_liquidacionesrecibosextendidas)
    End Sub

    Public Sub AddTovf_polagrextendidas(ByVal vf_polagrextendidas As vf_polagrextendidas)
        MyBase.AddObject("vf_polagrextendidas", vf_polagrextendidas)
    End Sub

    Public Sub AddTovf_polizasextendidas(ByVal vf_polizasextendidas As vf_polizasextendidas)
        MyBase.AddObject("vf_polizasextendidas", vf_polizasextendidas)
    End Sub

    Public Sub AddTovf_polizasextendidas_obsoleta(ByVal vf_polizasextendidas_obsoleta As vf_polizasextendidas_obsoleta)
        MyBase.AddObject("vf_polizasextendidas_obsoleta", vf_polizasextendidas_obsoleta)
    End Sub

    Public Sub AddTovf_polizassg_estadisticas(ByVal vf_polizassg_estadisticas As vf_polizassg_estadisticas)
        MyBase.AddObject("vf_polizassg_estadisticas", vf_polizassg_estadisticas)
    End Sub

    Public Sub AddTovf_recibos_estadisticas(ByVal vf_recibos_estadisticas As vf_recibos_estadisticas)
        MyBase.AddObject("vf_recibos_estadisticas", vf_recibos_estadisticas)
    End Sub

    Public Sub AddTovf_recibosextendidos(ByVal vf_recibosextendidos As vf_recibosextendidos)
        MyBase.AddObject("vf_recibosextendidos", vf_recibosextendidos)
    End Sub

    Public Sub AddTovf_recibosextendidos_dc(ByVal vf_recibosextendidos_dc As vf_recibosextendidos_dc)
        MyBase.AddObject("vf_recibosextendidos_dc", vf_recibosextendidos_dc)
    End Sub

    Public Sub AddTovf_recibosextendidos_la(ByVal vf_recibosextendidos_la As vf_recibosextendidos_la)
        MyBase.AddObject("vf_recibosextendidos_la", vf_recibosextendidos_la)
    End Sub

    Public Sub AddTovf_recibosextendidos_lc(ByVal vf_recibosextendidos_lc As vf_recibosextendidos_lc)
        MyBase.AddObject("vf_recibosextendidos_lc", vf_recibosextendidos_lc)
    End Sub

    Public Sub AddTovf_recibosextendidos_ti(ByVal vf_recibosextendidos_ti As vf_recibosextendidos_ti)
        MyBase.AddObject("vf_recibosextendidos_ti", vf_recibosextendidos_ti)
    End Sub

    Public Sub AddTovf_siniestros_eiac_extendidos(ByVal vf_siniestros_eiac_extendidos As vf_siniestros_eiac_extendidos)
        MyBase.AddObject("vf_siniestros_eiac_extendidos", vf_siniestros_eiac_extendidos)
    End Sub

    Public Sub AddTovf_siniestros_estadisticas(ByVal vf_siniestros_estadisticas As vf_siniestros_estadisticas)
        MyBase.AddObject("vf_siniestros_estadisticas", vf_siniestros_estadisticas)
    End Sub

    Public Sub AddTovf_siniestrosextendidos(ByVal vf_siniestrosextendidos As vf_siniestrosextendidos)
        MyBase.AddObject("vf_siniestrosextendidos", vf_siniestrosextendidos)
    End Sub

    Public Sub AddTovp_liquidacionesagentesrecibos(ByVal vp_liquidacionesagentesrecibos As vp_liquidacionesagentesrecibos)
        ' Sets with near-identical names, such as the vp_ and vf_ recibosextendidos sets, each
        ' have their own type and method. An entity belongs only to the set whose type it is.
        MyBase.AddObject("vp_liquidacionesagentesrecibos", vp_liquidacionesagentesrecibos)
    End Sub

    Public Sub AddTovp_liquidacionescompaniasrecibos(ByVal vp_liquidacionescompaniasrecibos As vp_liquidacionescompaniasrecibos)
        MyBase.AddObject("vp_liquidacionescompaniasrecibos", vp_liquidacionescompaniasrecibos)
    End Sub

    Public Sub AddTovp_liquidacionescompaniasrecibos_devueltos(ByVal vp_liquidacionescompaniasrecibos_devueltos As vp_liquidacionescompaniasrecibos_devueltos)
        MyBase.AddObject("vp_liquidacionescompaniasrecibos_devueltos", vp_liquidacionescompaniasrecibos_devueltos)
    End Sub

    Public Sub AddTovp_recibosextendidos(ByVal vp_recibosextendidos As vp_recibosextendidos)
        ' A new entity set needs a new method of this same one-line form, with a set name string
        ' matching the model.
        MyBase.AddObject("vp_recibosextendidos", vp_recibosextendidos)
    End Sub

    #End Region

    ''' <summary>
    ''' Each function import below calls a stored procedure through ExecuteFunction. The call runs
    ''' against the database immediately and does not wait for SaveChanges. Entities added through
    ''' the AddTo methods but not yet saved are therefore not in the tables the procedure reads. The
    ''' Integer returned is the affected-row count reported by the provider.
    ''' </summary>
    Public Function ActualizaAsiento_NoUtilizar(ByVal idAs As Nullable(Of Integer), ByVal fechaAsiento As Nullable(Of Date), ByVal idEjercicio As Nullable(Of Integer)) As Integer
        ' Each Nullable argument becomes one named ObjectParameter. The three are built
        ' independently and come together only in the ExecuteFunction call at the end.
        Dim idAsParameter As ObjectParameter
        ' A Nullable that holds a value is boxed as its underlying Integer when passed as Object,
        ' so ObjectParameter infers Integer from the value itself. For example, idAs = 7 gives a
        ' parameter named idAs holding 7.
        If idAs.HasValue Then
            ' The name given to ObjectParameter is what must match the function import's parameter
            ' name in the model. The Visual Basic argument name does not matter for that match.
            idAsParameter = New ObjectParameter("idAs", idAs)
        Else
            ' With no value, the parameter is still created so the procedure receives NULL for it
            ' instead of losing the argument. The type is required here because there is no value
            ' to infer it from.
            idAsParameter = New ObjectParameter("idAs", GetType(Integer))
        End If

        ' For example, idAs = 7, fechaAsiento = Nothing and idEjercicio = 3 send 7, NULL and 3 to
        ' the procedure.
        Dim fechaAsientoParameter As ObjectParameter
        If fechaAsiento.HasValue Then
            ' FechaAsiento is capitalised while idAs and idEjercicio are not. Each name is matched
            ' against the model on its own, so the mixed casing must be kept exactly as written.
            fechaAsientoParameter = New ObjectParameter("FechaAsiento", fechaAsiento)
        Else
            ' A missing date is sent as NULL, not as the default Date value, so the procedure can
            ' tell "no date" apart from a real date.
            fechaAsientoParameter = New ObjectParameter("FechaAsiento", GetType(Date))
        End If

        ' No range check is made on any argument here. Zero or a negative id is sent to the
        ' procedure exactly as given.
        Dim idEjercicioParameter As ObjectParameter
        If idEjercicio.HasValue Then
            idEjercicioParameter = New ObjectParameter("idEjercicio", idEjercicio)
        Else
            idEjercicioParameter = New ObjectParameter("idEjercicio", GetType(Integer))
        End If

        ' This string must equal the function import name in the model, and the three parameters
        ' must carry the names the model declares for it.
        Return Me.ExecuteFunction("ActualizaAsiento_NoUtilizar", idAsParameter, fechaAsientoParameter, idEjercicioParameter)
    End Function

    ''' <summary>
    ''' Calls the ActualizaCuenta procedure with an account id, a date, a debit amount, a credit
    ''' amount and a factor. Every argument is optional on this side, and a missing one arrives at
    ''' the procedure as NULL, never as 0. Any defaulting of a missing amount is left to the
    ''' procedure. For example, importeDebe = 150.0 with importeHaber = Nothing sends 150 and NULL.
    ''' </summary>
    Public Function ActualizaCuenta(ByVal idCta As Nullable(Of Integer), ByVal fecha As Nullable(Of Date), ByVal importeDebe As Nullable(Of Double), ByVal importeHaber As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        ' Same pattern as ActualizaAsiento_NoUtilizar: one ObjectParameter per argument, typed
        ' from the value when one is present and from GetType when it is absent.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            ' A missing account id is sent as NULL, and nothing here stops the call from running
            ' without an account. Any rejection of that case is left to the procedure.
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If

        Dim fechaParameter As ObjectParameter
        If fecha.HasValue Then
            ' Parameter names from here on start with a capital letter while the method arguments
            ' do not. The capitalised ObjectParameter name is the one that has to match the model.
            fechaParameter = New ObjectParameter("Fecha", fecha)
        Else
            fechaParameter = New ObjectParameter("Fecha", GetType(Date))
        End If

        ' The amounts travel as Double. A value such as 0.1 therefore reaches the procedure as the
        ' nearest binary fraction, not as an exact decimal, and sums of such values may differ
        ' slightly from decimal arithmetic.
        Dim importeDebeParameter As ObjectParameter
        If importeDebe.HasValue Then
            ' No sign or range check is made, so negative, zero or very large amounts pass through
            ' unchanged. For example, importeDebe = -20.5 reaches the procedure as -20.5.
            importeDebeParameter = New ObjectParameter("ImporteDebe", importeDebe)
        Else
            ' Typed as Double so that a NULL amount still reaches the procedure with the same
            ' parameter type as a present one.
            importeDebeParameter = New ObjectParameter("ImporteDebe", GetType(Double))
        End If

        ' Debit and credit are built independently. Both may be given, or neither, in which case
        ' the procedure receives two NULL amounts.
        Dim importeHaberParameter As ObjectParameter
        If importeHaber.HasValue Then
            importeHaberParameter = New ObjectParameter("ImporteHaber", importeHaber)
        Else
            importeHaberParameter = New ObjectParameter("ImporteHaber", GetType(Double))
        End If

        ' Factor is typed Integer, so a fractional value cannot reach the procedure. With Option
        ' Strict Off, a Double argument is converted with banker's rounding before the call: 2.5
        ' becomes 2 and 3.5 becomes 4.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If

        ' All five parameters are always passed, whether or not they hold a value, so the
        ' procedure's parameter list never changes shape between calls.
        Return Me.ExecuteFunction("ActualizaCuenta", idCtaParameter, fechaParameter, importeDebeParameter, importeHaberParameter, factorParameter)
    End Function

    ''' <summary>
    ''' Calls the ActualizaPresupuestoCI procedure with one budget value per calendar month, January
    ''' through December, plus an account id and a factor. Each month is built independently. A
    ''' month left as Nothing is sent as NULL rather than 0, so leaving a month empty is not the
    ''' same as budgeting zero for it. For example, 1000.0 for presupuestoEnero and Nothing for the
    ''' other months sends one value and eleven NULLs.
    ''' </summary>
    Public Function ActualizaPresupuestoCI(ByVal idCta As Nullable(Of Integer), ByVal presupuestoEnero As Nullable(Of Double), ByVal presupuestoFebrero As Nullable(Of Double), ByVal presupuestoMarzo As Nullable(Of Double), ByVal presupuestoAbril As Nullable(Of Double), ByVal presupuestoMayo As Nullable(Of Double), ByVal presupuestoJunio As Nullable(Of Double), ByVal presupuestoJulio As Nullable(Of Double), ByVal presupuestoAgosto As Nullable(Of Double), ByVal presupuestoSeptiembre As Nullable(Of Double), ByVal presupuestoOctubre As Nullable(Of Double), ByVal presupuestoNoviembre As Nullable(Of Double), ByVal presupuestoDiciembre As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        ' idCta is handled exactly as in ActualizaCuenta. When no id is given, this procedure also
        ' receives NULL for the account.
        Dim idCtaParameter As ObjectParameter
        If idCta.HasValue Then
            idCtaParameter = New ObjectParameter("idCta", idCta)
        Else
            idCtaParameter = New ObjectParameter("idCta", GetType(Integer))
        End If

        ' Month values are Double. As with the amounts in ActualizaCuenta, they are passed without
        ' any check on sign or size.
        Dim presupuestoEneroParameter As ObjectParameter
        If presupuestoEnero.HasValue Then
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", presupuestoEnero)
        Else
            ' This pattern repeats for every month. If a month is added to or renamed in the
            ' model's function import, both the method signature and the matching block must
            ' change together.
            presupuestoEneroParameter = New ObjectParameter("PresupuestoEnero", GetType(Double))
        End If

        ' For example, presupuestoEnero = 1000.0, presupuestoFebrero = 1200.5 and the other months
        ' left as Nothing send two values followed by ten NULLs.
        Dim presupuestoFebreroParameter As ObjectParameter
        If presupuestoFebrero.HasValue Then
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", presupuestoFebrero)
        Else
            presupuestoFebreroParameter = New ObjectParameter("PresupuestoFebrero", GetType(Double))
        End If

        Dim presupuestoMarzoParameter As ObjectParameter
        If presupuestoMarzo.HasValue Then
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", presupuestoMarzo)
        Else
            presupuestoMarzoParameter = New ObjectParameter("PresupuestoMarzo", GetType(Double))
        End If

        Dim presupuestoAbrilParameter As ObjectParameter
        If presupuestoAbril.HasValue Then
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", presupuestoAbril)
        Else
            presupuestoAbrilParameter = New ObjectParameter("PresupuestoAbril", GetType(Double))
        End If

        Dim presupuestoMayoParameter As ObjectParameter
        If presupuestoMayo.HasValue Then
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", presupuestoMayo)
        Else
            presupuestoMayoParameter = New ObjectParameter("PresupuestoMayo", GetType(Double))
        End If

        ' All twelve month arguments share the same Nullable(Of Double) type. Swapping two of them
        ' at a call site compiles cleanly and sends a budget to the wrong month, and named
        ' arguments at the call site avoid this.
        Dim presupuestoJunioParameter As ObjectParameter
        If presupuestoJunio.HasValue Then
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", presupuestoJunio)
        Else
            presupuestoJunioParameter = New ObjectParameter("PresupuestoJunio", GetType(Double))
        End If

        Dim presupuestoJulioParameter As ObjectParameter
        If presupuestoJulio.HasValue Then
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", presupuestoJulio)
        Else
            presupuestoJulioParameter = New ObjectParameter("PresupuestoJulio", GetType(Double))
        End If

        Dim presupuestoAgostoParameter As ObjectParameter
        If presupuestoAgosto.HasValue Then
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", presupuestoAgosto)
        Else
            presupuestoAgostoParameter = New ObjectParameter("PresupuestoAgosto", GetType(Double))
        End If

        Dim presupuestoSeptiembreParameter As ObjectParameter
        If presupuestoSeptiembre.HasValue Then
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", presupuestoSeptiembre)
        Else
            presupuestoSeptiembreParameter = New ObjectParameter("PresupuestoSeptiembre", GetType(Double))
        End If

        Dim presupuestoOctubreParameter As ObjectParameter
        If presupuestoOctubre.HasValue Then
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", presupuestoOctubre)
        Else
            presupuestoOctubreParameter = New ObjectParameter("PresupuestoOctubre", GetType(Double))
        End If

        Dim presupuestoNoviembreParameter As ObjectParameter
        If presupuestoNoviembre.HasValue Then
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", presupuestoNoviembre)
        Else
            presupuestoNoviembreParameter = New ObjectParameter("PresupuestoNoviembre", GetType(Double))
        End If

        Dim presupuestoDiciembreParameter As ObjectParameter
        If presupuestoDiciembre.HasValue Then
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", presupuestoDiciembre)
        Else
            presupuestoDiciembreParameter = New ObjectParameter("PresupuestoDiciembre", GetType(Double))
        End If

        ' Factor is handled the same way as in ActualizaCuenta. That includes the banker's
        ' rounding of a non-integer argument that Option Strict Off allows at the call site.
        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            ' A missing factor is sent as NULL, so the procedure receives no factor value at all
            ' rather than a default of 0 or 1.
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If

        ' Fourteen parameters are passed: idCta, the twelve months from January to December, then
        ' Factor. All of them are always supplied, with NULL standing in for any value not given.
        Return Me.ExecuteFunction("ActualizaPresupuestoCI", idCtaParameter, presupuestoEneroParameter, presupuestoFebreroParameter, presupuestoMarzoParameter, presupuestoAbrilParameter, presupuestoMayoParameter, presupuestoJunioParameter, presupuestoJulioParameter, presupuestoAgostoParameter, presupuestoSeptiembreParameter, presupuestoOctubreParameter, presupuestoNoviembreParameter, presupuestoDiciembreParameter, factorParameter)
    End Function

End Class
