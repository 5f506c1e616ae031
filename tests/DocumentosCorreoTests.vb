' Integration tests for stored files, templates, company files, mail records, receipt follow-ups,
' notifications and agent invoices, run against the database that gestionseltefenEntities opens.
' Tests that save data usually tag it with a marker from Unico, then read it back in a fresh
' context, so the assertions see what the database holds rather than objects still tracked in
' memory. Some tests only build unsaved objects and check their derived properties. The Ejemac
' test also starts an external server process and makes its calls from a second application domain
' through LlamadasEjemac, so the order there is: server listening, domain created, calls made,
' then process killed and domain unloaded.
Imports System.Text
Imports bdGestionSeltefen.CombinacionCorrespondencia
Imports Xunit

Public Class DocumentosCorreoTests

    ''' <summary>
    ''' Returns the prefix, a hyphen and the first 12 of the 32 hex digits of a new GUID, for
    ''' example CARTA- followed by 12 hex characters, so a query on that marker matches only the
    ''' rows written by the current run in a shared database.
    ''' </summary>
    Private Shared Function Unico(Prefijo As String) As String
        Return Prefijo & "-" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    ''' <summary>
    ''' Wraps the given fragment in an XML declaration and the ProcesosEIAC and Objetos elements and
    ''' returns UTF-8 bytes, the content ContieneMovimientosDeRecibos is given in these tests; an
    ''' empty fragment yields an empty Objetos element.
    ''' </summary>
    Private Shared Function EIAC6(Objetos As String) As Byte()
        Return Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><ProcesosEIAC><Objetos>" & Objetos & "</Objetos></ProcesosEIAC>")
    End Function

    ''' <summary>
    ''' idFicheroEnc is read only after SaveChanges, once the database has assigned idFichero;
    ''' ObtieneidFichero maps the link back to that id and returns 0, not an exception, for an
    ''' altered or too short link.
    ''' </summary>
    <Fact>
    Public Sub ElEnlaceDeUnFicheroDevuelveSuIdYAlteradoDaCero()
        Using bd As New gestionseltefenEntities()
            Dim f As New ficheros With {.Descripcion = Unico("ENLACE"), .NombreFichero = "poliza.pdf", .Fichero = {1, 2, 3}}
            bd.ficheros.AddObject(f)
            bd.SaveChanges()

            Dim enlace = f.idFicheroEnc
            Assert.Equal(f.idFichero, ficheros.ObtieneidFichero(enlace))
            ' Keeps the first nine characters and appends a letter different from the link's last
            ' one (B if it ends in A, otherwise A), so the string no longer matches the link.
            Assert.Equal(0, ficheros.ObtieneidFichero(enlace.Substring(0, 9) & If(enlace.EndsWith("A"), "B", "A")))
            Assert.Equal(0, ficheros.ObtieneidFichero("ABC"))
        End Using
    End Sub

    ''' <summary>
    ''' Obtiene_vr_ficheros takes a query over ficheros and the result follows that query's OrderBy;
    ''' the second row has no Fichero bytes at all and is still listed, and its Fecha keeps the time
    ''' of day.
    ''' </summary>
    <Fact>
    Public Sub ListaLosFicherosDeUnaConsultaSinSusBytes()
        Dim marca = Unico("LISTA")
        Using bd As New gestionseltefenEntities()
            bd.ficheros.AddObject(New ficheros With {.Descripcion = marca, .NombreFichero = "uno.pdf", .Fecha = New Date(2024, 2, 1), .Fichero = {1}})
            bd.ficheros.AddObject(New ficheros With {.Descripcion = marca, .NombreFichero = "dos.pdf", .Fecha = New Date(2024, 2, 2, 10, 15, 0)})
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim lista = vr_ficheros.Obtiene_vr_ficheros(bd.ficheros.Where(Function(x) x.Descripcion = marca).OrderBy(Function(x) x.idFichero))
            Assert.Equal({"uno.pdf", "dos.pdf"}, lista.Select(Function(x) x.NombreFichero))
            Assert.Equal(New Date(2024, 2, 2, 10, 15, 0), lista(1).Fecha)
            Assert.Equal(marca, lista(0).Descripcion)
            Assert.True(lista(0).idFichero > 0 AndAlso lista(0).idFichero < lista(1).idFichero)
        End Using
    End Sub

    ''' <summary>
    ''' Plantilla exposes the bytes of the related ficheros row; a template with no file gives
    ''' Nothing rather than an empty array.
    ''' </summary>
    <Fact>
    Public Sub LaPlantillaDaLosBytesDeSuFicheroONadaSinFichero()
        Dim conFichero = Unico("CARTA"), sinFichero = Unico("CARTA")
        Using bd As New gestionseltefenEntities()
            ' The ficheros row is created through the navigation property, so it is inserted in
            ' the same SaveChanges as the template.
            bd.plantillas.AddObject(New plantillas With {.Codigo = conFichero, .ficheros = New ficheros With {.NombreFichero = "carta.docx", .Fichero = {80, 75, 3, 4}}})
            bd.plantillas.AddObject(New plantillas With {.Codigo = sinFichero})
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal(New Byte() {80, 75, 3, 4}, bd.plantillas.First(Function(x) x.Codigo = conFichero).Plantilla)
            Assert.Null(bd.plantillas.First(Function(x) x.Codigo = sinFichero).Plantilla)
        End Using
    End Sub

    ''' <summary>
    ''' Only the first fragment holds a tipo_movimientorecibo element; the second has tipo_recibo
    ''' elements only, which must not count as movements.
    ''' </summary>
    <Fact>
    Public Sub DetectaMovimientosDeRecibosEnUnFicheroEIAC6()
        Dim con = Unico("EIAC"), sin = Unico("EIAC")
        Using bd As New gestionseltefenEntities()
            Dim compania As New companias With {.Codigo = con}
            ' Both files share one companias instance, so the save inserts a single company for
            ' them; each NombreFichero is the marker used to find the file again.
            For Each f In {(con, "<tipo_recibo /><tipo_movimientorecibo />"), (sin, "<tipo_recibo /><tipo_recibo />")}
                Dim fc = ficheroscompanias.Createficheroscompanias(0, Now, ficheroscompanias.TipoFicheroCompania.RECIBOS_EIAC, 0, False, True, False, False, False)
                fc.companias = compania
                fc.NombreFichero = f.Item1
                ' The version is exactly 6.0 because the next test shows other values make
                ' ContieneMovimientosDeRecibos return False without reading the content.
                fc.Version = "6.0"
                fc.Fichero = EIAC6(f.Item2)
                bd.ficheroscompanias.AddObject(fc)
            Next
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.True(bd.ficheroscompanias.First(Function(x) x.NombreFichero = con).ContieneMovimientosDeRecibos())
            Assert.False(bd.ficheroscompanias.First(Function(x) x.NombreFichero = sin).ContieneMovimientosDeRecibos())
        End Using
    End Sub

    ''' <summary>
    ''' Works on unsaved objects: a Version of 6 or Nothing gives False even though the XML holds a
    ''' movement element, and content that is not XML, or has an empty Objetos, also gives False
    ''' instead of throwing.
    ''' </summary>
    <Fact>
    Public Sub SoloLaVersion60SeExaminaYUnFicheroIlegibleNoTieneMovimientos()
        Dim movimientos = EIAC6("<tipo_movimientorecibo />")
        Assert.False(New ficheroscompanias With {.Version = "6", .Fichero = movimientos}.ContieneMovimientosDeRecibos())
        Assert.False(New ficheroscompanias With {.Version = Nothing, .Fichero = movimientos}.ContieneMovimientosDeRecibos())
        Assert.False(New ficheroscompanias With {.Version = "6.0", .Fichero = Encoding.UTF8.GetBytes("no es xml")}.ContieneMovimientosDeRecibos())
        Assert.False(New ficheroscompanias With {.Version = "6.0", .Fichero = EIAC6("")}.ContieneMovimientosDeRecibos())
    End Sub

    ''' <summary>
    ''' documentosvarios carries two separate enumeraciones references, and each must come back with
    ''' its own code; the ficheros row created with it is also reachable by id through the
    ''' vf_ficherosreducidos view.
    ''' </summary>
    <Fact>
    Public Sub GuardaYLeeDocumentosVariosDeSiniestrosYConfiguraciones()
        Dim marca = Unico("DOC")
        Using bd As New gestionseltefenEntities()
            bd.documentosvarios.AddObject(New documentosvarios With {
                .Descripcion = marca, .FechaEmision = New Date(2024, 5, 6),
                .enumeraciones = New enumeraciones With {.Codigo = marca & ".PENDIENTE", .idGrupoEnumeracion = 8},
                .enumeraciones1 = New enumeraciones With {.Codigo = marca & ".CIRCULAR", .idGrupoEnumeracion = 8},
                .ficheros = New ficheros With {.NombreFichero = "circular.pdf", .Fichero = {9, 8, 7}}})
            bd.documentossiniestros.AddObject(New documentossiniestros With {.Descripcion = marca, .NombreFichero = "parte.jpg", .Fichero = {1, 1}})
            bd.ficherosconfiguracion.AddObject(New ficherosconfiguracion With {.Codigo = marca, .idUsuario = 3, .Configuracion = {5}})
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim dv = bd.documentosvarios.First(Function(x) x.Descripcion = marca)
            Assert.Equal(marca & ".PENDIENTE", dv.enumeraciones.Codigo)
            Assert.Equal(marca & ".CIRCULAR", dv.enumeraciones1.Codigo)
            Assert.Equal(New Byte() {9, 8, 7}, dv.ficheros.Fichero)
            Assert.Equal("parte.jpg", bd.documentossiniestros.First(Function(x) x.Descripcion = marca).NombreFichero)
            ' Configuration rows are looked up by Codigo together with idUsuario, so the same code
            ' may exist for other users.
            Assert.Equal(New Byte() {5}, bd.ficherosconfiguracion.First(Function(x) x.Codigo = marca AndAlso x.idUsuario = 3).Configuracion)
            Assert.Equal("circular.pdf", bd.vf_ficherosreducidos.Single(Function(x) x.idFichero = dv.ficheros.idFichero).NombreFichero)
        End Using
    End Sub

    ''' <summary>
    ''' GeneraRegistroCorreo returns the new idcorreo both with an open context and with Nothing,
    ''' and both rows are stored; the sender comes from the cuentascorreo row with code
    ''' SEG.GENERALES, which must already exist or First throws.
    ''' </summary>
    <Fact>
    Public Sub GeneraRegistrosDeCorreoConYSinContexto()
        Dim asunto = Unico("AVISO")
        Dim ids As New List(Of Integer)
        Using bd As New gestionseltefenEntities()
            Dim cuenta = bd.cuentascorreo.First(Function(x) x.Codigo = "SEG.GENERALES")
            ids.Add(correos.GeneraRegistroCorreo(bd, asunto, "Su recibo", cuenta, "cliente@example.com", Copia:="copia@example.com"))
            ids.Add(correos.GeneraRegistroCorreo(Nothing, asunto, "Su recibo", cuenta, "otro@example.com"))
        End Using
        Using bd As New gestionseltefenEntities()
            ' Ordering by idcorreo matches the order of the two calls, so ids and destinations are
            ' compared in the order they were generated.
            Dim lista = bd.correos.Where(Function(x) x.Asunto = asunto).OrderBy(Function(x) x.idcorreo).ToList
            Assert.Equal(ids, lista.Select(Function(x) x.idcorreo))
            Assert.Equal({"cliente@example.com", "otro@example.com"}, lista.Select(Function(x) x.Destinatario))
            Assert.Equal("copia@example.com", lista(0).Copia)
            ' Neither call asked for cancellation, so every row must have a creation date and no
            ' FechaAnulacion.
            Assert.All(lista, Sub(c)
                                  Assert.Equal("Seguros Generales", c.Remitente)
                                  Assert.True(c.FechaCreacion.HasValue)
                                  Assert.Null(c.FechaAnulacion)
                              End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub GeneraCorreosConUnAdjuntoGuardadoYConVariosFicheros()
        Dim asunto = Unico("DOCUMENTACION")
        Dim idAdjunto, idSinContexto, idVarios As Integer
        ' f1 and f2 are declared outside the first context so the ids that SaveChanges fills in
        ' can still be compared in the second one.
        Dim f1 As New ficheros With {.NombreFichero = "condiciones.pdf"}, f2 As New ficheros With {.NombreFichero = "recibo.pdf"}
        Using bd As New gestionseltefenEntities()
            Dim cuenta = bd.cuentascorreo.First(Function(x) x.Codigo = "SEG.GENERALES")
            ' The attachment bytes become a new ficheros row with the given description and type
            ' TIPFIC.ADJCOR, while FicheroAdjunto holds only the file name; idAplicacion and
            ' CodigoAplicacion are copied onto the mail.
            idAdjunto = correos.GeneraRegistroCorreoConAdjunto(bd, asunto, "Adjunto", cuenta, {37, 80, 68, 70}, "poliza.pdf", "Póliza", "cliente@example.com", idAplicacion:=7, CodigoAplicacion:="POLIZASSG")
            idSinContexto = correos.GeneraRegistroCorreoConAdjunto(Nothing, asunto, "Adjunto", cuenta, {1}, "otro.pdf", "Otro", "cliente@example.com")
            bd.ficheros.AddObject(f1)
            bd.ficheros.AddObject(f2)
            ' The files are saved first because GeneraRegistroCorreoVariosFicheros receives their
            ' idFichero values, which stay 0 until SaveChanges assigns them.
            bd.SaveChanges()
            idVarios = correos.GeneraRegistroCorreoVariosFicheros(bd, asunto, "Varios", cuenta, "cliente@example.com", New List(Of Integer) From {f1.idFichero, f2.idFichero})
        End Using
        Using bd As New gestionseltefenEntities()
            Dim adjunto = bd.correos.First(Function(x) x.idcorreo = idAdjunto)
            Assert.Equal(New Byte() {37, 80, 68, 70}, adjunto.ficheros.Fichero)
            Assert.Equal("Póliza", adjunto.ficheros.Descripcion)
            Assert.Equal("TIPFIC.ADJCOR", adjunto.ficheros.enumeraciones.Codigo)
            Assert.Equal("poliza.pdf", adjunto.FicheroAdjunto)
            Assert.Equal(7, adjunto.idAplicacion)
            Assert.Equal("POLIZASSG", adjunto.CodigoAplicacion)
            Assert.Equal("otro.pdf", bd.correos.First(Function(x) x.idcorreo = idSinContexto).FicheroAdjunto)
            Dim varios = bd.correos.First(Function(x) x.idcorreo = idVarios)
            ' Each file is linked through ficherosadjuntos; the ids are sorted before comparing
            ' because link order is not asserted, and FicheroAdjunto is an empty string here, not
            ' Nothing.
            Assert.Equal({f1.idFichero, f2.idFichero}, varios.ficherosadjuntos.Select(Function(x) x.idFichero).OrderBy(Function(x) x))
            Assert.Equal("", varios.FicheroAdjunto)
        End Using
    End Sub

    ''' <summary>
    ''' A mail built from a cuentascorreo row copies its Remitente and ResponderA unless Remitente
    ''' or ResponderA are passed, and MarcarComoAnulado stamps FechaAnulacion at creation.
    ''' </summary>
    <Fact>
    Public Sub ElCorreoTomaRemitenteYRespuestaDeLaCuentaSalvoQueSeIndiquen()
        Dim asunto = Unico("REMITENTE")
        Dim idCuenta, idPorDefecto, idIndicados As Integer
        Using bd As New gestionseltefenEntities()
            Dim cuenta As New cuentascorreo With {.Codigo = Unico("CTA"), .Remitente = "Siniestros", .ResponderA = "siniestros@example.com"}
            bd.cuentascorreo.AddObject(cuenta)
            bd.SaveChanges()
            idCuenta = cuenta.idCuenta
            idPorDefecto = correos.GeneraRegistroCorreo(bd, asunto, "", cuenta, "a@example.com")
            idIndicados = correos.GeneraRegistroCorreo(bd, asunto, "", cuenta, "a@example.com", MarcarComoAnulado:=True, Remitente:="Dirección", ResponderA:="direccion@example.com")

            ' With no context and no file list, GeneraRegistroCorreoVariosFicheros throws an
            ' exception whose message starts with the method name and the subject; the count of 2
            ' below confirms this failed call stored no mail.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() correos.GeneraRegistroCorreoVariosFicheros(Nothing, asunto, "", cuenta, "a@example.com"))
            Assert.StartsWith("Error en GeneraRegistroCorreoVariosFicheros. Asunto:" & asunto, ex.Message)
        End Using
        Using bd As New gestionseltefenEntities()
            Dim porDefecto = bd.correos.First(Function(x) x.idcorreo = idPorDefecto)
            Assert.Equal(idCuenta, porDefecto.idcuenta)
            Assert.Equal("Siniestros", porDefecto.Remitente)
            Assert.Equal("siniestros@example.com", porDefecto.DireccionRespuesta)
            Assert.Null(porDefecto.FechaAnulacion)
            Dim indicados = bd.correos.First(Function(x) x.idcorreo = idIndicados)
            Assert.Equal("Dirección", indicados.Remitente)
            Assert.Equal("direccion@example.com", indicados.DireccionRespuesta)
            Assert.True(indicados.FechaAnulacion.HasValue)
            Assert.Equal(2, bd.correos.Count(Function(x) x.Asunto = asunto))
        End Using
    End Sub

    ''' <summary>
    ''' DetalleCorreo joins the destination and the send date as day/month/year hour:minute; a
    ''' gestión with no mail or no message gets the fixed texts Sin correo and Sin Mensaje, with
    ''' differing capitals.
    ''' </summary>
    <Fact>
    Public Sub DetallaElCorreoYElMensajeDeUnaGestionDeRecibo()
        Dim marca = Unico("GESTION")
        Using bd As New gestionseltefenEntities()
            bd.gestionesrecibos.AddObject(New gestionesrecibos With {.Observaciones = marca, .correos = New correos With {.Destinatario = "cliente@example.com", .FechaEnvio = New Date(2024, 3, 5, 9, 30, 0)}})
            bd.gestionesrecibos.AddObject(New gestionesrecibos With {.Observaciones = marca})
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim lista = bd.gestionesrecibos.Where(Function(x) x.Observaciones = marca).OrderBy(Function(x) x.idGestionRecibo).ToList
            Assert.Equal("Correo a cliente@example.com Enviado el 05/03/2024 09:30", lista(0).DetalleCorreo)
            Assert.Equal("Sin correo", lista(1).DetalleCorreo)
            Assert.Equal("Sin Mensaje", lista(1).DetalleMensaje)
        End Using
    End Sub

    ''' <summary>
    ''' Uses unsaved objects only: when both dates are set the cancellation is shown instead of the
    ''' send, and with neither date the text reports the item as pending; mensajes follow the same
    ''' rules through DetalleMensaje.
    ''' </summary>
    <Fact>
    Public Sub LaAnulacionPrevaleceSobreElEnvioYSinFechasQuedaPendiente()
        Dim envio = New Date(2024, 3, 5, 9, 30, 0), anulacion = New Date(2024, 3, 6, 11, 0, 0)
        ' Builds a gestión around either a mail or a message, leaving the other Nothing.
        Dim g = Function(c As correos, m As mensajes) New gestionesrecibos With {.correos = c, .mensajes = m}
        Assert.Equal("Correo a c@example.com Anulado el 06/03/2024 11:00", g(New correos With {.Destinatario = "c@example.com", .FechaEnvio = envio, .FechaAnulacion = anulacion}, Nothing).DetalleCorreo)
        Assert.Equal("Correo a c@example.com pendiente de envio", g(New correos With {.Destinatario = "c@example.com"}, Nothing).DetalleCorreo)
        Assert.Equal("Mensaje a 600111222 Anulado el 06/03/2024 11:00", g(Nothing, New mensajes With {.Destinatario = "600111222", .FechaEnvio = envio, .FechaAnulacion = anulacion}).DetalleMensaje)
        Assert.Equal("Mensaje a 600111222 Enviado el 05/03/2024 09:30", g(Nothing, New mensajes With {.Destinatario = "600111222", .FechaEnvio = envio}).DetalleMensaje)
        Assert.Equal("Mensaje a 600111222 pendiente de envio", g(Nothing, New mensajes With {.Destinatario = "600111222"}).DetalleMensaje)
    End Sub

    ''' <summary>
    ''' Setting Notificado to True and saving leaves FechaNotificado at the current time, and
    ''' setting it back to False clears it; each step uses a fresh context so the values are read
    ''' from the database.
    ''' </summary>
    <Fact>
    Public Sub MarcaUnaNotificacionComoNotificadaYLaDesmarca()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim n = notificaciones.Createnotificaciones(0, notificaciones.TipoNotificacionEnum.AVISO_AGENTE_RECIBOS_BAJA, Unico("BAJAS"), Now, 1, notificaciones.TipoEntidadEnum.AGENTE)
            bd.notificaciones.AddObject(n)
            bd.SaveChanges()
            id = n.idNotificacion
        End Using
        ' The bounds start one second early and end one second late to absorb clock differences
        ' and the time spent saving.
        Dim antes = Now.AddSeconds(-1)
        Using bd As New gestionseltefenEntities()
            Dim n = bd.notificaciones.First(Function(x) x.idNotificacion = id)
            Assert.False(n.Notificado)
            n.Notificado = True
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim n = bd.notificaciones.First(Function(x) x.idNotificacion = id)
            Assert.True(n.Notificado)
            Assert.InRange(n.FechaNotificado.Value, antes, Now.AddSeconds(1))
            n.Notificado = False
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Null(bd.notificaciones.First(Function(x) x.idNotificacion = id).FechaNotificado)
        End Using
    End Sub

    ''' <summary>
    ''' The invoice letter copies EnlaceQR and QRVisible from the liquidación; the expected link is
    ''' TestValidate followed by the agent's CIF as nif, NumeroFactura as numserie, the liquidación
    ''' date as two-digit day and month then year joined by hyphens, and importe 121, the 100 plus
    ''' 21 passed to Createliquidacionesagentes rather than the final 106; the enumeración
    ''' TIPLIQAG.LIQUIDACION must already exist.
    ''' </summary>
    <Fact>
    Public Sub LaCartaDeFacturaDeAgenteLlevaElQRDeLaLiquidacion()
        Dim referencia = Unico("LIQ")
        Using bd As New gestionseltefenEntities()
            Dim tipo = bd.enumeraciones.First(Function(x) x.Codigo = "TIPLIQAG.LIQUIDACION").idEnumeracion
            Dim liq = liquidacionesagentes.Createliquidacionesagentes(0, New Date(1990, 1, 2), tipo, 0, 100, 21, 15, 106)
            liq.ReferenciaHP = referencia
            liq.NumeroFactura = "1990-00001"
            liq.agentes = New agentes With {.Codigo = referencia, .CIF = "B12345678"}
            bd.liquidacionesagentes.AddObject(liq)
            bd.SaveChanges()
        End Using
        Using bd As New gestionseltefenEntities()
            Dim liq = bd.liquidacionesagentes.First(Function(x) x.ReferenciaHP = referencia)
            Dim carta As New CombinacionCorrespondenciaFacturaAG With {.NumeroFactura = liq.NumeroFactura, .EnlaceQR = liq.EnlaceQR, .QRVisible = liq.QRVisible}
            Assert.Equal(liquidacionesagentes.TestValidate & "?nif=B12345678&numserie=1990-00001&fecha=02-01-1990&importe=121", carta.EnlaceQR)
            Assert.False(carta.QRVisible)
        End Using
    End Sub

    ''' <summary>
    ''' Calls EjemacHP in an application domain of its own: under Mono the first use of System.Web
    ''' switches the running domain to the web configuration, which no longer reads App.config.
    ''' </summary>
    Public Class LlamadasEjemac
        Inherits MarshalByRefObject

        ''' <summary>
        ''' Each inner array holds a macro name and its parameter string for EjemacHP, all through
        ''' one context; ToArray runs every call while the context is still open, before the Using
        ''' block disposes it.
        ''' </summary>
        Public Function Ejecuta(Llamadas As String()()) As String()
            Using bd As New gestionseltefenEntities()
                Return Llamadas.Select(Function(x) bd.EjemacHP(x(0), x(1))).ToArray
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Reads the server address from the enumeración CONF.CGIEJEMAC, starts EjemacCGI.exe from the
    ''' test output folder on that address, and makes the calls from a separate domain configured
    ''' like the current one.
    ''' </summary>
    <Fact>
    Public Sub EjecutaUnaMacroEnElServidorEjemac()
        Dim direccion As String
        Using bd As New gestionseltefenEntities()
            direccion = bd.enumeraciones.First(Function(x) x.Codigo = "CONF.CGIEJEMAC").ValorAlfabetico1
        End Using
        Dim programa = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EjemacCGI.exe")
        Dim servidor = Process.Start(New ProcessStartInfo(programa, "address=" & direccion) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim dominio = AppDomain.CreateDomain("Ejemac", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' ReadLine blocks until the server writes its first line, so no call is made before it
            ' reports that it is listening; this is why standard output is redirected.
            Assert.StartsWith("Listening on", servidor.StandardOutput.ReadLine())
            ' The instance is created inside the new domain and, as LlamadasEjemac derives from
            ' MarshalByRefObject, a proxy to it is returned here.
            Dim llamadas = CType(dominio.CreateInstanceAndUnwrap(GetType(LlamadasEjemac).Assembly.FullName, GetType(LlamadasEjemac).FullName), LlamadasEjemac)
            ' The expected replies show the ¡ in the first parameters coming back as ?, the
            ' trailing ChrW(1) of the second absent, and the BORRA call answered with #NO
            ' ENCONTRADO#.
            Assert.Equal({"<CONSULTA><POLIZA>123</POLIZA><RAMO>AUTO?</RAMO></CONSULTA>", "<CONSULTA><POLIZA>456</POLIZA></CONSULTA>", "#NO ENCONTRADO#"},
                         llamadas.Ejecuta({({"CONSULTA", "POLIZA=123&RAMO=AUTO¡"}), ({"CONSULTA", "POLIZA=456" & ChrW(1)}), ({"BORRA", "POLIZA=123"})}))
        Finally
            ' Kill and WaitForExit run even when an assertion fails, so the server does not
            ' outlive the test, and the domain is unloaded last.
            servidor.Kill()
            servidor.WaitForExit()
            AppDomain.Unload(dominio)
        End Try
    End Sub

End Class
