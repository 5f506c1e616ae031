' Tests the policy model against a live database. Each test first seeds rows through Inserta with
' parameterised SQL, using Unico() to keep codes and names apart, then opens
' gestionseltefenEntities contexts to run the code under test and check the outcome. Shared
' helpers create enumerations, parties, policies, party links, receipts, agents and settlements,
' and a row must exist before its id is passed on. When a test saves changes, it reads them back
' in a new context, so assertions see stored values rather than entities already held in memory.
' The areas covered are policy documents, holder and client data, listings, the extended policy
' view, agricultural and EIAC policies, and the lost-portfolio Excel report.
Imports Xunit

Public Class PolizasTests

    ''' <summary>Id of the enumeration of the code; added to the group idGrupo when it is missing and a group is given.</summary>
    Private Shared Function IdEnumeracion(Codigo As String, Optional idGrupo As Integer = 0) As Integer
        Using bd As New gestionseltefenEntities()
            Dim e = bd.enumeraciones.FirstOrDefault(Function(x) x.Codigo = Codigo)
            ' An existing code returns its id at once. The insert below runs only when the code is
            ' missing and a non-zero group was passed.
            If e IsNot Nothing OrElse idGrupo = 0 Then Return e.idEnumeracion
        End Using
        ' {0} is used twice, so the new enumeration gets its code as its description too.
        Return Inserta("INSERT INTO enumeraciones (Codigo, Descripcion, idGrupoEnumeracion) VALUES ({0}, {0}, {1})", Codigo, idGrupo)
    End Function

    Private Shared Function NuevaEnumeracion(Descripcion As String, idGrupo As Integer) As Integer
        ' The "E." prefix plus Unico() gives each new enumeration its own code, so only the
        ' description needs to be chosen by the caller.
        Return Inserta("INSERT INTO enumeraciones (Codigo, Descripcion, idGrupoEnumeracion) VALUES ({0}, {1}, {2})", "E." & Unico(), Descripcion, idGrupo)
    End Function

    Private Shared Function NuevaEntidad(RazonSocial As String, Optional Telefono1 As String = Nothing) As Integer
        ' The CIF is built from Unico() so that parties never clash. Of the flags, only
        ' EsClienteSG is set, which makes each party a plain client.
        Return Inserta("INSERT INTO entidades (RazonSocial, CIF, Telefono1, VIP, EsClienteSG, EsTaller, EsContrarioSiniestro, EsClienteSA, EsProveedor) VALUES ({0}, {1}, {2}, 0, 1, 0, 0, 0, 0)", RazonSocial, "C" & Unico(), Telefono1)
    End Function

    ''' <summary>A policy of a new company and line of business; returns its id.</summary>
    Private Shared Function NuevaPoliza(Optional idTipoPago As Integer? = Nothing, Optional idRamo As Integer? = Nothing, Optional FechaReciboCompania As Date? = Nothing) As Integer
        ' Every call creates a new company called 'ASEGURADORA'. Listings and views check that
        ' name, and with a separate company per policy, tests cannot see each other's companies.
        Dim idCompania = Inserta("INSERT INTO companias (Nombre, FormaLiquidacion, LimiteRemesa) VALUES ('ASEGURADORA', 0, 0)")
        ' When no line of business is given, a new 'AU'/'AUTOS' row is created. The listing test
        ' expects this row to show as "AU - AUTOS".
        If idRamo Is Nothing Then idRamo = Inserta("INSERT INTO ramos (Codigo, Descripcion) VALUES ('AU', 'AUTOS')")
        ' FechaAlta 2024-02-01 becomes the proposal date checked by the proposals listing.
        ' FechaEfecto and FechaVencimiento are fixed, and the policy number comes from Unico().
        Return Inserta("INSERT INTO polizassg (NumeroPoliza, NumeroSuplemento, FechaAlta, FechaReciboCompania, FechaEfecto, FechaVencimiento, idAgente, RechazoSuplemento, idCompania, idRamo, idTipoPago) VALUES ({0}, 0, '2024-02-01', {1}, '2024-03-01', '2030-01-01', 0, 0, {2}, {3}, {4})",
                       Unico(), FechaReciboCompania, idCompania, idRamo, idTipoPago)
    End Function

    Private Shared Function NuevaEntidadPoliza(idPoliza As Integer, idEntidad As Integer, Roles As String, Optional Observaciones As String = Nothing, Optional idDireccion As Integer? = Nothing, Optional Telefono1 As String = Nothing) As Integer
        ' Each role flag is true when its letter appears in Roles: T holder, C usual driver, O
        ' occasional driver, P payer, R owner. For example, "TPR" sets holder, payer and owner,
        ' and "" sets no role.
        Return Inserta("INSERT INTO entidadespolizas (idPoliza, idEntidad, EsTomador, EsConductorHabitual, EsConductorOcasional, EsPagador, EsPropietario, Observaciones, idDireccion, Telefono1) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9})",
                       idPoliza, idEntidad, Roles.Contains("T"), Roles.Contains("C"), Roles.Contains("O"), Roles.Contains("P"), Roles.Contains("R"), Observaciones, idDireccion, Telefono1)
    End Function

#Region "Documentos de la póliza"

    <Fact>
    Public Sub DocumentosASolicitarDelRamoConElMandatoObligatorioSoloConPagoPorBanco()
        Dim idRamo = Inserta("INSERT INTO ramos (Codigo, Descripcion) VALUES ('HO', 'HOGAR')")
        Dim Carnet = "CARNET " & Unico()
        ' Both documents to request belong to the new line of business and are stored as
        ' mandatory. The first uses the DOCRAM.MDTO enumeration, which is expected to read
        ' "Mandato SEPA".
        Inserta("INSERT INTO documentosasolicitar (idRamo, idTipo, SolicitarAAgente, EnviarEmailASeltefen, Obligatorio) VALUES ({0}, {1}, 0, 0, 1)", idRamo, IdEnumeracion("DOCRAM.MDTO"))
        Inserta("INSERT INTO documentosasolicitar (idRamo, idTipo, SolicitarAAgente, EnviarEmailASeltefen, Obligatorio) VALUES ({0}, {1}, 0, 0, 1)", idRamo, NuevaEnumeracion(Carnet, 9))
        ' The two policies share the line of business and differ only in payment type: TIPP.BA for
        ' one and TIPP.CO for the other. Any difference in the generated documents therefore comes
        ' from the payment type.
        Dim idBanco = NuevaPoliza(IdEnumeracion("TIPP.BA"), idRamo)
        Dim idCorreduria = NuevaPoliza(IdEnumeracion("TIPP.CO"), idRamo)
        Using bd As New gestionseltefenEntities()
            For Each id In {idBanco, idCorreduria}
                ' The documents are generated for both policies in one context and saved once,
                ' then read back in a new context.
                documentospolizassg.GeneraDocumentosASolicitar(bd, bd.polizassg.First(Function(x) x.idPoliza = id))
            Next
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            ' The rows are ordered by idDocumentoASolicitar, so they follow the order in which the
            ' definitions were inserted: the mandate first, then the card.
            Dim Documentos = Function(id As Integer) bd.documentospolizassg.Where(Function(x) x.idPoliza = id).OrderBy(Function(x) x.idDocumentoASolicitar).ToList
            Assert.Equal({"Mandato SEPA", Carnet}, Documentos(idBanco).Select(Function(x) x.Descripcion))
            Assert.Equal({True, True}, Documentos(idBanco).Select(Function(x) x.Obligatorio))
            Assert.Equal({False, True}, Documentos(idCorreduria).Select(Function(x) x.Obligatorio))
            ' Each generated document is stamped with today's date. Only the date part is
            ' compared, so the time of day does not matter.
            Assert.All(Documentos(idCorreduria), Sub(x) Assert.Equal(Date.Today, x.Fecha.Value.Date))
        End Using
    End Sub

    <Fact>
    Public Sub DocumentosASolicitarElegidosSonDeCualquierRamoYSeRepitenEnCadaLlamada()
        Dim idOtroRamo = Inserta("INSERT INTO ramos (Codigo, Descripcion) VALUES ('VI', 'VIDA')")
        ' Both definitions belong to a different line of business from the policy's own. Only the
        ' mandate is passed in explicitly.
        Dim Mandato = Inserta("INSERT INTO documentosasolicitar (idRamo, idTipo, SolicitarAAgente, EnviarEmailASeltefen, Obligatorio) VALUES ({0}, {1}, 0, 0, 1)", idOtroRamo, IdEnumeracion("DOCRAM.MDTO"))
        Dim Otro = Inserta("INSERT INTO documentosasolicitar (idRamo, idTipo, SolicitarAAgente, EnviarEmailASeltefen, Obligatorio) VALUES ({0}, {1}, 0, 0, 0)", idOtroRamo, NuevaEnumeracion("DNI", 9))
        Dim idPoliza = NuevaPoliza()
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idPoliza)
            ' Calling the same method twice with the same chosen id adds the mandate twice.
            ' Generation does not remove duplicates.
            documentospolizassg.GeneraDocumentosASolicitar(bd, p, New List(Of Integer) From {Mandato})
            documentospolizassg.GeneraDocumentosASolicitar(bd, p, New List(Of Integer) From {Mandato})
            documentospolizassg.GeneraDocumentosASolicitar(bd, p)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim Documentos = bd.documentospolizassg.Where(Function(x) x.idPoliza = idPoliza).ToList
            ' The expected result is two mandate rows and no row for Otro, even though Otro
            ' belongs to the same line of business. Only ids that were explicitly chosen are taken
            ' from other lines.
            Assert.Equal({Mandato, Mandato}, Documentos.Select(Function(x) x.idDocumentoASolicitar.Value))
            Assert.DoesNotContain(Documentos, Function(x) x.idDocumentoASolicitar = Otro)
        End Using
    End Sub

    <Fact>
    Public Sub DocumentoComprobadoSellaFechaYUsuarioYDesmarcadoLosBorra()
        Dim idPoliza = NuevaPoliza()
        ' Tipo 2 is expected to show the description "CARTA SUPLEMENTO". The row starts unchecked.
        Dim idDocumento = Inserta("INSERT INTO documentospolizassg (idPoliza, Obligatorio, Tipo) VALUES ({0}, 1, 2)", idPoliza)
        Dim idUsuario = Inserta("INSERT INTO usuarios (email) VALUES ({0})", Unico() & "@localhost")
        ' The checking user is read from this shared setting, so it must be set before
        ' SaveChanges.
        tsl5.Utilidades.dsc.idUsuario = idUsuario
        ' The lower bound is set one second early, which gives slack for the precision of the
        ' stored time.
        Dim Antes = Date.Now.AddSeconds(-1)
        Using bd As New gestionseltefenEntities()
            Dim d = bd.documentospolizassg.First(Function(x) x.idDocumento = idDocumento)
            Assert.False(d.DocumentoComprobado)
            Assert.Equal("CARTA SUPLEMENTO", d.DescripcionTipo)
            d.DocumentoComprobado = True
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim d = bd.documentospolizassg.First(Function(x) x.idDocumento = idDocumento)
            Assert.True(d.DocumentoComprobado)
            Assert.InRange(d.FechaComprobacion.Value, Antes, Date.Now)
            Assert.Equal(idUsuario, d.idUsuarioComprueba)
            ' Unchecking and saving must clear both the date and the user, which the third context
            ' confirms.
            d.DocumentoComprobado = False
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim d = bd.documentospolizassg.First(Function(x) x.idDocumento = idDocumento)
            Assert.Null(d.FechaComprobacion)
            Assert.Null(d.idUsuarioComprueba)
        End Using
    End Sub

    <Fact>
    Public Sub DocumentoComprobadoEnLaFilaDeLaVistaConElNombreDelUsuario()
        Dim idPoliza = NuevaPoliza()
        ' Tipo 99 has no description in the model, and the view is expected to show the number
        ' itself, "99".
        Dim idDocumento = Inserta("INSERT INTO documentospolizassg (idPoliza, Obligatorio, Tipo) VALUES ({0}, 1, 99)", idPoliza)
        tsl5.Utilidades.dsc.idUsuario = 41
        tsl5.Utilidades.NombreUsuario = "ANA"
        Using bd As New gestionseltefenEntities()
            Dim d = bd.vf_documentospolizassgextendidas.Single(Function(x) x.idDocumento = idDocumento)
            Assert.Equal("99", d.DescripcionTipo)
            ' Setting the flag on a row of the view fills in id, name and time at once, without
            ' saving. The id and name come from the Utilidades settings made above.
            d.DocumentoComprobado = True
            Assert.True(d.DocumentoComprobado)
            Assert.Equal(41, d.idUsuarioComprueba)
            Assert.Equal("ANA", d.UsuarioComprueba)
            Assert.InRange(d.FechaComprobacion.Value, Date.Now.AddMinutes(-1), Date.Now)
            d.DocumentoComprobado = False
            ' After unchecking, the date and user id become Nothing, but the user name becomes an
            ' empty string.
            Assert.Equal(New Object() {Nothing, Nothing, ""}, New Object() {d.FechaComprobacion, d.idUsuarioComprueba, d.UsuarioComprueba})
        End Using
    End Sub

    <Fact>
    Public Sub DocumentosPendientesDeSubirYDeComprobarDeUnaPoliza()
        Dim idPoliza = NuevaPoliza()
        Dim idOtra = NuevaPoliza()
        ' Only the id of the file row is needed, so every column takes its default value.
        Dim idFichero = Inserta("INSERT INTO ficheros () VALUES ()")
        ' The fields are p policy, o mandatory, f file and c check date. CType(Nothing, Integer?)
        ' keeps the value null, whereas a bare Nothing would become 0, and it gives every element
        ' the same anonymous type.
        For Each d In {New With {.p = idPoliza, .o = 1, .f = CType(Nothing, Integer?), .c = CType(Nothing, Date?)},
                       New With {.p = idPoliza, .o = 1, .f = CType(Nothing, Integer?), .c = CType(Nothing, Date?)},
                       New With {.p = idPoliza, .o = 0, .f = CType(Nothing, Integer?), .c = CType(Nothing, Date?)},
                       New With {.p = idPoliza, .o = 0, .f = CType(idFichero, Integer?), .c = CType(Nothing, Date?)},
                       New With {.p = idPoliza, .o = 1, .f = CType(idFichero, Integer?), .c = CType(#1/1/2024#, Date?)},
                       New With {.p = idOtra, .o = 1, .f = CType(Nothing, Integer?), .c = CType(Nothing, Date?)}}
            Inserta("INSERT INTO documentospolizassg (idPoliza, Obligatorio, idFichero, FechaComprobacion, Tipo) VALUES ({0}, {1}, {2}, {3}, 0)", d.p, d.o, d.f, d.c)
        Next
        Using bd As New gestionseltefenEntities()
            ' Only the policy passed in has its counters updated. The other policy's counter stays
            ' null even though it has a pending document.
            bd.ActualizaDocsPendientes(idPoliza)
        End Using
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idPoliza)
            ' Two mandatory documents lack a file, so 2 are pending upload; the optional document
            ' without a file is not counted. The optional one with a file and no check date is
            ' pending checking, so optional documents do count there.
            Assert.Equal(2, p.DocumentosPendientesSubir)
            Assert.Equal(1, p.DocumentosPendientesComprobar)
            Assert.Null(bd.polizassg.First(Function(x) x.idPoliza = idOtra).DocumentosPendientesSubir)
        End Using
    End Sub

#End Region

#Region "Tomador y clientes de la póliza"

    <Fact>
    Public Sub DatosTemporalesDelTomadorDesdeElClienteDesdeSuVinculoYVaciados()
        Dim u = Unico()
        Dim Municipio = "M" & u, Provincia = "P" & u
        Inserta("INSERT INTO provincias (CodigoProvincia, Nombre) VALUES ({0}, 'Valencia')", Provincia)
        Inserta("INSERT INTO municipios (CodigoMunicipio, CodigoProvincia, Nombre) VALUES ({0}, {1}, 'Gandia')", Municipio, Provincia)
        Dim idEntidad = NuevaEntidad("TOMADOR " & u, "600111222")
        Dim idPrincipal = Inserta("INSERT INTO direcciones (idEntidad, Direccion, CodigoPostal, CodigoMunicipio) VALUES ({0}, 'CALLE MAYOR 1', '46700', {1})", idEntidad, Municipio)
        Dim idOtra = Inserta("INSERT INTO direcciones (idEntidad, Direccion, CodigoPostal) VALUES ({0}, 'PLAYA 2', '46730')", idEntidad)
        ' The principal address points to CALLE MAYOR with a municipality. The second address,
        ' PLAYA 2, is only used through the link below.
        Inserta("UPDATE entidades SET idDireccionPrincipal = {0}, FechaNacimiento = '1980-05-01' WHERE idEntidad = {1}", idPrincipal, idEntidad)
        Dim idPoliza = NuevaPoliza()
        ' The link carries its own address and phone, which should override those of the party
        ' when the holder is filled from the link.
        Dim idVinculo = NuevaEntidadPoliza(idPoliza, idEntidad, "TPR", idDireccion:=idOtra, Telefono1:="699000111")
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idPoliza)
            Dim Avisos As New List(Of String)
            ' Every property change is recorded by name, which lets the test count the
            ' notifications and check each name.
            AddHandler p.PropertyChanged, Sub(s, e) Avisos.Add(e.PropertyName)
            ' This flag is set before the fill and is expected to be reset to False, because a
            ' bare party has no link roles.
            p.TomadorEsPagadorTmp = True
            p.RellenaDatosTmpTomador(bd.entidades.First(Function(x) x.idEntidad = idEntidad))
            ' The postcode, town and province come from the principal address and its
            ' municipality; the phone comes from the party.
            Assert.Equal({"TOMADOR " & u, "CALLE MAYOR 1", "46700", Municipio, "Gandia", "Valencia", "600111222"},
                         {p.RazonSocialTomadorTmp, p.DomicilioTomadorTmp, p.CodigoPostalTomadorTmp, p.CodigoPoblacionTomadorTmp, p.PoblacionTomadorTmp, p.ProvinciaTomadorTmp, p.TelefonoTomador1Tmp})
            Assert.False(p.TomadorEsPagadorTmp)
            Assert.Equal(#5/1/1980#, p.FechaNacimientoTomadorTmp.Value)
            ' Filling from the party raises 17 notifications. Each one must name a real property
            ' of polizassg.
            Assert.Equal(17, Avisos.Count)
            Assert.All(Avisos, Sub(x) Assert.NotNull(GetType(polizassg).GetProperty(x)))

            p.RellenaDatosTmpTomador(bd.entidadespolizas.First(Function(x) x.idEntidadPoliza = idVinculo))
            ' Filling from the link replaces the address and phone with the link's PLAYA 2 and
            ' 699000111. The roles "TPR" set owner and payer, but neither driver.
            Assert.Equal({"PLAYA 2", "46730", "699000111"}, {p.DomicilioTomadorTmp, p.CodigoPostalTomadorTmp, p.TelefonoTomador1Tmp})
            Assert.Equal({True, True, False, False}, {p.TomadorEsPropietarioTmp, p.TomadorEsPagadorTmp, p.TomadorEsConductorHabitualTmp, p.TomadorEsConductorOcasionalTmp})

            p.VaciaDatosTmpTomador()
            Assert.Equal({"", "", "", "", ""}, {p.CifTomadorTmp, p.RazonSocialTomadorTmp, p.DomicilioTomadorTmp, p.ProvinciaTomadorTmp, p.TelefonoTomador1Tmp})
            Assert.False(p.TomadorEsPropietarioTmp OrElse p.TomadorEsPagadorTmp)
            Assert.Null(p.FechaNacimientoTomadorTmp)
            ' Clearing raises 34 more notifications, for 51 in total. The text fields become empty
            ' strings, and the birth date becomes Nothing.
            Assert.Equal(51, Avisos.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TomadorSinDireccionOSinClienteConservaLosDatosAnteriores()
        Dim u = Unico()
        Dim idEntidad = NuevaEntidad("SIN DIRECCION " & u)
        Dim idSinMunicipio = NuevaEntidad("SIN MUNICIPIO " & u)
        Dim idDireccion = Inserta("INSERT INTO direcciones (idEntidad, Direccion, CodigoPostal) VALUES ({0}, 'CAMINO 3', '12001')", idSinMunicipio)
        Inserta("UPDATE entidades SET idDireccionPrincipal = {0} WHERE idEntidad = {1}", idDireccion, idSinMunicipio)
        Dim idPoliza = NuevaPoliza()
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idPoliza)
            p.DomicilioTomadorTmp = "ANTERIOR"
            p.PoblacionTomadorTmp = "ANTERIOR"
            ' This party has no principal address, so the address fields keep the previous value
            ' "ANTERIOR". Only the name is replaced.
            p.RellenaDatosTmpTomador(bd.entidades.First(Function(x) x.idEntidad = idEntidad))
            Assert.Equal("SIN DIRECCION " & u, p.RazonSocialTomadorTmp)
            Assert.Equal("ANTERIOR", p.DomicilioTomadorTmp)
            ' This address has no municipality: the street is taken, but the town keeps its
            ' previous value.
            p.RellenaDatosTmpTomador(bd.entidades.First(Function(x) x.idEntidad = idSinMunicipio))
            Assert.Equal("CAMINO 3", p.DomicilioTomadorTmp)
            Assert.Equal("ANTERIOR", p.PoblacionTomadorTmp)
            ' The link is not tied to any party, so the name stays from the last fill. The payer
            ' flag stays False even though the link sets EsPagador.
            p.RellenaDatosTmpTomador(New entidadespolizas With {.Telefono1 = "611000000", .EsPagador = True})
            Assert.Equal("SIN MUNICIPIO " & u, p.RazonSocialTomadorTmp)
            Assert.False(p.TomadorEsPagadorTmp)
        End Using
    End Sub

    <Fact>
    Public Sub ClientesDeLaPolizaPorSuPapel()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza()
        Dim Propietario = NuevaEntidad("PROPIETARIO " & u), Conductor = NuevaEntidad("CONDUCTOR " & u), Pagador = NuevaEntidad("PAGADOR " & u)
        Dim Ocasional = NuevaEntidad("OCASIONAL " & u), Asegurado = NuevaEntidad("ASEGURADO " & u)
        Dim idDireccion = Inserta("INSERT INTO direcciones (idEntidad, Direccion) VALUES ({0}, 'NAVE 7')", Propietario)
        NuevaEntidadPoliza(idPoliza, Propietario, "R", idDireccion:=idDireccion, Telefono1:="961000001")
        NuevaEntidadPoliza(idPoliza, Conductor, "C", Telefono1:="961000002")
        NuevaEntidadPoliza(idPoliza, Pagador, "P", Telefono1:="961000003")
        NuevaEntidadPoliza(idPoliza, Ocasional, "O")
        ' This link has no role, and its Observaciones "Asegurado3" marks it as the third insured
        ' party.
        NuevaEntidadPoliza(idPoliza, Asegurado, "", "Asegurado3")
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idPoliza)
            Assert.Equal({"PROPIETARIO " & u, "CONDUCTOR " & u, "PAGADOR " & u, "OCASIONAL " & u, "ASEGURADO " & u},
                         {p.Propietario.RazonSocial, p.Conductor.RazonSocial, p.Pagador.RazonSocial, p.ConductorOcasional.RazonSocial, p.Asegurado3.RazonSocial})
            ' The owner's address comes from idDireccion on the link, not from the party.
            Assert.Equal("NAVE 7", p.DireccionPropietario.Direccion)
            Assert.Equal({"961000001", "961000002", "961000003"}, {p.Telefono1Propietario, p.Telefono1Conductor, p.Telefono1Pagador})
            ' No link is marked Asegurado1, so that property is Nothing.
            Assert.Null(p.Asegurado1)
        End Using
    End Sub

    <Fact>
    Public Sub SinClienteEnUnPapelDaNadaOVacioYConVariosElPrimero()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza()
        NuevaEntidadPoliza(idPoliza, NuevaEntidad("PRIMERO " & u), "RC", "Asegurado1")
        ' Both links hold the same roles and mark. The first one inserted wins for every role.
        NuevaEntidadPoliza(idPoliza, NuevaEntidad("SEGUNDO " & u), "RC", "Asegurado1")
        Dim idVacia = NuevaPoliza()
        NuevaEntidadPoliza(idVacia, NuevaEntidad("SOLO TOMADOR " & u), "T", "asegurado2")
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idPoliza)
            Assert.Equal({"PRIMERO " & u, "PRIMERO " & u, "PRIMERO " & u}, {p.Propietario.RazonSocial, p.Conductor.RazonSocial, p.Asegurado1.RazonSocial})
            Assert.Equal({"", "", ""}, {p.Telefono1Propietario, p.Telefono2Conductor, p.EmailPropietario})
            Assert.Null(p.DireccionConductor)
            Dim v = bd.polizassg.First(Function(x) x.idPoliza = idVacia)
            ' This policy has only a holder, so every role-based client and address is Nothing.
            ' Asegurado2 is also expected to be Nothing even though the link's Observaciones reads
            ' "asegurado2" in lower case.
            Assert.Equal(New Object() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing},
                         New Object() {v.Propietario, v.DireccionPropietario, v.Conductor, v.Pagador, v.DireccionPagador, v.ConductorOcasional, v.Asegurado2})
            Assert.Equal({"", "", "", "", ""}, {v.Telefono1Propietario, v.EmailConductor, v.Telefono1Pagador, v.Telefono2Pagador, v.EmailPagador})
        End Using
    End Sub

#End Region

#Region "Listados"

    Private Shared Function NuevoRecibo(idPoliza As Integer, Codigo As String, Efecto As Date, Optional Baja As Date? = Nothing) As Integer
        ' The due date is always one year after the effective date. All receipts made here use the
        ' TRC.CX type.
        Return Inserta("INSERT INTO recibos (idPoliza, idTipo, CodigoRecibo, FechaEfecto, FechaVencimiento, FechaBaja) VALUES ({0}, {1}, {2}, {3}, {4}, {5})",
                       idPoliza, IdEnumeracion("TRC.CX"), Codigo, Efecto, Efecto.AddYears(1), Baja)
    End Function

    <Fact>
    Public Sub ListadoGenericoConElUltimoReciboVivo()
        Dim u = Unico()
        Dim idPoliza = NuevaPoliza(IdEnumeracion("TIPP.BA"))
        ' The payment type is TIPP.BA, while the collection type is set separately to TIPP.CIA.
        ' The listing should show both as text.
        Inserta("UPDATE polizassg SET Matricula = '1234ABC', idTipoCobro = {0} WHERE idPoliza = {1}", IdEnumeracion("TIPP.CIA"), idPoliza)
        NuevaEntidadPoliza(idPoliza, NuevaEntidad("TOMADOR " & u), "T", Telefono1:="963000000")
        NuevoRecibo(idPoliza, "R1", #1/1/2023#)
        NuevoRecibo(idPoliza, "R2", #1/1/2024#)
        ' R3 is the latest receipt but has a cancellation date, so the listing must skip it and
        ' report R2, with effect 2024-01-01 and due date 2025-01-01.
        NuevoRecibo(idPoliza, "R3", #1/1/2025#, #2/1/2025#)
        Using bd As New gestionseltefenEntities()
            Dim l As New ListadoGenerico(bd.polizassg.First(Function(x) x.idPoliza = idPoliza))
            ' The proposal number shown is the policy id itself.
            Assert.Equal(idPoliza, l.NumeroPropuesta)
            Assert.Equal({"1234ABC", "ASEGURADORA", "AU - AUTOS", "Banco", "Cobro por la compañía", "TOMADOR " & u, "963000000"},
                         {l.Matrícula, l.Compañía, l.Ramo, l.TipoPago, l.TipoCobro, l.Tomador, l.Teléfono1})
            Assert.Equal("R2", l.UltimoRecibo)
            Assert.Equal(#1/1/2024#, l.FechaEfectoUltimoRecibo.Value)
            Assert.Equal(#1/1/2025#, l.FechaVencimientoUltimoRecibo.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ListadoGenericoSinTomadorNiReciboVivo()
        Dim idPoliza = NuevaPoliza()
        ' The only receipt is cancelled, and no holder link exists, so every holder and receipt
        ' field is Nothing.
        NuevoRecibo(idPoliza, "R1", #1/1/2024#, #3/1/2024#)
        Using bd As New gestionseltefenEntities()
            Dim l As New ListadoGenerico(bd.polizassg.First(Function(x) x.idPoliza = idPoliza))
            Assert.Equal(New Object() {Nothing, Nothing, Nothing, Nothing, Nothing}, New Object() {l.CIFTomador, l.Tomador, l.Email, l.UltimoRecibo, l.FechaEfectoUltimoRecibo})
        End Using
    End Sub

    <Fact>
    Public Sub PropuestasRealizadasPendientesDeEmitirOEmitidas()
        Dim u = Unico()
        Dim idPendiente = NuevaPoliza()
        Dim idEmitida = NuevaPoliza(FechaReciboCompania:=#2/15/2024#)
        NuevaEntidadPoliza(idEmitida, NuevaEntidad("TOMADOR " & u, "600000001"), "T")
        Dim idSinAlta = NuevaPoliza()
        ' The FechaReciboCompania given above makes this policy issued, and supplement 2 shows as
        ' "(2)" after the number.
        Inserta("UPDATE polizassg SET NumeroSuplemento = 2 WHERE idPoliza = {0}", idEmitida)
        Inserta("UPDATE polizassg SET FechaAlta = NULL WHERE idPoliza = {0}", idSinAlta)
        Using bd As New gestionseltefenEntities()
            Dim Pendiente As New ListadoPropuestasRealizadas(bd.polizassg.First(Function(x) x.idPoliza = idPendiente))
            ' Without a company receipt date, the state reads "PENDIENTE EMITIR CIA.". With no
            ' holder, the name is "* DESCONOCIDO *" and the phone is "".
            Assert.Equal({"PENDIENTE EMITIR CIA.", "* DESCONOCIDO *", "", "ASEGURADORA"}, {Pendiente.Estado, Pendiente.Tomador, Pendiente.Teléfono, Pendiente.Compañia})
            Assert.Equal(#2/1/2024#, Pendiente.FechaPropuesta)
            Assert.Null(Pendiente.FechaPoliza)
            ' A policy without FechaAlta cannot be turned into this listing row; building it
            ' throws InvalidOperationException.
            Assert.Throws(Of InvalidOperationException)(Function() New ListadoPropuestasRealizadas(bd.polizassg.First(Function(x) x.idPoliza = idSinAlta)))
            Dim p = bd.polizassg.First(Function(x) x.idPoliza = idEmitida)
            Dim Emitida As New ListadoPropuestasRealizadas(p)
            Assert.Equal({"EMITIDA", "TOMADOR " & u, "600000001", p.NumeroPoliza & " (2)"}, {Emitida.Estado, Emitida.Tomador, Emitida.Teléfono, Emitida.NumeroPolizaSuplemento})
            Assert.Equal(#2/15/2024#, Emitida.FechaPoliza.Value)
        End Using
    End Sub

#End Region

#Region "Póliza extendida"

    <Fact>
    Public Sub DatosDeLaPolizaExtendidaParaListadosYWeb()
        Dim idPoliza = NuevaPoliza(IdEnumeracion("TIPP.BA"))
        Dim idTomador = NuevaEntidad("TOMADOR " & Unico())
        ' The birth date is exactly 40 years ago today, so the completed age is 40.
        Inserta("UPDATE entidades SET FechaNacimiento = {0} WHERE idEntidad = {1}", Date.Today.AddYears(-40), idTomador)
        Inserta("UPDATE polizassg SET idSituacion = {0} WHERE idPoliza = {1}", IdEnumeracion("CABA.SUST"), idPoliza)
        Inserta("INSERT INTO entidadespolizas (idPoliza, idEntidad, EsTomador, EsConductorHabitual, EsConductorOcasional, EsPagador, EsPropietario, Telefono1, Telefono2) VALUES ({0}, {1}, 1, 0, 0, 0, 0, '912345678', '612 345 678')", idPoliza, idTomador)
        Using bd As New gestionseltefenEntities()
            Dim v = bd.vf_polizasextendidas.Single(Function(x) x.idPoliza = idPoliza)
            ' Supplement 0 shows as "". The company name and policy number are joined with "/".
            ' The link's second phone is chosen as the valid mobile over the landline in
            ' Telefono1. The situation and payment type are joined as "Sustitución - Banco".
            Assert.Equal({"", "ASEGURADORA/" & v.NumeroPoliza, "612 345 678", "Sustitución - Banco"}, {v.NumeroSuplemento_String, v.CiaNumeroPoliza, v.TelefonoMovilValido, v.Situacion_Web})
            Assert.Equal(40, v.EdadTomador)
        End Using
    End Sub

    <Fact>
    Public Sub PolizaExtendidaConSuplementoSinTomadorNiSituacionYEdadEnAñosCumplidos()
        Dim idSinTomador = NuevaPoliza()
        Inserta("UPDATE polizassg SET NumeroSuplemento = 3 WHERE idPoliza = {0}", idSinTomador)
        Dim idPoliza = NuevaPoliza()
        Dim idTomador = NuevaEntidad("TOMADOR " & Unico(), "+34 699-000-000")
        ' 11177 days is between 30 × 365.25 = 10957.5 and 31 × 365.25 = 11322.75 days, so the age
        ' in completed years must be 30.
        Inserta("UPDATE entidades SET FechaNacimiento = {0} WHERE idEntidad = {1}", Date.Today.AddDays(-11177), idTomador)
        NuevaEntidadPoliza(idPoliza, idTomador, "T")
        Using bd As New gestionseltefenEntities()
            Dim s = bd.vf_polizasextendidas.Single(Function(x) x.idPoliza = idSinTomador)
            ' Supplement 3 shows as "3". With no holder, the phone and web situation are "" and
            ' the age is Nothing.
            Assert.Equal({"3", "", ""}, {s.NumeroSuplemento_String, s.TelefonoMovilValido, s.Situacion_Web})
            Assert.Null(s.EdadTomador)
            Dim v = bd.vf_polizasextendidas.Single(Function(x) x.idPoliza = idPoliza)
            Assert.Equal(30, v.EdadTomador)
            ' A mobile number written with a prefix, spaces and dashes is returned unchanged.
            Assert.Equal("+34 699-000-000", v.TelefonoMovilValido)
        End Using
    End Sub

    <Fact>
    Public Sub OrigenDelPresupuestoDeLaPolizaPorSuTipo()
        Dim idAvant = NuevaPoliza()
        Dim idEIAC = NuevaPoliza()
        Inserta("UPDATE polizassg SET idOrigenPresupuesto = 5 WHERE idPoliza = {0}", idAvant)
        Inserta("UPDATE polizassg SET idOrigenPresupuesto = 101 WHERE idPoliza = {0}", idEIAC)
        Using bd As New gestionseltefenEntities()
            ' The stored origin is cast to the enum so that the expected members can be compared
            ' by name.
            Dim Origen = Function(id As Integer) CType(bd.vf_polizasextendidas.Single(Function(x) x.idPoliza = id).idOrigenPresupuesto.Value, polizassg.TiposPresupuestos)
            Assert.Equal(polizassg.TiposPresupuestos.AVANT2, Origen(idAvant))
            Assert.Equal(polizassg.TiposPresupuestos.FICHERO_EIAC, Origen(idEIAC))
        End Using
        ' The members below 100 must be exactly 1 to 17 with no gaps, and
        ' IMPORTACION_CSV_ALLIANZ_202111 must equal 100. Renumbering the enum would break stored
        ' origins such as 5 and 101 above.
        Assert.Equal(Enumerable.Range(1, 17), [Enum].GetValues(GetType(polizassg.TiposPresupuestos)).Cast(Of Integer).Where(Function(x) x < 100))
        Assert.Equal(100, CInt(polizassg.TiposPresupuestos.IMPORTACION_CSV_ALLIANZ_202111))
    End Sub

#End Region

#Region "Pólizas agrarias"

    Private Shared Function NuevoAgente(Codigo As String, Nombre As String) As Integer
        Return Inserta("INSERT INTO agentes (Codigo, Nombre) VALUES ({0}, {1})", Codigo, Nombre)
    End Function

    Private Shared Function NuevoSubagente(idAgente As Integer, Codigo As String) As Integer
        ' The sub-agent's code also serves as its name.
        Return Inserta("INSERT INTO subagentes (Codigo, Nombre, idAgente) VALUES ({0}, {0}, {1})", Codigo, idAgente)
    End Function

    ''' <summary>An agricultural policy of the agent and sub-agent, insured by a party with a principal address.</summary>
    Private Shared Function NuevaPolizaAgraria(idAgente As Integer, idSubagente As Integer?) As Integer
        Dim u = Unico()
        ' Each call makes a new plan line '2024-309' with 'CEREALES' and a new 'AGROSEGURO'
        ' company, so assertions on those texts are not affected by other tests.
        Dim idLinea = Inserta("INSERT INTO planeslineas (planLinea, descripcion) VALUES ('2024-309', 'CEREALES')")
        Dim idCia = Inserta("INSERT INTO companias (Nombre, FormaLiquidacion, LimiteRemesa) VALUES ('AGROSEGURO', 0, 0)")
        Dim idTomador = NuevaEntidad("TOMADOR " & u)
        Dim idAsegurado = NuevaEntidad("ASEGURADO " & u, "976000000")
        Dim idDireccion = Inserta("INSERT INTO direcciones (idEntidad, Direccion, CodigoPostal) VALUES ({0}, 'FINCA 1', '28001')", idAsegurado)
        Inserta("UPDATE entidades SET idDireccionPrincipal = {0}, Email = 'asegurado@localhost' WHERE idEntidad = {1}", idDireccion, idAsegurado)
        ' The policy stores its own insured phone '699999999' and an empty email, while the
        ' party's own phone is 976000000 and its email is asegurado@localhost.
        Return Inserta("INSERT INTO polizasagrario (poliza, fechaPoliza, idPlanLinea, idAgente, idCia, idTomador, idAsegurado, idDomicilioAsegurado, idSubagente, telefono1Asegurado, emailAsegurado) VALUES ({0}, '2024-04-01', {1}, {2}, {3}, {4}, {5}, {6}, {7}, '699999999', '')",
                       "A" & u, idLinea, idAgente, idCia, idTomador, idAsegurado, idDireccion, idSubagente)
    End Function

    <Fact>
    Public Sub ListadoYDatosDeUnaPolizaAgraria()
        Dim idAgente = NuevoAgente("12", "NORTE")
        Dim id = NuevaPolizaAgraria(idAgente, NuevoSubagente(idAgente, "0731"))
        Using bd As New gestionseltefenEntities()
            Dim p = bd.polizasagrario.First(Function(x) x.idPolizaAgrario = id)
            Dim l = p.AListadoGenericoPA()
            ' The listing takes the phone from the policy (699999999, not the party's 976000000)
            ' but the email from the insured party, because the policy's own email is ''.
            Assert.Equal({p.poliza, "CEREALES", "AGROSEGURO", p.entidades1.CIF, p.Asegurado.RazonSocial, "699999999", "", "asegurado@localhost"},
                         {l.NumeroPóliza, l.Línea, l.Compañía, l.CIFAsegurado, l.Asegurado, l.Teléfono1, l.Teléfono2, l.Email})
            Assert.StartsWith("ASEGURADO ", l.Asegurado)
            Assert.StartsWith("TOMADOR ", p.Tomador.RazonSocial)
            ' The agent is shown as code and name, "12-NORTE". A policy that is not fraccionada
            ' gives "NO". The province is the first two digits of postcode 28001.
            Assert.Equal({"FINCA 1", "12-NORTE", "NO", "28"}, {p.DireccionAsegurado.Direccion, p.CodNomAgente, p.Fraccio, p.ProvinciaAsegurado})
            Assert.Equal("", New polizasagrario().CodNomAgente)
            ' For an ordinary agent code, the special sub-agent is simply the policy's own
            ' sub-agent.
            Assert.Equal(p.idSubagente, p.idSubAgente_Especial)
            Assert.Equal("2024-309, CEREALES", p.planeslineas.PlanesLineasDescripcion)
            p.fraccionada = True
            p.planeslineas.descripcion = Nothing
            p.entidades1.direcciones1.CodigoPostal = "28"
            ' After the changes, fraccionada gives "SI" and a missing description leaves
            ' "2024-309, ". A postcode only two characters long gives an empty province.
            Assert.Equal({"SI", "2024-309, ", ""}, {p.Fraccio, p.planeslineas.PlanesLineasDescripcion, p.ProvinciaAsegurado})
        End Using
    End Sub

    <Fact>
    Public Sub SubagenteEspecialDelAgenteDeCodigoPropioEsElDeSuGrupo()
        Dim idAgente = NuevoAgente("000047002186", "ESPECIAL")
        ' A second agent with the same code also has a sub-agent "1200". The expected group is
        ' still the "1200" sub-agent of the policy's own agent.
        NuevoSubagente(NuevoAgente("000047002186", "ESPECIAL 2"), "1200")
        Dim idGrupo = NuevoSubagente(idAgente, "1200")
        Dim idConGrupo = NuevaPolizaAgraria(idAgente, NuevoSubagente(idAgente, "1203"))
        Dim idSinGrupo = NuevaPolizaAgraria(idAgente, NuevoSubagente(idAgente, "3405"))
        Dim idSinSubagente = NuevaPolizaAgraria(idAgente, Nothing)
        Using bd As New gestionseltefenEntities()
            Dim Especial = Function(id As Integer) bd.polizasagrario.First(Function(x) x.idPolizaAgrario = id).idSubAgente_Especial
            ' For this agent code, sub-agent 1203 resolves to the group sub-agent 1200. Sub-agent
            ' 3405 has no group and gives Nothing, and so does a policy without a sub-agent.
            Assert.Equal(idGrupo, Especial(idConGrupo))
            Assert.Null(Especial(idSinGrupo))
            Assert.Null(Especial(idSinSubagente))
        End Using
    End Sub

    <Fact>
    Public Sub PorcentajesDeLaModificacionSobreLaPrimaComercialNeta()
        Dim id = NuevaPolizaAgraria(NuevoAgente("13", "SUR"), Nothing)
        Dim idModificacion As Integer
        Using bd As New gestionseltefenEntities()
            ' The context is used only to read the policy's plan line for the insert.
            idModificacion = Inserta("INSERT INTO modificacionespolizasagrario (idPolizaAgrario, idTipoModificacion, idLinea, primaComercialNeta, previstasIncentivoAgente, previstasComisionAgente, previstasIncentivoSeltefen, previstasComisionSeltefen, previstasNIFNuevo, previstasTomadorPropio, totalPrevistas) VALUES ({0}, {1}, {2}, 3000, 150, 60, 90, 30, 15, 0, 300)",
                                     id, NuevaEnumeracion("Regularización", 9), bd.polizasagrario.First(Function(x) x.idPolizaAgrario = id).idPlanLinea)
        End Using
        Using bd As New gestionseltefenEntities()
            Dim m = bd.modificacionespolizasagrario.First(Function(x) x.idModificacionPolizasAgrario = idModificacion)
            ' Each percentage is the expected amount over the net commercial premium of 3000: 150
            ' → 5, 60 → 2, 90 → 3, 30 → 1, 15 → 0.5, 0 → 0, and the total 300 → 10.
            Assert.Equal({5.0, 2, 3, 1, 0.5, 0, 10}, {m.PorIncAge, m.PorComAge, m.PorIncAse, m.PorComAse, m.PorNifNue, m.PorTomPro, m.PorTotComPre})
            m.previstasNIFNuevo = Nothing
            ' A null expected amount makes the percentage throw InvalidOperationException instead
            ' of returning zero.
            Assert.Throws(Of InvalidOperationException)(Function() m.PorNifNue)
            m.primaComercialNeta = 0
            ' With a premium of 0, Double division gives 150/0 = +Infinity and 0/0 = NaN, and no
            ' exception is thrown.
            Assert.Equal(Double.PositiveInfinity, m.PorIncAge)
            Assert.True(Double.IsNaN(m.PorTomPro))
        End Using
    End Sub

#End Region

#Region "Pólizas EIAC"

    <Fact>
    Public Sub PolizaEIACReducidaConSuTomador()
        Dim p As New PolizaEIAC_Seltefen With {.NumeroPoliza = "EIAC-1", .Ramo = "AUTOS", .Compañia = "ASEGURADORA", .FechaAnulacion = #6/1/2024#,
                                               .Matricula = "1234ABC", .NumeroFichero = 7, .Mensaje = "Sin IBAN"}
        ' A policy with no insured parties gives an empty holder string, not Nothing.
        Assert.Equal("", New PolizaEIAC_Seltefen_Reducida(p).Tomador)
        p.Asegurados.Add(New AseguradoEIAC_Seltefen With {.RazonSocial = "CONDUCTOR", .EsConductorHabitual = True})
        p.Asegurados.Add(New AseguradoEIAC_Seltefen With {.RazonSocial = "TOMADORA", .EsTomador = True})
        p.Asegurados.Add(New AseguradoEIAC_Seltefen With {.RazonSocial = "OTRA", .EsTomador = True})
        ' The holder is the first insured marked EsTomador, "TOMADORA". The earlier non-holder and
        ' the later second holder are ignored. Mensaje is copied to MensajeError.
        Dim r As New PolizaEIAC_Seltefen_Reducida(p)
        Assert.Equal({"EIAC-1", "AUTOS", "ASEGURADORA", "1234ABC", "TOMADORA", "Sin IBAN"}, {r.NumeroPoliza, r.Ramo, r.Compañia, r.Matricula, r.Tomador, r.MensajeError})
        Assert.Equal(#6/1/2024#, r.FechaAnulacion.Value)
        Assert.Equal(7, r.NumeroFichero)
    End Sub

#End Region

#Region "Cartera perdida"

    ''' <summary>Cells of the used rows of the workbook's first sheet, dates as yyyy-MM-dd.</summary>
    Private Shared Function Filas(Libro As Byte()) As List(Of String())
        Using wb As New ClosedXML.Excel.XLWorkbook(New IO.MemoryStream(Libro))
            ' Six columns are read from each used row. Date cells are written as yyyy-MM-dd and
            ' all other cells as text, so rows can be compared with string arrays.
            Return wb.Worksheet(1).RowsUsed().Select(Function(r) Enumerable.Range(1, 6).Select(Function(c) If(r.Cell(c).DataType = ClosedXML.Excel.XLDataType.DateTime, r.Cell(c).GetDateTime.ToString("yyyy-MM-dd"), r.Cell(c).GetString)).ToArray).ToList
        End Using
    End Function

    ''' <summary>A policy of annual duration with a holder named after its number; returns its id.</summary>
    Private Shared Function PolizaCartera(idCompania As Integer, idRamo As Integer, Numero As String, Optional Suplemento As Integer = 0, Optional Baja As Date? = Nothing, Optional CausaBaja As String = Nothing) As Integer
        ' All policies share the fixed effective and due dates and an annual duration. A cause of
        ' cancellation given as a code is turned into its enumeration id, or left null when none
        ' is given.
        Dim id = Inserta("INSERT INTO polizassg (NumeroPoliza, NumeroSuplemento, FechaEfecto, FechaVencimiento, FechaBaja, idCausaBaja, idAgente, RechazoSuplemento, idCompania, idRamo, idDuracion, Observaciones) VALUES ({0}, {1}, '1990-01-01', '2030-01-01', {2}, {3}, 0, 0, {4}, {5}, {6}, {7})",
                         Numero, Suplemento, Baja, If(CausaBaja Is Nothing, Nothing, CType(IdEnumeracion(CausaBaja), Integer?)), idCompania, idRamo, IdEnumeracion("DUR.A", 6), "OBS " & Numero)
        ' The holder's name and the observations both repeat the policy number, so a report row
        ' can be checked in full.
        NuevaEntidadPoliza(id, NuevaEntidad("TOMADOR " & Numero), "T")
        Return id
    End Function

    ''' <summary>A receipt of the policy (new business unless Tipo says otherwise), settled in a settlement of type Liquidacion when given.</summary>
    Private Shared Function ReciboCartera(idPoliza As Integer, Efecto As Date, Vencimiento As Date, Total As Double, Optional Liquidacion As String = Nothing, Optional Tipo As String = "TRC.NP", Optional CausaBaja As String = Nothing) As Integer
        ' The receipt type is looked up, or created in group 5, from Tipo. A receipt is new
        ' business unless another type is given.
        Dim id = Inserta("INSERT INTO recibos (idPoliza, idTipo, idDuracion, FechaEfecto, FechaVencimiento, TotalRecibo, idCausaBaja) VALUES ({0}, {1}, {2}, {3}, {4}, {5}, {6})",
                         idPoliza, IdEnumeracion(Tipo, 5), IdEnumeracion("DUR.A", 6), Efecto, Vencimiento, Total, If(CausaBaja Is Nothing, Nothing, CType(IdEnumeracion(CausaBaja), Integer?)))
        If Liquidacion IsNot Nothing Then
            ' The settlement is dated on the receipt's effective date and settles its full total
            ' through a single link row.
            Dim idLiquidacion = Inserta("INSERT INTO liquidacionescompanias (Fecha, idTipoLiquidacion, Importe) VALUES ({0}, {1}, {2})", Efecto, IdEnumeracion(Liquidacion), Total)
            Inserta("INSERT INTO liquidacionescompaniasrecibos (idLiquidacionCia, idRecibo, Importe) VALUES ({0}, {1}, {2})", idLiquidacion, id, Total)
        End If
        Return id
    End Function

    Private Shared Function CompaniaYRamo(Nombre As String) As Integer()
        ' Index 0 of the array is the company and index 1 is the line of business named "AUTOS "
        ' plus the company name.
        Return {Inserta("INSERT INTO companias (Nombre, FormaLiquidacion, LimiteRemesa) VALUES ({0}, 0, 0)", Nombre), Inserta("INSERT INTO ramos (Codigo, Descripcion) VALUES ('AU', {0})", "AUTOS " & Nombre)}
    End Function

    <Fact>
    Public Sub CarteraPerdidaDeLasPolizasLiquidadasHaceUnAñoSinReciboEnElPeriodo()
        Dim u = Unico()
        Dim c = CompaniaYRamo("CIA " & u)
        ' The receipt was settled with effect 1994-02-10, a year before the February 1995 date
        ' inside the window. No later receipt exists, so the policy counts as lost.
        ReciboCartera(PolizaCartera(c(0), c(1), "PERDIDA" & u), #2/10/1994#, #2/10/1995#, 300, "TIPLIQ.LIQUIDACION")
        Dim idRenovada = PolizaCartera(c(0), c(1), "RENOVADA" & u)
        ReciboCartera(idRenovada, #2/10/1994#, #2/10/1995#, 300, "TIPLIQ.LIQUIDACION")
        ' The renewal receipt of 1995-02-10 falls inside the window, so this policy is left out.
        ' The SINLIQUIDAR policy below is left out because its receipt was never settled.
        ReciboCartera(idRenovada, #2/10/1995#, #2/10/1996#, 310)
        ReciboCartera(PolizaCartera(c(0), c(1), "SINLIQUIDAR" & u), #2/10/1994#, #2/10/1995#, 300)
        Dim f = Filas(CarteraPerdida.GeneraExcelCarteraPerdidaEF(#1/1/1995#, #3/31/1995#))
        ' The first row holds the headers. The policy row must show the effective date of the
        ' settled receipt.
        Assert.Equal({"NumeroPoliza", "Compañía", "Ramo", "Tomador", "FechaEfecto", "Observaciones"}, f(0))
        Assert.Equal({"PERDIDA" & u, "CIA " & u, "AUTOS CIA " & u, "TOMADOR PERDIDA" & u, "1994-02-10", "OBS PERDIDA" & u}, f.Single(Function(x) x(0).EndsWith(u)))
        ' A window with no matching policies returns Nothing instead of a workbook with only
        ' headers.
        Assert.Null(CarteraPerdida.GeneraExcelCarteraPerdidaEF(#1/1/1901#, #3/31/1901#))
    End Sub

    <Fact>
    Public Sub CarteraPerdidaSegunElTipoDeLiquidacionReciboYBajaDeLaPoliza()
        Dim u = Unico()
        Dim b = CompaniaYRamo("B " & u), a = CompaniaYRamo("A " & u)
        ReciboCartera(PolizaCartera(b(0), b(1), "PAGADA" & u), #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.PGDO.CIA")
        ' A returned receipt counts only with cancellation cause CABA.PGO; the same settlement
        ' type without a cause (DEVUELTA) is left out.
        ReciboCartera(PolizaCartera(a(0), a(1), "IMPAGADA" & u), #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.DEVUELTO", CausaBaja:="CABA.PGO")
        ReciboCartera(PolizaCartera(a(0), a(1), "DEVUELTA" & u), #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.DEVUELTO")
        ' A receipt of type TRC.EX is left out even though it was settled with TIPLIQ.LIQUIDACION.
        ReciboCartera(PolizaCartera(a(0), a(1), "EXTORNO" & u), #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.LIQUIDACION", "TRC.EX")
        PolizaCartera(a(0), a(1), "BAJA" & u)
        ' A policy cancelled with cause CABA.SUST is left out, while cause CABA.FP on the next
        ' line is still listed.
        ReciboCartera(PolizaCartera(a(0), a(1), "BAJA" & u, 1, #6/1/1994#, "CABA.SUST"), #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.LIQUIDACION")
        ReciboCartera(PolizaCartera(a(0), a(1), "FORMAPAGO" & u, 1, #6/1/1994#, "CABA.FP"), #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.LIQUIDACION")
        Dim idDoble = PolizaCartera(a(0), a(1), "DOBLE" & u)
        ReciboCartera(idDoble, #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.LIQUIDACION")
        ReciboCartera(idDoble, #5/20/1994#, #5/20/1995#, 300, "TIPLIQ.LIQUIDACION")
        Dim idCartera = PolizaCartera(a(0), a(1), "CARTERA" & u)
        ReciboCartera(idCartera, #5/10/1994#, #5/10/1995#, 300, "TIPLIQ.LIQUIDACION")
        ' A TRC.CX receipt starting in the window means the policy was renewed, so CARTERA is left
        ' out.
        ReciboCartera(idCartera, #5/10/1995#, #5/10/1996#, 300, Tipo:="TRC.CX")
        Dim f = Filas(CarteraPerdida.GeneraExcelCarteraPerdidaEF(#5/1/1995#, #5/31/1995#)).Where(Function(x) x(0).EndsWith(u))
        ' The exact order of the rows is asserted. Rows of the company named "A" come before
        ' PAGADA, which belongs to company "B".
        Assert.Equal({"IMPAGADA", "FORMAPAGO", "DOBLE", "PAGADA"}, f.Select(Function(x) x(0).Replace(u, "")))
        Assert.Equal("1994-05-10", f.Single(Function(x) x(0) = "DOBLE" & u)(4))
    End Sub

    <Fact>
    Public Sub CarteraPerdidaDeLosRecibosVencidosSinReciboEnVigorTrasTreceMeses()
        Dim u = Unico()
        Dim c = CompaniaYRamo("CIA " & u)
        ReciboCartera(PolizaCartera(c(0), c(1), "PERDIDA" & u), #1/15/1995#, #1/15/1996#, 300)
        Dim idRenovada = PolizaCartera(c(0), c(1), "RENOVADA" & u)
        ReciboCartera(idRenovada, #1/15/1995#, #1/15/1996#, 300)
        ReciboCartera(idRenovada, #1/15/1996#, #1/15/1997#, 310)
        Dim idFraccionada = PolizaCartera(c(0), c(1), "FRACCIONADA" & u)
        ' The policy is paid in two halves and then has a receipt with a total of 0. It is still
        ' reported, with 1996-01-15 in the effective-date column.
        ReciboCartera(idFraccionada, #1/15/1995#, #7/15/1995#, 150)
        ReciboCartera(idFraccionada, #7/15/1995#, #1/15/1996#, 150)
        ReciboCartera(idFraccionada, #1/15/1996#, #7/15/1996#, 0)
        Dim f = Filas(CarteraPerdida.GeneraExcelCarteraPerdida(#1/1/1995#)).Where(Function(x) x(0).EndsWith(u))
        ' RENOVADA is left out because a following receipt exists. PERDIDA is reported with its
        ' only receipt, effective 1995-01-15.
        Assert.Equal({"PERDIDA" & u, "FRACCIONADA" & u}, f.Select(Function(x) x(0)))
        Assert.Equal({"1995-01-15", "1996-01-15"}, f.Select(Function(x) x(4)))
        ' A start date a year in the future returns Nothing.
        Assert.Null(CarteraPerdida.GeneraExcelCarteraPerdida(Date.Today.AddYears(1)))
    End Sub

    <Fact>
    Public Sub CarteraPerdidaDeRecibosVencidosDejaFueraLasBajasYLosRecibosDeCartera()
        Dim u = Unico()
        Dim c = CompaniaYRamo("CIA " & u)
        PolizaCartera(c(0), c(1), "BAJA" & u)
        ' A policy cancelled with CABA.FP is left out of this report, although the settled-receipt
        ' report above lists that cause.
        ReciboCartera(PolizaCartera(c(0), c(1), "BAJA" & u, 1, #1/1/1996#, "CABA.FP"), #3/15/1995#, #3/15/1996#, 300)
        ReciboCartera(PolizaCartera(c(0), c(1), "CARTERA" & u), #3/15/1995#, #3/15/1996#, 300, Tipo:="TRC.CX")
        ' A receipt due in 2096 is still in force, so the policy is not lost.
        ReciboCartera(PolizaCartera(c(0), c(1), "VIGENTE" & u), #3/15/1995#, #3/15/2096#, 300)
        ReciboCartera(PolizaCartera(c(0), c(1), "PERDIDA" & u), #3/15/1995#, #3/15/1996#, 300)
        Dim f = Filas(CarteraPerdida.GeneraExcelCarteraPerdida(#3/1/1995#))
        Assert.Equal({"PERDIDA" & u}, f.Where(Function(x) x(0).EndsWith(u)).Select(Function(x) x(0)))
    End Sub

    <Fact>
    Public Sub CarteraPerdidaSeInterrumpeSiUnReciboFaltaEnLaVistaDeRecibos()
        Dim u = Unico()
        Dim c = CompaniaYRamo("CIA " & u)
        Dim idRecibo = ReciboCartera(PolizaCartera(c(0), c(1), "SINDURACION" & u), #2/10/1980#, #2/10/1981#, 300, "TIPLIQ.LIQUIDACION")
        ' Without a duration, the receipt drops out of the receipts view that the report relies
        ' on.
        Inserta("UPDATE recibos SET idDuracion = NULL WHERE idRecibo = {0}", idRecibo)
        ' The report throws a plain Exception whose inner InvalidOperationException carries the
        ' same message, as the next two lines check.
        Dim ex = Assert.Throws(Of Exception)(Function() CarteraPerdida.GeneraExcelCarteraPerdidaEF(#1/1/1981#, #3/31/1981#))
        Assert.IsType(Of InvalidOperationException)(ex.InnerException)
        Assert.Equal(ex.InnerException.Message, ex.Message)
    End Sub

#End Region

End Class
