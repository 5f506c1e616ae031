Imports Xunit

Public Class LiquidacionesTests

    Private Shared Function Unico() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 10)
    End Function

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
            Dim pol2 = polizasagrario.Createpolizasagrario(0)
            pol2.poliza = "P" & cod
            bd.polizasagrario.AddObject(pol2)
            Dim h = historicocomisiones.Createhistoricocomisiones(0, 0, 0)
            h.agentes = NuevoAgente(bd, cod, "ES9121000418450200051332", "agente@example.com")
            h.polizasagrario = pol
            h.comisionAgente = 120.5
            bd.SaveChanges()
            id = h.idHistoricoComisiones
        End Using
        Using bd As New gestionseltefenEntities()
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
            Dim agentes = {valido, NuevoAgente(bd, "1", "ES91", "a@example.com"), NuevoAgente(bd, " 2 ", "ES91", "a@example.com"),
                           NuevoAgente(bd, cod & "A", Nothing, "a@example.com"), NuevoAgente(bd, cod & "B", "", "a@example.com"),
                           NuevoAgente(bd, cod & "C", "ES91", ""), NuevoAgente(bd, cod & "D", "ES91", Nothing),
                           NuevoAgente(bd, cod & "E", "ES91", "a@example.com", Today)}
            Dim pol = polizasagrario.Createpolizasagrario(0)
            Dim lineas = agentes.Select(Function(a) New historicocomisiones With {.agentes = a, .polizasagrario = pol}).ToList
            Dim valida = New historicocomisiones With {.agentes = valido, .polizasagrario = pol}
            lineas(0).fechaLiquidacion = Today
            bd.SaveChanges()
            ids = lineas.Select(Function(x) x.idHistoricoComisiones).ToList
            idValida = valida.idHistoricoComisiones
        End Using
        Using bd As New gestionseltefenEntities()
            Dim pendientes = bd.ObtieneComisionesPendientesLiquidacionAgentesAgrario().Select(Function(x) x.idHistoricoComisiones).ToList
            Assert.Contains(idValida, pendientes)
            Assert.Empty(pendientes.Intersect(ids))
        End Using
    End Sub

End Class
