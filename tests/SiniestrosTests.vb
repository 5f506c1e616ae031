' Tests the claim entities through the gestionseltefenEntities model. On siniestros, the Tmp
' properties stand in for the opposing party (entidades) and the workshop (entidades1), and
' GuardarCambios writes them into those entities. Other tests cover stamping the user and date on
' claim actions, translating and describing EIAC V6 codes, looking up payment types and reading
' the claim views. Most tests save in one context and reread in a fresh one, so assertions see
' stored data. Unico keeps codes and names apart between runs, and the shared dsc.idUsuario is
' restored in Finally blocks.
Imports Xunit
Imports ProcesosEIAC_V6

Public Class SiniestrosTests

    ''' <summary>
    ''' Builds an unsaved entity with the given CIF. An address row is added only when an address or
    ''' a postal code is passed, so otherwise direcciones stays empty.
    ''' </summary>
    Private Shared Function NuevaEntidad(CIF As String, Optional Direccion As String = Nothing, Optional CodigoPostal As String = Nothing) As entidades
        Dim e = entidades.Createentidades(0, False, False, False, True, False, False)
        e.CIF = CIF
        If Direccion IsNot Nothing OrElse CodigoPostal IsNot Nothing Then
            Dim d = direcciones.Createdirecciones(0)
            d.Direccion = Direccion
            d.CodigoPostal = CodigoPostal
            e.direcciones.Add(d)
        End If
        Return e
    End Function

    ''' <summary>
    ''' Builds an unsaved policy with a new company, branch and one tomador. Their names end in
    ''' Nombre so the view tests can recognise them. The fixed effect date is checked against the
    ''' EIAC view.
    ''' </summary>
    Private Shared Function NuevaPoliza(Optional Nombre As String = Nothing) As polizassg
        Dim p = polizassg.Createpolizassg(0, 0, Today.AddYears(1), 0, 0)
        p.FechaEfecto = #1/1/2024#
        p.companias = companias.Createcompanias(0, 0, 0)
        p.companias.Nombre = "CIA " & Nombre
        p.ramos = ramos.Createramos(0)
        p.ramos.Descripcion = "RAMO " & Nombre
        p.entidadespolizas.Add(New entidadespolizas With {.entidades = NuevaEntidad("12345678Z"), .EsTomador = True})
        p.entidadespolizas.First.entidades.RazonSocial = "TOMADOR " & Nombre
        Return p
    End Function

    ''' <summary>
    ''' Saves a claim on a new policy, with either party allowed to be Nothing. It returns the id
    ''' assigned by SaveChanges, and the context is disposed so callers must reread in a new one.
    ''' </summary>
    Private Shared Function GuardaSiniestro(Contrario As entidades, Taller As entidades, Optional FechaAccidente As Date? = Nothing) As Integer
        Using bd As New gestionseltefenEntities()
            Dim s = siniestros.Createsiniestros(0, 0, False)
            s.polizassg = NuevaPoliza()
            s.entidades = Contrario
            s.entidades1 = Taller
            s.FechaAccidente = FechaAccidente
            bd.siniestros.AddObject(s)
            bd.SaveChanges()
            Return s.idSiniestro
        End Using
    End Function

    ' Contrario y taller editados por sus campos temporales
    <Fact>
    Public Sub EditaElContrarioYElTallerDeUnSiniestroPorSusCamposTemporales()
        ' The opposing party gets a CIF like 12345678Z and the workshop a CIF like B12345678,
        ' which decides below whether the business name is split.
        Dim id = GuardaSiniestro(NuevaEntidad("12345678Z", "CALLE LUNA 1"), NuevaEntidad("B12345678", "POLIGONO 3"))
        Using bd As New gestionseltefenEntities()
            Dim s = bd.siniestros.First(Function(x) x.idSiniestro = id)
            ' On load, the Tmp fields already hold the entity's current values, such as the
            ' address of its single address row.
            Assert.Equal("CALLE LUNA 1", s.DomicilioContrarioTmp)
            s.RazonSocialContrarioTmp = "PÉREZ GIL, JUAN"
            s.DomicilioContrarioTmp = "CALLE SOL 2"
            s.TelefonoContrario1Tmp = "600000001"
            s.RazonSocialTallerTmp = "TALLERES SUR, SL"
            s.EmailTallerTmp = "taller@example.com"
            ' GuardarCambios, unlike the plain SaveChanges used for setup, is expected to copy
            ' every Tmp value into the related entities before saving.
            bd.GuardarCambios()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim s = bd.siniestros.First(Function(x) x.idSiniestro = id)
            ' For the opposing party, "PÉREZ GIL, JUAN" is split at the comma into Apellidos and
            ' Nombre. For the workshop, the name is kept whole and Apellidos stays Nothing.
            Assert.Equal({"PÉREZ GIL, JUAN", "PÉREZ GIL", "JUAN", "600000001"}, {s.entidades.RazonSocial, s.entidades.Apellidos, s.entidades.Nombre, s.entidades.Telefono1})
            Assert.Equal("CALLE SOL 2", s.entidades.direcciones.Single.Direccion)
            Assert.Equal({"TALLERES SUR, SL", Nothing, "taller@example.com"}, {s.entidades1.RazonSocial, s.entidades1.Apellidos, s.entidades1.Email})
            Assert.Equal("TALLERES SUR, SL", s.RazonSocialTallerTmp)
        End Using
    End Sub

    <Fact>
    Public Sub LaRazonSocialSeParteEnApellidosYNombreSoloParaUnNifConComa()
        ' Runs without a database: setting a Tmp property is expected to write to the entity
        ' straight away, before any save.
        Dim s = siniestros.Createsiniestros(0, 1, False)
        s.entidades = NuevaEntidad("X1234567L")
        s.entidades1 = NuevaEntidad("A28000000")
        s.RazonSocialContrarioTmp = "SMITH, JOHN"
        s.RazonSocialTallerTmp = "MOTOR, SA"
        ' The split applies to X1234567L, while A28000000 keeps "MOTOR, SA" only as its business
        ' name.
        Assert.Equal({"SMITH", "JOHN"}, {s.entidades.Apellidos, s.entidades.Nombre})
        Assert.Equal({"MOTOR, SA", Nothing, Nothing}, {s.entidades1.RazonSocial, s.entidades1.Apellidos, s.entidades1.Nombre})

        s.entidades = NuevaEntidad("12345678Z")
        ' After a new entity is assigned, the reset reloads the Tmp values from it. Without it,
        ' the values cached from the previous entity would remain.
        s.ReiniciaValoresTMPContrario()
        s.RazonSocialContrarioTmp = "SIN COMA"
        Assert.Equal({"SIN COMA", Nothing, Nothing}, {s.entidades.RazonSocial, s.entidades.Apellidos, s.entidades.Nombre})

        ' Sin razón social se muestran apellidos y nombre, sin coma sobrante
        s.entidades = NuevaEntidad("12345678Z")
        s.entidades.Apellidos = "GIL"
        s.entidades1 = NuevaEntidad("12345678Z")
        s.entidades1.Apellidos = "RUIZ"
        s.entidades1.Nombre = "ANA"
        s.ReiniciaValoresTMPContrario()
        s.ReiniciaValoresTMPTaller()
        ' The displayed name joins Apellidos and Nombre with ", " only when both exist, so "GIL"
        ' alone has no trailing comma.
        Assert.Equal("GIL", s.RazonSocialContrarioTmp)
        Assert.Equal("RUIZ, ANA", s.RazonSocialTallerTmp)

        ' An empty CIF is stored as Nothing, while "b-1" is stored exactly as given, with no
        ' upper-casing.
        s.CifContrarioTmp = ""
        s.CifTallerTmp = "b-1"
        Assert.Null(s.entidades.CIF)
        Assert.Equal("b-1", s.entidades1.CIF)
    End Sub

    <Fact>
    Public Sub LosCamposTemporalesGuardanSuValorHastaReiniciarlos()
        Dim s = siniestros.Createsiniestros(0, 1, False)
        ' With no entities assigned, every Tmp field reads as an empty string instead of failing.
        Assert.Equal({"", "", "", ""}, {s.RazonSocialContrarioTmp, s.DomicilioContrarioTmp, s.RazonSocialTallerTmp, s.CodigoPoblacionTallerTmp})
        s.TelefonoContrario1Tmp = "911"
        Assert.Equal("911", s.TelefonoContrario1Tmp)

        s.entidades = NuevaEntidad("12345678Z", "CALLE A")
        s.entidades1 = NuevaEntidad("B12345678", "CALLE B", Unico())
        ' This was read as empty before the workshop existed, and it stays empty after a workshop
        ' with a postal code is assigned.
        Assert.Equal("", s.CodigoPoblacionTallerTmp)
        s.entidades.Telefono1 = "600"
        s.entidades1.Telefono1 = "700"
        ' Changes made to the entities after a Tmp value has been read or set are not seen: "911"
        ' and "CALLE B" stay until a reset.
        Assert.Equal("911", s.TelefonoContrario1Tmp)
        Assert.Equal("CALLE B", s.DomicilioTallerTmp)
        s.entidades.direcciones.Single.Direccion = "CALLE C"
        s.entidades1.direcciones.Single.Direccion = "CALLE D"
        Assert.Equal("CALLE B", s.DomicilioTallerTmp)

        s.ReiniciaValoresTMPContrario()
        ' Resetting the opposing party reloads only its fields, so the workshop address still
        ' shows the cached "CALLE B".
        Assert.Equal({"600", "CALLE C", "CALLE B"}, {s.TelefonoContrario1Tmp, s.DomicilioContrarioTmp, s.DomicilioTallerTmp})
        s.ReiniciaValoresTMPTaller()
        Assert.Equal({"700", "CALLE D"}, {s.TelefonoTallerTmp, s.DomicilioTallerTmp})
    End Sub

    <Fact>
    Public Sub LaPoblacionDelContrarioYDelTallerSeDeducenDeSuCodigoPostal()
        ' Unique codes keep this province, municipality and both postal codes from clashing with
        ' rows left by earlier runs.
        Dim cp = Unico(), cpTaller = Unico(), mun = "M" & Unico(), prov = "P" & Unico()
        Using bd As New gestionseltefenEntities()
            Dim p = provincias.Createprovincias(prov)
            p.Nombre = "PROVINCIA " & prov
            Dim m = municipios.Createmunicipios(mun)
            m.Nombre = "PUEBLO " & mun
            bd.provincias.AddObject(p)
            ' The province is saved in its own step before the municipality that refers to it
            ' through CodigoProvincia.
            bd.SaveChanges()
            m.CodigoProvincia = prov
            bd.municipios.AddObject(m)
            bd.SaveChanges()
            ' Both postal codes point to the same municipality, so the two parties must resolve to
            ' identical town and province.
            bd.codigospostales.AddObject(codigospostales.Createcodigospostales(0, cp, mun))
            bd.codigospostales.AddObject(codigospostales.Createcodigospostales(0, cpTaller, mun))
            bd.SaveChanges()
        End Using
        Dim id = GuardaSiniestro(NuevaEntidad("12345678Z", "CALLE A", cp), NuevaEntidad("B12345678", "CALLE B", cpTaller))
        Using bd As New gestionseltefenEntities()
            Dim s = bd.siniestros.First(Function(x) x.idSiniestro = id)
            ' The town code, town name and province name are derived on load by following postal
            ' code to municipality to province.
            Assert.Equal({mun, "PUEBLO " & mun, "PROVINCIA " & prov}, {s.CodigoPoblacionContrarioTmp, s.PoblacionContrarioTmp, s.ProvinciaContrarioTmp})
            Assert.Equal({mun, "PUEBLO " & mun, "PROVINCIA " & prov}, {s.CodigoPoblacionTallerTmp, s.PoblacionTallerTmp, s.ProvinciaTallerTmp})
            ' Nothing is edited here, yet GuardarCambios is expected to write the derived
            ' municipality code into each main address.
            bd.GuardarCambios()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim s = bd.siniestros.First(Function(x) x.idSiniestro = id)
            Assert.Equal(mun, s.entidades.DireccionPrincipal.CodigoMunicipio)
            Assert.Equal(mun, s.entidades1.DireccionPrincipal.CodigoMunicipio)
        End Using
    End Sub

    ' Usuarios de las gestiones de siniestro
    <Fact>
    Public Sub SellaUsuarioYFechaEnLasGestionesDeSiniestroAlGuardar()
        ' dsc.idUsuario is shared static state, so its value is kept for the Finally block.
        Dim anterior = tsl5.Utilidades.dsc.idUsuario
        Dim idSiniestro = GuardaSiniestro(Nothing, Nothing), id As Integer
        ' Two real users are saved so that their generated ids can act as creator and modifier.
        Dim u1 = usuarios.Createusuarios(0), u2 = usuarios.Createusuarios(0)
        Using bd As New gestionseltefenEntities()
            bd.usuarios.AddObject(u1)
            bd.usuarios.AddObject(u2)
            bd.SaveChanges()
        End Using
        Try
            gestionseltefenEntities.dsc.idUsuario = u1.idUsuario
            ' A context from NuevoContextoCE stamps claim actions on save. The next test shows
            ' that NuevoContextoCN does not.
            Using bd = gestionseltefenEntities.NuevoContextoCE()
                ' The database clock is used for the time window, so a difference between the test
                ' machine and the server cannot fail the range check.
                Dim ahora = bd.ExecuteStoreQuery(Of Date)("SELECT NOW()").First
                Dim g = gestionessiniestros.Creategestionessiniestros(0, idSiniestro)
                g.GestionesRealizadas = "LLAMADA"
                bd.gestionessiniestros.AddObject(g)
                bd.GuardarCambios()
                id = g.idGestionSiniestro
                ' On insert, the current user becomes both creator and modifier, and
                ' FechaModificacion must fall within one minute after the query time.
                Assert.Equal({u1.idUsuario, u1.idUsuario}, {g.idUsuarioCreador, g.idUsuarioModificador})
                Assert.InRange(g.FechaModificacion.Value, ahora, ahora.AddMinutes(1))
            End Using
            ' Switching the user before an edit should change only the modifier. The creator is
            ' kept, as the reread below confirms.
            tsl5.Utilidades.dsc.idUsuario = u2.idUsuario
            Using bd = gestionseltefenEntities.NuevoContextoCE()
                bd.gestionessiniestros.First(Function(x) x.idGestionSiniestro = id).GestionesRealizadas = "LLAMADA Y CARTA"
                bd.GuardarCambios()
            End Using
            ' A plain context is used to reread, so the values checked are those stored, not those
            ' left in memory.
            Using bd As New gestionseltefenEntities()
                Dim g = bd.gestionessiniestros.First(Function(x) x.idGestionSiniestro = id)
                Assert.Equal({u1.idUsuario, u2.idUsuario}, {g.idUsuarioCreador, g.idUsuarioModificador})
            End Using
        Finally
            tsl5.Utilidades.dsc.idUsuario = anterior
        End Try
    End Sub

    <Fact>
    Public Sub SinUsuarioOSinEventosNoSeSellanLasGestiones()
        Dim anterior = tsl5.Utilidades.dsc.idUsuario
        Dim idSiniestro = GuardaSiniestro(Nothing, Nothing)
        Try
            ' A user id of 0 turns stamping off: both creator and date stay Nothing.
            tsl5.Utilidades.dsc.idUsuario = 0
            Using bd = gestionseltefenEntities.NuevoContextoCE()
                Dim g = gestionessiniestros.Creategestionessiniestros(0, idSiniestro)
                bd.gestionessiniestros.AddObject(g)
                bd.GuardarCambios()
                Assert.Equal({Nothing, Nothing}, {g.idUsuarioCreador, g.FechaModificacion})
            End Using
            ' Even with a nonzero user id, a NuevoContextoCN context leaves the row unstamped.
            tsl5.Utilidades.dsc.idUsuario = 73
            Using bd = gestionseltefenEntities.NuevoContextoCN()
                Dim g = gestionessiniestros.Creategestionessiniestros(0, idSiniestro)
                bd.gestionessiniestros.AddObject(g)
                bd.GuardarCambios()
                Assert.Equal({Nothing, Nothing}, {g.idUsuarioCreador, g.FechaModificacion})
            End Using
        Finally
            tsl5.Utilidades.dsc.idUsuario = anterior
        End Try
    End Sub

    ' Códigos EIAC V6 de los siniestros
    <Fact>
    Public Sub GuardaUnSiniestroEIACConSusCodigosTraducidosYLeeSusDescripciones()
        Dim ref = Unico(), id As Integer
        Using bd As New gestionseltefenEntities()
            ' NO_CULPABLE translates to position 2, which is later described as "RECLAMACIÓN". The
            ' unique reference keeps this claim's numbers apart between runs.
            Dim s = siniestros_eiac.Createsiniestros_eiac(0, "P" & ref, ref, Today, Today, siniestros_eiac.ObtienePosicionSiniestroV6(claves_posicionsiniestro.NO_CULPABLE), "CHOQUE", 1, 0)
            s.polizassg = NuevaPoliza()
            s.companias = s.polizassg.companias
            ' REAPERTURA translates to 4, and the expedient's description reads back as
            ' "REAPERTURA".
            s.expedientessiniestros_eiac.Add(expedientessiniestros_eiac.Createexpedientessiniestros_eiac(0, "E" & ref, expedientessiniestros_eiac.ObtieneEstadoExpedienteV6(claves_estadoexpediente.REAPERTURA), 0, 1))
            Dim a = accionessiniestros_eiac.Createaccionessiniestros_eiac(0)
            ' Sentencia becomes 2, described as "JUDICIAL", and EnCursoDeEjecucionIniciada becomes
            ' 2 for the action's state.
            a.AccionSiniestro = accionessiniestros_eiac.ObtieneAccionSiniestroV6(claves_accionsiniestro.Sentencia)
            a.SituacionAccion = accionessiniestros_eiac.ObtieneSituacionAccionV6(claves_situacionaccion.EnCursoDeEjecucionIniciada)
            s.accionessiniestros_eiac.Add(a)
            Dim e = estadossiniestros_eiac.Createestadossiniestros_eiac(0, 0, 1)
            e.SituacionSiniestro = estadossiniestros_eiac.ObtieneSituacionSiniestroV6(claves_situacionsiniestro.ReAbierto)
            s.estadossiniestros_eiac.Add(e)
            ' The enum member is stored as its number, 12, whose description is "VARIOS SINIESTROS
            ' POSIBLES".
            s.SituacionSeltefen = siniestros_eiac.SituacionSeltefenENUM.VARIOS_SINIESTROS_POSIBLES
            bd.siniestros_eiac.AddObject(s)
            bd.SaveChanges()
            id = s.idSiniestroEIAC

            ' The lookup needs the TIPP group's rows to exist in the database. A bank payment form
            ' should resolve to the id of TIPP.BA.
            Dim tiposPago = bd.enumeraciones.Where(Function(x) x.gruposenumeraciones.Grupo = "TIPP").ToList
            Dim banco = New tipo_formapago With {.ClaseFormaPago = claves_formapago.BANCO}
            Assert.Equal(tiposPago.First(Function(x) x.Codigo = "TIPP.BA").idEnumeracion, siniestros_eiac.ObtenerTipoPagoV6(banco, tiposPago))
        End Using
        Using bd As New gestionseltefenEntities()
            Dim s = bd.siniestros_eiac.First(Function(x) x.idSiniestroEIAC = id)
            Assert.Equal({"RECLAMACIÓN", "VARIOS SINIESTROS POSIBLES", "REAPERTURA", "JUDICIAL", "EN CURSO DE EJECUCIÓN INICIADA", "REABIERTO"},
                         {s.DescripcionPosicionSiniestro, s.DescripcionSituacionSeltefen, s.expedientessiniestros_eiac.Single.DescripcionEstadoExpediente,
                          s.accionessiniestros_eiac.Single.DescripcionAccionSiniestro, s.accionessiniestros_eiac.Single.DescripcionSituacionAccionSiniestro,
                          s.estadossiniestros_eiac.Single.DescripcionSituacionSiniestro})
        End Using
    End Sub

    <Fact>
    Public Sub CadaCodigoEIACV6SeTraduceASuCodigoYUnoDesconocidoA99()
        ' Each defined member maps to its code in order. A value cast from 77, which no member
        ' defines, falls back to 99.
        Assert.Equal({1, 2, 3, 4, 5, 99}, {claves_estadoexpediente.DECLARADO, claves_estadoexpediente.LIQUIDADO, claves_estadoexpediente.PENDIENTE, claves_estadoexpediente.REAPERTURA, claves_estadoexpediente.TERMINADO, CType(77, claves_estadoexpediente)}.Select(Function(c) expedientessiniestros_eiac.ObtieneEstadoExpedienteV6(c)))
        ' The action and action-state translations return nullable values, hence Value. The
        ' expedient, claim-state and position translations are compared directly.
        Assert.Equal({1, 2, 3, 4, 99}, {claves_accionsiniestro.DocumentacionInformacion, claves_accionsiniestro.Sentencia, claves_accionsiniestro.Peritacion, claves_accionsiniestro.Reparacion, CType(77, claves_accionsiniestro)}.Select(Function(c) accionessiniestros_eiac.ObtieneAccionSiniestroV6(c).Value))
        Assert.Equal({1, 2, 3, 99}, {claves_situacionaccion.PendienteDeInicio, claves_situacionaccion.EnCursoDeEjecucionIniciada, claves_situacionaccion.Finalizada, CType(77, claves_situacionaccion)}.Select(Function(c) accionessiniestros_eiac.ObtieneSituacionAccionV6(c).Value))
        Assert.Equal({1, 2, 3, 4, 99}, {claves_situacionsiniestro.Abierto, claves_situacionsiniestro.Cerrado, claves_situacionsiniestro.ReAbierto, claves_situacionsiniestro.Rechazado, CType(77, claves_situacionsiniestro)}.Select(Function(c) estadossiniestros_eiac.ObtieneSituacionSiniestroV6(c)))
        Assert.Equal({1, 2, 3, 4, 99}, {claves_posicionsiniestro.CULPA, claves_posicionsiniestro.NO_CULPABLE, claves_posicionsiniestro.INDETERMINADA, claves_posicionsiniestro.NO_APLICA, CType(77, claves_posicionsiniestro)}.Select(Function(c) siniestros_eiac.ObtienePosicionSiniestroV6(c)))
    End Sub

    <Fact>
    Public Sub CadaCodigoGuardadoTieneSuDescripcionYUnoSinNombreSeMuestraEnCifras()
        ' Each helper builds an unsaved row with only one code set and returns the matching
        ' description property.
        Dim Expediente = Function(v As Integer) expedientessiniestros_eiac.Createexpedientessiniestros_eiac(0, "E", v, 0, 1).DescripcionEstadoExpediente
        Dim Accion = Function(v As Integer?) New accionessiniestros_eiac With {.AccionSiniestro = v}.DescripcionAccionSiniestro
        Dim SituacionAccion = Function(v As Integer?) New accionessiniestros_eiac With {.SituacionAccion = v}.DescripcionSituacionAccionSiniestro
        Dim Situacion = Function(v As Integer?) New estadossiniestros_eiac With {.SituacionSiniestro = v}.DescripcionSituacionSiniestro
        Dim Posicion = Function(v As Integer) New siniestros_eiac With {.PosicionSiniestro = v}.DescripcionPosicionSiniestro
        Dim Seltefen = Function(v As Integer?) New siniestros_eiac With {.SituacionSeltefen = v}.DescripcionSituacionSeltefen
        ' 99 reads as "DESCONOCIDA", and a code without a name, such as 7, is shown as its digits.
        Assert.Equal({"DECLARADO", "LIQUIDADO", "PENDIENTE", "REAPERTURA", "TERMINADO", "DESCONOCIDA", "7"}, {1, 2, 3, 4, 5, 99, 7}.Select(Expediente))
        ' A missing nullable code reads as an empty string. Only the Integer? helpers can pass
        ' Nothing.
        Assert.Equal({"DOCUMENTACIÓN O INFORMACIÓN", "JUDICIAL", "PERITACIÓN", "REPARACIÓN", "INDEMNIZACIÓN", "DESCONOCIDA", "7", ""}, New Integer?() {1, 2, 3, 4, 5, 99, 7, Nothing}.Select(Accion))
        Assert.Equal({"PENDIENTE DE INICIO", "EN CURSO DE EJECUCIÓN INICIADA", "FINALIZADA", "DESCONOCIDA", "7", ""}, New Integer?() {1, 2, 3, 99, 7, Nothing}.Select(SituacionAccion))
        Assert.Equal({"ABIERTO", "CERRADO", "REABIERTO", "RECHAZADO", "DESCONOCIDA", "7", ""}, New Integer?() {1, 2, 3, 4, 99, 7, Nothing}.Select(Situacion))
        Assert.Equal({"CULPA", "RECLAMACIÓN", "INDETERMINADO", "NO APLICA", "DESCONOCIDA", "7"}, {1, 2, 3, 4, 99, 7}.Select(Posicion))
        ' The Seltefen states use the codes 1, 2, 10, 11, 12, 100 and 200 rather than a continuous
        ' range.
        Assert.Equal({"NUEVO", "MODIFICADO", "POLIZA NO ENCONTRADA", "SINIESTRO NO ENCONTRADO", "VARIOS SINIESTROS POSIBLES", "VISUALIZADO", "DESCARTADO", "7", ""}, New Integer?() {1, 2, 10, 11, 12, 100, 200, 7, Nothing}.Select(Seltefen))
    End Sub

    <Fact>
    Public Sub ElTipoDePagoEIACSeBuscaEnLosTiposDePagoYSinFormaEsCorreduria()
        Dim tiposPago As List(Of enumeraciones)
        Using bd As New gestionseltefenEntities()
            ' The list is loaded and the context closed, so ObtenerTipoPagoV6 works only on this
            ' in-memory list.
            tiposPago = bd.enumeraciones.Where(Function(x) x.gruposenumeraciones.Grupo = "TIPP").ToList
        End Using
        ' The id is boxed so that Assert.Equal compares it as an object with whatever
        ' ObtenerTipoPagoV6 returns.
        Dim Id = Function(Codigo As String) CObj(tiposPago.First(Function(x) x.Codigo = Codigo).idEnumeracion)
        Assert.Equal(Id("TIPP.CIA"), siniestros_eiac.ObtenerTipoPagoV6(New tipo_formapago With {.ClaseFormaPago = claves_formapago.TALON_CIA}, tiposPago))
        ' An undefined payment form and a missing one both fall back to TIPP.CO.
        Assert.Equal(Id("TIPP.CO"), siniestros_eiac.ObtenerTipoPagoV6(New tipo_formapago With {.ClaseFormaPago = CType(77, claves_formapago)}, tiposPago))
        Assert.Equal(Id("TIPP.CO"), siniestros_eiac.ObtenerTipoPagoV6(Nothing, tiposPago))
        ' If TIPP.CO is missing from the list, the lookup throws InvalidOperationException rather
        ' than returning a default.
        Assert.Throws(Of InvalidOperationException)(Function() siniestros_eiac.ObtenerTipoPagoV6(Nothing, tiposPago.Where(Function(x) x.Codigo <> "TIPP.CO").ToList))
    End Sub

    ' Seguimiento de las gestiones y vistas de siniestros
    <Fact>
    Public Sub SigueLasGestionesDeUnSiniestroPendientesDeRevision()
        ' The accident date of 5 March 2024 is what later produces the view's AñoMes "2024-03".
        Dim id = GuardaSiniestro(Nothing, Nothing, #3/5/2024#)
        Using bd As New gestionseltefenEntities()
            ' The unique code lets this destination enumeration be added on every run.
            Dim destinatario = enumeraciones.Createenumeraciones(0, "DEST." & Unico(), 0)
            destinatario.Descripcion = "PERITO"
            destinatario.gruposenumeraciones = gruposenumeraciones.Creategruposenumeraciones(0, "DESTINATARIOS", False)
            Dim tipo = tiposgestionsiniestros.Createtiposgestionsiniestros(0, False)
            tipo.Codigo = "C1"
            tipo.Descripcion = "CARTA"
            tipo.enumeraciones1 = destinatario
            ' Three actions are created: a reminder from yesterday, one for tomorrow and one with
            ' no reminder.
            For Each Recordatorio In New Date?() {Now.AddDays(-1), Now.AddDays(1), Nothing}
                Dim g = gestionessiniestros.Creategestionessiniestros(0, id)
                g.FechaRecordatorio = Recordatorio
                g.tiposgestionsiniestros = tipo
                bd.gestionessiniestros.AddObject(g)
            Next
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            ' Ordering by id restores insertion order, so the flags follow the reminder list.
            Dim gs = bd.gestionessiniestros.Where(Function(x) x.idSiniestro = id).OrderBy(Function(x) x.idGestionSiniestro).ToList
            ' Only the reminder already in the past is pending review. A future reminder or no
            ' reminder is not.
            Assert.Equal({True, False, False}, gs.Select(Function(g) g.PendienteRevision))
            ' The description joins Descripcion, " *", Codigo, " * " and the destination in
            ' parentheses when a destination is set.
            Assert.Equal("CARTA *C1 * (DESTINATARIO: PERITO)", gs(0).tiposgestionsiniestros.DescripcionDetallada)
            Dim v = bd.vf_siniestrosextendidos.Single(Function(x) x.idSiniestro = id)
            ' The view reports counts as Long, so the expected values need the L suffix.
            Assert.Equal(3L, v.NumeroGestionesNN)
            ' Abierto is true here because the claim has no FechaCierre.
            Assert.True(v.Abierto)
            Assert.Equal("2024-03", v.AñoMes)
        End Using
    End Sub

    <Fact>
    Public Sub UnSiniestroCerradoSinGestionesNiFechaDeAccidente()
        Dim id = GuardaSiniestro(Nothing, Nothing)
        Using bd As New gestionseltefenEntities()
            ' Setting FechaCierre is what makes the view report the claim as closed.
            bd.siniestros.First(Function(x) x.idSiniestro = id).FechaCierre = Today
            bd.SaveChanges()
            Dim v = bd.vf_siniestrosextendidos.Single(Function(x) x.idSiniestro = id)
            Assert.Equal({0L, 0L}, {v.NumeroGestiones, v.NumeroGestionesNN})
            Assert.False(v.Abierto)
            ' Without an accident date, AñoMes is empty rather than Nothing.
            Assert.Equal("", v.AñoMes)
        End Using
        ' A view row built in memory reports NumeroGestionesNN as 1 even though its other
        ' arguments are 0.
        Assert.Equal(1L, vf_siniestrosextendidos.Createvf_siniestrosextendidos(0, 0, False).NumeroGestionesNN)
    End Sub

    <Fact>
    Public Sub LeeLasVistasDeEstadisticasYDeSiniestrosEIACConSuPolizaYCompania()
        ' The unique suffix n is added to company, branch, tomador and address names, so the view
        ' rows can be matched exactly.
        Dim n = Unico(), id As Integer, idEIAC As Integer
        Using bd As New gestionseltefenEntities()
            Dim s = siniestros.Createsiniestros(0, 0, False)
            s.polizassg = NuevaPoliza(n)
            s.enumeraciones = enumeraciones.Createenumeraciones(0, "CUL." & n, 0)
            s.enumeraciones.Descripcion = "CULPA DEL CONTRARIO"
            s.enumeraciones.gruposenumeraciones = gruposenumeraciones.Creategruposenumeraciones(0, "CULPABILIDAD", False)
            ' One action is attached, which the statistics view must count as NumeroGestiones 1.
            s.gestionessiniestros.Add(gestionessiniestros.Creategestionessiniestros(0, 0))
            Dim se = siniestros_eiac.Createsiniestros_eiac(0, "P" & n, n, Today, Today, 1, "CHOQUE", 1, 0)
            ' The EIAC claim shares the ordinary claim's policy and company objects and has its
            ' own address row.
            se.siniestros = s
            se.polizassg = s.polizassg
            se.companias = s.polizassg.companias
            se.direcciones = direcciones.Createdirecciones(0)
            se.direcciones.Direccion = "CRUCE " & n
            bd.siniestros_eiac.AddObject(se)
            bd.SaveChanges()
            id = s.idSiniestro
            idEIAC = se.idSiniestroEIAC
        End Using
        Using bd As New gestionseltefenEntities()
            Dim e = bd.vf_siniestros_estadisticas.Single(Function(x) x.idSiniestro = id)
            ' The statistics view joins the culpability description, company, branch and tomador
            ' through the policy.
            Assert.Equal({"CULPA DEL CONTRARIO", "CIA " & n, "RAMO " & n, "TOMADOR " & n}, {e.Culpa, e.Compania, e.Ramo, e.Tomador})
            Assert.Equal(1L, e.NumeroGestiones)
            Dim se = bd.vf_siniestros_eiac_extendidos.Single(Function(x) x.idSiniestroEIAC = idEIAC)
            Assert.Equal({"CIA " & n, "TOMADOR " & n, "CRUCE " & n}, {se.Compania, se.Tomador, se.Direccion})
            ' The EIAC view takes FechaEfecto from the policy, which NuevaPoliza fixed at 1
            ' January 2024.
            Assert.Equal(#1/1/2024#, se.FechaEfecto.Value)
        End Using
    End Sub

    <Fact>
    Public Sub UnTipoDeGestionSinDestinatarioSeDescribeConCodigo()
        Dim tipo = tiposgestionsiniestros.Createtiposgestionsiniestros(0, False)
        tipo.Codigo = "C2"
        tipo.Descripcion = "LLAMADA"
        ' With no destination, the parenthesised part is left out but the trailing space after "*"
        ' is kept.
        Assert.Equal("LLAMADA *C2 * ", tipo.DescripcionDetallada)
    End Sub

End Class
