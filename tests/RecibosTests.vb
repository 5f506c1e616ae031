' Integration tests for receipt (recibo) queries against a live database. Each test builds its own
' rows through the helpers at the top, then reads them back through the context's search
' functions, the extended receipt view, members of the receipt entity, list-row builders, export
' data, mail generation and the amortization view. NuevaPoliza creates a full chain of company,
' line, agent, subagent, policy, address and policyholder. NuevoRecibo hangs receipts off that
' policy, and Liquida and NuevoAsiento attach settlements and accounting entries to them. A value
' from Unico() suffixes names and codes so searches by those texts reach only the current test's
' rows. Assertions select by created ids or unique texts rather than counting whole tables.
Imports Xunit

Public Class RecibosTests

    ' Póliza "P<u>" de "CIA <u>" y "RAMO <u>", matrícula "M<u>", del subagente "SUBAGENTE <u>" (1734) de "AGENTE <u>",
    ' con el tomador "TOMADOR <u>" (CIF "B<u>", con la cuenta contable y el código postal dados).
    Private Shared Function NuevaPoliza(u As String, Optional CuentaContable As String = Nothing, Optional CodigoPostal As String = Nothing) As Integer
        ' Each call creates its own company, line, agent and subagent, so policies from different
        ' calls share none of them. The company's PlazoRetornoComision of 30 matches the day count
        ' that the remittance-days test expects when no line exception exists.
        Dim idCompania = Inserta("INSERT INTO companias (Nombre, FormaLiquidacion, LimiteRemesa, PlazoRetornoComision) VALUES ({0}, 0, 0, 30)", "CIA " & u)
        Dim idRamo = Inserta("INSERT INTO ramos (Codigo, Descripcion) VALUES ({0}, {1})", "R" & u, "RAMO " & u)
        Dim idAgente = Inserta("INSERT INTO agentes (Codigo, Nombre) VALUES ({0}, {1})", "A" & u, "AGENTE " & u)
        Dim idSubagente = Inserta("INSERT INTO subagentes (idAgente, Codigo, Nombre) VALUES ({0}, '1734', {1})", idAgente, "SUBAGENTE " & u)
        Dim idPoliza = Inserta("INSERT INTO polizassg (NumeroPoliza, NumeroSuplemento, FechaEfecto, FechaVencimiento, idCompania, idRamo, idAgente, idSubagente, RechazoSuplemento, Matricula, BienesAsegurados) VALUES ({0}, 0, '2030-12-31', '2031-12-31', {1}, {2}, {3}, {4}, 0, {5}, 'TURISMO')", "P" & u, idCompania, idRamo, idAgente, idSubagente, "M" & u)
        ' CodigoPostal here, and CuentaContable below, stay NULL when the optional arguments are
        ' omitted. The province and account-length tests pass them explicitly.
        Dim idDireccion = Inserta("INSERT INTO direcciones (Direccion, CodigoPostal) VALUES ('CALLE', {0})", CodigoPostal)
        Dim idEntidad = Inserta("INSERT INTO entidades (RazonSocial, CIF, CuentaContable, idDireccionPrincipal, VIP, EsClienteSG, EsTaller, EsContrarioSiniestro, EsClienteSA, EsProveedor) VALUES ({0}, {1}, {2}, {3}, 0, 1, 0, 0, 0, 0)", "TOMADOR " & u, "B" & u, CuentaContable, idDireccion)
        ' Links the entity as policyholder only. The two phones and the e-mail written here are
        ' the ones the listing tests read back.
        Inserta("INSERT INTO entidadespolizas (idPoliza, idEntidad, EsTomador, EsConductorHabitual, EsConductorOcasional, EsPagador, EsPropietario, Telefono1, Telefono2, Email) VALUES ({0}, {1}, 1, 0, 0, 0, 0, '612345678', '961234567', 'tomador@localhost')", idPoliza, idEntidad)
        Return idPoliza
    End Function

    ' Recibo de cartera de la póliza y su subagente, de un año desde FechaEfecto, con 121,50 de total y 20,25 de comisión;
    ' las Columnas ("idTipoPago, IBAN") toman los Valores.
    Private Shared Function NuevoRecibo(idPoliza As Integer, Numero As String, FechaEfecto As Date, Columnas As String, ParamArray Valores As Object()) As Integer
        ' Placeholders {0} to {4} are taken by the fixed values passed below, so extra values
        ' start at {5}. With Columnas "idTipoPago, IBAN" and two Valores, Marcas is ", {5}, {6}".
        ' Columnas must name exactly as many columns as Valores holds, in the same order.
        Dim Marcas = String.Concat(Enumerable.Range(5, Valores.Length).Select(Function(i) ", {" & i & "}"))
        ' INSERT … SELECT copies agent and subagent from the policy's subagent row, so nothing is
        ' inserted unless the policy exists with a subagent. Every receipt is of type TRC.CX, runs
        ' one year, and has a total of 121.5 with 20.25 commission. Many later assertions rely on
        ' these amounts.
        Return Inserta("INSERT INTO recibos (idPoliza, NumeroRecibo, idTipo, FechaEfecto, FechaVencimiento, TotalRecibo, TotalComision, idAgente, idSubagente" & If(Columnas = "", "", ", " & Columnas) &
                       ") SELECT {0}, {1}, {2}, {3}, {4}, 121.5, 20.25, s.idAgente, s.idSubagente" & Marcas & " FROM polizassg p JOIN subagentes s ON s.idSubagente = p.idSubagente WHERE p.idPoliza = {0}",
                       New Object() {idPoliza, Numero, IdEnumeracion("TRC.CX"), FechaEfecto, FechaEfecto.AddYears(1)}.Concat(Valores).ToArray())
    End Function

    Private Shared Function NuevoAsiento(Fecha As Date) As Integer
        ' Each call makes a fresh company and 2030 fiscal year, so entries never share them. Tests
        ' use only the returned entry id and the entry's date.
        Dim idEmpresa = Inserta("INSERT INTO empresascontables (RazonSocial) VALUES ('EMPRESA')")
        Dim idEjercicio = Inserta("INSERT INTO ejercicioscontables (FechaInicio, FechaFin, FechaApertura, idEmpresa, Descripcion) VALUES ('2030-01-01', '2030-12-31', '2030-01-01', {0}, '2030')", idEmpresa)
        Return Inserta("INSERT INTO asientos (Fecha, idEjercicio, Tipo) VALUES ({0}, {1}, 0)", Fecha, idEjercicio)
    End Function

    ' Liquidación de agente (TIPLIQAG.*) o de compañía del tipo dado que incluye el recibo.
    Private Shared Sub Liquida(idRecibo As Integer, Tipo As String, Fecha As Date, Optional idAsiento As Integer? = Nothing, Optional idPago As Integer? = Nothing)
        ' The prefix chooses the table pair: agent settlements and their link table, or company
        ' settlements and theirs. idPago is stored only for company settlements, while idAsiento
        ' goes to either kind.
        If Tipo.StartsWith("TIPLIQAG.") Then
            ' All amounts are zero. Only date, type, entry and the link to the receipt matter to
            ' the assertions.
            Dim idLiquidacion = Inserta("INSERT INTO liquidacionesagentes (Fecha, idTipoLiquidacion, BrutoComisiones, BaseImponible, IVA, IRPF, Importe, idAsiento) VALUES ({0}, {1}, 0, 0, 0, 0, 0, {2})", Fecha, IdEnumeracion(Tipo), idAsiento)
            Inserta("INSERT INTO liquidacionesagenterecibos (idLiquidacionesAgente, idRecibo) VALUES ({0}, {1})", idLiquidacion, idRecibo)
        Else
            Dim idLiquidacion = Inserta("INSERT INTO liquidacionescompanias (Fecha, idTipoLiquidacion, Importe, idAsiento, idPagoLiquidacionCia) VALUES ({0}, {1}, 0, {2}, {3})", Fecha, IdEnumeracion(Tipo), idAsiento, idPago)
            Inserta("INSERT INTO liquidacionescompaniasrecibos (idLiquidacionCia, idRecibo) VALUES ({0}, {1})", idLiquidacion, idRecibo)
        End If
    End Sub

    Private Shared Function Extendido(bd As gestionseltefenEntities, idRecibo As Integer) As vf_recibosextendidos
        ' Single throws when the view has zero rows or several rows for the id, so a missing or
        ' duplicated receipt fails the test.
        Return bd.vf_recibosextendidos.Single(Function(x) x.idRecibo = idRecibo)
    End Function

#Region "Búsqueda de recibos"

    <Fact>
    Public Sub BuscarRecibosPorCodigoConBarraTraeAgenteCompaniaYLiquidaciones()
        Dim u = Unico()
        ' The code ends in "/01", so the search text u & "/" reaches the receipt by its code
        ' prefix.
        Dim id = NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "CodigoRecibo", u & "/01")
        ' There is one settlement of each kind, each with a distinct date. This proves which
        ' settlement feeds which column: agent, company settlement or company return.
        Liquida(id, "TIPLIQAG.LIQUIDACION", #3/1/2030#)
        Liquida(id, "TIPLIQ.LIQUIDACION", #2/15/2030#)
        Liquida(id, "TIPLIQ.DEVUELTO", #4/1/2030#)
        Using bd As New gestionseltefenEntities()
            Dim fila = bd.Obtiene_ve_recibosNuevo(False, Nothing, Nothing, u & "/").Single()
            Assert.Equal(u & "/01", fila.CodigoRecibo)
            Assert.Equal("AGENTE " & u, fila.Agente)
            Assert.Equal("CIA " & u, fila.Compania)
            Assert.Equal(CType(#3/1/2030#, Date?), fila.FechaLiquidacionAgente)
            Assert.Equal(CType(#2/15/2030#, Date?), fila.FechaLiquidacionCia)
            Assert.Equal(CType(#4/1/2030#, Date?), fila.FechaLiquidacionDevueltoCia)
        End Using
    End Sub

    <Fact>
    Public Sub LaCoincidenciaRapidaPorNumeroDeReciboIgnoraBajasYFechas()
        Dim u = Unico()
        ' The receipt has a 2020 effect date and a FechaBaja, both of which the general search
        ' filters out.
        NuevoRecibo(NuevaPoliza(u), "N" & u, #1/1/2020#, "FechaBaja", #3/2/2020#)
        Using bd As New gestionseltefenEntities()
            ' Searching by the exact receipt number still returns it, even with IncluirBajas False
            ' and a 2030 range that excludes its effect date.
            Assert.Equal(#1/1/2020#, bd.Obtiene_ve_recibosNuevo(False, #1/1/2030#, #1/2/2030#, "N" & u).Single().FechaEfecto)
        End Using
    End Sub

    <Fact>
    Public Sub LaBusquedaGeneralFiltraBajasVencidosYFechasDeEfecto()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        ' Four receipts sit on one policy: current, dropped, one with effect 2020 (so it falls due
        ' in 2021), and one starting after the range.
        NuevoRecibo(idPoliza, "VIGENTE", #2/1/2030#, "")
        NuevoRecibo(idPoliza, "BAJA", #3/1/2030#, "FechaBaja", #3/2/2030#)
        NuevoRecibo(idPoliza, "VENCIDO", #1/1/2020#, "")
        NuevoRecibo(idPoliza, "POSTERIOR", #1/1/2031#, "")
        Using bd As New gestionseltefenEntities()
            ' Searches go by the policyholder name, which is not a receipt-number or code match,
            ' so the drop and date filters apply.
            Dim Recibos = Function(IncluirBajas As Boolean, Inicio As Date?, Fin As Date?) bd.Obtiene_ve_recibosNuevo(IncluirBajas, Inicio, Fin, "TOMADOR " & u).Select(Function(x) x.FechaEfecto).OrderBy(Function(x) x).ToList()
            ' The range is inclusive at both ends. The 3/1 dropped receipt appears once bajas are
            ' included, but without them only 2/1 remains.
            Assert.Equal({#2/1/2030#}, Recibos(False, #2/1/2030#, #3/1/2030#))
            Assert.Equal({#2/1/2030#, #3/1/2030#}, Recibos(True, #2/1/2030#, #3/1/2030#))
            ' With no dates and bajas excluded, the 2020 receipt is still left out, while the 2031
            ' one is kept.
            Assert.Equal({#2/1/2030#, #1/1/2031#}, Recibos(False, Nothing, Nothing))
            Assert.Equal({#1/1/2020#, #2/1/2030#, #3/1/2030#, #1/1/2031#}, Recibos(True, Nothing, Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub SinCoincidenciaRapidaBuscaPorCodigoEImporteYMultiplicaLasLiquidaciones()
        Dim u = Unico()
        ' The random amount lies above 100000 and ends in .37, making it unlikely to match another
        ' test's receipt total.
        Dim Importe = 100000 + New Random().Next(1, 899999) + 0.37
        Dim id = NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "CodigoRecibo", "K" & u)
        ' Inserta also runs plain updates here; its return value is ignored.
        Inserta("UPDATE recibos SET TotalRecibo = {0} WHERE idRecibo = {1}", Importe, id)
        Liquida(id, "TIPLIQ.LIQUIDACION", #3/1/2030#)
        Liquida(id, "TIPLIQ.LIQUIDACION", #4/1/2030#)
        Using bd As New gestionseltefenEntities()
            Dim PorCodigo = bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, "K" & u)
            ' Two company settlements produce two rows for the same receipt, one per settlement
            ' date.
            Assert.Equal({#3/1/2030#, #4/1/2030#}, PorCodigo.Select(Function(x) x.FechaLiquidacionCia.Value).OrderBy(Function(x) x))
            ' The amount is formatted with the invariant culture, e.g. 123456.37 with a dot.
            ' Distinct collapses the two settlement rows back to one code.
            Assert.Equal("K" & u, bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, Importe.ToString(Globalization.CultureInfo.InvariantCulture)).Select(Function(x) x.CodigoRecibo).Distinct.Single())
            ' A code found nowhere gives no rows, so the search doesn't fall back to returning
            ' everything.
            Assert.Empty(bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, "X" & u))
        End Using
    End Sub

    <Fact>
    Public Sub LasPalabrasDeLaBusquedaVanComoParametrosYCoincidenLiteralmente()
        Dim u = Unico()
        ' The code contains _, % and a backslash, characters with special meaning in SQL patterns
        ' and string literals.
        NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "CodigoRecibo", "K" & u & "_%\")
        Using bd As New gestionseltefenEntities()
            ' A quote and a backslash in the text must not break the query; it simply finds
            ' nothing.
            Assert.Empty(bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, "a\'b"))
            ' The trailing _ is compared literally, so it doesn't stand in for the next character
            ' of the policy number.
            Assert.Empty(bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, "P" & u.Substring(0, 9) & "_"))
            ' The same special characters do match when the stored code really contains them.
            Assert.Equal("K" & u & "_%\", bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, u & "_%\").Single().CodigoRecibo)
        End Using
    End Sub

#End Region

#Region "Pendientes de descobro"

    <Fact>
    Public Sub ReciboLiquidadoYDadoDeBajaPorDescobroEstaPendienteDeDescobro()
        Dim u = Unico()
        ' Values pair with the listed columns in order: FechaBaja 3/1, then cause CABA.DES.
        Dim id = NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "FechaBaja, idCausaBaja", #3/1/2030#, IdEnumeracion("CABA.DES"))
        ' Together with the CABA.DES drop, a company LIQUIDACION is the combination that makes the
        ' receipt pending.
        Liquida(id, "TIPLIQ.LIQUIDACION", #2/15/2030#)
        Using bd As New gestionseltefenEntities()
            ' The result holds other tests' receipts too, hence the filter by id.
            Assert.Equal("TOMADOR " & u, bd.ObtieneRecibosPendientesDescobro().Single(Function(x) x.idRecibo = id).Tomador)
        End Using
    End Sub

    <Fact>
    Public Sub NoEstanPendientesLosYaDescobradosLosDeOtraCausaNiLosNoLiquidados()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        Dim Descobrado = NuevoRecibo(idPoliza, "R1" & u, #2/1/2030#, "FechaBaja, idCausaBaja", #3/1/2030#, IdEnumeracion("CABA.DES"))
        Liquida(Descobrado, "TIPLIQ.LIQUIDACION", #2/15/2030#)
        ' Already has a DESCOBRO settlement, so it is no longer pending.
        Liquida(Descobrado, "TIPLIQ.DESCOBRO", #3/15/2030#)
        ' Dropped for a different cause (CABA.PGO), which does not qualify.
        Dim Impago = NuevoRecibo(idPoliza, "R2" & u, #2/1/2030#, "FechaBaja, idCausaBaja", #3/1/2030#, IdEnumeracion("CABA.PGO"))
        Liquida(Impago, "TIPLIQ.LIQUIDACION", #2/15/2030#)
        Dim SinLiquidar = NuevoRecibo(idPoliza, "R3" & u, #2/1/2030#, "FechaBaja, idCausaBaja", #3/1/2030#, IdEnumeracion("CABA.DES"))
        ' Has only a DEVUELTO settlement and no LIQUIDACION, so it does not count as settled.
        Liquida(SinLiquidar, "TIPLIQ.DEVUELTO", #2/15/2030#)
        Using bd As New gestionseltefenEntities()
            ' The check is by policy, so none of the three receipts may appear.
            Assert.DoesNotContain(bd.ObtieneRecibosPendientesDescobro(), Function(x) x.idPoliza = idPoliza)
        End Using
    End Sub

#End Region

#Region "Estado y tipo de pago del recibo extendido"

    <Fact>
    Public Sub ElEstadoDelReciboSegunRemesaTipoDePagoLiquidacionBajaYDevolucion()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        Dim idRemesa = Inserta("INSERT INTO remesas (Fecha) VALUES ('2030-02-10')")
        ' All receipts share the number "R"; only their ids tell them apart.
        Dim Pendiente = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.BA"))
        Dim Remesado = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago, idRemesa", IdEnumeracion("TIPP.BA"), idRemesa)
        ' Pay type TIPP.FAE outranks the remittance, so the expected state is company collection,
        ' not REMESADO.
        Dim Cia = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago, idRemesa", IdEnumeracion("TIPP.FAE"), idRemesa)
        Dim Liquidado = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.CIA"))
        ' An agent LIQUIDACION is enough for LIQUIDADO.
        Liquida(Liquidado, "TIPLIQAG.LIQUIDACION", #3/1/2030#)
        Dim Baja = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago, FechaBaja, idCausaBaja", IdEnumeracion("TIPP.CIA"), #3/1/2030#, IdEnumeracion("CABA.PGO"))
        ' A drop for supplement (CABA.SUPL) does not make the receipt BAJA; it stays REMESADO.
        Dim BajaSuplemento = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idRemesa, FechaBaja, idCausaBaja", idRemesa, #3/1/2030#, IdEnumeracion("CABA.SUPL"))
        ' A bank-return date on a dropped receipt makes DEVUELTO_BANCO win over BAJA.
        Dim Devuelto = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idRemesa, FechaBaja, idCausaBaja, FechaDevolucionBanco", idRemesa, #3/1/2030#, IdEnumeracion("CABA.PGO"), #2/20/2030#)
        Using bd As New gestionseltefenEntities()
            Assert.Equal(recibos.EstadoRecibo.PENDIENTE, Extendido(bd, Pendiente).Estado)
            Assert.Equal(recibos.EstadoRecibo.REMESADO, Extendido(bd, Remesado).Estado)
            Assert.Equal(recibos.EstadoRecibo.GESTION_COBRO_CIA, Extendido(bd, Cia).Estado)
            Assert.Equal(recibos.EstadoRecibo.LIQUIDADO, Extendido(bd, Liquidado).Estado)
            Assert.Equal(recibos.EstadoRecibo.BAJA, Extendido(bd, Baja).Estado)
            Assert.Equal(recibos.EstadoRecibo.REMESADO, Extendido(bd, BajaSuplemento).Estado)
            Assert.Equal(recibos.EstadoRecibo.DEVUELTO_BANCO, Extendido(bd, Devuelto).Estado)
            ' Besides the enum value, the view carries its readable label.
            Assert.Equal("DEVUELTO BANCO", Extendido(bd, Devuelto).EstadoRecibo)
        End Using
    End Sub

    <Fact>
    Public Sub ElTipoDePagoMuestraElIBANDeLosBancariosYMarcaLosSinTipoODesconocidos()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        ' Only bank-type receipts show the IBAN itself.
        Dim ConIBAN = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago, IBAN", IdEnumeracion("TIPP.BA"), "ES9121000418450200051332")
        Dim SinIBAN = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.BA"))
        Dim Correduria = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.CO"))
        Dim SinTipo = NuevoRecibo(idPoliza, "R", #2/1/2030#, "")
        ' An id from the drop-cause enumeration is used as pay type, which the view labels
        ' unknown.
        Dim Desconocido = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("CABA.PGO"))
        Using bd As New gestionseltefenEntities()
            ' The two columns agree except on bank receipts. There, IBANoTipoPago shows the IBAN
            ' or a missing-IBAN text, while TipoPago just says "Banco".
            Assert.Equal({"ES9121000418450200051332", "BANCARIO SIN IBAN ASIGNADO", "Correduría", "* NO ASIGNADO *", "* DESCONOCIDO *"},
                         {ConIBAN, SinIBAN, Correduria, SinTipo, Desconocido}.Select(Function(x) Extendido(bd, x).IBANoTipoPago))
            Assert.Equal({"Banco", "Banco", "Correduría", "* NO ASIGNADO *", "* DESCONOCIDO *"},
                         {ConIBAN, SinIBAN, Correduria, SinTipo, Desconocido}.Select(Function(x) Extendido(bd, x).TipoPago))
        End Using
    End Sub

    <Fact>
    Public Sub ElIBANSeCompruebaPorSusDigitosDeControlYRechazaElDeCeros()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        ' Expected results, in order: the spaced form is accepted, the one differing only in its
        ' last digit is rejected, the third is rejected, the GB one is accepted, and NULL is not
        ' correct.
        Dim Ibans = {"ES91 2100 0418 4502 0005 1332", "ES9121000418450200051333", "ES8200000000000000000000", "GB82WEST12345698765432", Nothing}
        Dim ids = Ibans.Select(Function(x) NuevoRecibo(idPoliza, "R", #2/1/2030#, "IBAN", x)).ToList()
        Using bd As New gestionseltefenEntities()
            Assert.Equal({True, False, False, True, False}, ids.Select(Function(x) Extendido(bd, x).IBANCorrecto))
        End Using
    End Sub

    <Fact>
    Public Sub LaCuentaContableDelTomadorSoloEsErroneaEnPagoElectronicoSinOchoCaracteres()
        ' The accounts differ only in length: seven characters versus eight.
        Dim Corta = NuevaPoliza(Unico(), "4300001")
        Dim Buena = NuevaPoliza(Unico(), "43000001")
        ' Only the electronic-payment receipt on the 7-character account is flagged. The same
        ' account with bank pay, or with no pay type, is not.
        Dim ids = {NuevoRecibo(Corta, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.PE")), NuevoRecibo(Buena, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.PE")),
                   NuevoRecibo(Corta, "R", #2/1/2030#, "idTipoPago", IdEnumeracion("TIPP.BA")), NuevoRecibo(Corta, "R", #2/1/2030#, "")}
        Using bd As New gestionseltefenEntities()
            Assert.Equal({True, False, False, False}, ids.Select(Function(x) Extendido(bd, x).CuentaContableTomadorErronea))
        End Using
    End Sub

    <Fact>
    Public Sub DatosDerivadosDelReciboExtendido()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u, CodigoPostal:="28001")
        ' Suplemento 2 shows up in both policy-number formats asserted below.
        Inserta("UPDATE polizassg SET NumeroSuplemento = 2 WHERE idPoliza = {0}", idPoliza)
        ' A separate agent with three subagents; both receipts are later moved onto it.
        Dim idAgente = Inserta("INSERT INTO agentes (Codigo, Nombre) VALUES ('000047002186', 'PRIMER AGENTE')")
        Dim idOficina = Inserta("INSERT INTO subagentes (idAgente, Codigo) VALUES ({0}, '1700')", idAgente)
        Dim idSubagente = Inserta("INSERT INTO subagentes (idAgente, Codigo) VALUES ({0}, '1734')", idAgente)
        Dim idOtro = Inserta("INSERT INTO subagentes (idAgente, Codigo) VALUES ({0}, '2534')", idAgente)
        ' Effect 61 days before today versus 60 for the other receipt, straddling the two-month
        ' age flag asserted at the end.
        Dim id = NuevoRecibo(idPoliza, "R", Today.AddDays(-61), "idTipoPago, PrimaNeta, BonificacionORecargo", IdEnumeracion("TIPP.BA"), 200.0, -20.0)
        Dim idOtroRecibo = NuevoRecibo(idPoliza, "R", Today.AddDays(-60), "")
        ' A single update gives both receipts the new agent, putting the first on subagent 1734
        ' and the second on 2534.
        Inserta("UPDATE recibos SET idAgente = {0}, idSubagente = IF(idRecibo = {1}, {2}, {3}) WHERE idRecibo IN ({1}, {4})", idAgente, id, idSubagente, idOtro, idOtroRecibo)
        Using bd As New gestionseltefenEntities()
            Dim r = Extendido(bd, id)
            ' The receipt on subagent 1734 maps to the agent's 1700 subagent, while the one on
            ' 2534 maps to itself.
            Assert.Equal(idOficina, r.idSubAgente_Especial)
            Assert.Equal(idOtro, Extendido(bd, idOtroRecibo).idSubAgente_Especial)
            Assert.Equal("P" & u & " (2)", r.NumeroPolizaSuplementoLargo)
            Assert.Equal("P" & u & "#2", r.NumeroPolizaSuplemento)
            Assert.Equal("CIA " & u & "/P" & u, r.CiaNumeroPoliza)
            ' 121.5 total minus 20.25 commission = 101.25.
            Assert.Equal(101.25, r.LiquidoCia)
            ' 200 net premium plus a −20 bonus = 180.
            Assert.Equal(180.0, r.PrimaNetaBonificada)
            Assert.Equal("Banco", r.Situacion_Web)
            ' Taken from postal code 28001, the first two characters.
            Assert.Equal("28", r.ProvinciaTomador)
            Assert.True(r.AntiguedadMayor2M)
            Assert.False(Extendido(bd, idOtroRecibo).AntiguedadMayor2M)
        End Using
    End Sub

#End Region

#Region "Comisiones"

    <Fact>
    Public Sub DesgloseDeComisionesDelRecibo()
        ' Values pair with the column list in order, e.g. PrimaNeta 500 and BonificacionORecargo
        ' −20.
        Dim id = NuevoRecibo(NuevaPoliza(Unico()), "R", #2/1/2030#,
                             "PrimaNeta, BonificacionORecargo, PorcentajeReciboPrimaNeta, ComisionReciboPrimaNeta, Sobrecomision, PorcentajeComisionPrevista, ComisionPrevista, RecargoExterno, SeltefenRecargoExterno, Consorcio, SeltefenComisionConsorcio, BaseComisionAgente, PorcentajeComisionAgente, ComisionAgente, SeltefenComisionTotal",
                             500.0, -20.0, 4.0, 19.2, 5.0, 4.0, 18.0, 250.0, 12.5, 8.0, 0.4, 19.2, 50.0, 9.6, 10.0)
        Using bd As New gestionseltefenEntities()
            Dim d = bd.recibos.Single(Function(x) x.idRecibo = id).ObtieneDatosComisiones()
            ' Five rows in a fixed order; the agent row's concept is the literal AGENTE, not the
            ' agent's name.
            Assert.Equal({"Prima Neta", "Recargos Externos", "Consorcio", "AGENTE", "SELTEFEN"}, d.Select(Function(x) x.Concepto))
            ' The net-premium base is 500 − 20 = 480. The SELTEFEN base is the receipt's 20.25
            ' total commission.
            Assert.Equal({480.0, 250.0, 8.0, 19.2, 20.25}, d.Select(Function(x) x.Base))
            ' Each percentage equals commission over base, rounded to two decimals: 12.5/250 = 5,
            ' 0.4/8 = 5, 9.6/19.2 = 50, and 10/20.25 ≈ 49.38.
            Assert.Equal({4.0, 5.0, 5.0, 50.0, 49.38}, d.Select(Function(x) x.Porcentaje))
            Assert.Equal({19.2, 12.5, 0.4, 9.6, 10.0}, d.Select(Function(x) x.ComisionBruta))
            Assert.Equal({20.25, 12.5, 0.4, 9.6, 15.0}, d.Select(Function(x) x.TotalComision))
            ' The 1.2 equals the 19.2 receipt commission minus the 18 forecast. The SELTEFEN −5 is
            ' bruta 10 minus total 15.
            Assert.Equal({1.2, 0, 0, 0, -5.0}, d.Select(Function(x) x.Diferencia))
        End Using
    End Sub

    <Fact>
    Public Sub SinImportesLosPorcentajesSonCeroYElDesgloseFalla()
        ' Recargo has base 0 with commission 3, consorcio 10 with no commission, and SELTEFEN 5 on
        ' the 20.25 total.
        Dim id = NuevoRecibo(NuevaPoliza(Unico()), "R", #2/1/2030#, "RecargoExterno, SeltefenRecargoExterno, Consorcio, SeltefenComisionConsorcio, SeltefenComisionTotal", 0.0, 3.0, 10.0, Nothing, 5.0)
        Using bd As New gestionseltefenEntities()
            Dim r = bd.recibos.Single(Function(x) x.idRecibo = id)
            ' A zero base and a missing commission both yield 0 rather than an error, and 5/20.25
            ' ≈ 24.69.
            Assert.Equal({0.0, 0.0, 24.69}, {r.PorcentajeComisionRecargoExterno, r.PorcentajeComisionConsorcio, r.PorcentajeComisionSeltefen})
            ' The breakdown must throw a plain Exception whose inner exception is an
            ' InvalidOperationException.
            Dim ex = Assert.Throws(Of Exception)(Sub() r.ObtieneDatosComisiones())
            Assert.IsType(Of InvalidOperationException)(ex.InnerException)
        End Using
    End Sub

#End Region

#Region "Liquidaciones, remesa y asientos del recibo"

    <Fact>
    Public Sub ElReciboDaLosAsientosDeSuLiquidacionLiquidacionDeAgenteYRemesa()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        Dim idAsientoPago = NuevoAsiento(#3/5/2030#)
        ' A company payment with its own entry dated 3/5. The company settlement reaches that
        ' entry only through this payment.
        Dim idPago = Inserta("INSERT INTO pagosliquidacionescias (FechaCreacion, idCia, ImporteLiquidaciones, ImporteRegularizacion, idAsiento) VALUES ('2030-03-04', (SELECT idCompania FROM polizassg WHERE idPoliza = {0}), 0, 0, {1})", idPoliza, idAsientoPago)
        Dim idAsientoAgente = NuevoAsiento(#3/10/2030#)
        Dim idAsientoRemesa = NuevoAsiento(#2/11/2030#)
        Dim idRemesa = Inserta("INSERT INTO remesas (Fecha, idAsiento) VALUES ('2030-02-10', {0})", idAsientoRemesa)
        Dim id = NuevoRecibo(idPoliza, "R" & u, #2/1/2030#, "idRemesa", idRemesa)
        Liquida(id, "TIPLIQ.LIQUIDACION", #3/1/2030#, idPago:=idPago)
        ' The agent settlement carries its entry directly through idAsiento.
        Liquida(id, "TIPLIQAG.LIQUIDACION", #3/8/2030#, idAsientoAgente)
        Using bd As New gestionseltefenEntities()
            Dim r = bd.recibos.Single(Function(x) x.idRecibo = id)
            Assert.Equal(idAsientoPago, r.idAsientoLiquidacionCia)
            ' The company entry date is the payment entry's date.
            Assert.Equal(CType(#3/5/2030#, Date?), r.FechaAsientoLiquidacionCia)
            Assert.Equal(idAsientoAgente, r.idAsientoLiquidacionAgente)
            ' For the agent, the expected date is the settlement's 3/8, not the entry's 3/10.
            Assert.Equal(CType(#3/8/2030#, Date?), r.FechaAsientoLiquidacionAgente)
            Assert.Equal(idAsientoRemesa, r.idAsientoRemesaOContado)
            ' The remittance entry date (2/11) and the remittance date (2/10) are distinct values.
            Assert.Equal(CType(#2/11/2030#, Date?), r.FechaAsientoRemesa)
            Assert.Equal(#2/10/2030#, r.FechaRemesa)
            Assert.Equal("TOMADOR " & u, r.Tomador)
        End Using
    End Sub

    <Fact>
    Public Sub DescobroYDevueltoUsanLaLiquidacionYSinLiquidacionesNiRemesaNoHayAsientos()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(u)
        Dim idAsientoDescobro = NuevoAsiento(#5/2/2030#)
        Dim idAsientoDevuelto = NuevoAsiento(#4/2/2030#)
        ' This payment has no entry, so the company-settlement entry and its date come out null.
        Dim idPagoSinAsiento = Inserta("INSERT INTO pagosliquidacionescias (FechaCreacion, idCia, ImporteLiquidaciones, ImporteRegularizacion) VALUES ('2030-03-04', (SELECT idCompania FROM polizassg WHERE idPoliza = {0}), 0, 0)", idPoliza)
        Dim id = NuevoRecibo(idPoliza, "R" & u, #2/1/2030#, "")
        Liquida(id, "TIPLIQ.LIQUIDACION", #3/1/2030#, idPago:=idPagoSinAsiento)
        ' DESCOBRO and DEVUELTO settlements carry their entries directly.
        Liquida(id, "TIPLIQ.DESCOBRO", #5/1/2030#, idAsientoDescobro)
        Liquida(id, "TIPLIQ.DEVUELTO", #4/1/2030#, idAsientoDevuelto)
        ' Three agent regularizations are inserted out of date order. The expected
        ' FechaAsientoDescobroAgente is the latest, 7/1.
        Inserta("INSERT INTO regularizacionespagosagentes (FechaCreacion, idRecibo) VALUES ('2030-06-01', {0})", id)
        Inserta("INSERT INTO regularizacionespagosagentes (FechaCreacion, idRecibo) VALUES ('2030-07-01', {0})", id)
        Inserta("INSERT INTO regularizacionespagosagentes (FechaCreacion, idRecibo) VALUES ('2030-05-01', {0})", id)
        Dim Vacio = NuevoRecibo(idPoliza, "V" & u, #2/1/2030#, "")
        Using bd As New gestionseltefenEntities()
            Dim r = bd.recibos.Single(Function(x) x.idRecibo = id)
            Assert.Null(r.idAsientoLiquidacionCia)
            Assert.Null(r.FechaAsientoLiquidacionCia)
            Assert.Equal(idAsientoDescobro, r.idAsientoDescobroCia)
            ' These dates come from the settlements (5/1, 4/1), not from their entries (5/2, 4/2).
            Assert.Equal(CType(#5/1/2030#, Date?), r.FechaAsientoDescobroCia)
            Assert.Equal(idAsientoDevuelto, r.idAsientoDevueltoCia)
            Assert.Equal(CType(#4/1/2030#, Date?), r.FechaAsientoDevueltoCia)
            Assert.Equal(CType(#7/1/2030#, Date?), r.FechaAsientoDescobroAgente)
            Dim v = bd.recibos.Single(Function(x) x.idRecibo = Vacio)
            Assert.Equal(New Integer?() {Nothing, Nothing, Nothing, Nothing, Nothing}, {v.idAsientoLiquidacionCia, v.idAsientoDescobroCia, v.idAsientoDevueltoCia, v.idAsientoLiquidacionAgente, v.idAsientoRemesaOContado})
            Assert.Equal(New Date?() {Nothing, Nothing, Nothing, Nothing, Nothing}, {v.FechaAsientoLiquidacionCia, v.FechaAsientoDescobroCia, v.FechaAsientoDescobroAgente, v.FechaAsientoRemesa, v.FechaAsientoLiquidacionAgente})
            ' Without a remittance, FechaRemesa is Date.MinValue and the day count is 0, not null.
            Assert.Equal(Date.MinValue, v.FechaRemesa)
            Assert.Equal(0, v.NumeroDiasRemesaPago)
        End Using
    End Sub

    <Fact>
    Public Sub LosDiasDeRemesaSonLosDeLaExcepcionDelRamoOLosDeLaCompania()
        Dim idRemesa = Inserta("INSERT INTO remesas (Fecha) VALUES ('2030-02-10')")
        Dim ConExcepcion = NuevaPoliza(Unico())
        ' A 45-day exception for exactly this policy's company and line.
        Inserta("INSERT INTO excepcionesciasramos (idCompania, idRamo, NumeroDiasRemesaPago) SELECT idCompania, idRamo, 45 FROM polizassg WHERE idPoliza = {0}", ConExcepcion)
        Dim ids = {NuevoRecibo(ConExcepcion, "R", #2/1/2030#, "idRemesa", idRemesa), NuevoRecibo(NuevaPoliza(Unico()), "R", #2/1/2030#, "idRemesa", idRemesa)}
        Using bd As New gestionseltefenEntities()
            ' The second policy has no exception, so it gives 30, the PlazoRetornoComision that
            ' NuevaPoliza assigns.
            Assert.Equal({45, 30}, ids.Select(Function(i) bd.recibos.Single(Function(x) x.idRecibo = i).NumeroDiasRemesaPago))
        End Using
    End Sub

    <Fact>
    Public Sub LasFechasEspecialesPrefierenElAsientoALaFechaGuardada()
        Dim idPoliza = NuevaPoliza(Unico())
        Dim idAsiento = NuevoAsiento(#4/4/2030#)
        ' With an entry id set, the entry's 4/4 date wins over the stored 3/3.
        Dim ConAsientos = NuevoRecibo(idPoliza, "R", #2/1/2030#, "idAsientoDevueltoBanco, FechaAsientoDevueltoBanco, idAsientoFacturacion, FechaFacturacion", idAsiento, #3/3/2030#, idAsiento, #3/3/2030#)
        ' Without entries, the stored dates are used as they are.
        Dim SinAsientos = NuevoRecibo(idPoliza, "R", #2/1/2030#, "FechaAsientoDevueltoBanco, FechaFacturacion", #3/3/2030#, #3/4/2030#)
        Using bd As New gestionseltefenEntities()
            Dim c = bd.recibos.Single(Function(x) x.idRecibo = ConAsientos)
            Dim s = bd.recibos.Single(Function(x) x.idRecibo = SinAsientos)
            Assert.Equal(New Date?() {#4/4/2030#, #4/4/2030#, #3/3/2030#, #3/4/2030#}, {c.FechaAsientoDevueltoBancoEspecial, c.FechaFacturacionEspecial, s.FechaAsientoDevueltoBancoEspecial, s.FechaFacturacionEspecial})
        End Using
    End Sub

#End Region

#Region "Listados y exportación"

    <Fact>
    Public Sub FilasDeLosListadosDeDevueltosBajasGestionDeCobroYAsegurados()
        Dim u = Unico()
        Dim idRemesa = Inserta("INSERT INTO remesas (Fecha) VALUES ('2030-02-10')")
        ' One receipt filled with every field that the four list rows read.
        Dim id = NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "idTipoPago, IBAN, idRemesa, FechaExpedicion, FechaDevolucionBanco, idCausaBaja, FechaBaja",
                             IdEnumeracion("TIPP.BA"), "ES9121000418450200051332", idRemesa, #1/20/2030#, #2/20/2030#, IdEnumeracion("CABA.PGO"), #3/23/2030#)
        Using bd As New gestionseltefenEntities()
            Dim r = bd.recibos.Single(Function(x) x.idRecibo = id)
            Dim d = r.AListadoDevueltos()
            Assert.Equal({"R" & u, "P" & u, "CIA " & u, "TOMADOR " & u, "612345678", "Banco", "ES9121000418450200051332"}, {d.NumeroRecibo, d.NumeroPoliza, d.Compañia, d.Tomador, d.Teléfono, d.TipoPago, d.IBAN})
            Assert.Equal(121.5, d.PrimaBruta)
            Assert.Equal(#2/20/2030#, d.FechaDevolucion)
            Dim b = r.AListadoBajas()
            Assert.Equal("Impago", b.CausaBaja)
            Assert.Equal(#3/23/2030#, b.FechaBaja)
            ' The drop falls on 3/23, after the 22nd, so the possible cancellation moves to 4/22.
            Assert.Equal(#4/22/2030#, b.PosibleFechaAnulacion)
            Dim g = r.AListadoGestionCobro()
            Assert.Equal(#1/20/2030#, g.FechaExpedicion)
            Assert.Equal("SI", g.Remesado)
            Dim a = r.AListadoAsegurados()
            Assert.Equal({"B" & u, "AGENTE " & u, "SUBAGENTE " & u, "RAMO " & u, "tomador@localhost", "TURISMO", "M" & u}, {a.CIFTomador, a.Agente, a.SubAgente, a.Ramo, a.Email, a.BienesAsegurados, a.Matricula})
            ' NumeroPropuesta holds the policy id.
            Assert.Equal(r.idPoliza, a.NumeroPropuesta)
            Assert.Equal({"612345678", "961234567"}, {a.Teléfono1, a.Teléfono2})
        End Using
    End Sub

    <Fact>
    Public Sub LaPosibleAnulacionEsElDia22DelMesDeLaBajaOElSiguienteYSinRemesaNoEstaRemesado()
        Dim id = NuevoRecibo(NuevaPoliza(Unico()), "R", #2/1/2030#, "FechaExpedicion", #1/20/2030#)
        Using bd As New gestionseltefenEntities()
            Dim r = bd.recibos.Single(Function(x) x.idRecibo = id)
            ' Sets FechaBaja on the loaded entity without saving, then reads the list row.
            Dim Anulacion = Function(Baja As Date)
                                r.FechaBaja = Baja
                                Return r.AListadoBajas().PosibleFechaAnulacion
                            End Function
            ' Drops on 3/10 and 3/22 give the 22nd of the same month; 12/23 rolls into January of
            ' the next year.
            Assert.Equal({#3/22/2030#, #3/22/2030#, #1/22/2031#}, {Anulacion(#3/10/2030#), Anulacion(#3/22/2030#), Anulacion(#12/23/2030#)})
            Assert.Equal("NO", r.AListadoGestionCobro().Remesado)
            ' With no drop date and no bank-return date, both list builders throw.
            r.FechaBaja = Nothing
            Assert.Throws(Of InvalidOperationException)(Sub() r.AListadoBajas())
            Assert.Throws(Of InvalidOperationException)(Sub() r.AListadoDevueltos())
        End Using
    End Sub

    <Fact>
    Public Sub DatosDeExportacionDesdeElReciboExtendidoYDesdeLaBusqueda()
        Dim u = Unico()
        Dim id = NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "FechaRecepcionCia, PrimaNeta, ComisionAgente", #1/25/2030#, 100.0, 7.5)
        Using bd As New gestionseltefenEntities()
            ' The same export type is built from the extended-view row and from the search row,
            ' and both must agree.
            Dim DesdeVista = New DatosRecibosExportacion(Extendido(bd, id))
            Dim DesdeBusqueda = New DatosRecibosExportacion(bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, "P" & u).Single())
            For Each d In {DesdeVista, DesdeBusqueda}
                Assert.Equal({"P" & u, "TOMADOR " & u, "CIA " & u, "RAMO " & u, "Cartera", "M" & u}, {d.NumeroPoliza, d.Tomador, d.Compania, d.Ramo, d.TipoRecibo, d.Matricula})
                Assert.Equal(New Double?() {100.0, 121.5, 20.25, 7.5}, {d.PrimaNeta, d.TotalRecibo, d.TotalComision, d.ComisionAgente})
                Assert.Equal(#2/1/2030#, d.FechaEfecto)
            Next
            ' FechaRecepcionCia is filled only from the search row.
            Assert.Null(DesdeVista.FechaRecepcionCia)
            Assert.Equal(CType(#1/25/2030#, Date?), DesdeBusqueda.FechaRecepcionCia)
        End Using
    End Sub

#End Region

#Region "Correo de recibos incorporados"

    Private Shared Function Incorporado(Codigo As String) As ReciboAIncorporar
        ' A minimal incoming receipt; only the code varies between calls.
        Return New ReciboAIncorporar With {.Código_Recibo = Codigo, .Código_Cia = "C1", .Número_Póliza = "P1", .Fecha_Efecto = #2/1/2030#, .Fecha_Vencimiento = #2/1/2031#, .Total_Recibo = 121.5, .Comisión = 20.25}
    End Function

    <Fact>
    Public Sub ElCorreoDeRecibosIncorporadosLlevaUnLibroConUnaHojaPorLista()
        Dim Email = Unico() & "@localhost"
        ' The generator reads the current user from this shared setting, and that user's e-mail
        ' becomes the recipient.
        tsl5.Utilidades.dsc.idUsuario = Inserta("INSERT INTO usuarios (email) VALUES ({0})", Email)
        Dim Vacia As New List(Of ReciboAIncorporar)
        ' Only the first and third lists have items, so the workbook holds exactly two sheets, in
        ' list order.
        recibos.GeneraEmailRecibosIncorporados({Incorporado("A1"), Incorporado("A2")}.ToList(), Vacia, {Incorporado("N1")}.ToList(), Vacia, Vacia)
        Using bd As New gestionseltefenEntities()
            Dim c = bd.correos.Single(Function(x) x.Destinatario = Email)
            ' The mail is queued, not sent, so FechaEnvio stays null.
            Assert.Null(c.FechaEnvio)
            Assert.StartsWith("Información de incorporación/anulación/actualización de recibos", c.Asunto)
            Dim f = bd.ficheros.Single(Function(x) x.idFichero = c.idFicheroAdjunto)
            Assert.Equal(IdEnumeracion("TIPFIC.ADJCOR"), f.idTipo)
            ' The attachment name carries the current date in yyyy-MM-dd form.
            Assert.Equal("Recibos_" & Now.ToString("yyyy-MM-dd") & ".xlsx", f.NombreFichero)
            Using Libro As New ClosedXML.Excel.XLWorkbook(New IO.MemoryStream(f.Fichero))
                Assert.Equal({"Recibos_Incorporados", "Recibos_No_Procesados"}, Libro.Worksheets.Select(Function(x) x.Name))
                Dim h = Libro.Worksheet("Recibos_Incorporados")
                ' The sheet has a title in A1, headers in row 3, one data row per receipt from row
                ' 4, and an empty row after the last.
                Assert.StartsWith("Información de recibos incorporados", h.Cell("A1").GetString())
                Assert.Equal("Código_Recibo", h.Cell("A3").GetString())
                Assert.Equal({"A1", "A2", ""}, {h.Cell("A4").GetString(), h.Cell("A5").GetString(), h.Cell("A6").GetString()})
                Assert.Equal("N1", Libro.Worksheet("Recibos_No_Procesados").Cell("A4").GetString())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SinCorreoDelUsuarioVaALaCuentaDeEnvioYSinUsuarioNoSeEncolaNada()
        Dim Lista = {Incorporado("Z" & Unico())}.ToList()
        Dim Vacia As New List(Of ReciboAIncorporar)
        ' A user whose e-mail is NULL.
        tsl5.Utilidades.dsc.idUsuario = Inserta("INSERT INTO usuarios (email) VALUES (NULL)")
        ' Each call opens its own context, so it sees rows written in between.
        Dim Ultimo = Function()
                         Using bd As New gestionseltefenEntities()
                             Return bd.correos.OrderByDescending(Function(x) x.idcorreo).FirstOrDefault()
                         End Using
                     End Function
        Dim Antes = Ultimo()?.idcorreo
        recibos.GeneraEmailRecibosIncorporados(Vacia, Lista, Vacia, Vacia, Vacia)
        Dim c = Ultimo()
        Assert.NotEqual(Antes, c.idcorreo)
        ' With no user e-mail, the recipient is the sending account's name.
        Assert.Equal("Seguros Generales", c.Destinatario)
        tsl5.Utilidades.dsc.idUsuario = -1
        ' For an id with no user row the call throws, and the next check confirms that no mail was
        ' queued.
        Assert.Throws(Of Exception)(Sub() recibos.GeneraEmailRecibosIncorporados(Vacia, Lista, Vacia, Vacia, Vacia))
        Assert.Equal(c.idcorreo, Ultimo().idcorreo)
    End Sub

#End Region

#Region "Amortización de recibos"

    <Fact>
    Public Sub AmortizacionDeRecibosConLosDatosDelReciboYMesesDeSusDetalles()
        Dim u = Unico()
        Dim id = NuevoRecibo(NuevaPoliza(u), "R" & u, #2/1/2030#, "CodigoRecibo", "K" & u)
        ' The amortization is linked to the receipt, with a drop cause and a company id taken from
        ' the DUR enumeration, shown as "Única".
        Dim idAmortizacion = Inserta("INSERT INTO amortizacionrecibos (idRecibo, FechaInicioAmortizacion, FechaFinAmortizacion, PorcentajeAnual, idEmpresa, idMotivoBaja, FechaBaja) VALUES ({0}, '2030-02-01', '2031-01-31', 100, {1}, {2}, '2030-06-01')", id, IdEnumeracion("DUR.U"), IdEnumeracion("CABA.PGO"))
        ' An amortization without a receipt must be absent from the view.
        Dim SinRecibo = Inserta("INSERT INTO amortizacionrecibos (FechaInicioAmortizacion, FechaFinAmortizacion, idEmpresa) VALUES ('2030-02-01', '2031-01-31', {0})", IdEnumeracion("DUR.U"))
        Inserta("INSERT INTO detallesamortizacionrecibos (idAmortizacion, Mes, ValorAmortizado, ValorAcumulado, ValorResidual) VALUES ({0}, 203005, 10, 40, 81.5)", idAmortizacion)
        Using bd As New gestionseltefenEntities()
            Dim a = bd.Obtiene_ve_amortizacionrecibos().Single(Function(x) x.idRecibo = id)
            Assert.Equal({"K" & u, "TOMADOR " & u, "B" & u, "CIA " & u, "RAMO " & u, "Impago", "Única"}, {a.CodigoRecibo, a.Tomador, a.CIFTomador, a.Compañía, a.Ramo, a.CausaBaja, a.Empresa})
            Assert.Equal(121.5, a.TotalRecibo)
            Assert.False(bd.Obtiene_ve_amortizacionrecibos().Any(Function(x) x.idAmortizacion = SinRecibo))
            ' Month 203005 is shown as 2030/05.
            Assert.Equal("2030/05", bd.detallesamortizacionrecibos.Single(Function(x) x.idAmortizacion = idAmortizacion).MesFecha)
        End Using
    End Sub

#End Region

End Class
