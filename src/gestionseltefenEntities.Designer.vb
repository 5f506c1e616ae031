Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Partial Public Class gestionseltefenEntities
    Inherits System.Data.Entity.Core.Objects.ObjectContext
    Implements tsWPF.ItsObjectContext

#Region "Conjuntos de objetos"

    Public ReadOnly Property registrosactualizados() As System.Data.Entity.Core.Objects.ObjectSet(Of registrosactualizados)
        Get
            If (Me._registrosactualizados Is Nothing) Then
                Me._registrosactualizados = MyBase.CreateObjectSet(Of registrosactualizados)("registrosactualizados")
            End If
            Return Me._registrosactualizados
        End Get
    End Property
    Private _registrosactualizados As System.Data.Entity.Core.Objects.ObjectSet(Of registrosactualizados)

    Public ReadOnly Property registrosverifactu() As System.Data.Entity.Core.Objects.ObjectSet(Of registrosverifactu)
        Get
            If (Me._registrosverifactu Is Nothing) Then
                Me._registrosverifactu = MyBase.CreateObjectSet(Of registrosverifactu)("registrosverifactu")
            End If
            Return Me._registrosverifactu
        End Get
    End Property
    Private _registrosverifactu As System.Data.Entity.Core.Objects.ObjectSet(Of registrosverifactu)

    Public ReadOnly Property regularizacion() As System.Data.Entity.Core.Objects.ObjectSet(Of regularizacion)
        Get
            If (Me._regularizacion Is Nothing) Then
                Me._regularizacion = MyBase.CreateObjectSet(Of regularizacion)("regularizacion")
            End If
            Return Me._regularizacion
        End Get
    End Property
    Private _regularizacion As System.Data.Entity.Core.Objects.ObjectSet(Of regularizacion)

    Public ReadOnly Property regularizacionespagosagentes() As System.Data.Entity.Core.Objects.ObjectSet(Of regularizacionespagosagentes)
        Get
            If (Me._regularizacionespagosagentes Is Nothing) Then
                Me._regularizacionespagosagentes = MyBase.CreateObjectSet(Of regularizacionespagosagentes)("regularizacionespagosagentes")
            End If
            Return Me._regularizacionespagosagentes
        End Get
    End Property
    Private _regularizacionespagosagentes As System.Data.Entity.Core.Objects.ObjectSet(Of regularizacionespagosagentes)

    Public ReadOnly Property remesas() As System.Data.Entity.Core.Objects.ObjectSet(Of remesas)
        Get
            If (Me._remesas Is Nothing) Then
                Me._remesas = MyBase.CreateObjectSet(Of remesas)("remesas")
            End If
            Return Me._remesas
        End Get
    End Property
    Private _remesas As System.Data.Entity.Core.Objects.ObjectSet(Of remesas)

    Public ReadOnly Property seriesfacturas() As System.Data.Entity.Core.Objects.ObjectSet(Of seriesfacturas)
        Get
            If (Me._seriesfacturas Is Nothing) Then
                Me._seriesfacturas = MyBase.CreateObjectSet(Of seriesfacturas)("seriesfacturas")
            End If
            Return Me._seriesfacturas
        End Get
    End Property
    Private _seriesfacturas As System.Data.Entity.Core.Objects.ObjectSet(Of seriesfacturas)

    Public ReadOnly Property sesiones() As System.Data.Entity.Core.Objects.ObjectSet(Of sesiones)
        Get
            If (Me._sesiones Is Nothing) Then
                Me._sesiones = MyBase.CreateObjectSet(Of sesiones)("sesiones")
            End If
            Return Me._sesiones
        End Get
    End Property
    Private _sesiones As System.Data.Entity.Core.Objects.ObjectSet(Of sesiones)

    Public ReadOnly Property siniestros() As System.Data.Entity.Core.Objects.ObjectSet(Of siniestros)
        Get
            If (Me._siniestros Is Nothing) Then
                Me._siniestros = MyBase.CreateObjectSet(Of siniestros)("siniestros")
            End If
            Return Me._siniestros
        End Get
    End Property
    Private _siniestros As System.Data.Entity.Core.Objects.ObjectSet(Of siniestros)

    Public ReadOnly Property siniestros_eiac() As System.Data.Entity.Core.Objects.ObjectSet(Of siniestros_eiac)
        Get
            If (Me._siniestros_eiac Is Nothing) Then
                Me._siniestros_eiac = MyBase.CreateObjectSet(Of siniestros_eiac)("siniestros_eiac")
            End If
            Return Me._siniestros_eiac
        End Get
    End Property
    Private _siniestros_eiac As System.Data.Entity.Core.Objects.ObjectSet(Of siniestros_eiac)

    Public ReadOnly Property subagentes() As System.Data.Entity.Core.Objects.ObjectSet(Of subagentes)
        Get
            If (Me._subagentes Is Nothing) Then
                Me._subagentes = MyBase.CreateObjectSet(Of subagentes)("subagentes")
            End If
            Return Me._subagentes
        End Get
    End Property
    Private _subagentes As System.Data.Entity.Core.Objects.ObjectSet(Of subagentes)

    Public ReadOnly Property tiposgestionsiniestros() As System.Data.Entity.Core.Objects.ObjectSet(Of tiposgestionsiniestros)
        Get
            If (Me._tiposgestionsiniestros Is Nothing) Then
                Me._tiposgestionsiniestros = MyBase.CreateObjectSet(Of tiposgestionsiniestros)("tiposgestionsiniestros")
            End If
            Return Me._tiposgestionsiniestros
        End Get
    End Property
    Private _tiposgestionsiniestros As System.Data.Entity.Core.Objects.ObjectSet(Of tiposgestionsiniestros)

    Public ReadOnly Property usuarios() As System.Data.Entity.Core.Objects.ObjectSet(Of usuarios)
        Get
            If (Me._usuarios Is Nothing) Then
                Me._usuarios = MyBase.CreateObjectSet(Of usuarios)("usuarios")
            End If
            Return Me._usuarios
        End Get
    End Property
    Private _usuarios As System.Data.Entity.Core.Objects.ObjectSet(Of usuarios)

    Public ReadOnly Property axa__tractores_temp1() As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp1)
        Get
            If (Me._axa__tractores_temp1 Is Nothing) Then
                Me._axa__tractores_temp1 = MyBase.CreateObjectSet(Of axa__tractores_temp1)("axa__tractores_temp1")
            End If
            Return Me._axa__tractores_temp1
        End Get
    End Property
    Private _axa__tractores_temp1 As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp1)

    Public ReadOnly Property axa__tractores_temp2() As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp2)
        Get
            If (Me._axa__tractores_temp2 Is Nothing) Then
                Me._axa__tractores_temp2 = MyBase.CreateObjectSet(Of axa__tractores_temp2)("axa__tractores_temp2")
            End If
            Return Me._axa__tractores_temp2
        End Get
    End Property
    Private _axa__tractores_temp2 As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp2)

    Public ReadOnly Property axa__tractores_temp3() As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp3)
        Get
            If (Me._axa__tractores_temp3 Is Nothing) Then
                Me._axa__tractores_temp3 = MyBase.CreateObjectSet(Of axa__tractores_temp3)("axa__tractores_temp3")
            End If
            Return Me._axa__tractores_temp3
        End Get
    End Property
    Private _axa__tractores_temp3 As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp3)

    Public ReadOnly Property axa__tractores_temp4() As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp4)
        Get
            If (Me._axa__tractores_temp4 Is Nothing) Then
                Me._axa__tractores_temp4 = MyBase.CreateObjectSet(Of axa__tractores_temp4)("axa__tractores_temp4")
            End If
            Return Me._axa__tractores_temp4
        End Get
    End Property
    Private _axa__tractores_temp4 As System.Data.Entity.Core.Objects.ObjectSet(Of axa__tractores_temp4)

    Public ReadOnly Property caser__autologin__agentes() As System.Data.Entity.Core.Objects.ObjectSet(Of caser__autologin__agentes)
        Get
            If (Me._caser__autologin__agentes Is Nothing) Then
                Me._caser__autologin__agentes = MyBase.CreateObjectSet(Of caser__autologin__agentes)("caser__autologin__agentes")
            End If
            Return Me._caser__autologin__agentes
        End Get
    End Property
    Private _caser__autologin__agentes As System.Data.Entity.Core.Objects.ObjectSet(Of caser__autologin__agentes)

    Public ReadOnly Property epiban() As System.Data.Entity.Core.Objects.ObjectSet(Of epiban)
        Get
            If (Me._epiban Is Nothing) Then
                Me._epiban = MyBase.CreateObjectSet(Of epiban)("epiban")
            End If
            Return Me._epiban
        End Get
    End Property
    Private _epiban As System.Data.Entity.Core.Objects.ObjectSet(Of epiban)

    Public ReadOnly Property polizas_avant2() As System.Data.Entity.Core.Objects.ObjectSet(Of polizas_avant2)
        Get
            If (Me._polizas_avant2 Is Nothing) Then
                Me._polizas_avant2 = MyBase.CreateObjectSet(Of polizas_avant2)("polizas_avant2")
            End If
            Return Me._polizas_avant2
        End Get
    End Property
    Private _polizas_avant2 As System.Data.Entity.Core.Objects.ObjectSet(Of polizas_avant2)

    Public ReadOnly Property polizas_avant2_agente3() As System.Data.Entity.Core.Objects.ObjectSet(Of polizas_avant2_agente3)
        Get
            If (Me._polizas_avant2_agente3 Is Nothing) Then
                Me._polizas_avant2_agente3 = MyBase.CreateObjectSet(Of polizas_avant2_agente3)("polizas_avant2_agente3")
            End If
            Return Me._polizas_avant2_agente3
        End Get
    End Property
    Private _polizas_avant2_agente3 As System.Data.Entity.Core.Objects.ObjectSet(Of polizas_avant2_agente3)

    Public ReadOnly Property polizas_avant2_ramos() As System.Data.Entity.Core.Objects.ObjectSet(Of polizas_avant2_ramos)
        Get
            If (Me._polizas_avant2_ramos Is Nothing) Then
                Me._polizas_avant2_ramos = MyBase.CreateObjectSet(Of polizas_avant2_ramos)("polizas_avant2_ramos")
            End If
            Return Me._polizas_avant2_ramos
        End Get
    End Property
    Private _polizas_avant2_ramos As System.Data.Entity.Core.Objects.ObjectSet(Of polizas_avant2_ramos)

    Public ReadOnly Property v_act_apuntes() As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_apuntes)
        Get
            If (Me._v_act_apuntes Is Nothing) Then
                Me._v_act_apuntes = MyBase.CreateObjectSet(Of v_act_apuntes)("v_act_apuntes")
            End If
            Return Me._v_act_apuntes
        End Get
    End Property
    Private _v_act_apuntes As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_apuntes)

    Public ReadOnly Property v_act_entidades() As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_entidades)
        Get
            If (Me._v_act_entidades Is Nothing) Then
                Me._v_act_entidades = MyBase.CreateObjectSet(Of v_act_entidades)("v_act_entidades")
            End If
            Return Me._v_act_entidades
        End Get
    End Property
    Private _v_act_entidades As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_entidades)

    Public ReadOnly Property v_act_polizassg() As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_polizassg)
        Get
            If (Me._v_act_polizassg Is Nothing) Then
                Me._v_act_polizassg = MyBase.CreateObjectSet(Of v_act_polizassg)("v_act_polizassg")
            End If
            Return Me._v_act_polizassg
        End Get
    End Property
    Private _v_act_polizassg As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_polizassg)

    Public ReadOnly Property v_act_recibos() As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_recibos)
        Get
            If (Me._v_act_recibos Is Nothing) Then
                Me._v_act_recibos = MyBase.CreateObjectSet(Of v_act_recibos)("v_act_recibos")
            End If
            Return Me._v_act_recibos
        End Get
    End Property
    Private _v_act_recibos As System.Data.Entity.Core.Objects.ObjectSet(Of v_act_recibos)

    Public ReadOnly Property v_apuntesagrupados() As System.Data.Entity.Core.Objects.ObjectSet(Of v_apuntesagrupados)
        Get
            If (Me._v_apuntesagrupados Is Nothing) Then
                Me._v_apuntesagrupados = MyBase.CreateObjectSet(Of v_apuntesagrupados)("v_apuntesagrupados")
            End If
            Return Me._v_apuntesagrupados
        End Get
    End Property
    Private _v_apuntesagrupados As System.Data.Entity.Core.Objects.ObjectSet(Of v_apuntesagrupados)

    Public ReadOnly Property v_apuntesextendidos() As System.Data.Entity.Core.Objects.ObjectSet(Of v_apuntesextendidos)
        Get
            If (Me._v_apuntesextendidos Is Nothing) Then
                Me._v_apuntesextendidos = MyBase.CreateObjectSet(Of v_apuntesextendidos)("v_apuntesextendidos")
            End If
            Return Me._v_apuntesextendidos
        End Get
    End Property
    Private _v_apuntesextendidos As System.Data.Entity.Core.Objects.ObjectSet(Of v_apuntesextendidos)

    Public ReadOnly Property v_codigosrecibos() As System.Data.Entity.Core.Objects.ObjectSet(Of v_codigosrecibos)
        Get
            If (Me._v_codigosrecibos Is Nothing) Then
                Me._v_codigosrecibos = MyBase.CreateObjectSet(Of v_codigosrecibos)("v_codigosrecibos")
            End If
            Return Me._v_codigosrecibos
        End Get
    End Property
    Private _v_codigosrecibos As System.Data.Entity.Core.Objects.ObjectSet(Of v_codigosrecibos)

    Public ReadOnly Property v_descobro_cia() As System.Data.Entity.Core.Objects.ObjectSet(Of v_descobro_cia)
        Get
            If (Me._v_descobro_cia Is Nothing) Then
                Me._v_descobro_cia = MyBase.CreateObjectSet(Of v_descobro_cia)("v_descobro_cia")
            End If
            Return Me._v_descobro_cia
        End Get
    End Property
    Private _v_descobro_cia As System.Data.Entity.Core.Objects.ObjectSet(Of v_descobro_cia)

    Public ReadOnly Property v_devolucion_cia() As System.Data.Entity.Core.Objects.ObjectSet(Of v_devolucion_cia)
        Get
            If (Me._v_devolucion_cia Is Nothing) Then
                Me._v_devolucion_cia = MyBase.CreateObjectSet(Of v_devolucion_cia)("v_devolucion_cia")
            End If
            Return Me._v_devolucion_cia
        End Get
    End Property
    Private _v_devolucion_cia As System.Data.Entity.Core.Objects.ObjectSet(Of v_devolucion_cia)

    Public ReadOnly Property v_documentos_pendientes_comprobacion() As System.Data.Entity.Core.Objects.ObjectSet(Of v_documentos_pendientes_comprobacion)
        Get
            If (Me._v_documentos_pendientes_comprobacion Is Nothing) Then
                Me._v_documentos_pendientes_comprobacion = MyBase.CreateObjectSet(Of v_documentos_pendientes_comprobacion)("v_documentos_pendientes_comprobacion")
            End If
            Return Me._v_documentos_pendientes_comprobacion
        End Get
    End Property
    Private _v_documentos_pendientes_comprobacion As System.Data.Entity.Core.Objects.ObjectSet(Of v_documentos_pendientes_comprobacion)

    Public ReadOnly Property v_documentos_pendientes_subir() As System.Data.Entity.Core.Objects.ObjectSet(Of v_documentos_pendientes_subir)
        Get
            If (Me._v_documentos_pendientes_subir Is Nothing) Then
                Me._v_documentos_pendientes_subir = MyBase.CreateObjectSet(Of v_documentos_pendientes_subir)("v_documentos_pendientes_subir")
            End If
            Return Me._v_documentos_pendientes_subir
        End Get
    End Property
    Private _v_documentos_pendientes_subir As System.Data.Entity.Core.Objects.ObjectSet(Of v_documentos_pendientes_subir)

    Public ReadOnly Property v_documentospendientes() As System.Data.Entity.Core.Objects.ObjectSet(Of v_documentospendientes)
        Get
            If (Me._v_documentospendientes Is Nothing) Then
                Me._v_documentospendientes = MyBase.CreateObjectSet(Of v_documentospendientes)("v_documentospendientes")
            End If
            Return Me._v_documentospendientes
        End Get
    End Property
    Private _v_documentospendientes As System.Data.Entity.Core.Objects.ObjectSet(Of v_documentospendientes)

    Public ReadOnly Property v_liquidacion_agente() As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacion_agente)
        Get
            If (Me._v_liquidacion_agente Is Nothing) Then
                Me._v_liquidacion_agente = MyBase.CreateObjectSet(Of v_liquidacion_agente)("v_liquidacion_agente")
            End If
            Return Me._v_liquidacion_agente
        End Get
    End Property
    Private _v_liquidacion_agente As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacion_agente)

    Public ReadOnly Property v_liquidacion_cia() As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacion_cia)
        Get
            If (Me._v_liquidacion_cia Is Nothing) Then
                Me._v_liquidacion_cia = MyBase.CreateObjectSet(Of v_liquidacion_cia)("v_liquidacion_cia")
            End If
            Return Me._v_liquidacion_cia
        End Get
    End Property
    Private _v_liquidacion_cia As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacion_cia)

    Public ReadOnly Property v_liquidacion_cia_devuelto() As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacion_cia_devuelto)
        Get
            If (Me._v_liquidacion_cia_devuelto Is Nothing) Then
                Me._v_liquidacion_cia_devuelto = MyBase.CreateObjectSet(Of v_liquidacion_cia_devuelto)("v_liquidacion_cia_devuelto")
            End If
            Return Me._v_liquidacion_cia_devuelto
        End Get
    End Property
    Private _v_liquidacion_cia_devuelto As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacion_cia_devuelto)

    Public ReadOnly Property v_liquidacionescompaniasrecibostipo() As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacionescompaniasrecibostipo)
        Get
            If (Me._v_liquidacionescompaniasrecibostipo Is Nothing) Then
                Me._v_liquidacionescompaniasrecibostipo = MyBase.CreateObjectSet(Of v_liquidacionescompaniasrecibostipo)("v_liquidacionescompaniasrecibostipo")
            End If
            Return Me._v_liquidacionescompaniasrecibostipo
        End Get
    End Property
    Private _v_liquidacionescompaniasrecibostipo As System.Data.Entity.Core.Objects.ObjectSet(Of v_liquidacionescompaniasrecibostipo)

    Public ReadOnly Property v_numero_gestiones_siniestros() As System.Data.Entity.Core.Objects.ObjectSet(Of v_numero_gestiones_siniestros)
        Get
            If (Me._v_numero_gestiones_siniestros Is Nothing) Then
                Me._v_numero_gestiones_siniestros = MyBase.CreateObjectSet(Of v_numero_gestiones_siniestros)("v_numero_gestiones_siniestros")
            End If
            Return Me._v_numero_gestiones_siniestros
        End Get
    End Property
    Private _v_numero_gestiones_siniestros As System.Data.Entity.Core.Objects.ObjectSet(Of v_numero_gestiones_siniestros)

    Public ReadOnly Property v_recibospendientesdescobro_2() As System.Data.Entity.Core.Objects.ObjectSet(Of v_recibospendientesdescobro_2)
        Get
            If (Me._v_recibospendientesdescobro_2 Is Nothing) Then
                Me._v_recibospendientesdescobro_2 = MyBase.CreateObjectSet(Of v_recibospendientesdescobro_2)("v_recibospendientesdescobro_2")
            End If
            Return Me._v_recibospendientesdescobro_2
        End Get
    End Property
    Private _v_recibospendientesdescobro_2 As System.Data.Entity.Core.Objects.ObjectSet(Of v_recibospendientesdescobro_2)

    Public ReadOnly Property v_tomadores() As System.Data.Entity.Core.Objects.ObjectSet(Of v_tomadores)
        Get
            If (Me._v_tomadores Is Nothing) Then
                Me._v_tomadores = MyBase.CreateObjectSet(Of v_tomadores)("v_tomadores")
            End If
            Return Me._v_tomadores
        End Get
    End Property
    Private _v_tomadores As System.Data.Entity.Core.Objects.ObjectSet(Of v_tomadores)

    Public ReadOnly Property v_ultima_liquidacion_agente() As System.Data.Entity.Core.Objects.ObjectSet(Of v_ultima_liquidacion_agente)
        Get
            If (Me._v_ultima_liquidacion_agente Is Nothing) Then
                Me._v_ultima_liquidacion_agente = MyBase.CreateObjectSet(Of v_ultima_liquidacion_agente)("v_ultima_liquidacion_agente")
            End If
            Return Me._v_ultima_liquidacion_agente
        End Get
    End Property
    Private _v_ultima_liquidacion_agente As System.Data.Entity.Core.Objects.ObjectSet(Of v_ultima_liquidacion_agente)

    Public ReadOnly Property v_ultima_liquidacion_cia() As System.Data.Entity.Core.Objects.ObjectSet(Of v_ultima_liquidacion_cia)
        Get
            If (Me._v_ultima_liquidacion_cia Is Nothing) Then
                Me._v_ultima_liquidacion_cia = MyBase.CreateObjectSet(Of v_ultima_liquidacion_cia)("v_ultima_liquidacion_cia")
            End If
            Return Me._v_ultima_liquidacion_cia
        End Get
    End Property
    Private _v_ultima_liquidacion_cia As System.Data.Entity.Core.Objects.ObjectSet(Of v_ultima_liquidacion_cia)

    Public ReadOnly Property vf_cuentas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_cuentas)
        Get
            If (Me._vf_cuentas Is Nothing) Then
                Me._vf_cuentas = MyBase.CreateObjectSet(Of vf_cuentas)("vf_cuentas")
            End If
            Return Me._vf_cuentas
        End Get
    End Property
    Private _vf_cuentas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_cuentas)

    Public ReadOnly Property vf_documentospolizassgextendidas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_documentospolizassgextendidas)
        Get
            If (Me._vf_documentospolizassgextendidas Is Nothing) Then
                Me._vf_documentospolizassgextendidas = MyBase.CreateObjectSet(Of vf_documentospolizassgextendidas)("vf_documentospolizassgextendidas")
            End If
            Return Me._vf_documentospolizassgextendidas
        End Get
    End Property
    Private _vf_documentospolizassgextendidas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_documentospolizassgextendidas)

    Public ReadOnly Property vf_ficherosreducidos() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_ficherosreducidos)
        Get
            If (Me._vf_ficherosreducidos Is Nothing) Then
                Me._vf_ficherosreducidos = MyBase.CreateObjectSet(Of vf_ficherosreducidos)("vf_ficherosreducidos")
            End If
            Return Me._vf_ficherosreducidos
        End Get
    End Property
    Private _vf_ficherosreducidos As System.Data.Entity.Core.Objects.ObjectSet(Of vf_ficherosreducidos)

    Public ReadOnly Property vf_historicocomisiones() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_historicocomisiones)
        Get
            If (Me._vf_historicocomisiones Is Nothing) Then
                Me._vf_historicocomisiones = MyBase.CreateObjectSet(Of vf_historicocomisiones)("vf_historicocomisiones")
            End If
            Return Me._vf_historicocomisiones
        End Get
    End Property
    Private _vf_historicocomisiones As System.Data.Entity.Core.Objects.ObjectSet(Of vf_historicocomisiones)

    Public ReadOnly Property vf_liquidacionesagentes_estadisticas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesagentes_estadisticas)
        Get
            If (Me._vf_liquidacionesagentes_estadisticas Is Nothing) Then
                Me._vf_liquidacionesagentes_estadisticas = MyBase.CreateObjectSet(Of vf_liquidacionesagentes_estadisticas)("vf_liquidacionesagentes_estadisticas")
            End If
            Return Me._vf_liquidacionesagentes_estadisticas
        End Get
    End Property
    Private _vf_liquidacionesagentes_estadisticas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesagentes_estadisticas)

    Public ReadOnly Property vf_liquidacionesagentesagrarios_estadisticas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesagentesagrarios_estadisticas)
        Get
            If (Me._vf_liquidacionesagentesagrarios_estadisticas Is Nothing) Then
                Me._vf_liquidacionesagentesagrarios_estadisticas = MyBase.CreateObjectSet(Of vf_liquidacionesagentesagrarios_estadisticas)("vf_liquidacionesagentesagrarios_estadisticas")
            End If
            Return Me._vf_liquidacionesagentesagrarios_estadisticas
        End Get
    End Property
    Private _vf_liquidacionesagentesagrarios_estadisticas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesagentesagrarios_estadisticas)

    Public ReadOnly Property vf_liquidacionesagentesverifactu() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesagentesverifactu)
        Get
            If (Me._vf_liquidacionesagentesverifactu Is Nothing) Then
                Me._vf_liquidacionesagentesverifactu = MyBase.CreateObjectSet(Of vf_liquidacionesagentesverifactu)("vf_liquidacionesagentesverifactu")
            End If
            Return Me._vf_liquidacionesagentesverifactu
        End Get
    End Property
    Private _vf_liquidacionesagentesverifactu As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesagentesverifactu)

    Public ReadOnly Property vf_liquidacionesciasextendidas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesciasextendidas)
        Get
            If (Me._vf_liquidacionesciasextendidas Is Nothing) Then
                Me._vf_liquidacionesciasextendidas = MyBase.CreateObjectSet(Of vf_liquidacionesciasextendidas)("vf_liquidacionesciasextendidas")
            End If
            Return Me._vf_liquidacionesciasextendidas
        End Get
    End Property
    Private _vf_liquidacionesciasextendidas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesciasextendidas)

    Public ReadOnly Property vf_liquidacionesrecibosextendidas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesrecibosextendidas)
        Get
            If (Me._vf_liquidacionesrecibosextendidas Is Nothing) Then
                Me._vf_liquidacionesrecibosextendidas = MyBase.CreateObjectSet(Of vf_liquidacionesrecibosextendidas)("vf_liquidacionesrecibosextendidas")
            End If
            Return Me._vf_liquidacionesrecibosextendidas
        End Get
    End Property
    Private _vf_liquidacionesrecibosextendidas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_liquidacionesrecibosextendidas)

    Public ReadOnly Property vf_polagrextendidas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polagrextendidas)
        Get
            If (Me._vf_polagrextendidas Is Nothing) Then
                Me._vf_polagrextendidas = MyBase.CreateObjectSet(Of vf_polagrextendidas)("vf_polagrextendidas")
            End If
            Return Me._vf_polagrextendidas
        End Get
    End Property
    Private _vf_polagrextendidas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polagrextendidas)

    Public ReadOnly Property vf_polizasextendidas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polizasextendidas)
        Get
            If (Me._vf_polizasextendidas Is Nothing) Then
                Me._vf_polizasextendidas = MyBase.CreateObjectSet(Of vf_polizasextendidas)("vf_polizasextendidas")
            End If
            Return Me._vf_polizasextendidas
        End Get
    End Property
    Private _vf_polizasextendidas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polizasextendidas)

    Public ReadOnly Property vf_polizasextendidas_obsoleta() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polizasextendidas_obsoleta)
        Get
            If (Me._vf_polizasextendidas_obsoleta Is Nothing) Then
                Me._vf_polizasextendidas_obsoleta = MyBase.CreateObjectSet(Of vf_polizasextendidas_obsoleta)("vf_polizasextendidas_obsoleta")
            End If
            Return Me._vf_polizasextendidas_obsoleta
        End Get
    End Property
    Private _vf_polizasextendidas_obsoleta As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polizasextendidas_obsoleta)

    Public ReadOnly Property vf_polizassg_estadisticas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polizassg_estadisticas)
        Get
            If (Me._vf_polizassg_estadisticas Is Nothing) Then
                Me._vf_polizassg_estadisticas = MyBase.CreateObjectSet(Of vf_polizassg_estadisticas)("vf_polizassg_estadisticas")
            End If
            Return Me._vf_polizassg_estadisticas
        End Get
    End Property
    Private _vf_polizassg_estadisticas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_polizassg_estadisticas)

    Public ReadOnly Property vf_recibos_estadisticas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibos_estadisticas)
        Get
            If (Me._vf_recibos_estadisticas Is Nothing) Then
                Me._vf_recibos_estadisticas = MyBase.CreateObjectSet(Of vf_recibos_estadisticas)("vf_recibos_estadisticas")
            End If
            Return Me._vf_recibos_estadisticas
        End Get
    End Property
    Private _vf_recibos_estadisticas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibos_estadisticas)

    Public ReadOnly Property vf_recibosextendidos() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos)
        Get
            If (Me._vf_recibosextendidos Is Nothing) Then
                Me._vf_recibosextendidos = MyBase.CreateObjectSet(Of vf_recibosextendidos)("vf_recibosextendidos")
            End If
            Return Me._vf_recibosextendidos
        End Get
    End Property
    Private _vf_recibosextendidos As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos)

    Public ReadOnly Property vf_recibosextendidos_dc() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_dc)
        Get
            If (Me._vf_recibosextendidos_dc Is Nothing) Then
                Me._vf_recibosextendidos_dc = MyBase.CreateObjectSet(Of vf_recibosextendidos_dc)("vf_recibosextendidos_dc")
            End If
            Return Me._vf_recibosextendidos_dc
        End Get
    End Property
    Private _vf_recibosextendidos_dc As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_dc)

    Public ReadOnly Property vf_recibosextendidos_la() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_la)
        Get
            If (Me._vf_recibosextendidos_la Is Nothing) Then
                Me._vf_recibosextendidos_la = MyBase.CreateObjectSet(Of vf_recibosextendidos_la)("vf_recibosextendidos_la")
            End If
            Return Me._vf_recibosextendidos_la
        End Get
    End Property
    Private _vf_recibosextendidos_la As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_la)

    Public ReadOnly Property vf_recibosextendidos_lc() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_lc)
        Get
            If (Me._vf_recibosextendidos_lc Is Nothing) Then
                Me._vf_recibosextendidos_lc = MyBase.CreateObjectSet(Of vf_recibosextendidos_lc)("vf_recibosextendidos_lc")
            End If
            Return Me._vf_recibosextendidos_lc
        End Get
    End Property
    Private _vf_recibosextendidos_lc As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_lc)

    Public ReadOnly Property vf_recibosextendidos_ti() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_ti)
        Get
            If (Me._vf_recibosextendidos_ti Is Nothing) Then
                Me._vf_recibosextendidos_ti = MyBase.CreateObjectSet(Of vf_recibosextendidos_ti)("vf_recibosextendidos_ti")
            End If
            Return Me._vf_recibosextendidos_ti
        End Get
    End Property
    Private _vf_recibosextendidos_ti As System.Data.Entity.Core.Objects.ObjectSet(Of vf_recibosextendidos_ti)

    Public ReadOnly Property vf_siniestros_eiac_extendidos() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_siniestros_eiac_extendidos)
        Get
            If (Me._vf_siniestros_eiac_extendidos Is Nothing) Then
                Me._vf_siniestros_eiac_extendidos = MyBase.CreateObjectSet(Of vf_siniestros_eiac_extendidos)("vf_siniestros_eiac_extendidos")
            End If
            Return Me._vf_siniestros_eiac_extendidos
        End Get
    End Property
    Private _vf_siniestros_eiac_extendidos As System.Data.Entity.Core.Objects.ObjectSet(Of vf_siniestros_eiac_extendidos)

    Public ReadOnly Property vf_siniestros_estadisticas() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_siniestros_estadisticas)
        Get
            If (Me._vf_siniestros_estadisticas Is Nothing) Then
                Me._vf_siniestros_estadisticas = MyBase.CreateObjectSet(Of vf_siniestros_estadisticas)("vf_siniestros_estadisticas")
            End If
            Return Me._vf_siniestros_estadisticas
        End Get
    End Property
    Private _vf_siniestros_estadisticas As System.Data.Entity.Core.Objects.ObjectSet(Of vf_siniestros_estadisticas)

    Public ReadOnly Property vf_siniestrosextendidos() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_siniestrosextendidos)
        Get
            If (Me._vf_siniestrosextendidos Is Nothing) Then
                Me._vf_siniestrosextendidos = MyBase.CreateObjectSet(Of vf_siniestrosextendidos)("vf_siniestrosextendidos")
            End If
            Return Me._vf_siniestrosextendidos
        End Get
    End Property
    Private _vf_siniestrosextendidos As System.Data.Entity.Core.Objects.ObjectSet(Of vf_siniestrosextendidos)

    Public ReadOnly Property vp_liquidacionesagentesrecibos() As System.Data.Entity.Core.Objects.ObjectSet(Of vp_liquidacionesagentesrecibos)
        Get
            If (Me._vp_liquidacionesagentesrecibos Is Nothing) Then
                Me._vp_liquidacionesagentesrecibos = MyBase.CreateObjectSet(Of vp_liquidacionesagentesrecibos)("vp_liquidacionesagentesrecibos")
            End If
            Return Me._vp_liquidacionesagentesrecibos
        End Get
    End Property
    Private _vp_liquidacionesagentesrecibos As System.Data.Entity.Core.Objects.ObjectSet(Of vp_liquidacionesagentesrecibos)

    Public ReadOnly Property vp_liquidacionescompaniasrecibos() As System.Data.Entity.Core.Objects.ObjectSet(Of vp_liquidacionescompaniasrecibos)
        Get
            If (Me._vp_liquidacionescompaniasrecibos Is Nothing) Then
                Me._vp_liquidacionescompaniasrecibos = MyBase.CreateObjectSet(Of vp_liquidacionescompaniasrecibos)("vp_liquidacionescompaniasrecibos")
            End If
            Return Me._vp_liquidacionescompaniasrecibos
        End Get
    End Property
    Private _vp_liquidacionescompaniasrecibos As System.Data.Entity.Core.Objects.ObjectSet(Of vp_liquidacionescompaniasrecibos)

    Public ReadOnly Property vp_liquidacionescompaniasrecibos_devueltos() As System.Data.Entity.Core.Objects.ObjectSet(Of vp_liquidacionescompaniasrecibos_devueltos)
        Get
            If (Me._vp_liquidacionescompaniasrecibos_devueltos Is Nothing) Then
                Me._vp_liquidacionescompaniasrecibos_devueltos = MyBase.CreateObjectSet(Of vp_liquidacionescompaniasrecibos_devueltos)("vp_liquidacionescompaniasrecibos_devueltos")
            End If
            Return Me._vp_liquidacionescompaniasrecibos_devueltos
        End Get
    End Property
    Private _vp_liquidacionescompaniasrecibos_devueltos As System.Data.Entity.Core.Objects.ObjectSet(Of vp_liquidacionescompaniasrecibos_devueltos)

    Public ReadOnly Property vp_recibosextendidos() As System.Data.Entity.Core.Objects.ObjectSet(Of vp_recibosextendidos)
        Get
            If (Me._vp_recibosextendidos Is Nothing) Then
                Me._vp_recibosextendidos = MyBase.CreateObjectSet(Of vp_recibosextendidos)("vp_recibosextendidos")
            End If
            Return Me._vp_recibosextendidos
        End Get
    End Property
    Private _vp_recibosextendidos As System.Data.Entity.Core.Objects.ObjectSet(Of vp_recibosextendidos)

#End Region
#Region "Métodos AddTo"


    Public Sub AddToaccionessiniestros_eiac(ByVal accionessiniestros_eiac As accionessiniestros_eiac)
        MyBase.AddObject("accionessiniestros_eiac", accionessiniestros_eiac)
    End Sub

    Public Sub AddToactassiniestrosagrario(ByVal actassiniestrosagrario As actassiniestrosagrario)
        MyBase.AddObject("actassiniestrosagrario", actassiniestrosagrario)
    End Sub

    Public Sub AddToactualizacioneshp(ByVal actualizacioneshp As actualizacioneshp)
        MyBase.AddObject("actualizacioneshp", actualizacioneshp)
    End Sub

    Public Sub AddToactualizacionessiniestros_eiac(ByVal actualizacionessiniestros_eiac As actualizacionessiniestros_eiac)
        MyBase.AddObject("actualizacionessiniestros_eiac", actualizacionessiniestros_eiac)
    End Sub

    Public Sub AddToagentes(ByVal agentes As agentes)
        MyBase.AddObject("agentes", agentes)
    End Sub

    Public Sub AddToagrupacionrecibossepa(ByVal agrupacionrecibossepa As agrupacionrecibossepa)
        MyBase.AddObject("agrupacionrecibossepa", agrupacionrecibossepa)
    End Sub

    Public Sub AddToamortizacionrecibos(ByVal amortizacionrecibos As amortizacionrecibos)
        MyBase.AddObject("amortizacionrecibos", amortizacionrecibos)
    End Sub

    Public Sub AddToaplicacionesasientos(ByVal aplicacionesasientos As aplicacionesasientos)
        MyBase.AddObject("aplicacionesasientos", aplicacionesasientos)
    End Sub

    Public Sub AddToapuntes(ByVal apuntes As apuntes)
        MyBase.AddObject("apuntes", apuntes)
    End Sub

    Public Sub AddToapuntesmodelo(ByVal apuntesmodelo As apuntesmodelo)
        MyBase.AddObject("apuntesmodelo", apuntesmodelo)
    End Sub

    Public Sub AddToasientos(ByVal asientos As asientos)
        MyBase.AddObject("asientos", asientos)
    End Sub

    Public Sub AddToasientosmodelos(ByVal asientosmodelos As asientosmodelos)
        MyBase.AddObject("asientosmodelos", asientosmodelos)
    End Sub

    Public Sub AddToautorizacionesgrupos(ByVal autorizacionesgrupos As autorizacionesgrupos)
        MyBase.AddObject("autorizacionesgrupos", autorizacionesgrupos)
    End Sub

    Public Sub AddToautorizacionesusuarios(ByVal autorizacionesusuarios As autorizacionesusuarios)
        MyBase.AddObject("autorizacionesusuarios", autorizacionesusuarios)
    End Sub

    Public Sub AddToavant2__agentes(ByVal avant2__agentes As avant2__agentes)
        MyBase.AddObject("avant2__agentes", avant2__agentes)
    End Sub

    Public Sub AddToavant2__sso(ByVal avant2__sso As avant2__sso)
        MyBase.AddObject("avant2__sso", avant2__sso)
    End Sub

    Public Sub AddToavant2__suborganizaciones(ByVal avant2__suborganizaciones As avant2__suborganizaciones)
        MyBase.AddObject("avant2__suborganizaciones", avant2__suborganizaciones)
    End Sub

    Public Sub AddTobancos(ByVal bancos As bancos)
        MyBase.AddObject("bancos", bancos)
    End Sub

    Public Sub AddTobloqueos(ByVal bloqueos As bloqueos)
        MyBase.AddObject("bloqueos", bloqueos)
    End Sub

    Public Sub AddTocajas(ByVal cajas As cajas)
        MyBase.AddObject("cajas", cajas)
    End Sub

    Public Sub AddTocaser__autologin(ByVal caser__autologin As caser__autologin)
        MyBase.AddObject("caser__autologin", caser__autologin)
    End Sub

    Public Sub AddTocaser__marcas(ByVal caser__marcas As caser__marcas)
        MyBase.AddObject("caser__marcas", caser__marcas)
    End Sub

    Public Sub AddTocaser__modelos(ByVal caser__modelos As caser__modelos)
        MyBase.AddObject("caser__modelos", caser__modelos)
    End Sub

    Public Sub AddTocaser__tipos_combustible(ByVal caser__tipos_combustible As caser__tipos_combustible)
        MyBase.AddObject("caser__tipos_combustible", caser__tipos_combustible)
    End Sub

    Public Sub AddTocaser__tipos_vehiculos(ByVal caser__tipos_vehiculos As caser__tipos_vehiculos)
        MyBase.AddObject("caser__tipos_vehiculos", caser__tipos_vehiculos)
    End Sub

    Public Sub AddTocaser__versiones(ByVal caser__versiones As caser__versiones)
        MyBase.AddObject("caser__versiones", caser__versiones)
    End Sub

    Public Sub AddToceldasinformescontables(ByVal celdasinformescontables As celdasinformescontables)
        MyBase.AddObject("celdasinformescontables", celdasinformescontables)
    End Sub

    Public Sub AddTocertificados(ByVal certificados As certificados)
        MyBase.AddObject("certificados", certificados)
    End Sub

    Public Sub AddTocodigospostales(ByVal codigospostales As codigospostales)
        MyBase.AddObject("codigospostales", codigospostales)
    End Sub

    Public Sub AddTocolectivos(ByVal colectivos As colectivos)
        MyBase.AddObject("colectivos", colectivos)
    End Sub

    Public Sub AddTocomarcas(ByVal comarcas As comarcas)
        MyBase.AddObject("comarcas", comarcas)
    End Sub

    Public Sub AddTocomisionesagentes(ByVal comisionesagentes As comisionesagentes)
        MyBase.AddObject("comisionesagentes", comisionesagentes)
    End Sub

    Public Sub AddTocomisionescompanias(ByVal comisionescompanias As comisionescompanias)
        MyBase.AddObject("comisionescompanias", comisionescompanias)
    End Sub

    Public Sub AddTocomisionlineacompania(ByVal comisionlineacompania As comisionlineacompania)
        MyBase.AddObject("comisionlineacompania", comisionlineacompania)
    End Sub

    Public Sub AddTocompanias(ByVal companias As companias)
        MyBase.AddObject("companias", companias)
    End Sub

    Public Sub AddToconceptosapuntes(ByVal conceptosapuntes As conceptosapuntes)
        MyBase.AddObject("conceptosapuntes", conceptosapuntes)
    End Sub

    Public Sub AddToconciliacionesbancarias(ByVal conciliacionesbancarias As conciliacionesbancarias)
        MyBase.AddObject("conciliacionesbancarias", conciliacionesbancarias)
    End Sub

    Public Sub AddToconexiones(ByVal conexiones As conexiones)
        MyBase.AddObject("conexiones", conexiones)
    End Sub

    Public Sub AddToconexionesbd(ByVal conexionesbd As conexionesbd)
        MyBase.AddObject("conexionesbd", conexionesbd)
    End Sub

    Public Sub AddTocorreos(ByVal correos As correos)
        MyBase.AddObject("correos", correos)
    End Sub

    Public Sub AddTocuentas(ByVal cuentas As cuentas)
        MyBase.AddObject("cuentas", cuentas)
    End Sub

    Public Sub AddTocuentasceldasinformescontables(ByVal cuentasceldasinformescontables As cuentasceldasinformescontables)
        MyBase.AddObject("cuentasceldasinformescontables", cuentasceldasinformescontables)
    End Sub

    Public Sub AddTocuentascorreo(ByVal cuentascorreo As cuentascorreo)
        MyBase.AddObject("cuentascorreo", cuentascorreo)
    End Sub

    Public Sub AddTodepartamentos(ByVal departamentos As departamentos)
        MyBase.AddObject("departamentos", departamentos)
    End Sub

    Public Sub AddTodepartamentoscontactocompanias(ByVal departamentoscontactocompanias As departamentoscontactocompanias)
        MyBase.AddObject("departamentoscontactocompanias", departamentoscontactocompanias)
    End Sub

    Public Sub AddTodepartamentosmiembros(ByVal departamentosmiembros As departamentosmiembros)
        MyBase.AddObject("departamentosmiembros", departamentosmiembros)
    End Sub

    Public Sub AddTodestinos(ByVal destinos As destinos)
        MyBase.AddObject("destinos", destinos)
    End Sub

    Public Sub AddTodetallesagrupacionrecibossepa(ByVal detallesagrupacionrecibossepa As detallesagrupacionrecibossepa)
        MyBase.AddObject("detallesagrupacionrecibossepa", detallesagrupacionrecibossepa)
    End Sub

    Public Sub AddTodetallesamortizacionrecibos(ByVal detallesamortizacionrecibos As detallesamortizacionrecibos)
        MyBase.AddObject("detallesamortizacionrecibos", detallesamortizacionrecibos)
    End Sub

    Public Sub AddTodetallesfacturas(ByVal detallesfacturas As detallesfacturas)
        MyBase.AddObject("detallesfacturas", detallesfacturas)
    End Sub

    Public Sub AddTodirecciones(ByVal direcciones As direcciones)
        MyBase.AddObject("direcciones", direcciones)
    End Sub

    Public Sub AddTodocumentosasolicitar(ByVal documentosasolicitar As documentosasolicitar)
        MyBase.AddObject("documentosasolicitar", documentosasolicitar)
    End Sub

    Public Sub AddTodocumentospolizasagrario(ByVal documentospolizasagrario As documentospolizasagrario)
        MyBase.AddObject("documentospolizasagrario", documentospolizasagrario)
    End Sub

    Public Sub AddTodocumentospolizassg(ByVal documentospolizassg As documentospolizassg)
        MyBase.AddObject("documentospolizassg", documentospolizassg)
    End Sub

    Public Sub AddTodocumentossiniestros(ByVal documentossiniestros As documentossiniestros)
        MyBase.AddObject("documentossiniestros", documentossiniestros)
    End Sub

    Public Sub AddTodocumentosvarios(ByVal documentosvarios As documentosvarios)
        MyBase.AddObject("documentosvarios", documentosvarios)
    End Sub

    Public Sub AddToejercicioscontables(ByVal ejercicioscontables As ejercicioscontables)
        MyBase.AddObject("ejercicioscontables", ejercicioscontables)
    End Sub

    Public Sub AddToempresascontables(ByVal empresascontables As empresascontables)
        MyBase.AddObject("empresascontables", empresascontables)
    End Sub

    Public Sub AddToentidades(ByVal entidades As entidades)
        MyBase.AddObject("entidades", entidades)
    End Sub

    Public Sub AddToentidades_tokens(ByVal entidades_tokens As entidades_tokens)
        MyBase.AddObject("entidades_tokens", entidades_tokens)
    End Sub

    Public Sub AddToentidadespolizas(ByVal entidadespolizas As entidadespolizas)
        MyBase.AddObject("entidadespolizas", entidadespolizas)
    End Sub

    Public Sub AddToentidadesrelacionadas(ByVal entidadesrelacionadas As entidadesrelacionadas)
        MyBase.AddObject("entidadesrelacionadas", entidadesrelacionadas)
    End Sub

    Public Sub AddToenumeraciones(ByVal enumeraciones As enumeraciones)
        MyBase.AddObject("enumeraciones", enumeraciones)
    End Sub

    Public Sub AddToestadossiniestros_eiac(ByVal estadossiniestros_eiac As estadossiniestros_eiac)
        MyBase.AddObject("estadossiniestros_eiac", estadossiniestros_eiac)
    End Sub

#End Region

End Class
