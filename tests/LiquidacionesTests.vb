' Integration tests that save entity graphs through gestionseltefenEntities and read them back in
' a fresh context to check the computed properties, views and context queries for agent, company,
' travel and invoice settlements. Each test saves in one Using block and keeps the generated ids.
' A second block then queries only those ids, so rows from other runs do not affect the
' assertions. Most new entities are never added directly: linking them to a tracked object, such
' as an enumeration loaded by Enumeracion, attaches them, and SaveChanges inserts the whole graph.
' The invoice-numbering tests delete their rows afterwards because the next number depends on what
' is stored.
Imports Xunit

Public Class LiquidacionesTests

    ''' <summary>
    ''' The agent is added explicitly, so any commission, incentive or settlement linked to it is
    ''' inserted with it on SaveChanges. FechaBaja stays Nothing unless given, which leaves the
    ''' agent active.
    ''' </summary>
    Private Shared Function NuevoAgente(bd As gestionseltefenEntities, Codigo As String, IBAN As String, Email As String, Optional FechaBaja As Date? = Nothing) As agentes
        Dim a = agentes.Createagentes(0)
        a.Codigo = Codigo
        a.Nombre = "AGENTE " & Codigo
        a.IBAN = IBAN
        a.Email = Email
        a.FechaBaja = FechaBaja
        bd.agentes.AddObject(a)
        Return a
    End Function

    ''' <summary>
    ''' Loads a seeded enumeration by its code; First throws if the code is absent, so every test
    ''' depends on those codes existing. The result is tracked, so assigning it to a new object
    ''' attaches that object to bd.
    ''' </summary>
    Private Shared Function Enumeracion(bd As gestionseltefenEntities, Codigo As String) As enumeraciones
        Return bd.enumeraciones.First(Function(x) x.Codigo = Codigo)
    End Function

    ''' <summary>
    ''' Builds a receipt under a new policy of the given company, with its type taken from the
    ''' "TRC.CX" enumeration and a validity of one year from today. Nothing here adds it to bd; it
    ''' is saved only once linked to a tracked object.
    ''' </summary>
    Private Shared Function NuevoRecibo(bd As gestionseltefenEntities, Compania As companias) As recibos
        Dim pol = polizassg.Createpolizassg(0, 0, Today, 0, 0)
        pol.companias = Compania
        pol.ramos = ramos.Createramos(0)
        Dim r = recibos.Createrecibos(0, Enumeracion(bd, "TRC.CX").idEnumeracion, Today, Today.AddYears(1), 0)
        r.polizassg = pol
        Return r
    End Function

    ''' <summary>
    ''' Assigning the tracked enumeration is what attaches the new company settlement to bd.
    ''' </summary>
    Private Shared Function NuevaLiquidacionCia(bd As gestionseltefenEntities, Tipo As String, Importe As Double) As liquidacionescompanias
        Dim l = liquidacionescompanias.Createliquidacionescompanias(0, Today, 0, Importe)
        l.enumeraciones = Enumeracion(bd, Tipo)
        Return l
    End Function

    ''' <summary>
    ''' When FechaFactura is Nothing, the required date falls back to Today while the property keeps
    ''' Nothing. The fixed amounts satisfy 106.5 = 100 + 21.5 − 15, and the QR tests expect 121.5 =
    ''' 100 + 21.5 in the link.
    ''' </summary>
    Private Shared Function NuevaLiquidacionAgente(bd As gestionseltefenEntities, FechaFactura As Date?, Serie As seriesfacturas, Optional NumeroFactura As String = Nothing) As liquidacionesagentes
        Dim l = liquidacionesagentes.Createliquidacionesagentes(0, If(FechaFactura, Today), 0, 0, 100, 21.5, 15, 106.5)
        l.enumeraciones = Enumeracion(bd, "TIPLIQAG.LIQUIDACION")
        l.FechaFactura = FechaFactura
        l.seriesfacturas = Serie
        l.NumeroFactura = NumeroFactura
        Return l
    End Function

    <Fact>
    Public Sub ObtieneLasComisionesPendientesDeLiquidarConSusDatosDeAgenteYPoliza()
        Dim cod = Unico()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim plan = planeslineas.Createplaneslineas(0)
            plan.planLinea = "2024/301"
            Dim pol = polizasagrario.Createpolizasagrario(0)
            pol.poliza = "P" & cod
            pol.planeslineas = plan
            ' pol2 has the same policy number as pol and is added on its own, which is why
            ' NumeroPolizas is expected to be 2 even though the commission links only pol.
            Dim pol2 = polizasagrario.Createpolizasagrario(0)
            pol2.poliza = "P" & cod
            bd.polizasagrario.AddObject(pol2)
            ' h is never added directly; it is inserted through its link to the agent.
            Dim h = historicocomisiones.Createhistoricocomisiones(0, 0, 0)
            h.agentes = NuevoAgente(bd, cod, "ES9121000418450200051332", "agente@example.com")
            h.polizasagrario = pol
            h.comisionAgente = 120.5
            bd.SaveChanges()
            id = h.idHistoricoComisiones
        End Using
        Using bd As New gestionseltefenEntities()
            ' Filtering on the saved id isolates this row among all pending commissions;
            ' CodNomAgente is expected as code, hyphen, name.
            Dim h = bd.ObtieneComisionesPendientesLiquidacionAgentesAgrario().Single(Function(x) x.idHistoricoComisiones = id)
            Assert.Equal(cod & "-AGENTE " & cod, h.CodNomAgente)
            Assert.Equal("2024/301", h.PlanLinea)
            Assert.Equal(2, h.NumeroPolizas)
            Assert.Equal(120.5, h.TotalComisionAgente)
        End Using
    End Sub

    <Fact>
    Public Sub LasComisionesLiquidadasODeAgentesSinCuentaCorreoOBajaNoQuedanPendientes()
        Dim cod = Unico()
        Dim ids As New List(Of Integer)
        Dim idValida As Integer
        Using bd As New gestionseltefenEntities()
            Dim valido = NuevoAgente(bd, cod, "ES9121000418450200051332", "agente@example.com")
            ' Apart from valido, each agent breaks one condition: the codes "1" and " 2 ", a
            ' missing or empty IBAN, an empty or missing email, or a FechaBaja of today.
            Dim agentes = {valido, NuevoAgente(bd, "1", "ES91", "a@example.com"), NuevoAgente(bd, " 2 ", "ES91", "a@example.com"),
                           NuevoAgente(bd, cod & "A", Nothing, "a@example.com"), NuevoAgente(bd, cod & "B", "", "a@example.com"),
                           NuevoAgente(bd, cod & "C", "ES91", ""), NuevoAgente(bd, cod & "D", "ES91", Nothing),
                           NuevoAgente(bd, cod & "E", "ES91", "a@example.com", Today)}
            Dim pol = polizasagrario.Createpolizasagrario(0)
            ' One commission per agent, all on the same policy; the first belongs to the valid
            ' agent.
            Dim lineas = agentes.Select(Function(a) New historicocomisiones With {.agentes = a, .polizasagrario = pol}).ToList
            ' valida is the only commission expected to remain pending: its agent is valid and it
            ' has no liquidation date.
            Dim valida = New historicocomisiones With {.agentes = valido, .polizasagrario = pol}
            ' Setting fechaLiquidacion on the valid agent's other commission shows that this field
            ' alone is enough to exclude a row.
            lineas(0).fechaLiquidacion = Today
            bd.SaveChanges()
            ids = lineas.Select(Function(x) x.idHistoricoComisiones).ToList
            idValida = valida.idHistoricoComisiones
        End Using
        Using bd As New gestionseltefenEntities()
            Dim pendientes = bd.ObtieneComisionesPendientesLiquidacionAgentesAgrario().Select(Function(x) x.idHistoricoComisiones).ToList
            Assert.Contains(idValida, pendientes)
            ' No commission from lineas may appear, whichever condition excludes it.
            Assert.Empty(pendientes.Intersect(ids))
        End Using
    End Sub

    <Fact>
    Public Sub TotalesDeLosPagosDeLiquidacionesACompañias()
        Dim ids As New List(Of Integer)
        Using bd As New gestionseltefenEntities()
            Dim nuevos As New List(Of pagosliquidacionescias)
            Dim cia = companias.Createcompanias(0, 0, 0)
            cia.Nombre = "ASEGURADORA " & Unico()
            ' Each pair is ImporteLiquidaciones plus an amount added to it in ImportePago. Only
            ' the first payment is checked field by field; the second only feeds the group total.
            For Each importes In {New Double() {1250.45, -50.2}, New Double() {10, 0.01}}
                Dim p = pagosliquidacionescias.Createpagosliquidacionescias(0, Today, 0, importes(0), importes(1))
                p.companias = cia
                ' Every payment gets the same three settlements. The liquidation (100.125) and the
                ' returned one (20) count as collections, while the DESCOBRO (−30.5) is kept
                ' apart.
                p.liquidacionescompanias.Add(NuevaLiquidacionCia(bd, "TIPLIQ.LIQUIDACION", 100.125))
                p.liquidacionescompanias.Add(NuevaLiquidacionCia(bd, "TIPLIQ.DEVUELTO", 20))
                p.liquidacionescompanias.Add(NuevaLiquidacionCia(bd, "TIPLIQ.DESCOBRO", -30.5))
                nuevos.Add(p)
            Next
            bd.SaveChanges()
            ids = nuevos.Select(Function(x) x.idPago).ToList
        End Using
        Using bd As New gestionseltefenEntities()
            Dim pagos = bd.pagosliquidacionescias.Where(Function(x) ids.Contains(x.idPago)).ToList
            Dim pago = pagos.Single(Function(x) x.ImporteLiquidaciones = 1250.45)
            ' 1250.45 + (−50.2) = 1200.25.
            Assert.Equal(1200.25, pago.ImportePago)
            ' 100.125 + 20 = 120.125, rounded to 120.13; the DESCOBRO is not included.
            Assert.Equal(120.13, pago.ImporteCobros)
            Assert.Equal(-30.5, pago.ImporteDesCobros)
            ' The group total adds the ImportePago of both payments: 1200.25 + (10 + 0.01) =
            ' 1210.26.
            Assert.Equal(1210.26, New GrupoLiquidacionCias With {.Pagos = pagos}.TotalLiquidacion)
            Dim avisos As New List(Of String)
            AddHandler pago.PropertyChanged, Sub(o, e) avisos.Add(e.PropertyName)
            ' Recomputing raises a change notice for ImportePago only and leaves the entity
            ' Unchanged, so SaveChanges would write no update for it.
            pago.ActualizaImportePago()
            Assert.Equal({"ImportePago"}, avisos)
            Assert.Equal(Data.Entity.EntityState.Unchanged, pago.EntityState)
        End Using
    End Sub

    <Fact>
    Public Sub LaCompañiaDeUnaLiquidacionEsLaDeSuPrimerRecibo()
        Dim idCon, idSin As Integer
        Dim nombre = "ASEGURADORA " & Unico()
        Using bd As New gestionseltefenEntities()
            Dim cia = companias.Createcompanias(0, 0, 0)
            cia.Nombre = nombre
            Dim con = NuevaLiquidacionCia(bd, "TIPLIQ.LIQUIDACION", 10)
            ' The company is reached only through the chain receipt → policy → companias.
            Dim lr = New liquidacionescompaniasrecibos With {.recibos = NuevoRecibo(bd, cia)}
            con.liquidacionescompaniasrecibos.Add(lr)
            ' sin has no receipts, so its Compañía is expected to be an empty string, not Nothing.
            Dim sin = NuevaLiquidacionCia(bd, "TIPLIQ.LIQUIDACION", 0)
            bd.SaveChanges()
            idCon = con.idLiquidacionCia
            idSin = sin.idLiquidacionCia
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal(nombre, bd.liquidacionescompanias.First(Function(x) x.idLiquidacionCia = idCon).Compañía)
            Assert.Equal("", bd.liquidacionescompanias.First(Function(x) x.idLiquidacionCia = idSin).Compañía)
        End Using
    End Sub

    <Fact>
    Public Sub UnaLiquidacionDeViajeConAnticipoMayorQueLoJustificadoDaUnImporteADevolver()
        Dim ids As New List(Of Integer)
        Using bd As New gestionseltefenEntities()
            ' The amount passed before justificado is 100 in every case. Justified amounts of 80,
            ' 130.125 and 100 therefore give a refund, a payment and an exact match.
            For Each justificado In {80.0, 130.125, 100.0}
                Dim v = liquidacionesviajes.Createliquidacionesviajes(0, 0, 0, Today, Today, Today, 0, 0, 0, 100, justificado, "VISITA " & Unico())
                v.usuarios = usuarios.Createusuarios(0)
                v.enumeraciones = Enumeracion(bd, "TIPP.CO")
                v.destinos.Add(destinos.Createdestinos(0, 0))
                ' Saving inside the loop makes the ids follow the loop order, which the OrderBy in
                ' the second context relies on.
                bd.SaveChanges()
                ids.Add(v.idLiquidacionesViajes)
            Next
        End Using
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' ADevolver and ARecibir are formatted with the current culture, and es-ES gives the comma
        ' decimals and euro suffix the assertions expect. The previous culture is restored in
        ' Finally.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            Using bd As New gestionseltefenEntities()
                Dim v = bd.liquidacionesviajes.Where(Function(x) ids.Contains(x.idLiquidacionesViajes)).OrderBy(Function(x) x.idLiquidacionesViajes).ToList
                Assert.Equal(1, v(0).destinos.Count)
                ' 80 − 100 = −20, shown only as an amount to return; 130.125 − 100 = 30.125 rounds
                ' to 30.13, shown only as an amount to receive; a difference of 0 leaves both
                ' empty.
                Assert.Equal({-20.0, "20,00 €", ""}, {v(0).Diferencia, v(0).ADevolver, v(0).ARecibir})
                Assert.Equal({30.13, "", "30,13 €"}, {v(1).Diferencia, v(1).ADevolver, v(1).ARecibir})
                Assert.Equal({0.0, "", ""}, {v(2).Diferencia, v(2).ADevolver, v(2).ARecibir})
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub LasTablasDeComisionesSeGuardanYSeConsultanPorSusConjuntos()
        Dim idCia As Integer
        Using bd As New gestionseltefenEntities()
            ' The company is new on each run, so each Single filtered by idCompania matches
            ' exactly one row.
            Dim cia = companias.Createcompanias(0, 0, 0)
            Dim ramo = ramos.Createramos(0)
            Dim agente = NuevoAgente(bd, Unico(), "ES91", "a@example.com")
            ' Only the dependent rows are added; the company, ramo and agent are inserted through
            ' their links.
            bd.comisionesagentes.AddObject(New comisionesagentes With {.agentes = agente, .companias = cia, .ramos = ramo, .Limite = 1000, .ComisionMayorLimiteCartera = 7.5})
            bd.comisionescompanias.AddObject(New comisionescompanias With {.companias = cia, .ramos = ramo, .PorcentajeComisionEmision = 15})
            bd.comisionlineacompania.AddObject(New comisionlineacompania With {.companias = cia, .planLinea = "2024/301", .porcentajeComision = 12})
            bd.incentivos.AddObject(New incentivos With {.agentes = agente, .companias = cia, .cantidadFinalCNB = 5000, .fechaInicioCNB = Today, .porcentaje = 1.5})
            bd.excepcionesciasramos.AddObject(New excepcionesciasramos With {.companias = cia, .ramos = ramo, .NumeroDiasRemesaPago = 45})
            bd.SaveChanges()
            idCia = cia.idCompania
        End Using
        Using bd As New gestionseltefenEntities()
            Dim ca = bd.comisionesagentes.Single(Function(x) x.idCompania = idCia)
            Assert.Equal({1000.0, 7.5}, {ca.Limite.Value, ca.ComisionMayorLimiteCartera.Value})
            Assert.Equal(ca.idRamo, bd.comisionescompanias.Single(Function(x) x.idCompania = idCia).ramos.idRamo)
            Assert.Equal("2024/301", bd.comisionlineacompania.Single(Function(x) x.idCompania = idCia).planLinea)
            Assert.Equal(ca.agentes.Codigo, bd.incentivos.Single(Function(x) x.idCompania = idCia).agentes.Codigo)
            ' The exception row is read back through the company's navigation collection rather
            ' than by its own query.
            Assert.Equal(45, bd.companias.Single(Function(x) x.idCompania = idCia).excepcionesciasramos.Single.NumeroDiasRemesaPago)
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the given agent settlements in a new context; an empty ids list, left when setup
    ''' failed before saving, deletes nothing.
    ''' </summary>
    Private Shared Sub BorraLiquidacionesAgentes(ids As IEnumerable(Of Integer))
        Using bd As New gestionseltefenEntities()
            For Each l In bd.liquidacionesagentes.Where(Function(x) ids.Contains(x.idLiquidacionAgente)).ToList
                bd.DeleteObject(l)
            Next
            bd.SaveChanges()
        End Using
    End Sub

    <Fact>
    Public Sub ElNumeroDeFacturaDesde2026SigueLaSecuenciaDeSuSerieEnElAñoEnCurso()
        ' Two-digit year, as used inside invoice numbers: series, hyphen, yy, then five digits.
        Dim yy = Today.Year.ToString.Substring(2)
        Dim ids As Integer() = {}
        Try
            Using bd As New gestionseltefenEntities()
                ' Series a and b are saved through their settlements; c has none, so it is added
                ' explicitly.
                Dim a = New seriesfacturas With {.Serie = "A" & Unico()}
                Dim b = New seriesfacturas With {.Serie = "B" & Unico()}
                Dim c = New seriesfacturas With {.Serie = "C" & Unico()}
                bd.seriesfacturas.AddObject(c)
                ' In series a, 00041 is dated this year and 00090 last year, though its number
                ' carries this year's digits; series b holds 00099.
                Dim previas = {NuevaLiquidacionAgente(bd, Today, a, a.Serie & "-" & yy & "00041"),
                               NuevaLiquidacionAgente(bd, Today.AddYears(-1), a, a.Serie & "-" & yy & "00090"),
                               NuevaLiquidacionAgente(bd, Today, b, b.Serie & "-" & yy & "00099")}
                bd.SaveChanges()
                ids = previas.Select(Function(x) x.idLiquidacionAgente).ToArray
                ' The next number in a is expected to be 00042, ignoring both last year's 00090
                ' and series b's 00099. The new settlement is attached but never saved.
                Assert.Equal(a.Serie & "-" & yy & "00042", NuevaLiquidacionAgente(bd, Today, a).ObtieneNumeroFactura())
                ' A series with no invoice this year starts at 00001.
                Assert.Equal(c.Serie & "-" & yy & "00001", NuevaLiquidacionAgente(bd, Today, c).ObtieneNumeroFactura())
            End Using
        Finally
            ' Runs even when an assertion fails, so the high numbers inserted here do not stay for
            ' the next run's sequence.
            BorraLiquidacionesAgentes(ids)
        End Try
    End Sub

    <Fact>
    Public Sub ElNumeroDeUnaFacturaAnteriorA2026SigueLaSecuenciaComunDelAñoDeSuFecha()
        Dim ids As Integer() = {}
        Try
            Using bd As New gestionseltefenEntities()
                Dim serie = New seriesfacturas With {.Serie = "A" & Unico()}
                ' The first row has no series and a number with a four-digit year prefix. The
                ' second belongs to a series, has this year's date and uses number 99950.
                Dim previas = {NuevaLiquidacionAgente(bd, New Date(2025, 3, 1), Nothing, "2025-99941"),
                               NuevaLiquidacionAgente(bd, Today, serie, serie.Serie & "-" & Today.Year.ToString.Substring(2) & "99950")}
                bd.SaveChanges()
                ids = previas.Select(Function(x) x.idLiquidacionAgente).ToArray
                ' A settlement dated in the earlier year takes the next number of the common
                ' sequence (99941 → 99942), with the full-year prefix and no series even though
                ' serie is set. The series' 99950 is not taken into account.
                Assert.Equal("2025-99942", NuevaLiquidacionAgente(bd, New Date(2025, 6, 1), serie).ObtieneNumeroFactura())
            End Using
        Finally
            BorraLiquidacionesAgentes(ids)
        End Try
    End Sub

    <Fact>
    Public Sub LaFacturaDeUnaLiquidacionDeAgenteLlevaElEnlaceQRDeProduccionYElEstadoDeSuUltimoRegistro()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            ' No FechaFactura and no series; the invoice number is set directly.
            Dim l = NuevaLiquidacionAgente(bd, Nothing, Nothing, "A-2600001")
            l.Fecha = New Date(2026, 3, 10)
            l.agentes = NuevoAgente(bd, Unico(), "ES91", "a@example.com")
            l.agentes.CIF = "B12345678"
            ' The settlement is saved first because the registros refer to it by its scalar id.
            bd.SaveChanges()
            id = l.idLiquidacionAgente
            ' Two registros, with states 0 and then 2, each saved separately; the expected state
            ' is that of the later one.
            bd.registrosverifactu.AddObject(registrosverifactu.Createregistrosverifactu(0, id, 0))
            bd.SaveChanges()
            bd.registrosverifactu.AddObject(registrosverifactu.Createregistrosverifactu(0, id, 2))
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim l = bd.liquidacionesagentes.Single(Function(x) x.idLiquidacionAgente = id)
            ' The link carries the agent's CIF, the number, Fecha as day-month-year with hyphens,
            ' and 121.5 = base 100 + tax 21.5 rather than the total of 106.5.
            Assert.Equal(liquidacionesagentes.Prod & "?nif=B12345678&numserie=A-2600001&fecha=10-03-2026&importe=121.5", l.EnlaceQR)
            Assert.True(l.QRVisible)
            ' State 2 is expected as ACEPTADO_CON_ERRORES, and its description as the same words
            ' separated by spaces.
            Assert.Equal(liquidacionesagentes.EstadoVerifactuEnum.ACEPTADO_CON_ERRORES, l.EstadoVerifactu)
            Assert.Equal("ACEPTADO CON ERRORES", l.DescripcionEstadoVerifactu)
            ' The view is expected to report the same state as the entity property.
            Dim v = bd.vf_liquidacionesagentesverifactu.Single(Function(x) x.idLiquidacionAgente = id)
            Assert.Equal(liquidacionesagentes.EstadoVerifactuEnum.ACEPTADO_CON_ERRORES, v.EstadoVerifactu)
        End Using
    End Sub

    <Fact>
    Public Sub AntesDeLaConfiguracionDeProduccionElEnlaceQREsDePruebasYNoSeMuestra()
        Dim ids As New List(Of Integer)
        Using bd As New gestionseltefenEntities()
            Dim agente = NuevoAgente(bd, Unico(), "ES91", "a@example.com")
            agente.CIF = "B12345678"
            ' The same agent and number on two dates in earlier years, saved one at a time.
            For Each fecha In {New Date(2025, 6, 1), New Date(2024, 6, 1)}
                Dim l = NuevaLiquidacionAgente(bd, Nothing, Nothing, "A-2500007")
                l.Fecha = fecha
                l.agentes = agente
                bd.SaveChanges()
                ids.Add(l.idLiquidacionAgente)
            Next
        End Using
        Using bd As New gestionseltefenEntities()
            ' Ordered by Fecha, l(0) is the older settlement.
            Dim l = bd.liquidacionesagentes.Where(Function(x) ids.Contains(x.idLiquidacionAgente)).OrderBy(Function(x) x.Fecha).ToList
            ' The older settlement gets the test-validation link with the plain number; the newer
            ' gets the same base with "PRUEBAS-" placed before the number.
            Assert.Equal(liquidacionesagentes.TestValidate & "?nif=B12345678&numserie=A-2500007&fecha=01-06-2024&importe=121.5", l(0).EnlaceQR)
            Assert.Equal(liquidacionesagentes.TestValidate & "?nif=B12345678&numserie=PRUEBAS-A-2500007&fecha=01-06-2025&importe=121.5", l(1).EnlaceQR)
            ' Neither QR is expected to be shown.
            Assert.False(l(0).QRVisible Or l(1).QRVisible)
            Assert.Equal("SIN REGISTROS", l(1).DescripcionEstadoVerifactu)
            ' ids(0) was saved first and holds the newer date, so it is the same row as l(1).
            Dim id = ids(0)
            Assert.Equal("SIN REGISTROS", bd.vf_liquidacionesagentesverifactu.Single(Function(x) x.idLiquidacionAgente = id).DescripcionEstadoVerifactu)
        End Using
    End Sub

    <Fact>
    Public Sub UnaFacturaRecibidaPagadaPorCajaCalculaSusCuotasDeIVAYSuImportePendiente()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim caja = cajas.Createcajas(0, "CAJA CENTRAL", 0, 0, "C" & Unico(), 0)
            bd.cajas.AddObject(caja)
            ' The expected pending amount below is 83.63 = 133.63 − 50.
            Dim f = facturasrecibidas.Createfacturasrecibidas(0, "FR-" & Unico(), Today, Today, 0, 112.5, 21.13, 0, 0, 133.63, 50)
            f.entidades = entidades.Createentidades(0, False, False, False, False, False, True)
            ' Two tax bands, 100 at 21% and 12.5 at 1%; the third band is left empty.
            f.BaseImponible1 = 100
            f.PorcentajeIVA1 = 21
            f.BaseImponible2 = 12.5
            f.PorcentajeIVA2 = 1
            f.detallesfacturasrecibidas.Add(detallesfacturasrecibidas.Createdetallesfacturasrecibidas(0, 0, 2, 10.0625, 21))
            ' A cash-box movement of −50 tied to the invoice; saving it also inserts the box's
            ' invoice graph.
            Dim m = movimientoscaja.Createmovimientoscaja(0, 0, -50, Today, Today, TipoMovimientoEnum.RECIBO_PROVEEDOR, 0)
            m.cajas = caja
            m.facturasrecibidas = f
            bd.SaveChanges()
            id = m.idMovimiento
        End Using
        Using bd As New gestionseltefenEntities()
            ' The movement is loaded by its EntityKey, and the invoice is reached through it.
            Dim m = CType(bd.GetObjectByKey(New Data.Entity.Core.EntityKey("gestionseltefenEntities.movimientoscaja", "idMovimiento", id)), movimientoscaja)
            Dim f = m.facturasrecibidas
            ' 100 × 21% = 21; 12.5 × 1% = 0.125, rounded to 0.13; with no third base the quota is
            ' Nothing.
            Assert.Equal(New Double?() {21, 0.13, Nothing}, {f.CuotaIVA1, f.CuotaIVA2, f.CuotaIVA3})
            Assert.Equal(83.63, f.ImportePendiente)
            ' 2 × 10.0625 = 20.125, rounded to 20.13.
            Assert.Equal(20.13, f.detallesfacturasrecibidas.Single.Importe)
            Dim avisos As New List(Of String)
            AddHandler f.PropertyChanged, Sub(o, e) avisos.Add(e.PropertyName)
            ' Refreshing raises notices for the three tax quotas and then the pending amount, in
            ' that order.
            f.RefrescaExtensiones()
            Assert.Equal({"CuotaIVA1", "CuotaIVA2", "CuotaIVA3", "ImportePendiente"}, avisos)
        End Using
    End Sub

    <Fact>
    Public Sub UnaFacturaEmitidaSeGuardaYSeLeeConSuSerieClienteYLineas()
        Dim numero = "F-" & Unico()
        Using bd As New gestionseltefenEntities()
            ' The totals are set directly: base 200 plus quota 42 gives 242.
            Dim f = New facturas With {.NumeroFactura = numero, .FechaFactura = Today, .BaseImponible1 = 200, .PorcentajeIVA1 = 21, .CuotaIVA1 = 42, .TotalFactura = 242}
            f.seriesfacturas = New seriesfacturas With {.Serie = "E" & Unico()}
            f.entidades = entidades.Createentidades(0, False, True, False, False, False, False)
            f.entidades.RazonSocial = "CLIENTE " & numero
            Dim d = detallesfacturas.Createdetallesfacturas(0, 0, 0, 2, 100, True, 0)
            d.productos = productos.Createproductos(0, "ASESORAMIENTO", 100, 0, 0)
            d.enumeraciones = Enumeracion(bd, "TIPP.CO")
            f.detallesfacturas.Add(d)
            ' Only the invoice is added; its series, customer, line and product are inserted with
            ' it.
            bd.facturas.AddObject(f)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim f = bd.facturas.Single(Function(x) x.NumeroFactura = numero)
            Assert.Equal(242.0, f.TotalFactura)
            Assert.Equal("CLIENTE " & numero, f.entidades.RazonSocial)
            ' The series is checked only by its "E" prefix.
            Assert.StartsWith("E", f.seriesfacturas.Serie)
            Assert.Equal("ASESORAMIENTO", f.detallesfacturas.Single.productos.Descripcion)
        End Using
    End Sub

    <Fact>
    Public Sub LosRecibosExtendidosSeLiquidanAlAgenteConSignoYSeSumanEnUnExtorno()
        Dim ids As New List(Of Integer)
        Using bd As New gestionseltefenEntities()
            Dim cia = companias.Createcompanias(0, 0, 0)
            Dim subagente = subagentes.Createsubagentes(0, 0)
            subagente.Codigo = "1701"
            subagente.agentes = NuevoAgente(bd, Unico(), "ES91", "a@example.com")
            ' Two negative receipt totals with the same commission, each saved separately.
            For Each total In {-40.125, -10.0}
                Dim r = NuevoRecibo(bd, cia)
                r.subagentes = subagente
                r.TotalRecibo = total
                r.ComisionAgente = 12.345
                bd.recibos.AddObject(r)
                bd.SaveChanges()
                ids.Add(r.idRecibo)
            Next
        End Using
        Using bd As New gestionseltefenEntities()
            Dim recibos = bd.vf_recibosextendidos.Where(Function(x) ids.Contains(x.idRecibo)).ToList
            ' The extorno total adds the magnitudes: 40.125 + 10 = 50.125, rounded to 50.13.
            Assert.Equal(50.13, New PagoExtorno With {.Pagos = recibos}.TotalLiquidacion)
            ' Both receipts carry the same commission, so the order of the rows does not change
            ' the result.
            Dim r = recibos(0)
            ' A commission of 12.345 rounds to 12.35 and is shown as a positive liquidation.
            Assert.Equal({12.35, "LIQUIDACIÓN"}, {r.ImporteALiquidarAgente, r.TipoLiquidacionAgente})
            ' Setting the flag on the loaded row changes the sign and the label without saving
            ' anything.
            r.EsRetornoComision_TMP = True
            Assert.Equal({-12.35, "RETORNO COMISION"}, {r.ImporteALiquidarAgente, r.TipoLiquidacionAgente})
        End Using
    End Sub

    <Fact>
    Public Sub LasVistasDeLiquidacionesACompañiasDanLaCompañiaElTipoYElLiquidoDeCadaRecibo()
        Dim ids As New List(Of Integer)
        Dim nombre = "ASEGURADORA " & Unico()
        Using bd As New gestionseltefenEntities()
            Dim a = New companias With {.Nombre = nombre}
            Dim b = New companias With {.Nombre = "OTRA " & nombre}
            ' Index 0 gets no receipts, index 1 is a DESCOBRO and index 2 is a liquidation.
            Dim liquidaciones = {NuevaLiquidacionCia(bd, "TIPLIQ.LIQUIDACION", 0), NuevaLiquidacionCia(bd, "TIPLIQ.DESCOBRO", 0), NuevaLiquidacionCia(bd, "TIPLIQ.LIQUIDACION", 0)}
            ' Both receipts of company a go to the DESCOBRO; the one of company b goes to index 2.
            For Each cia In {a, a, b}
                Dim r = NuevoRecibo(bd, cia)
                r.TotalRecibo = 120.25
                r.TotalComision = 15.125
                liquidaciones(If(cia Is b, 2, 1)).liquidacionescompaniasrecibos.Add(New liquidacionescompaniasrecibos With {.recibos = r})
            Next
            ' Another receipt of a, added to index 2, gives that settlement two different
            ' companies.
            liquidaciones(2).liquidacionescompaniasrecibos.Add(New liquidacionescompaniasrecibos With {.recibos = NuevoRecibo(bd, a)})
            bd.SaveChanges()
            ids = liquidaciones.Select(Function(x) x.idLiquidacionCia).ToList
        End Using
        Using bd As New gestionseltefenEntities()
            Dim cias = bd.vf_liquidacionesciasextendidas.Where(Function(x) ids.Contains(x.idliquidacioncia)).ToList
            ' ids follow the array order, so the expected names are: no receipts → "", a single
            ' company → its name, two companies → "Varias".
            Assert.Equal({"", nombre, "Varias"}, ids.Select(Function(i) cias.Single(Function(x) x.idliquidacioncia = i).Compañia))
            Dim idDescobro = ids(1)
            Dim recibos = bd.vf_liquidacionesrecibosextendidas.Where(Function(x) x.idLiquidacionCia = idDescobro).ToList
            Assert.Equal(2, recibos.Count)
            Assert.True(recibos(0).EsDescobro)
            Assert.Equal(idDescobro & " DESCOBRO", recibos(0).LiquidacionTipo)
            ' 120.25 − 15.125 = 105.125, rounded to 105.13.
            Assert.Equal(105.13, recibos(0).LiquidoCia)
            Dim idLiquidacion = ids(2)
            ' The receipts of the plain liquidation at index 2 are not marked as descobro.
            Assert.False(bd.vf_liquidacionesrecibosextendidas.First(Function(x) x.idLiquidacionCia = idLiquidacion).EsDescobro)
        End Using
    End Sub

End Class
