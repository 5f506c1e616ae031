' Integration tests for receipts. A shared helper saves one receipt with its whole chain of
' company, branch, agent, subagent, policy and holder in a single SaveChanges. Each test reads
' that receipt back through vf_recibosextendidos or Obtiene_ve_recibosNuevo. The second test also
' links agent and company settlements to the receipt and checks which of their dates appear in the
' listing.
Imports Xunit

Public Class VistasRecibosTests

    ' Inserta compañía, ramo, agente, subagente, tomador, póliza y un recibo de cobro por la compañía.
    Private Shared Function InsertaRecibo(u As String) As Integer
        ' Only the receipt is added explicitly. The policy, agent, subagent and their parents are
        ' reached through its navigation properties and saved together with it.
        Using bd As New gestionseltefenEntities()
            Dim c = companias.Createcompanias(0, 0, 0)
            c.Nombre = "CIA " & u
            Dim ra = ramos.Createramos(0)
            ra.Descripcion = "AUTOS " & u
            Dim a = agentes.Createagentes(0)
            a.Codigo = "A" & u
            a.Nombre = "AGENTE " & u
            a.Oficina = "VALENCIA"
            Dim s = subagentes.Createsubagentes(0, 0)
            s.Codigo = "1734"
            s.Nombre = "SUBAGENTE " & u
            s.agentes = a
            Dim e = entidades.Createentidades(0, False, True, False, False, False, False)
            e.RazonSocial = "TOMADOR " & u
            e.CIF = "B" & u
            ' The 2 passed here is expected to appear as the " (2)" suffix of the policy number in
            ' the listing.
            Dim p = polizassg.Createpolizassg(0, 2, #12/31/2030#, 0, 0)
            p.NumeroPoliza = "P" & u
            p.companias = c
            p.ramos = ra
            Dim ep = entidadespolizas.Createentidadespolizas(0, 0, 0, True, False, False, False, False)
            ep.Telefono1 = "612345678"
            ep.entidades = e
            ep.polizassg = p
            ' The receipt kind and the payment type are enumeration rows looked up by code, so
            ' those rows must already exist in the database.
            Dim r = recibos.Createrecibos(0, bd.enumeraciones.First(Function(x) x.Codigo = "TRC.CX").idEnumeracion, #1/1/2030#, #12/31/2030#, 0)
            r.NumeroRecibo = "R" & u
            r.idTipoPago = bd.enumeraciones.First(Function(x) x.Codigo = "TIPP.CIA").idEnumeracion
            r.polizassg = p
            r.agentes = a
            r.subagentes = s
            bd.recibos.AddObject(r)
            bd.SaveChanges()
            ' The id is read after SaveChanges, once the database has generated it.
            Return r.idRecibo
        End Using
    End Function

    <Fact>
    Public Sub ElReciboExtendidoTraeTomadorCompaniaAgenteYPolizaDeSusFilas()
        ' Ten GUID characters keep the policy, receipt and holder texts unique across runs.
        Dim u = Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim id = InsertaRecibo(u)
        Using bd As New gestionseltefenEntities()
            Dim re = bd.vf_recibosextendidos.Single(Function(x) x.idRecibo = id)
            Dim l = re.AListadoAsegurados()
            Assert.Equal("TOMADOR " & u, l.Tomador)
            Assert.Equal("B" & u, l.CIFTomador)
            Assert.Equal("CIA " & u, l.Compañia)
            Assert.Equal("AGENTE " & u, l.Agente)
            Assert.Equal("SUBAGENTE " & u, l.SubAgente)
            Assert.Equal("AUTOS " & u, l.Ramo)
            Assert.Equal("P" & u & " (2)", l.NumeroPoliza)
            ' The only phone saved is 612345678 on the policy link, and it is expected as the
            ' valid mobile.
            Assert.Equal("612345678", re.TelefonoMovilValido)
            Assert.Equal("VALENCIA", re.Oficina)
            ' The state and the payment type text are expected from the receipt kind and payment
            ' type codes set in the helper.
            Assert.Equal(recibos.EstadoRecibo.GESTION_COBRO_CIA, re.Estado)
            Assert.Equal("Cobro por la compañía", re.TipoPago)
        End Using
    End Sub

    <Fact>
    Public Sub LaListaDeRecibosTraeLasFechasDeLiquidacionAgenteCompaniaYDevuelto()
        Dim u = Guid.NewGuid.ToString("N").Substring(0, 10)
        Dim id = InsertaRecibo(u)
        Using bd As New gestionseltefenEntities()
            ' Looks up an enumeration id by code, running a query on each call.
            Dim tipo = Function(codigo As String) bd.enumeraciones.First(Function(x) x.Codigo = codigo).idEnumeracion
            Dim la = liquidacionesagentes.Createliquidacionesagentes(0, #3/1/2030#, tipo("TIPLIQAG.LIQUIDACION"), 0, 0, 0, 0, 0)
            bd.liquidacionesagentes.AddObject(la)
            Dim lcs As New List(Of liquidacionescompanias)
            ' Three company settlements are created: a normal one on 1 February, a returned one on
            ' 1 April and a descobro on 1 May.
            For Each t In {New With {.f = #2/1/2030#, .c = "TIPLIQ.LIQUIDACION"}, New With {.f = #4/1/2030#, .c = "TIPLIQ.DEVUELTO"}, New With {.f = #5/1/2030#, .c = "TIPLIQ.DESCOBRO"}}
                Dim lc = liquidacionescompanias.Createliquidacionescompanias(0, t.f, tipo(t.c), 0)
                bd.liquidacionescompanias.AddObject(lc)
                lcs.Add(lc)
            Next
            ' Saving here gives the settlements their ids, which the link rows below take as plain
            ' values.
            bd.SaveChanges()
            bd.liquidacionesagenterecibos.AddObject(liquidacionesagenterecibos.Createliquidacionesagenterecibos(0, la.idLiquidacionAgente, id))
            For Each lc In lcs
                bd.liquidacionescompaniasrecibos.AddObject(liquidacionescompaniasrecibos.Createliquidacionescompaniasrecibos(0, lc.idLiquidacionCia, id))
            Next
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            ' The last argument is this run's policy number, so exactly one row is expected.
            Dim fila = bd.Obtiene_ve_recibosNuevo(True, Nothing, Nothing, "P" & u).Single()
            Assert.Equal("TOMADOR " & u, fila.Tomador)
            ' Dates are cast to Date? so that both sides of each comparison have the same nullable
            ' type.
            Assert.Equal(CType(#3/1/2030#, Date?), fila.FechaLiquidacionAgente)
            ' The company settlement date comes from the normal settlement and the returned date
            ' from the returned one. The 1 May descobro appears in neither column.
            Assert.Equal(CType(#2/1/2030#, Date?), fila.FechaLiquidacionCia)
            Assert.Equal(CType(#4/1/2030#, Date?), fila.FechaLiquidacionDevueltoCia)
        End Using
    End Sub

End Class
