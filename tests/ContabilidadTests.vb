' Exercises the accounting model against a live database: fiscal years and how they are found,
' opened and checked, accounts, ledger balances, bank reconciliations, cash closures and plain
' storage of related rows. The helpers work in a context the caller owns. Ejercicio saves a year
' at once so its idEjercicio is known. Cuenta, Asiento, Banco and Conciliacion only attach objects
' and leave saving to the test. AñoLibre is called again after each year is made, so each year a
' test creates lies past all existing ones, and several tests read results back through a fresh
' context instead of the tracked objects.
Imports Xunit

Public Class ContabilidadTests

    ' Ejercicios de prueba en años lejanos que ningún otro ejercicio ocupa todavía.
    Private Shared Function AñoLibre(bd As gestionseltefenEntities) As Integer
        ' Max runs over a nullable date so that an empty table yields Nothing instead of an error.
        ' The result is two years past the latest end year and never below 2302. For example, a
        ' latest end of 31 December 2305 gives 2307 and leaves 2306 with no fiscal year, a gap
        ' some tests use on purpose.
        Dim ultimo = bd.ejercicioscontables.Max(Function(x) CType(x.FechaFin, Date?))
        Return Math.Max(2300, If(ultimo.HasValue, ultimo.Value.Year, 0)) + 2
    End Function

    Private Shared Function Ejercicio(bd As gestionseltefenEntities, año As Integer, Optional Cerrado As Boolean = False) As ejercicioscontables
        ' A calendar year from 1 January to 31 December, described by its number and with a new
        ' company named after it. It is saved here because Cuenta and Asiento read e.idEjercicio,
        ' which holds the stored key only after SaveChanges.
        Dim e = ejercicioscontables.Createejercicioscontables(0, New Date(año, 1, 1), New Date(año, 12, 31), Now, 0, año.ToString)
        e.empresascontables = empresascontables.Createempresascontables(0, "EMPRESA " & año)
        ' A closed year gets FechaCierre on 1 February of the next year; open years leave it
        ' unset.
        If Cerrado Then e.FechaCierre = New Date(año + 1, 2, 1)
        bd.ejercicioscontables.AddObject(e)
        bd.SaveChanges()
        Return e
    End Function

    Private Shared Function Cuenta(e As ejercicioscontables, Numero As String, Optional Presupuesto As Double = 0) As cuentas
        ' The same budget is passed twelve times, so a budget of 100 gives the 1200 total the copy
        ' test expects. The last argument is true only for eight-digit numbers, as CreaCuenta is
        ' expected to do for "43000001". The account is only added to the year here and is saved
        ' later with it.
        Dim c = cuentas.Createcuentas(0, "CUENTA " & Numero, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Presupuesto, Numero, e.idEjercicio, Numero.Length = 8)
        e.cuentas.Add(c)
        Return c
    End Function

    ' Movimientos como (cuenta, debe, haber, cuenta, debe, haber, ...)
    Private Shared Function Asiento(e As ejercicioscontables, Fecha As Date, Tipo As Integer, ParamArray Movimientos() As Object) As asientos
        Dim a = asientos.Createasientos(0, Fecha, e.idEjercicio, Tipo)
        e.asientos.Add(a)
        ' Movimientos is read in groups of three (account, debit, credit), so its length must be a
        ' multiple of three. Each group becomes one line, and its Object values are converted as
        ' they are assigned to the typed properties. With no movements, as some tests pass, the
        ' entry has no lines.
        For i = 0 To Movimientos.Length - 1 Step 3
            a.apuntes.Add(New apuntes With {.cuentas = Movimientos(i), .Debe = Movimientos(i + 1), .Haber = Movimientos(i + 2)})
        Next
        Return a
    End Function

    <Fact>
    Public Sub ObtieneElEjercicioAbiertoDeUnaFechaYRechazaFechasLejanasYEjerciciosCerrados()
        ' Everything is saved before this context closes; ObtieneidEjercicioAbierto takes only a
        ' date and reads the years back on its own.
        Dim abierto, cerrado As ejercicioscontables, libre As Integer
        Using bd As New gestionseltefenEntities()
            abierto = Ejercicio(bd, AñoLibre(bd))
            cerrado = Ejercicio(bd, AñoLibre(bd), Cerrado:=True)
            ' Taken after both years exist, so libre is a year with no fiscal year at all.
            libre = AñoLibre(bd)
        End Using
        Assert.Equal(abierto.idEjercicio, ejercicioscontables.ObtieneidEjercicioAbierto(abierto.FechaInicio.AddMonths(5)))
        ' The last day of a closed year is rejected with the exact closed message instead of
        ' opening another year.
        Assert.Equal("El ejercicio está cerrado", Assert.ThrowsAny(Of Exception)(Function() ejercicioscontables.ObtieneidEjercicioAbierto(cerrado.FechaFin)).Message)
        ' A date in a far year with no fiscal year is rejected as looking wrong rather than a year
        ' being opened for it.
        Assert.Contains("parece incorrecta", Assert.ThrowsAny(Of Exception)(Function() ejercicioscontables.ObtieneidEjercicioAbierto(New Date(libre, 3, 1))).Message)
        ' A date 61 days ahead is rejected too, while the next test may open a year for 59 days
        ' ahead, so the accepted window ends between the two.
        Assert.Contains("parece incorrecta", Assert.ThrowsAny(Of Exception)(Function() ejercicioscontables.ObtieneidEjercicioAbierto(Today.AddDays(61))).Message)
    End Sub

    <Fact>
    Public Sub ObtieneidEjercicioAbiertoAbreElEjercicioDeUnaFechaCercanaSinEjercicio()
        Using bd As New gestionseltefenEntities()
            ' The first of a year ago, today and 59 days ahead that no stored year covers. If all
            ' three are covered, First throws and the test fails rather than passing without
            ' testing anything.
            Dim fecha = {Today.AddDays(-364), Today, Today.AddDays(59)}.First(Function(f) Not bd.ejercicioscontables.Any(Function(x) x.FechaInicio <= f And x.FechaFin >= f))
            Dim id = ejercicioscontables.ObtieneidEjercicioAbierto(fecha)
            Dim e = bd.ejercicioscontables.First(Function(x) x.idEjercicio = id)
            Try
                Assert.Equal(New Date(fecha.Year, 1, 1), e.FechaInicio)
                Assert.Equal(New Date(fecha.Year, 12, 31), e.FechaFin)
                Assert.Equal(fecha.Year.ToString, e.Descripcion)
                Assert.Null(e.FechaCierre)
                ' A second call for the same date must return the year just opened, not create
                ' another.
                Assert.Equal(id, ejercicioscontables.ObtieneidEjercicioAbierto(fecha))
            Finally
                ' Accounts go first: they refer to the year through idEjercicio, and opening a
                ' year may copy accounts into it, as the next test shows.
                bd.ExecuteStoreCommand("DELETE FROM cuentas WHERE idEjercicio = @p0", id)
                bd.ExecuteStoreCommand("DELETE FROM ejercicioscontables WHERE idEjercicio = @p0", id)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AbreEjercicioCopiaLasCuentasDeLosNivelesDelEjercicioAnterior()
        Dim año As Integer
        Using bd As New gestionseltefenEntities()
            año = AñoLibre(bd)
            ' Year año gets only account 9 and year año + 1 the accounts to copy. Only the latter
            ' show up in year año + 2, so the copy comes from the year right before the date.
            Cuenta(Ejercicio(bd, año), "9")
            Dim anterior = Ejercicio(bd, año + 1)
            ' Levels of 1, 2, 3, 4, 6 and 8 digits, each with a budget of 100. The six-digit
            ' 629000 is not copied, matching the levels 1, 2, 3, 4 and 8 listed by
            ' ListadoGruposCuentas.
            For Each n In {"6", "62", "629", "6290", "629000", "62900001"}
                Cuenta(anterior, n, 100)
            Next
            ' A second 62900001 with a budget of 5 duplicates the number. The new year holds it
            ' once, and since every copy totals 1200 (12 × 100), the budget-5 row was not the one
            ' carried over.
            Cuenta(anterior, "62900001", 5)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            ' A date in mid-June opens the whole calendar year, starting on 1 January.
            Dim nuevo = ejercicioscontables.AbreEjercicio(bd, New Date(año + 2, 6, 15))
            Assert.Equal(New Date(año + 2, 1, 1), nuevo.FechaInicio)
        End Using
        ' A third context reads what AbreEjercicio stored, not objects tracked by the context that
        ' called it.
        Using bd As New gestionseltefenEntities()
            Dim inicio = New Date(año + 2, 1, 1)
            Dim copiadas = bd.cuentas.Where(Function(x) x.ejercicioscontables.FechaInicio = inicio).ToList
            Assert.Equal({"6", "62", "629", "6290", "62900001"}, copiadas.Select(Function(x) x.NumeroCuenta).OrderBy(Function(x) x).ToArray)
            Assert.All(copiadas, Sub(c) Assert.Equal(1200, c.TotalPresupuestado))
            ' The name is copied from the earlier year's account.
            Assert.Equal("CUENTA 629", copiadas.Single(Function(x) x.NumeroCuenta = "629").Denominacion)
        End Using
    End Sub

    <Fact>
    Public Sub CompruebaQueLasFechasCaenEnEjerciciosAbiertos()
        Using bd As New gestionseltefenEntities()
            ' abierto takes year Y and cerrado Y + 2, which leaves Y + 1 with no fiscal year.
            Dim abierto = Ejercicio(bd, AñoLibre(bd))
            Dim cerrado = Ejercicio(bd, AñoLibre(bd), Cerrado:=True)
            Dim a = abierto.FechaInicio.Year
            ' Both the first and the last day count as inside the open year.
            Assert.True(ejercicioscontables.CompruebaEjereciciosAbiertos(bd, New List(Of Date) From {New Date(a, 1, 1), New Date(a, 12, 31)}))
            ' One date in the closed year makes the whole list fail.
            Assert.False(ejercicioscontables.CompruebaEjereciciosAbiertos(bd, New List(Of Date) From {New Date(a, 6, 1), cerrado.FechaInicio}))
            ' 1 January of Y + 1 falls in no fiscal year and also fails.
            Assert.False(ejercicioscontables.CompruebaEjereciciosAbiertos(bd, New List(Of Date) From {New Date(a, 6, 1), New Date(a + 1, 1, 1)}))
            ' An empty list passes.
            Assert.True(ejercicioscontables.CompruebaEjereciciosAbiertos(bd, New List(Of Date)))
        End Using
    End Sub

    <Fact>
    Public Sub CreaCuentaDevuelveLaExistenteYBuscaElEjercicioPorFecha()
        Dim e As ejercicioscontables, id As Integer
        Using bd As New gestionseltefenEntities()
            e = Ejercicio(bd, AñoLibre(bd))
            ' The name is 15 + 200 = 215 characters and is cut to 150; the eight-digit number
            ' makes it a final account.
            Dim c = cuentas.CreaCuenta(bd, e.idEjercicio, "43000001", "CLIENTE PRUEBA " & New String("X"c, 200), "OBS")
            Assert.Equal(150, c.Denominacion.Length)
            Assert.True(c.EsCuentaFinal)
            id = c.idCuenta
            ' The overload taking a date finds the year that holds it; the last day, e.FechaFin,
            ' still belongs to e.
            Assert.Equal(e.idEjercicio, cuentas.CreaCuenta(bd, e.FechaFin, "430", "CLIENTES").idEjercicio)
            ' A date in a year with no fiscal year makes the call throw.
            Assert.ThrowsAny(Of Exception)(Function() cuentas.CreaCuenta(bd, New Date(AñoLibre(bd), 1, 1), "43000001", "X"))
        End Using
        ' A fresh context finds these accounts, so CreaCuenta stores them itself.
        Using bd As New gestionseltefenEntities()
            ' Asking again for 43000001 with a date inside e returns the stored account, with the
            ' same id and its original observations.
            Dim c = cuentas.CreaCuenta(bd, e.FechaInicio.AddDays(40), "43000001", "OTRO NOMBRE")
            Assert.Equal({id.ToString, "OBS"}, {c.idCuenta.ToString, c.Observaciones})
            ' Exactly these two accounts exist in the year: no duplicate and no parent group such
            ' as 4 or 43 was added.
            Assert.Equal({"430", "43000001"}, bd.cuentas.Where(Function(x) x.idEjercicio = e.idEjercicio).Select(Function(x) x.NumeroCuenta).OrderBy(Function(x) x).ToArray)
        End Using
    End Sub

    ' Cuenta 57200001: apertura 1000, cargo 350, abono 120 y cierre por 1230.
    Private Shared Function Mayor(bd As gestionseltefenEntities, Optional año As Integer = 0) As ejercicioscontables
        If año = 0 Then año = AñoLibre(bd)
        Dim e = Ejercicio(bd, año)
        ' 57200002 has an opening of 200, a debit of 50 and a closing of 250. The groups 5, 57,
        ' 572 and 5720 have no lines of their own, so group figures come only from these two
        ' accounts.
        Dim c1 = Cuenta(e, "57200001"), c2 = Cuenta(e, "57200002")
        For Each n In {"5", "57", "572", "5720"}
            Cuenta(e, n)
        Next
        ' Type 0 marks an ordinary entry. The ledger treats opening and closing entries apart, as
        ' the tests below show.
        Asiento(e, New Date(año, 1, 1), cAsientos.TipoAsientoEnum.Apertura, c1, 1000.0, 0.0, c2, 200.0, 0.0)
        Asiento(e, New Date(año, 3, 10), 0, c1, 350.0, 0.0)
        Asiento(e, New Date(año, 4, 5), 0, c1, 0.0, 120.0, c2, 50.0, 0.0)
        Asiento(e, New Date(año, 12, 31), cAsientos.TipoAsientoEnum.Cierre, c1, 0.0, 1230.0, c2, 0.0, 250.0)
        bd.SaveChanges()
        Return e
    End Function

    <Fact>
    Public Sub ElMayorDeUnaCuentaDaElSaldoInicialLosMovimientosYElSaldoAcumulado()
        Using bd As New gestionseltefenEntities()
            Dim e = Mayor(bd)
            Dim c = e.cuentas.Single(Function(x) x.NumeroCuenta = "57200001")
            c.RellenaApuntesTemporales(False)
            ' The opening 1000 is the initial balance, 350 and 120 are the period's debit and
            ' credit, and the closing entry is left out. That gives a final balance of 1000 + 350
            ' − 120 = 1230.
            Assert.Equal({1000.0, 350.0, 120.0, 1230.0}, {c.SaldoInicialTmp, c.SaldoDebeTmp, c.SaldoHaberTmp, c.SaldoFinalTmp})
            Dim lista = c.ApuntesTemporales.OrderBy(Function(x) x.asientos.Fecha).ToList
            ' The running balance starts at zero over the ordinary lines only: 350, then 350 − 120
            ' = 230; the opening 1000 is not part of it.
            apuntes.EstableceSaldoTmp(lista)
            Assert.Equal({350.0, 230.0}, lista.Select(Function(x) x.SaldoCuentaTmp).ToArray)
            ' Debits before 5 April include the opening: 1000 + 350 = 1350.
            Assert.Equal(1350.0, lista(1).DebeAnterior(bd, lista(1).asientos.Fecha))
            ' The credit dated 5 April is not counted before that day, but it is counted before 6
            ' April.
            Assert.Equal(0.0, lista(1).HaberAnterior(bd, lista(1).asientos.Fecha))
            Assert.Equal(120.0, lista(1).HaberAnterior(bd, lista(1).asientos.Fecha.AddDays(1)))
        End Using
    End Sub

    <Fact>
    Public Sub ElMayorIncluyeElCierreSiSePideYUnGrupoSumaSusSubcuentasDelEjercicio()
        Using bd As New gestionseltefenEntities()
            Dim año = AñoLibre(bd)
            ' Two consecutive years hold identical entries. The figures below match a single year,
            ' so the sums stay inside e.
            Mayor(bd, año)
            Dim e = Mayor(bd, año + 1)
            Dim c = e.cuentas.Single(Function(x) x.NumeroCuenta = "57200001")
            ' With True the closing line joins, giving three lines (350, 120, 1230), credits of
            ' 120 + 1230 = 1350 and a final balance of 0.
            c.RellenaApuntesTemporales(True)
            Assert.Equal(3, c.ApuntesTemporales.Count)
            Assert.Equal({1000.0, 350.0, 1350.0, 0.0}, {c.SaldoInicialTmp, c.SaldoDebeTmp, c.SaldoHaberTmp, c.SaldoFinalTmp})
            Dim g = e.cuentas.Single(Function(x) x.NumeroCuenta = "572")
            g.RellenaApuntesTemporales(False)
            ' Group 572 gathers the ordinary lines of both subaccounts (350, 120 and 50). Initial
            ' 1000 + 200 = 1200, debit 350 + 50 = 400, credit 120, final 1200 + 400 − 120 = 1480.
            Assert.Equal(3, g.ApuntesTemporales.Count)
            Assert.Equal({1200.0, 400.0, 120.0, 1480.0}, {g.SaldoInicialTmp, g.SaldoDebeTmp, g.SaldoHaberTmp, g.SaldoFinalTmp})
            g.RellenaApuntesTemporales(True)
            ' Adding both closings gives credits of 120 + 1230 + 250 = 1600 and a final balance of
            ' 0.
            Assert.Equal({1200.0, 400.0, 1600.0, 0.0}, {g.SaldoInicialTmp, g.SaldoDebeTmp, g.SaldoHaberTmp, g.SaldoFinalTmp})
        End Using
    End Sub

    <Fact>
    Public Sub ListaLosNivelesDeCuentaYLosTiposDeDocumento()
        ' Fixed lists checked without any rows made by the tests: account levels by digit count,
        ' and document types with their ids.
        Assert.Equal({1, 2, 3, 4, 8}, cuentas.ListadoGruposCuentas.Select(Function(x) x.Nivel).ToArray)
        Assert.Equal({"1 RECIBO", "2 FACTURA", "99 OTRO"}, apuntes.ListaTiposDocumentos.Select(Function(x) x.id & " " & x.Descripcion).ToArray)
    End Sub

    <Fact>
    Public Sub GuardaAsientosModeloInformesContablesEmpresasYCertificados()
        ' A fresh GUID as code lets each row be found again in the second context.
        Dim codigo = Guid.NewGuid.ToString("N")
        Using bd As New gestionseltefenEntities()
            Dim e = Ejercicio(bd, AñoLibre(bd))
            Dim modelo = asientosmodelos.Createasientosmodelos(0, codigo, Now, "PAGO DE NOMINAS")
            Dim concepto = conceptosapuntes.Createconceptosapuntes(0, "NOMINA", codigo)
            modelo.apuntesmodelo.Add(New apuntesmodelo With {.NumeroCuenta = "64000000", .Debe = 1500, .Orden = 1, .conceptosapuntes = concepto})
            modelo.apuntesmodelo.Add(New apuntesmodelo With {.NumeroCuenta = "57200001", .Haber = 1500, .Orden = 2})
            ' An entry without lines is tied to the model and to an application with id 77.
            Dim a = Asiento(e, e.FechaInicio, 0)
            modelo.asientos.Add(a)
            bd.aplicacionesasientos.AddObject(New aplicacionesasientos With {.Tipo = 1, .idAplicacion = 77, .asientos = a})
            Dim informe = informescontables.Createinformescontables(0, codigo)
            Dim celda = celdasinformescontables.Createceldasinformescontables(0, 1, 10, "C", 0, "TotalActivo")
            ' A negative factor on group 57, kept for positive amounts only; the read-back checks
            ' that the factor survives storage.
            celda.cuentasceldasinformescontables.Add(New cuentasceldasinformescontables With {.NumeroCuenta = "57", .Factor = -1, .SoloSiPositivo = True})
            informe.celdasinformescontables.Add(celda)
            bd.informescontables.AddObject(informe)
            bd.certificados.AddObject(New certificados With {.Codigo = codigo, .CIF = "B12345678", .FechaCaducidad = New Date(2030, 1, 1)})
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim modelo = bd.asientosmodelos.Single(Function(x) x.Codigo = codigo)
            Assert.Equal({"64000000", "57200001"}, modelo.apuntesmodelo.OrderBy(Function(x) x.Orden).Select(Function(x) x.NumeroCuenta).ToArray)
            Assert.Equal("NOMINA", modelo.apuntesmodelo.First(Function(x) x.Orden = 1).conceptosapuntes.Concepto)
            Dim a = modelo.asientos.Single
            Assert.Equal(77, bd.aplicacionesasientos.Single(Function(x) x.idAsiento = a.idAsiento).idAplicacion)
            Dim celda = bd.informescontables.Single(Function(x) x.Codigo = codigo).celdasinformescontables.Single
            Assert.Equal(-1, celda.cuentasceldasinformescontables.Single.Factor)
            ' The company name comes from the Ejercicio helper: "EMPRESA" plus the year.
            Assert.Equal("EMPRESA " & a.Fecha.Year, bd.ejercicioscontables.Single(Function(x) x.idEjercicio = a.idEjercicio).empresascontables.RazonSocial)
            Assert.Equal("B12345678", bd.certificados.Single(Function(x) x.Codigo = codigo).CIF)
        End Using
    End Sub

    ' Banco con un extracto de tres movimientos y una cuenta con un apunte.
    Private Shared Function Banco(bd As gestionseltefenEntities) As extractosbancarios
        Dim caja = cajas.Createcajas(0, "BANCO PRUEBAS", cajas.TipoCaja.BANCO, 0, Guid.NewGuid.ToString("N"), 0)
        caja.IBAN = "ES9121000418450200051332"
        ' An extract for February 2024. Its three movements of 100, −30.5 and 12, dated 10
        ' February, total 81.5, which the SEPA test checks.
        Dim ex = extractosbancarios.Createextractosbancarios(0, 0, New Date(2024, 2, 1), New Date(2024, 2, 29), 1000, Now, 0)
        ex.cajas = caja
        ex.usuarios = usuarios.Createusuarios(0)
        For Each i As Single In {100.0F, -30.5F, 12.0F}
            ex.movimientosbancarios.Add(movimientosbancarios.Createmovimientosbancarios(0, 0, New Date(2024, 2, 10), New Date(2024, 2, 10), "02", "COBRO", i, "", "", ""))
        Next
        ' Adding the extract also adds the bank, user and movements it refers to; nothing is saved
        ' here.
        bd.extractosbancarios.AddObject(ex)
        Return ex
    End Function

    ''' <summary>
    ''' Only Año and Mes are set. The next test shows FechaInicio and FechaFin follow as the first
    ''' and last day of that month, 1 to 29 February for 2024.
    ''' </summary>
    Private Shared Function Conciliacion(caja As cajas, Año As Integer, Mes As Integer) As conciliacionesbancarias
        Dim c As New conciliacionesbancarias With {.FechaConciliacion = Now, .cajas = caja}
        c.Año = Año
        c.Mes = Mes
        Return c
    End Function

    <Fact>
    Public Sub ConciliaMovimientosYApuntesDelMesYSumaLoConciliado()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim ex = Banco(bd)
            Dim e = Ejercicio(bd, AñoLibre(bd))
            ' The line has a debit of 250 and a credit of 20, so its reconciled amount is 250 − 20
            ' = 230.
            Dim ap = Asiento(e, e.FechaInicio, 0, Cuenta(e, "57200001"), 250.0, 20.0).apuntes.Single
            Dim c = Conciliacion(ex.cajas, 2024, 2)
            Assert.Equal({New Date(2024, 2, 1), New Date(2024, 2, 29)}, {c.FechaInicio, c.FechaFin})
            ' Only the first two movements are reconciled, 100 − 30.5 = 69.5; the 12 stays out.
            For Each m In ex.movimientosbancarios.Take(2).ToList
                ' The current reconciliation is set before Conciliado, because Conciliado is read
                ' against it, as the next test shows.
                m.ConciliacionActual_TMP = c
                m.Conciliado = True
            Next
            ap.ConciliacionActual_TMP = c
            ap.Conciliado = True
            bd.SaveChanges()
            id = c.idconciliacion
        End Using
        Using bd As New gestionseltefenEntities()
            Dim c = bd.conciliacionesbancarias.Single(Function(x) x.idconciliacion = id)
            Assert.Equal({2024, 2}, {c.Año.Value, c.Mes.Value})
            Assert.Equal(69.5, c.ImporteExtractosConciliados)
            Assert.Equal(230.0, c.ImporteApuntesConciliados)
            ' The reconciliation holds only the two marked movements, all flagged.
            Assert.True(c.movimientosbancarios.All(Function(x) x.Conciliado))
        End Using
    End Sub

    <Fact>
    Public Sub LoConciliadoEnOtraConciliacionSeMuestraAparteYDesmarcarLoSuelta()
        Using bd As New gestionseltefenEntities()
            Dim ex = Banco(bd)
            Dim e = Ejercicio(bd, AñoLibre(bd))
            Dim ap = Asiento(e, e.FechaInicio, 0, Cuenta(e, "57200001"), 250.0, 0.0).apuntes.Single
            Dim enero = Conciliacion(ex.cajas, 2024, 1), febrero = Conciliacion(ex.cajas, 2024, 2)
            Dim m = ex.movimientosbancarios.ToList
            ' m(0), m(1) and the line are reconciled in January, while m(2) stays free. Both
            ' reconciliations are stored by the SaveChanges below.
            m(0).ConciliacionActual_TMP = enero : m(0).Conciliado = True
            m(1).ConciliacionActual_TMP = enero : m(1).Conciliado = True
            ap.ConciliacionActual_TMP = enero : ap.Conciliado = True
            bd.SaveChanges()
            Dim ids = m.Select(Function(x) x.idMovimientoBancario).ToList
            ' A second context reads the stored rows and treats February as current.
            Using bd2 As New gestionseltefenEntities()
                Dim feb = bd2.conciliacionesbancarias.Single(Function(x) x.idconciliacion = febrero.idconciliacion)
                Dim movs = bd2.movimientosbancarios.Where(Function(x) ids.Contains(x.idMovimientoBancario)).OrderBy(Function(x) x.idMovimientoBancario).ToList
                Dim ap2 = bd2.apuntes.Single(Function(x) x.idApunte = ap.idApunte)
                For Each x In movs
                    x.ConciliacionActual_TMP = feb
                Next
                ap2.ConciliacionActual_TMP = feb
                Dim en = "Nº Conc.: " & enero.idconciliacion & " (2024-1)"
                ' Against February, items reconciled in January read as not reconciled, and
                ' ConciliadoEn names the January one with its id, year and month. The free m(2)
                ' gives an empty text.
                Assert.Equal({False, False, False}, movs.Select(Function(x) x.Conciliado).ToArray)
                Assert.Equal({en, en, ""}, movs.Select(Function(x) x.ConciliadoEn).ToArray)
                Assert.False(ap2.Conciliado)
                Assert.Equal(en, ap2.ConciliadoEn)
                ' Unmarking while February is current still frees items held by January.
                movs(0).Conciliado = False
                ap2.Conciliado = False
                movs(2).ConciliacionActual_TMP = feb
                movs(2).Conciliado = True
                bd2.SaveChanges()
            End Using
            Using bd2 As New gestionseltefenEntities()
                ' m(0) ends with no reconciliation, m(1) keeps January and m(2) now belongs to
                ' February.
                Assert.Equal({Nothing, CType(enero.idconciliacion, Integer?), CType(febrero.idconciliacion, Integer?)}, bd2.movimientosbancarios.Where(Function(x) ids.Contains(x.idMovimientoBancario)).OrderBy(Function(x) x.idMovimientoBancario).Select(Function(x) x.idConciliacion).ToArray)
                Assert.Null(bd2.apuntes.Single(Function(x) x.idApunte = ap.idApunte).idConciliacion)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub UnCierreDeCajaSumaLasEntradasYSalidasQueCierra()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim caja = cajas.Createcajas(0, "CAJA PRUEBAS", cajas.TipoCaja.METALICO, 0, Guid.NewGuid.ToString("N"), 0)
            ' A closure dated 31 March 2024 with 500 as its last argument; the movements it closes
            ' are +100 and −30.
            Dim cierre = movimientoscaja.Createmovimientoscaja(0, 0, 0, New Date(2024, 3, 31), Now, TipoMovimientoEnum.CIERRE_CAJA, 500)
            cierre.cajas = caja
            For Each i In {100.0, -30.0}
                Dim m = movimientoscaja.Createmovimientoscaja(0, 0, i, New Date(2024, 3, 10), Now, TipoMovimientoEnum.OTROS_GASTOS_O_INGRESOS, 0)
                m.cajas = caja
                ' The closed movements hang from the closure through movimientoscaja1.
                cierre.movimientoscaja1.Add(m)
            Next
            bd.CreateObjectSet(Of movimientoscaja)().AddObject(cierre)
            bd.SaveChanges()
            id = cierre.idMovimiento
        End Using
        Using bd As New gestionseltefenEntities()
            Dim cierre = bd.CreateObjectSet(Of movimientoscaja)().Single(Function(x) x.idMovimiento = id)
            ' Closed amount 100 − 30 = 70, balance after closing 500 + 70 = 570; entries and exits
            ' are reported as positive 100 and 30.
            Assert.Equal({70.0, 570.0, 100.0, 30.0}, {cierre.ImporteCerrado, cierre.SaldoDespuesCierre, CDbl(cierre.ImporteEntradasMovimientosCerrados), CDbl(cierre.ImporteSalidasMovimientosCerrados)})
            Assert.Equal(2, cierre.MovimientosDelCierre.Count)
            ' Each closed movement takes the closure's date as FechaCierre.
            Assert.All(cierre.MovimientosDelCierre, Sub(m) Assert.Equal(New Date(2024, 3, 31), m.FechaCierre.Value))
        End Using
    End Sub

    <Fact>
    Public Sub LosMovimientosDeCajaSeDescribenSegunSuTipo()
        Using bd As New gestionseltefenEntities()
            Dim caja = cajas.Createcajas(0, "CAJA PRUEBAS", cajas.TipoCaja.METALICO, 0, Guid.NewGuid.ToString("N"), 0)
            Dim factura = facturasrecibidas.Createfacturasrecibidas(0, "F-2024-7", Today, Today, 0, 80, 0, 0, 0, 80, 80)
            factura.entidades = entidades.Createentidades(0, False, True, False, False, False, False)
            factura.entidades.RazonSocial = "SUMINISTROS SA"
            ' Four movements of 25 are built, then changed. The supplier receipt becomes −80 and
            ' is linked to an invoice, and of the two other movements one stays at 25 and one
            ' becomes 0. The customer receipt gets number R-9.
            Dim m = {TipoMovimientoEnum.RECIBO_PROVEEDOR, TipoMovimientoEnum.OTROS_GASTOS_O_INGRESOS, TipoMovimientoEnum.OTROS_GASTOS_O_INGRESOS, TipoMovimientoEnum.RECIBO_CLIENTE}.Select(Function(t) movimientoscaja.Createmovimientoscaja(0, 0, 25, Today, Now, t, 0)).ToList
            m(0).facturasrecibidas = factura
            m(0).Importe = -80
            m(2).Importe = 0
            m(3).NumeroRecibo = "R-9"
            For Each x In m
                x.cajas = caja
                x.Observaciones = "VENTA"
                bd.CreateObjectSet(Of movimientoscaja)().AddObject(x)
            Next
            ' Before saving, a movement without a receipt number shows « AUTOMÁTICO »; after
            ' saving it shows its own id.
            Assert.Equal("« AUTOMÁTICO »", m(1).NumeroReciboTMP)
            bd.SaveChanges()
            Assert.Equal({"A", "B", "B", "TRASPASOS"}, m.Select(Function(x) x.Clase).ToArray)
            ' A positive amount is described as income and a zero one as an expense. The supplier
            ' payment uses the company name, and the customer receipt only the observations.
            Assert.Equal({"Pago a SUMINISTROS SA", "Ingreso: VENTA", "Gasto: VENTA", "VENTA"}, m.Select(Function(x) x.Descripcion).ToArray)
            ' The company name and document reference come from the linked invoice and are empty
            ' without one.
            Assert.Equal({"SUMINISTROS SA", "F-2024-7", "", ""}, {m(0).RazonSocial, m(0).ReferenciaDocumento, m(3).RazonSocial, m(3).ReferenciaDocumento})
            Assert.Equal({m(1).idMovimiento.ToString, "R-9"}, {m(1).NumeroReciboTMP, m(3).NumeroReciboTMP})
        End Using
    End Sub

    <Fact>
    Public Sub GuardaRemesasSepaExtractosEIbanes()
        Dim sepa As agrupacionrecibossepa, ex As extractosbancarios, iban As epiban, remesa As remesas, oficina As bancos
        Using bd As New gestionseltefenEntities()
            Dim poliza = polizassg.Createpolizassg(0, 0, Today, 0, 0)
            poliza.companias = companias.Createcompanias(0, 0, 0)
            poliza.ramos = ramos.Createramos(0)
            Dim tipo = bd.enumeraciones.First(Function(x) x.Codigo = "TRC.CX").idEnumeracion
            sepa = New agrupacionrecibossepa With {.Fecha = Today, .Total = 180.5, .usuarios = usuarios.Createusuarios(0)}
            ' Two receipts on the same policy go into one SEPA group; the enumeration TRC.CX must
            ' already exist, or First throws.
            For i = 1 To 2
                Dim r = recibos.Createrecibos(0, tipo, Today, Today.AddYears(1), 0)
                r.polizassg = poliza
                sepa.detallesagrupacionrecibossepa.Add(New detallesagrupacionrecibossepa With {.recibos = r})
            Next
            bd.agrupacionrecibossepa.AddObject(sepa)
            ex = Banco(bd)
            iban = New epiban With {.IBAN = "ES7921000813610123456789"}
            bd.epiban.AddObject(iban)
            Dim e = Ejercicio(bd, AñoLibre(bd))
            remesa = New remesas With {.Fecha = Today, .asientos = Asiento(e, e.FechaInicio, 0)}
            bd.remesas.AddObject(remesa)
            oficina = New bancos
            bd.bancos.AddObject(oficina)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim s = bd.agrupacionrecibossepa.Single(Function(x) x.idagrupacionrecibossepa = sepa.idagrupacionrecibossepa)
            Assert.Equal(180.5, s.Total)
            Assert.Equal(2, s.detallesagrupacionrecibossepa.Select(Function(x) x.recibos.idRecibo).Distinct.Count)
            Dim extracto = bd.cajas.Single(Function(x) x.idCaja = ex.idCaja).extractosbancarios.Single
            ' The movements from Banco: 100 − 30.5 + 12 = 81.5.
            Assert.Equal(81.5, extracto.movimientosbancarios.Sum(Function(x) x.Importe))
            Assert.Equal("ES7921000813610123456789", bd.epiban.Single(Function(x) x.identidad = iban.identidad).IBAN)
            Assert.Equal(remesa.asientos.Fecha, bd.remesas.Single(Function(x) x.idRemesa = remesa.idRemesa).asientos.Fecha)
            Assert.True(bd.bancos.Any(Function(x) x.idBanco = oficina.idBanco))
        End Using
    End Sub

End Class
