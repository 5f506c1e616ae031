' Integration tests that write accounting data through the gestionseltefenEntities context and
' then read it back from a second context. They check what ActualizaCuenta,
' ActualizaPresupuestoCuenta, ActualizaPresupuestoCI and ActualizaDocsPendientes leave in
' accounts, in their extended values and in the pending-document views. Each test first saves the
' parent rows so that generated ids exist. It then calls the context methods and reopens the
' context, so the assertions see stored values rather than tracked objects.
Imports Xunit

Public Class VistasContabilidadTests

    <Fact>
    Public Sub ActualizaCuentaSumaAlMesDeLaFechaYLaCuentaLoMuestraConSusApuntes()
        Dim idCta As Integer
        Using bd As New gestionseltefenEntities()
            Dim emp = empresascontables.Createempresascontables(0, "EMPRESA PRUEBA CUENTAS")
            Dim eje = ejercicioscontables.Createejercicioscontables(0, #1/1/1950#, #12/31/1950#, #1/1/1950#, 0, "EJERCICIO PRUEBA")
            eje.empresascontables = emp
            bd.AddToejercicioscontables(eje)
            bd.SaveChanges()
            ' The four group levels are created first, so the eight-digit account sits under a
            ' full chain of its prefixes in the same year.
            For Each n In {"5", "57", "572", "5720"}
                cuentas.CreaCuenta(bd, eje.idEjercicio, n, "GRUPO " & n)
            Next
            idCta = cuentas.CreaCuenta(bd, eje.idEjercicio, "57200001", "BANCO PRUEBA").idCuenta
            ' The entry dated 10 March posts 5 to the account, and the March debit total checked
            ' below has to include it.
            Dim asi = asientos.Createasientos(0, #3/10/1950#, eje.idEjercicio, 2)
            asi.apuntes.Add(apuntes.Createapuntes(0, idCta, 5, 0, 0))
            bd.AddToasientos(asi)
            bd.SaveChanges()

            ' The last argument acts as a sign: 1 adds the amount to the month of the given date
            ' and -1 takes it off. The first call is expected to report 1.
            Assert.Equal(1, bd.ActualizaCuenta(idCta, #3/15/1950#, 100.0, Nothing, 1))
            bd.ActualizaCuenta(idCta, #3/20/1950#, Nothing, 30.0, 1)
            bd.ActualizaCuenta(idCta, #3/25/1950#, 40.0, Nothing, -1)
        End Using
        ' A fresh context reads the values back from the database instead of from entities tracked
        ' by the first one.
        Using bd As New gestionseltefenEntities()
            Dim cta = bd.cuentas.First(Function(x) x.idCuenta = idCta)
            ' The March debit is 5 from the entry plus 100 minus 40, which gives 65. The credit is
            ' the 30 added once.
            Assert.Equal(65.0, cta.ValoresExtendidos.DebeMarzo)
            Assert.Equal(30.0, cta.ValoresExtendidos.HaberMarzo)
            ' April has no movement, so it stays Nothing rather than 0.
            Assert.Null(cta.ValoresExtendidos.DebeAbril)
            ' The balance is debit minus credit, 65 - 30 = 35. With no other month the yearly
            ' total is also 35.
            Assert.Equal(35.0, cta.SaldoMarzo)
            Assert.Equal(35.0, cta.TotalSaldo)
        End Using
    End Sub

    <Fact>
    Public Sub LosPresupuestosSeFijanOSeSumanYElGrupoSumaSusCuentas()
        Dim idEje As Integer
        Using bd As New gestionseltefenEntities()
            Dim eje = ejercicioscontables.Createejercicioscontables(0, #1/1/1951#, #12/31/1951#, #1/1/1951#, 0, "EJERCICIO PRESUPUESTOS")
            eje.empresascontables = empresascontables.Createempresascontables(0, "EMPRESA PRUEBA PRESUPUESTOS")
            bd.AddToejercicioscontables(eje)
            bd.SaveChanges()
            idEje = eje.idEjercicio
            For Each n In {"6", "62", "628", "6280"}
                cuentas.CreaCuenta(bd, idEje, n, "GRUPO " & n)
            Next
            Dim idLuz = cuentas.CreaCuenta(bd, idEje, "62800001", "LUZ").idCuenta
            Dim idAgua = cuentas.CreaCuenta(bd, idEje, "62800002", "AGUA").idCuenta
            ' Months are passed January to December, followed by the sign.
            bd.ActualizaPresupuestoCuenta(idLuz, 10, 10, 200, 10, 10, 10, 10, 10, 10, 10, 10, 10, 1)
            ' Nothing leaves a month untouched, so January stays 10. March is set to 300, which
            ' replaces 200 rather than adding to it.
            bd.ActualizaPresupuestoCuenta(idLuz, Nothing, Nothing, 300, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1)
            ' The CI variant adds the signed amount instead, so March becomes 300 - 50 = 250.
            bd.ActualizaPresupuestoCI(idLuz, Nothing, Nothing, 50, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, -1)
            bd.ActualizaPresupuestoCuenta(idAgua, 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1)
            ' A 40 debit in March gives the group an actual figure to compare against its budget.
            bd.ActualizaCuenta(idAgua, #3/5/1951#, 40.0, Nothing, 1)
        End Using
        Using bd As New gestionseltefenEntities()
            Dim luz = bd.cuentas.First(Function(x) x.idEjercicio = idEje AndAlso x.NumeroCuenta = "62800001")
            Assert.Equal(10.0, luz.PresupuestoEnero)
            Assert.Equal(250.0, luz.PresupuestoMarzo)
            ' Group 6280 adds up its accounts, so its March budget is 250 + 100 = 350.
            Dim grupo = bd.cuentas.First(Function(x) x.idEjercicio = idEje AndAlso x.NumeroCuenta = "6280").ValoresExtendidos
            Assert.Equal(350.0, grupo.PresupuestoMarzo)
            Assert.Equal(40.0, grupo.DebeMarzo)
            ' The deviation is actual minus budget: 40 - 350 = -310.
            Assert.Equal(-310.0, grupo.DesvioPresupuestoMarzo)
            ' Grupo1 to Grupo4 hold the number and name of the account matching each prefix
            ' length.
            Assert.Equal("6 GRUPO 6", grupo.Grupo1)
            Assert.Equal("6280 GRUPO 6280", grupo.Grupo4)
        End Using
    End Sub

    <Fact>
    Public Sub ActualizaDocsPendientesCuentaLosDocumentosSinFicheroYSinComprobar()
        Dim idPol As Integer, ids As Integer()
        Using bd As New gestionseltefenEntities()
            Dim pol = polizassg.Createpolizassg(0, 0, #12/31/2030#, 0, 0)
            pol.companias = companias.Createcompanias(0, 0, 0)
            pol.ramos = ramos.Createramos(0)
            ' The third flag is False only for the first document, and the expectations below
            ' leave that document out of every count.
            Dim docs = Enumerable.Range(0, 5).Select(Function(i) documentospolizassg.Createdocumentospolizassg(0, 0, i > 0, 0)).ToList()
            ' Documents 2 and 3 get a file and documents 3 and 4 a check date, so document 1 has
            ' neither.
            docs(2).ficheros = ficheros.Createficheros(0)
            docs(3).ficheros = ficheros.Createficheros(0)
            docs(3).FechaComprobacion = Now
            docs(4).FechaComprobacion = Now
            docs.ForEach(Sub(d) pol.documentospolizassg.Add(d))
            bd.AddTopolizassg(pol)
            bd.SaveChanges()
            idPol = pol.idPoliza
            ids = docs.Select(Function(d) d.idDocumento).ToArray()

            Assert.Equal(1, bd.ActualizaDocsPendientes(idPol))
        End Using
        Using bd As New gestionseltefenEntities()
            Dim pol = bd.polizassg.First(Function(x) x.idPoliza = idPol)
            ' One document awaits upload: document 1, with no file and unchecked. One awaits
            ' checking: document 2, which has a file but is unchecked. Documents 3 and 4 are
            ' already checked.
            Assert.Equal(1, pol.DocumentosPendientesSubir)
            Assert.Equal(1, pol.DocumentosPendientesComprobar)
            ' Filtering by the ids created here keeps rows of other policies in the shared views
            ' out of the comparison.
            Assert.Equal({ids(1)}, bd.v_documentos_pendientes_subir.Where(Function(x) ids.Contains(x.idDocumento)).Select(Function(x) x.idDocumento))
            ' The general pending view lists both documents 1 and 2. Sorting makes the comparison
            ' independent of row order.
            Assert.Equal({ids(1), ids(2)}, bd.v_documentospendientes.Where(Function(x) ids.Contains(x.idDocumento)).Select(Function(x) x.idDocumento).OrderBy(Function(x) x))
        End Using
    End Sub

End Class
