' Integration tests for users and permissions, save-time auditing, municipality lookups, entidades
' with their addresses, receipts and relations, compañías and subagentes, run against the
' database. Fixtures are inserted with raw SQL through the helpers here and Inserta, named with
' values from Unico() so tests do not match each other's rows. The current user is a shared static
' value, tsl5 or tsWPF Utilidades.dsc.idUsuario, that is set before a context saves or reads
' permissions, and it keeps its last value for later tests. municipios and subagentes keep lists
' cached between calls, which one test relies on and another resets.
Imports Xunit

Public Class EntidadesUsuariosTests

    ''' <summary>A municipality in a province of its own, and a postal code of it. Returns the municipality code.</summary>
    Private Shared Function NuevoMunicipio(Nombre As String, Provincia As String, Optional CodigoPostal As String = Nothing) As String
        ' Rows go province first, then municipality, then the optional postal code, because each
        ' refers to the one before it; the M and P prefixes keep the two generated codes apart.
        Dim Codigo = "M" & Unico()
        Dim CodigoProvincia = "P" & Unico()
        Using bd As New gestionseltefenEntities()
            bd.ExecuteStoreCommand("INSERT INTO provincias (CodigoProvincia, Nombre) VALUES ({0}, {1})", CodigoProvincia, Provincia)
            bd.ExecuteStoreCommand("INSERT INTO municipios (CodigoMunicipio, CodigoProvincia, Nombre) VALUES ({0}, {1}, {2})", Codigo, CodigoProvincia, Nombre)
            If CodigoPostal IsNot Nothing Then bd.ExecuteStoreCommand("INSERT INTO codigospostales (CodigoPostal, CodigoMunicipio) VALUES ({0}, {1})", CodigoPostal, Codigo)
        End Using
        Return Codigo
    End Function

    ''' <summary>
    ''' Inserts a client entidad with EsClienteSG set and every other flag off, and returns its id;
    ''' CIF may be Nothing.
    ''' </summary>
    Private Shared Function NuevaEntidad(RazonSocial As String, Optional CIF As String = Nothing) As Integer
        Return Inserta("INSERT INTO entidades (RazonSocial, CIF, VIP, EsClienteSG, EsTaller, EsContrarioSiniestro, EsClienteSA, EsProveedor) VALUES ({0}, {1}, 0, 1, 0, 0, 0, 0)", RazonSocial, CIF)
    End Function

    ''' <summary>
    ''' idEntidad may be Nothing for an address owned by no entidad, as the compañía test needs;
    ''' idTipo sets the address type, such as TIPDIR.CORREO.
    ''' </summary>
    Private Shared Function NuevaDireccion(idEntidad As Integer?, Direccion As String, CodigoPostal As String, Optional CodigoMunicipio As String = Nothing, Optional idTipo As Integer? = Nothing) As Integer
        Return Inserta("INSERT INTO direcciones (idEntidad, Direccion, CodigoPostal, CodigoMunicipio, idTipo) VALUES ({0}, {1}, {2}, {3}, {4})", idEntidad, Direccion, CodigoPostal, CodigoMunicipio, idTipo)
    End Function

    ''' <summary>
    ''' Each user gets a generated email of its own; idGrupo places it in a permission group when
    ''' given.
    ''' </summary>
    Private Shared Function NuevoUsuario(Optional idGrupo As Integer? = Nothing) As Integer
        Return Inserta("INSERT INTO usuarios (email, idGrupo) VALUES ({0}, {1})", Unico() & "@localhost", idGrupo)
    End Function

    Private Shared Function NuevoRamo(Codigo As String) As Integer
        Return Inserta("INSERT INTO ramos (Codigo, Descripcion) VALUES ({0}, {0})", Codigo)
    End Function

    ''' <summary>
    ''' Every policy gets new compañía and agente rows of its own; If(idRamo, ...) calls NuevoRamo
    ''' only when no ramo is given, and the effect and expiry dates are fixed.
    ''' </summary>
    Private Shared Function NuevaPoliza(Optional idRamo As Integer? = Nothing, Optional idSubagente As Integer? = Nothing, Optional FechaAlta As Date? = Nothing) As Integer
        Dim idCompania = Inserta("INSERT INTO companias (Nombre, FormaLiquidacion, LimiteRemesa) VALUES ('COMPAÑIA', 0, 0)")
        Dim idAgente = Inserta("INSERT INTO agentes (Nombre) VALUES ('AGENTE')")
        Return Inserta("INSERT INTO polizassg (NumeroPoliza, NumeroSuplemento, FechaAlta, FechaEfecto, FechaVencimiento, idCompania, idRamo, idAgente, idSubagente, RechazoSuplemento) VALUES ({0}, 0, {1}, '2029-01-01', '2030-01-01', {2}, {3}, {4}, {5}, 0)",
                       Unico(), FechaAlta, idCompania, If(idRamo, NuevoRamo("R" & Unico())), idAgente, idSubagente)
    End Function

#Region "Usuarios y auditoría"

    <Fact>
    Public Sub PermisoDelProcesoSegunElUsuarioActual()
        ' Builds group, user, permission, authorization and process; the flags inserted are
        ' consultas, nuevos and impresiones on, the others off, and procesos.Permiso must return
        ' exactly that combination for this user.
        Dim idGrupo = Inserta("INSERT INTO gruposusuarios (Descripcion) VALUES ({0})", "G" & Unico())
        Dim idUsuario = NuevoUsuario(idGrupo)
        Dim idPermiso = Inserta("INSERT INTO permisos () VALUES ()")
        Inserta("INSERT INTO autorizacionesgrupos (idGrupo, idPermiso, PermitirConsultas, PermitirNuevos, PermitirModificaciones, PermitirEliminaciones, PermitirImpresiones, PermitirExportar, OtrosPermisos) VALUES ({0}, {1}, 1, 1, 0, 0, 1, 0, 0)", idGrupo, idPermiso)
        Dim idProceso = Inserta("INSERT INTO procesos (Descripcion, idPermiso) VALUES ('Pólizas', {0})", idPermiso)
        ' The expected flags belong to this user's group, so the current user is set before
        ' Permiso is read.
        tsWPF.Utilidades.dsc.idUsuario = idUsuario
        Using bd As New gestionseltefenEntities()
            Dim p = bd.procesos.First(Function(x) x.idProceso = idProceso).Permiso
            Assert.True(p.PermitirConsultas AndAlso p.PermitirNuevos AndAlso p.PermitirImpresiones)
            Assert.False(p.PermitirModificaciones OrElse p.PermitirEliminaciones OrElse p.PermitirExportar)
        End Using
    End Sub

    ''' <summary>
    ''' Saving through NuevoContextoCE with GuardarCambios rewrites the CIF without dots, hyphens or
    ''' lowercase (b-12.345.678 becomes B12345678) and writes a full-record log of the entidad,
    ''' stamped with dsc.idUsuario and holding the CIF as stored before the save.
    ''' </summary>
    <Fact>
    Public Sub GuardarUnaEntidadConEventosNormalizaElCIFYRegistraElLog()
        Dim id = NuevaEntidad("AUDITADA " & Unico(), "12.345.678-z")
        Dim idDireccion = NuevaDireccion(id, "CALLE LOG 1", "46001")
        tsl5.Utilidades.dsc.idUsuario = 7
        Using bd = gestionseltefenEntities.NuevoContextoCE()
            bd.entidades.First(Function(x) x.idEntidad = id).CIF = "b-12.345.678"
            bd.GuardarCambios()
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal("B12345678", bd.entidades.First(Function(x) x.idEntidad = id).CIF)
            Dim Log = bd.logs.Single(Function(x) x.Tabla = "ENTIDADES" AndAlso x.idRegistro = id)
            Assert.Equal("REGISTRO_COMPLETO", Log.Tipo)
            Assert.Equal("POLIZASSG|ENTIDADES", Log.Aplicacion)
            Assert.Equal(7, Log.idUsuario)
            Assert.Contains("12.345.678-z", Log.Datos)
            ' The address log is keyed by the entidad's id, not the address id, and points to the
            ' entidad's log through idLogPadre.
            Dim LogDirecciones = bd.logs.Single(Function(x) x.Tabla = "DIRECCIONESENTIDADES" AndAlso x.idRegistro = id)
            Assert.Equal(Log.idLog, LogDirecciones.idLogPadre)
            Assert.Contains("CALLE LOG 1", LogDirecciones.Datos)
        End Using
    End Sub

    ''' <summary>
    ''' A context from NuevoContextoCN saves the CIF as given, a-1, and writes no log.
    ''' </summary>
    <Fact>
    Public Sub AuditoriaSoloConEventosYDeEntidadesModificadasConModoSuperUsuario()
        Dim id = NuevaEntidad("SIN EVENTOS " & Unico(), "X")
        Dim idSuper = NuevaEntidad("SUPERUSUARIO " & Unico(), "Y")
        Dim idNueva As Integer
        Using bd = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)
            bd.entidades.First(Function(x) x.idEntidad = id).CIF = "a-1"
            bd.GuardarCambios()
        End Using
        ' In this context the new entidad keeps its CIF as given and gets no log, while the
        ' modified one gets a log flagged SuperUsuario with Aplicacion ENTIDADES, and its CIF set
        ' to Nothing is stored as an empty string.
        Using bd = gestionseltefenEntities.NuevoContextoCE("ENTIDADES", Aplicacion:=New tsWPF.tsUserControl With {.ModoSuperUsuario = True})
            Dim e = entidades.Createentidades(0, False, True, False, False, False, False)
            e.CIF = "c-2"
            bd.entidades.AddObject(e)
            bd.entidades.First(Function(x) x.idEntidad = idSuper).CIF = Nothing
            bd.GuardarCambios()
            idNueva = e.idEntidad
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal("a-1", bd.entidades.First(Function(x) x.idEntidad = id).CIF)
            Assert.Equal("c-2", bd.entidades.First(Function(x) x.idEntidad = idNueva).CIF)
            Assert.Equal("", bd.entidades.First(Function(x) x.idEntidad = idSuper).CIF)
            Assert.False(bd.logs.Any(Function(x) x.Tabla = "ENTIDADES" AndAlso (x.idRegistro = id OrElse x.idRegistro = idNueva)))
            Dim Log = bd.logs.Single(Function(x) x.Tabla = "ENTIDADES" AndAlso x.idRegistro = idSuper)
            Assert.True(Log.SuperUsuario)
            Assert.Equal("ENTIDADES", Log.Aplicacion)
        End Using
    End Sub

    ''' <summary>
    ''' Adding a gestión under NuevoContextoCE sets creator and modifier to the current user and
    ''' FechaModificacion to database time, so the check uses AhoraMysql with a one-minute window
    ''' rather than the local clock.
    ''' </summary>
    <Fact>
    Public Sub GuardarUnaGestionDeSiniestroSellaCreadorYModificador()
        Dim idSiniestro = Inserta("INSERT INTO siniestros (idPoliza, PendienteDeCobro) VALUES ({0}, 0)", NuevaPoliza())
        Dim idUsuario = NuevoUsuario()
        tsl5.Utilidades.dsc.idUsuario = idUsuario
        Dim id As Integer
        Using bd = gestionseltefenEntities.NuevoContextoCE()
            Dim g As New gestionessiniestros With {.idSiniestro = idSiniestro, .GestionesRealizadas = "Llamada al taller"}
            bd.gestionessiniestros.AddObject(g)
            bd.GuardarCambios()
            id = g.idGestionSiniestro
        End Using
        Using bd As New gestionseltefenEntities()
            Dim g = bd.gestionessiniestros.First(Function(x) x.idGestionSiniestro = id)
            Assert.Equal(idUsuario, g.idUsuarioCreador)
            Assert.Equal(idUsuario, g.idUsuarioModificador)
            Assert.InRange(g.FechaModificacion.Value, tsl5.bbdd.AhoraMysql(bd).AddMinutes(-1), tsl5.bbdd.AhoraMysql(bd))
        End Using
    End Sub

    <Fact>
    Public Sub ModificarUnaGestionSellaSoloAlModificadorYSinUsuarioNada()
        Dim idSiniestro = Inserta("INSERT INTO siniestros (idPoliza, PendienteDeCobro) VALUES ({0}, 0)", NuevaPoliza())
        Dim idCreador = NuevoUsuario()
        Dim idModificador = NuevoUsuario()
        ' Parameter {1} is used twice so the row starts with the same user as creator and
        ' modifier.
        Dim id = Inserta("INSERT INTO gestionessiniestros (idSiniestro, idUsuarioCreador, idUsuarioModificador) VALUES ({0}, {1}, {1})", idSiniestro, idCreador)
        Dim idSinUsuario As Integer
        tsl5.Utilidades.dsc.idUsuario = idModificador
        ' An update keeps the original creator and replaces only the modifier with the current
        ' user.
        Using bd = gestionseltefenEntities.NuevoContextoCE()
            bd.gestionessiniestros.First(Function(x) x.idGestionSiniestro = id).GestionesRealizadas = "Peritación"
            bd.GuardarCambios()
        End Using
        ' With idUsuario 0 a new gestión gets no creator and no FechaModificacion; the shared
        ' value stays 0 after this test.
        tsl5.Utilidades.dsc.idUsuario = 0
        Using bd = gestionseltefenEntities.NuevoContextoCE()
            Dim g As New gestionessiniestros With {.idSiniestro = idSiniestro}
            bd.gestionessiniestros.AddObject(g)
            bd.GuardarCambios()
            idSinUsuario = g.idGestionSiniestro
        End Using
        Using bd As New gestionseltefenEntities()
            Dim g = bd.gestionessiniestros.First(Function(x) x.idGestionSiniestro = id)
            Assert.Equal(idCreador, g.idUsuarioCreador)
            Assert.Equal(idModificador, g.idUsuarioModificador)
            Assert.NotNull(g.FechaModificacion)
            Dim s = bd.gestionessiniestros.First(Function(x) x.idGestionSiniestro = idSinUsuario)
            Assert.Null(s.idUsuarioCreador)
            Assert.Null(s.FechaModificacion)
        End Using
    End Sub

#End Region

#Region "Datos de referencia"

    <Fact>
    Public Sub PoblacionYProvinciaDeUnCodigoDeMunicipio()
        ' Both lookups take the municipality code, not the postal code.
        Dim Codigo = NuevoMunicipio("Getafe", "Madrid")
        Assert.Equal("Getafe", municipios.ObtienePoblacion(Codigo))
        Assert.Equal("Madrid", municipios.ObtieneProvincia(Codigo))
    End Sub

    <Fact>
    Public Sub MunicipioAñadidoTrasLaCargaSeEncuentraQuedaEnCacheYElDesconocidoDaVacio()
        ' This first call loads the cache before Xàtiva exists; finding Xàtiva afterwards shows a
        ' code missing from the cache is still found, and the rename below is not seen because the
        ' name is by then cached. Unknown codes give an empty string.
        municipios.ObtienePoblacion(NuevoMunicipio("Alzira", "Valencia"))
        Dim Codigo = NuevoMunicipio("Xàtiva", "Valencia")
        Assert.Equal("Valencia", municipios.ObtieneProvincia(Codigo))
        Assert.Equal("Xàtiva", municipios.ObtienePoblacion(Codigo))
        Using bd As New gestionseltefenEntities()
            bd.ExecuteStoreCommand("UPDATE municipios SET Nombre = {0} WHERE CodigoMunicipio = {1}", "Játiva", Codigo)
        End Using
        Assert.Equal("Xàtiva", municipios.ObtienePoblacion(Codigo))
        Assert.Equal("", municipios.ObtienePoblacion("NOEXISTE" & Unico()))
        Assert.Equal("", municipios.ObtieneProvincia("NOEXISTE" & Unico()))
    End Sub

#End Region

#Region "Entidades"

    <Fact>
    Public Sub ListaDeEntidadesParaBusquedas()
        ' Obtiene_ve_entidades gives idEntidad as text and PoblacionYProvincia as town then
        ' province in parentheses; an entidad without a main address gets empty strings, not
        ' Nothing. Sorting by CIF puts the first entidad ahead, as the other CIF only appends 2.
        Dim CIF = "B" & Unico()
        Dim id = NuevaEntidad("TALLERES " & CIF, CIF)
        Dim idDireccion = NuevaDireccion(id, "AVDA. DEL PUERTO 3", "46001", NuevoMunicipio("Sagunto", "Valencia"))
        Using bd As New gestionseltefenEntities()
            bd.ExecuteStoreCommand("UPDATE entidades SET idDireccionPrincipal = {0} WHERE idEntidad = {1}", idDireccion, id)
            Dim Sin = NuevaEntidad("SIN DIRECCION " & CIF, CIF & "2")
            Dim Lista = bd.Obtiene_ve_entidades().Where(Function(x) x.CIF = CIF OrElse x.CIF = CIF & "2").OrderBy(Function(x) x.CIF).ToList
            Assert.Equal(2, Lista.Count)
            Assert.Equal(id.ToString, Lista(0).idEntidad)
            Assert.Equal("AVDA. DEL PUERTO 3", Lista(0).Direccion)
            Assert.Equal("Sagunto (Valencia)", Lista(0).PoblacionYProvincia)
            Assert.Equal("", Lista(1).Direccion)
            Assert.Equal("", Lista(1).Poblacion)
        End Using
    End Sub

    <Fact>
    Public Sub DireccionPrincipalPorSusCamposTemporales()
        ' Without idDireccionPrincipal the Tmp properties read and write the entidad's only
        ' address. Setting CodigoPostalTmp looks the code up in codigospostales to fill
        ' municipality, town and province; an address whose postal code is not registered reports
        ' CP.ERRONEO, and SaveChanges writes both codes to the direcciones row.
        Dim CP = "CP" & Unico()
        Dim Codigo = NuevoMunicipio("Torrent", "Valencia", CP)
        Dim id = NuevaEntidad("CLIENTE " & CP)
        Dim idDireccion = NuevaDireccion(id, "CALLE NUEVA 5", Nothing)
        Dim idErronea = NuevaEntidad("CLIENTE ERRONEO " & CP)
        NuevaDireccion(idErronea, "CALLE VIEJA 1", "NO" & CP)
        Using bd As New gestionseltefenEntities()
            Dim e = bd.entidades.First(Function(x) x.idEntidad = id)
            Assert.Equal("CALLE NUEVA 5", e.DomicilioTmp)
            e.CodigoPostalTmp = CP
            Assert.Equal(Codigo, e.CodigoPoblacionTmp)
            Assert.Equal("Torrent", e.PoblacionTmp)
            Assert.Equal("Valencia", e.ProvinciaTmp)
            Assert.Equal("CP.ERRONEO", bd.entidades.First(Function(x) x.idEntidad = idErronea).CodigoPoblacionTmp)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim d = bd.direcciones.First(Function(x) x.idDireccion = idDireccion)
            Assert.Equal(CP, d.CodigoPostal)
            Assert.Equal(Codigo, d.CodigoMunicipio)
        End Using
    End Sub

    <Fact>
    Public Sub DireccionPrincipalLaElegidaLaDeCorreoOLaPrimera()
        ' With no idDireccionPrincipal the TIPDIR.CORREO address wins over the ones inserted
        ' before and after it; setting idDireccionPrincipal takes effect at once without saving,
        ' and an entidad with one address uses it.
        Dim idCorreo = IdEnumeracion("TIPDIR.CORREO")
        Dim id = NuevaEntidad("VARIAS DIRECCIONES " & Unico())
        NuevaDireccion(id, "FISCAL", "46001")
        NuevaDireccion(id, "CORREO", "46002", idTipo:=idCorreo)
        Dim idElegida = NuevaDireccion(id, "ELEGIDA", "46003")
        Dim idUna = NuevaEntidad("UNA DIRECCION " & Unico())
        NuevaDireccion(idUna, "UNICA", "46004")
        Using bd As New gestionseltefenEntities()
            Dim e = bd.entidades.First(Function(x) x.idEntidad = id)
            Assert.Equal("CORREO", e.DireccionPrincipal.Direccion)
            e.idDireccionPrincipal = idElegida
            Assert.Equal("ELEGIDA", e.DireccionPrincipal.Direccion)
            Assert.Equal("UNICA", bd.entidades.First(Function(x) x.idEntidad = idUna).DireccionPrincipal.Direccion)
            ' A new unsaved entidad with no address gives an empty CodigoPoblacionTmp and still
            ' returns the DomicilioTmp assigned to it.
            Dim Nueva = entidades.Createentidades(0, False, True, False, False, False, False)
            Assert.Equal("", Nueva.CodigoPoblacionTmp)
            Nueva.DomicilioTmp = "SIN DIRECCION"
            Assert.Equal("SIN DIRECCION", Nueva.DomicilioTmp)
        End Using
    End Sub

    ''' <summary>A policy of the party in the line of business, with receipts of the given effect dates and cancellation causes.</summary>
    Private Shared Function NuevaPolizaConRecibos(idEntidad As Integer, idRamo As Integer?, ParamArray Recibos As Tuple(Of Date, Integer?)()) As Integer
        ' The entidad is linked as tomador; each receipt gets type TRC.CX, the same date as effect
        ' and expiry, and an optional cancellation cause, Nothing for none. With no receipts only
        ' the policy and link are created.
        Dim idPoliza = NuevaPoliza(idRamo)
        Inserta("INSERT INTO entidadespolizas (idPoliza, idEntidad, EsTomador, EsConductorHabitual, EsConductorOcasional, EsPagador, EsPropietario) VALUES ({0}, {1}, 1, 0, 0, 0, 0)", idPoliza, idEntidad)
        For Each r In Recibos
            Inserta("INSERT INTO recibos (idPoliza, idTipo, FechaEfecto, FechaVencimiento, idCausaBaja) VALUES ({0}, {1}, {2}, {2}, {3})", idPoliza, IdEnumeracion("TRC.CX"), r.Item1, r.Item2)
        Next
        Return idPoliza
    End Function

    <Fact>
    Public Sub UltimoReciboDevueltoPorFaltaDePago()
        Dim Ramo = "AUTO" & Unico()
        Dim idRamo = NuevoRamo(Ramo)
        Dim id = NuevaEntidad("DEVUELTO " & Ramo)
        ' CType(Nothing, Integer?) lets Tuple.Create infer Tuple(Of Date, Integer?) to match the
        ' ParamArray; the newest receipt carries CABA.FP, so the result is True whatever the older
        ' one holds.
        NuevaPolizaConRecibos(id, idRamo, Tuple.Create(#1/1/2023#, CType(Nothing, Integer?)), Tuple.Create(#1/1/2024#, CType(IdEnumeracion("CABA.FP"), Integer?)))
        Using bd As New gestionseltefenEntities()
            Assert.True(bd.entidades.First(Function(x) x.idEntidad = id).UltimoReciboDevueltoFaltaPago(Ramo))
        End Using
    End Sub

    <Fact>
    Public Sub SoloCuentaElReciboMasRecienteDelRamo()
        ' The newest receipt of the ramo has CABA.PGO, so the older CABA.FP does not count, nor
        ' does a newer CABA.FP in another ramo; an entidad with no receipts gives False, and an
        ' unknown ramo code throws InvalidOperationException.
        Dim Ramo = "HOGAR" & Unico()
        Dim idRamo = NuevoRamo(Ramo)
        Dim idOtroRamo = NuevoRamo("VIDA" & Unico())
        Dim FP As Integer? = IdEnumeracion("CABA.FP")
        Dim Impago As Integer? = IdEnumeracion("CABA.PGO")
        Dim id = NuevaEntidad("RENOVADO " & Ramo)
        NuevaPolizaConRecibos(id, idRamo, Tuple.Create(#1/1/2023#, FP), Tuple.Create(#1/1/2024#, Impago))
        NuevaPolizaConRecibos(id, idOtroRamo, Tuple.Create(#1/1/2025#, FP))
        Dim idSinRecibos = NuevaEntidad("SIN RECIBOS " & Ramo)
        Using bd As New gestionseltefenEntities()
            Dim e = bd.entidades.First(Function(x) x.idEntidad = id)
            Assert.False(e.UltimoReciboDevueltoFaltaPago(Ramo))
            Assert.False(bd.entidades.First(Function(x) x.idEntidad = idSinRecibos).UltimoReciboDevueltoFaltaPago(Ramo))
            Assert.Throws(Of InvalidOperationException)(Function() e.UltimoReciboDevueltoFaltaPago("NOEXISTE" & Ramo))
        End Using
    End Sub

    <Fact>
    Public Sub RelacionesEntreEntidadesEnAmbosSentidos()
        ' Relations are listed in both directions from the middle entidad, the type describing the
        ' other party: its filial shows ES HIJA and its matriz ES_PADRE. ALFA FILIAL comes first
        ' although its entidad and relation were inserted after ZETA MATRIZ's.
        Dim u = Unico()
        Dim id = NuevaEntidad("MEDIO " & u, "M" & u)
        Dim idPadre = NuevaEntidad("ZETA MATRIZ " & u, "Z" & u)
        Dim idHija = NuevaEntidad("ALFA FILIAL " & u, "A" & u)
        Inserta("INSERT INTO entidadesrelacionadas (idEntidadPadre, idEntidadHijo) VALUES ({0}, {1})", idPadre, id)
        Inserta("INSERT INTO entidadesrelacionadas (idEntidadPadre, idEntidadHijo) VALUES ({0}, {1})", id, idHija)
        Using bd As New gestionseltefenEntities()
            Dim r = bd.entidades.First(Function(x) x.idEntidad = id).RelacionesEntreEntidades
            Assert.Equal({"ALFA FILIAL " & u, "ZETA MATRIZ " & u}, r.Select(Function(x) x.RazonSocial))
            Assert.Equal("ES HIJA", r(0).DescripcionTipoRelacion)
            Assert.Equal("A" & u, r(0).CIF)
            Assert.Equal(entidades.EntidadRelacionada.TipoRelacionEntidadEnum.ES_PADRE, r(1).TipoRelacion)
        End Using
    End Sub

    <Fact>
    Public Sub DomicilioDeLaEntidadEnLaPoliza()
        ' With no idDireccion the link row shows ** DOMICILIO INCORRECTO **; once linked,
        ' Domicilio is street, hyphen, postal code, town and province in parentheses.
        Dim id = NuevaEntidad("TOMADOR " & Unico())
        Dim idPoliza = NuevaPolizaConRecibos(id, Nothing)
        Dim idDireccion = NuevaDireccion(id, "CALLE REAL 2", "28901", NuevoMunicipio("Getafe", "Madrid"))
        Using bd As New gestionseltefenEntities()
            Dim ep = bd.entidadespolizas.First(Function(x) x.idPoliza = idPoliza)
            Assert.Equal("** DOMICILIO INCORRECTO **", ep.Domicilio)
            ep.idDireccion = idDireccion
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal("CALLE REAL 2 - 28901 Getafe (Madrid)", bd.entidadespolizas.First(Function(x) x.idPoliza = idPoliza).Domicilio)
        End Using
    End Sub

    <Fact>
    Public Sub DomicilioIncompletoOMismaProvincia()
        ' When town and province names are equal the province is left out; a missing postal code,
        ' street or municipality gives the incorrect-address text.
        Dim id = NuevaEntidad("TOMADOR " & Unico())
        Dim Madrid = NuevoMunicipio("Madrid", "Madrid")
        Dim Casos = {New With {.d = NuevaDireccion(id, "GRAN VIA 1", "28013", Madrid), .r = "GRAN VIA 1 - 28013 Madrid"},
                     New With {.d = NuevaDireccion(id, "GRAN VIA 2", "", Madrid), .r = "** DOMICILIO INCORRECTO **"},
                     New With {.d = NuevaDireccion(id, "", "28013", Madrid), .r = "** DOMICILIO INCORRECTO **"},
                     New With {.d = NuevaDireccion(id, "GRAN VIA 3", "28013"), .r = "** DOMICILIO INCORRECTO **"}}
        For Each c In Casos
            ' Each case gets its own policy so its single entidadespolizas row is the one updated
            ' and read.
            Dim idPoliza = NuevaPolizaConRecibos(id, Nothing)
            Using bd As New gestionseltefenEntities()
                bd.ExecuteStoreCommand("UPDATE entidadespolizas SET idDireccion = {0} WHERE idPoliza = {1}", c.d, idPoliza)
                Assert.Equal(c.r, bd.entidadespolizas.First(Function(x) x.idPoliza = idPoliza).Domicilio)
            End Using
        Next
    End Sub

#End Region

#Region "Compañías y agentes"

    <Fact>
    Public Sub DireccionDeLaCompañiaPorSusCamposTemporalesYFormasDeLiquidacion()
        ' The address starts with no municipality, so CodigoPoblacionTmp reads CP.ERRONEO until
        ' CodigoPostalTmp is set; saving then writes the municipality code to the address.
        ' FormaLiquidacion 1 reads RECIBO, and the list pairs 0 with TRANSFERENCIA and 1 with
        ' RECIBO, in that order.
        Dim CP = "CP" & Unico()
        Dim Codigo = NuevoMunicipio("Bilbao", "Bizkaia", CP)
        Dim idDireccion = NuevaDireccion(Nothing, "GRAN VIA 40", "48001")
        Dim idCompania = Inserta("INSERT INTO companias (Codigo, Nombre, idDireccion, FormaLiquidacion, LimiteRemesa) VALUES ('C1', 'ASEGURADORA', {0}, 1, 0)", idDireccion)
        Using bd As New gestionseltefenEntities()
            Dim c = bd.companias.First(Function(x) x.idCompania = idCompania)
            Assert.Equal("GRAN VIA 40", c.DomicilioTmp)
            Assert.Equal("CP.ERRONEO", c.CodigoPoblacionTmp)
            c.CodigoPostalTmp = CP
            Assert.Equal(Codigo, c.CodigoPoblacionTmp)
            Assert.Equal("Bilbao", c.PoblacionTmp)
            Assert.Equal("Bizkaia", c.ProvinciaTmp)
            Assert.Equal("RECIBO", c.DescripcionFormaLiquidacion)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal(Codigo, bd.direcciones.First(Function(x) x.idDireccion = idDireccion).CodigoMunicipio)
        End Using
        Dim Formas = companias.ListadoFormaLiquidacion()
        Assert.Equal({"TRANSFERENCIA", "RECIBO"}, Formas.Select(Function(x) x.Descripcion))
        Assert.Equal({0, 1}, Formas.Select(Function(x) x.id))
    End Sub

    <Fact>
    Public Sub SubagentesYSusPolizasConDocumentosPendientes()
        ' Each policy gets one document row; of the five, those with a non-obligatory document, a
        ' checked document or a document with a file are not pending, which leaves Reciente and
        ' Antigua, and the seven-day list keeps only the policy registered today, not the one from
        ' 30 days ago.
        Dim u = Unico()
        Dim idAgente = Inserta("INSERT INTO agentes () VALUES ()")
        Dim idSubagente = Inserta("INSERT INTO subagentes (Codigo, Nombre, idAgente) VALUES ({0}, {1}, {2})", "S" & u, "SUBAGENTE " & u, idAgente)
        Dim Poliza = Function(Alta As Date, Obligatorio As Integer, Comprobado As Date?, idFichero As Integer?)
                         Dim idPoliza = NuevaPoliza(idSubagente:=idSubagente, FechaAlta:=Alta)
                         Inserta("INSERT INTO documentospolizassg (idPoliza, Obligatorio, FechaComprobacion, idFichero, Tipo) VALUES ({0}, {1}, {2}, {3}, 0)", idPoliza, Obligatorio, Comprobado, idFichero)
                         Return idPoliza
                     End Function
        Dim Reciente = Poliza(Date.Today, 1, Nothing, Nothing)
        Dim Antigua = Poliza(Date.Today.AddDays(-30), 1, Nothing, Nothing)
        Poliza(Date.Today, 0, Nothing, Nothing)
        Poliza(Date.Today, 1, Date.Today, Nothing)
        Poliza(Date.Today, 1, Nothing, Inserta("INSERT INTO ficheros () VALUES ()"))
        ' Clears the private shared list by reflection so ListaSubAgentes reloads and includes the
        ' subagente created above, whatever earlier tests loaded.
        GetType(subagentes).GetField("_ListaSubagentes", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Dim Lista = subagentes.ListaSubAgentes()
        Dim s = Lista.Single(Function(x) x.idSubagente = idSubagente)
        Assert.Equal("S" & u & " - SUBAGENTE " & u, s.CodigoYNombre)
        ' The list comes ordered by Nombre.
        Assert.Equal(Lista.OrderBy(Function(x) x.Nombre).Select(Function(x) x.idSubagente), Lista.Select(Function(x) x.idSubagente))
        Assert.Equal({Reciente, Antigua}, s.PolizasConDocumentosPendientes.Select(Function(x) x.idPoliza).OrderBy(Function(x) x))
        Assert.Equal({Reciente}, s.PolizasConDocumentosPendientes7Dias.Select(Function(x) x.idPoliza))
        Dim idNuevo = Inserta("INSERT INTO subagentes (Nombre, idAgente) VALUES ('AAA', {0})", idAgente)
        ' Later calls return the same list instance, and a subagente inserted after the load is
        ' absent, so the list stays cached until reset.
        Assert.Same(Lista, subagentes.ListaSubAgentes())
        Assert.DoesNotContain(Lista, Function(x) x.idSubagente = idNuevo)
    End Sub

#End Region

End Class
