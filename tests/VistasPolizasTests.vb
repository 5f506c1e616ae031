' Integration test that saves a policy with its company, branch, payment type, owner and policy
' holder. It then reads the policy through the vf_polizasextendidas view and its AListadoReducido
' projection to check which related values reach the reduced listing.
Imports Xunit

Public Class VistasPolizasTests

    <Fact>
    Public Sub LeeLaPolizaExtendidaConSuTomadorCompaniaYRamo()
        ' An eight-character GUID fragment makes every text value unique, so the equality checks
        ' match only this run's rows.
        Dim s = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim p = polizassg.Createpolizassg(0, 0, New Date(2026, 1, 1), 0, 0)
            p.NumeroPoliza = "POL-" & s
            p.Matricula = "M-" & s
            p.BienesAsegurados = "TURISMO " & s
            p.FechaAlta = New Date(2025, 1, 1)
            p.FechaEfecto = New Date(2025, 1, 1)
            p.companias = companias.Createcompanias(0, 0, 0)
            p.companias.Nombre = "CIA " & s
            p.ramos = ramos.Createramos(0)
            p.ramos.Descripcion = "AUTOMÓVILES " & s
            ' The payment type is an existing enumeration row looked up by code, and it is
            ' expected to show as "Banco".
            p.enumeraciones = bd.enumeraciones.First(Function(x) x.Codigo = "TIPP.BA")
            Dim propietario = entidades.Createentidades(0, False, True, False, False, False, False)
            propietario.RazonSocial = "PROPIETARIO " & s
            ' The owner link carries its own phone, but the listing must show the holder's phones
            ' and not this one.
            p.entidadespolizas.Add(New entidadespolizas With {.entidades = propietario, .EsPropietario = True, .Telefono1 = "611111111"})
            Dim tomador = entidades.Createentidades(0, False, True, False, False, False, False)
            tomador.RazonSocial = "TOMADOR " & s
            tomador.CIF = "CIF" & s
            p.entidadespolizas.Add(New entidadespolizas With {.entidades = tomador, .EsTomador = True, .Telefono1 = "622222222", .Telefono2 = "933333333", .Email = s & "@correo.es"})
            bd.polizassg.AddObject(p)
            bd.SaveChanges()
            id = p.idPoliza
        End Using
        Using bd As New gestionseltefenEntities()
            Dim l = bd.vf_polizasextendidas.Single(Function(x) x.idPoliza = id).AListadoReducido()
            ' NumeroPropuesta is expected to equal the generated policy id.
            Assert.Equal(id, l.NumeroPropuesta)
            Assert.Equal(New Date(2025, 1, 1), l.FechaAlta.Value)
            Assert.Equal({"POL-" & s, "M-" & s, "TURISMO " & s, "CIA " & s, "AUTOMÓVILES " & s, "Banco"}, {l.NumeroPóliza, l.Matrícula, l.BienesAsegurados, l.Compañía, l.Ramo, l.TipoPago})
            ' The holder's name, CIF, both phones and e-mail all come from the EsTomador link and
            ' its entity.
            Assert.Equal({"TOMADOR " & s, "CIF" & s, "622222222", "933333333", s & "@correo.es"}, {l.Tomador, l.CIFTomador, l.Teléfono1, l.Teléfono2, l.Email})
        End Using
    End Sub

End Class
