' Builds the list of ve_recibos for receipts by reading the extended receipt view and three
' settlement views (agent, company and returned company), then joining them in memory by
' NumeroRecibo. Receipts are loaded first, and an empty receipt list ends the call before any
' settlement view is read. A single-word search text is first tried as a direct match that ignores
' the date and IncluirBajas filters. If that finds no receipts, the method falls back once to the
' general filtered path. Whichever path found the receipts is also used for the settlements, and
' each result row is built from one receipt plus at most one row of each settlement view.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity
Imports Newtonsoft.Json
Imports tsl5.Extensiones

Partial Public Class gestionseltefenEntities
    Inherits ObjectContext
    Implements tsWPF.ItsObjectContext

    ''' <summary>
    ''' Obtiene los recibos mediante el paso de recibos a Activo
    ''' </summary>
    ''' <param name="IncluirBajas">Si desactivado, solamente muestra recibos vigentes al día de hoy</param>
    ''' <param name="FechaInicio">Si hay fecha inicio, se filtra por la fecha de los recibos>=</param>
    ''' <param name="FechaFin">Si hay fecha fin, se filtra por la fecha de los recibos<=</param>
    Public Function Obtiene_ve_recibosNuevo(
        IncluirBajas As Boolean,
        FechaInicio As Nullable(Of DateTime),
        FechaFin As Nullable(Of DateTime),
        Optional TextoBusqueda As String = "") As List(Of ve_recibos)
        Dim aDevolver As List(Of ve_recibos)

        Dim Valores() As Object = Nothing
        Dim Campos() As String = {"TotalRecibo"}
        Dim Separadores() As String = {"Tomador", "NumeroPoliza", "Matricula", "CodigoRecibo", "CIFTomador"}

        ' True selects the direct single-word search, used for a non-empty trimmed text with no
        ' space such as "1234/5"; empty text or text with spaces goes straight to the general path
        ' with status and date filters.
        Dim ProcesarSiFiltro As Boolean = False

        ' Trimmed before the checks, so leading or trailing spaces neither count as an inner space
        ' nor make an all-blank text non-empty.
        TextoBusqueda = TextoBusqueda.Trim()
        If TextoBusqueda <> "" AndAlso Not TextoBusqueda.Contains(" ") Then
            ProcesarSiFiltro = True

        End If

        'solución para la búsqueda que termina por /, que si se pone texto solo, dará muchos resultados en el segundo cargo,
        'pero si el texto termina en barra, los reducirá notablemente
        Dim RecibosExtendidos As New List(Of vp_recibosextendidos)
        Dim LiquidacionesAgentes As New List(Of vp_liquidacionesagentesrecibos)
        Dim LiquidacionesCompanias As New List(Of vp_liquidacionescompaniasrecibos)
        Dim LiquidacionesDevueltas As New List(Of vp_liquidacionescompaniasrecibos_devueltos)

        ' Runs at most twice. The first pass may use the direct search; if it returns nothing, the
        ' flag is cleared and the second pass uses the general path. A general pass, or a direct
        ' search that found rows, exits at once, so an empty general result does not loop.
        While RecibosExtendidos.Count = 0
            If ProcesarSiFiltro Then
                ' With a slash the text is matched against CodigoRecibo, otherwise against
                ' NumeroRecibo; the other four columns are the same in both branches.
                ' IncluirBajas, FechaInicio and FechaFin are not applied on this path.
                If TextoBusqueda.Contains("/") Then
                    RecibosExtendidos = (From x In vp_recibosextendidos Where x.CodigoRecibo.Contains(TextoBusqueda) OrElse x.NumeroPoliza.Contains(TextoBusqueda) OrElse x.Tomador.Contains(TextoBusqueda) OrElse x.Matricula.Contains(TextoBusqueda) OrElse x.CIFTomador.Contains(TextoBusqueda)).ToList()
                Else
                    RecibosExtendidos = (From x In vp_recibosextendidos Where x.NumeroRecibo.Contains(TextoBusqueda) OrElse x.NumeroPoliza.Contains(TextoBusqueda) OrElse x.Tomador.Contains(TextoBusqueda) OrElse x.Matricula.Contains(TextoBusqueda) OrElse x.CIFTomador.Contains(TextoBusqueda)).ToList()
                End If
            Else
                ' General path: the query is only executed by ToList, so the status, date and text
                ' filters below are combined into a single query.
                Dim RecibosExtendidosQuery As IQueryable(Of vp_recibosextendidos)

                If IncluirBajas Then
                    RecibosExtendidosQuery = ((From x In vp_recibosextendidos).AsQueryable())
                Else
                    ' Keeps current receipts only, meaning no FechaBaja and a FechaVencimiento
                    ' from today's date at midnight onwards, so a receipt expiring today is still
                    ' included.
                    Dim hoy = Now.Date
                    RecibosExtendidosQuery = (From x In vp_recibosextendidos Where x.FechaBaja Is Nothing And x.FechaVencimiento >= hoy)
                End If

                ' Both bounds apply to FechaEfecto and are inclusive; either may be Nothing to
                ' leave that side open.
                If FechaInicio IsNot Nothing Then
                    RecibosExtendidosQuery = (From x In RecibosExtendidosQuery Where x.FechaEfecto >= FechaInicio)
                End If
                If FechaFin IsNot Nothing Then
                    RecibosExtendidosQuery = (From x In RecibosExtendidosQuery Where x.FechaEfecto <= FechaFin)
                End If

                If TextoBusqueda <> "" Then

                    ' The text filter is built from the same Campos and Separadores for every
                    ' view, and the Valores array given to GeneraExpresionBusqueda is passed as
                    ' the parameters of the string predicate in Where.
                    Dim FiltroFinal = tsWPF.Utilidades.Varias.GeneraExpresionBusqueda(TextoBusqueda, Nothing, Campos, Separadores, Nothing, Valores, Nothing, "and")

                    RecibosExtendidosQuery = RecibosExtendidosQuery.Where(FiltroFinal, Valores)
                End If

                RecibosExtendidos = RecibosExtendidosQuery.ToList()
            End If


            ' Clearing the flag here also sends the settlement queries below down the general
            ' path, so receipts and settlements are filtered by the same rules.
            If RecibosExtendidos.Count = 0 AndAlso ProcesarSiFiltro Then
                ProcesarSiFiltro = False
            Else
                Exit While
            End If
        End While

        ' No receipts means no rows, so the three settlement views are not queried at all.
        If RecibosExtendidos.Count = 0 Then
            Return New List(Of ve_recibos)
        End If

        If ProcesarSiFiltro Then
            If TextoBusqueda.Contains("/") Then
                LiquidacionesAgentes = (From x In vp_liquidacionesagentesrecibos Where x.CodigoRecibo.Contains(TextoBusqueda) OrElse x.NumeroPoliza.Contains(TextoBusqueda) OrElse x.Tomador.Contains(TextoBusqueda) OrElse x.Matricula.Contains(TextoBusqueda) OrElse x.CIFTomador.Contains(TextoBusqueda)).ToList()
                LiquidacionesCompanias = (From x In vp_liquidacionescompaniasrecibos Where x.CodigoRecibo.Contains(TextoBusqueda) OrElse x.NumeroPoliza.Contains(TextoBusqueda) OrElse x.Tomador.Contains(TextoBusqueda) OrElse x.Matricula.Contains(TextoBusqueda) OrElse x.CIFTomador.Contains(TextoBusqueda)).ToList()
                LiquidacionesDevueltas = (From x In vp_liquidacionescompaniasrecibos_devueltos Where x.CodigoRecibo.Contains(TextoBusqueda) OrElse x.NumeroPoliza.Contains(TextoBusqueda) OrElse x.Tomador.Contains(TextoBusqueda) OrElse x.Matricula.Contains(TextoBusqueda) OrElse x.CIFTomador.Contains(TextoBusqueda)).ToList()
            Else
                ' Without a slash, settlements need an exact match on NumeroRecibo, NumeroPoliza
                ' or CodigoRecibo, which is narrower than the Contains used for the receipts; a
                ' receipt found only by Tomador, Matricula or CIFTomador can end up with no
                ' settlement row.
                LiquidacionesAgentes = (From x In vp_liquidacionesagentesrecibos Where x.NumeroRecibo = TextoBusqueda OrElse x.NumeroPoliza = TextoBusqueda OrElse x.CodigoRecibo = TextoBusqueda).ToList()
                LiquidacionesCompanias = (From x In vp_liquidacionescompaniasrecibos Where x.NumeroRecibo = TextoBusqueda OrElse x.NumeroPoliza = TextoBusqueda OrElse x.CodigoRecibo = TextoBusqueda).ToList()
                LiquidacionesDevueltas = (From x In vp_liquidacionescompaniasrecibos_devueltos Where x.NumeroRecibo = TextoBusqueda OrElse x.NumeroPoliza = TextoBusqueda OrElse x.CodigoRecibo = TextoBusqueda).ToList()
            End If
        Else
            ' Same status, date and text filters as the receipt query, repeated for each
            ' settlement view. These lists are loaded independently of the receipts found, and
            ' only the joins below tie a settlement to a receipt.
            Dim LiquidacionesAgentesQuery As IQueryable(Of vp_liquidacionesagentesrecibos)
            If IncluirBajas Then
                LiquidacionesAgentesQuery = ((From x In vp_liquidacionesagentesrecibos).AsQueryable())
            Else
                Dim hoy = Now.Date
                LiquidacionesAgentesQuery = (From x In vp_liquidacionesagentesrecibos Where x.FechaBaja Is Nothing And x.FechaVencimiento >= hoy)
            End If

            If FechaInicio IsNot Nothing Then
                LiquidacionesAgentesQuery = (From x In LiquidacionesAgentesQuery Where x.FechaEfecto >= FechaInicio)
            End If
            If FechaFin IsNot Nothing Then
                LiquidacionesAgentesQuery = (From x In LiquidacionesAgentesQuery Where x.FechaEfecto <= FechaFin)
            End If

            If TextoBusqueda <> "" Then
                Dim FiltroFinal = tsWPF.Utilidades.Varias.GeneraExpresionBusqueda(TextoBusqueda, Nothing, Campos, Separadores, Nothing, Valores, Nothing, "and")

                LiquidacionesAgentesQuery = LiquidacionesAgentesQuery.Where(FiltroFinal, Valores)
            End If
            LiquidacionesAgentes = LiquidacionesAgentesQuery.ToList()

            Dim LiquidacionesCompaniasQuery As IQueryable(Of vp_liquidacionescompaniasrecibos)
            If IncluirBajas Then
                LiquidacionesCompaniasQuery = ((From x In vp_liquidacionescompaniasrecibos).AsQueryable())
            Else
                Dim hoy = Now.Date
                LiquidacionesCompaniasQuery = (From x In vp_liquidacionescompaniasrecibos Where x.FechaBaja Is Nothing And x.FechaVencimiento >= hoy)
            End If

            If FechaInicio IsNot Nothing Then
                LiquidacionesCompaniasQuery = (From x In LiquidacionesCompaniasQuery Where x.FechaEfecto >= FechaInicio)
            End If
            If FechaFin IsNot Nothing Then
                LiquidacionesCompaniasQuery = (From x In LiquidacionesCompaniasQuery Where x.FechaEfecto <= FechaFin)
            End If

            If TextoBusqueda <> "" Then
                Dim FiltroFinal = tsWPF.Utilidades.Varias.GeneraExpresionBusqueda(TextoBusqueda, Nothing, Campos, Separadores, Nothing, Valores, Nothing, "and")

                LiquidacionesCompaniasQuery = LiquidacionesCompaniasQuery.Where(FiltroFinal, Valores)
            End If
            LiquidacionesCompanias = LiquidacionesCompaniasQuery.ToList()

            Dim LiquidacionesDevueltasQuery As IQueryable(Of vp_liquidacionescompaniasrecibos_devueltos)
            If IncluirBajas Then
                LiquidacionesDevueltasQuery = ((From x In vp_liquidacionescompaniasrecibos_devueltos).AsQueryable())
            Else
                Dim hoy = Now.Date
                LiquidacionesDevueltasQuery = (From x In vp_liquidacionescompaniasrecibos_devueltos Where x.FechaBaja Is Nothing And x.FechaVencimiento >= hoy)
            End If

            If FechaInicio IsNot Nothing Then
                LiquidacionesDevueltasQuery = (From x In LiquidacionesDevueltasQuery Where x.FechaEfecto >= FechaInicio)
            End If
            If FechaFin IsNot Nothing Then
                LiquidacionesDevueltasQuery = (From x In LiquidacionesDevueltasQuery Where x.FechaEfecto <= FechaFin)
            End If

            If TextoBusqueda <> "" Then
                Dim FiltroFinal = tsWPF.Utilidades.Varias.GeneraExpresionBusqueda(TextoBusqueda, Nothing, Campos, Separadores, Nothing, Valores, Nothing, "and")

                LiquidacionesDevueltasQuery = LiquidacionesDevueltasQuery.Where(FiltroFinal, Valores)
            End If
            LiquidacionesDevueltas = LiquidacionesDevueltasQuery.ToList()
        End If


        ' Left outer joins over the in-memory lists: a receipt with no company or returned
        ' settlement still yields one row with Nothing in that slot, and settlements with no
        ' matching receipt are dropped. Matches multiply, e.g. a receipt with 2 company
        ' settlements and 3 returned ones gives 2 × 3 = 6 rows.
        Dim ConCias = From re In RecibosExtendidos Group Join lcr In LiquidacionesCompanias On re.NumeroRecibo Equals lcr.NumeroRecibo Into RCias = Group
                      From lcr In RCias.DefaultIfEmpty
                      Group Join lcd In LiquidacionesDevueltas On re.NumeroRecibo Equals lcd.NumeroRecibo Into LCDevs = Group
                      From lcd In LCDevs.DefaultIfEmpty
                      Select New With {.re = re, .lcr = lcr, .lcd = lcd}

        ' Adds the agent settlements the same way. With 2 agent matches the 6 rows above become
        ' 12, and with none each row keeps lar as Nothing.
        Dim ConAgentes = From c In ConCias
                         Group Join lca In LiquidacionesAgentes On c.re.NumeroRecibo Equals lca.NumeroRecibo Into LARs = Group
                         From lar In LARs.DefaultIfEmpty
                         Select New With {.re = c.re, .lar = lar, .lcr = c.lcr, .lcd = c.lcd}

        ' One ve_recibos per joined row, so a receipt can appear several times in the result, once
        ' per settlement combination.
        aDevolver = (From re In ConAgentes Select New ve_recibos(re.re, re.lar, re.lcr, re.lcd)).ToList

        Return aDevolver
    End Function

End Class
