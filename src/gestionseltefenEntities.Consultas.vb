' Adds query helpers to the entity context: one lists commission history rows still awaiting
' settlement for eligible agents, one calls a remote macro service over HTTP and returns its text,
' and one joins amortization records with extended receipts into a flat view. The methods share
' only the context's entity sets and do not depend on each other.
Imports ProcesosEIAC_V5.CGI_Scripts

Partial Public Class gestionseltefenEntities
    Inherits System.Data.Entity.Core.Objects.ObjectContext

    Public Function ObtieneComisionesPendientesLiquidacionAgentesAgrario() As List(Of historicocomisiones)

        ' A row is pending when it has no settlement date, and it is kept only if its agent's
        ' trimmed code is neither "1" nor "2", it has an IBAN and email, and it has no leave date.
        Return historicocomisiones.Where(Function(x) x.fechaLiquidacion Is Nothing _
                                             And x.agentes.Codigo.Trim <> "1" _
                                             And x.agentes.Codigo.Trim <> "2" _
                                             And x.agentes.IBAN <> "" _
                                             And x.agentes.Email <> "" _
                                             And x.agentes.FechaBaja Is Nothing).ToList
    End Function

    Function EjemacHP(Macro As String, Optional Parametros As String = "") As String

        Try
            Dim Servidor As String

            ' First throws when no CONF.CGIEJEMAC row exists, and the catch below rewraps that
            ' error.
            Servidor = enumeraciones.Where(Function(c) c.Codigo = "CONF.CGIEJEMAC").First.ValorAlfabetico1

            ' When this local directory exists, the configured server is replaced by a fixed
            ' address.
            If IO.Directory.Exists("C:\jalberen.tfs") Then Servidor = "http://ejemac.example:10080/cgi-bin/ejemac"

            If Parametros <> "" Then
                ' For example, "a¡b" becomes "a?b" and is then encoded, giving "?Macro=a%3Fb".
                Parametros = Parametros.Replace("¡", "?")
                Servidor = Servidor & "?" & Macro & "=" & System.Web.HttpUtility.UrlEncode(Parametros)
            Else
                Servidor = Servidor & "?" & Macro
            End If


            Dim sRet = tsl5.http.EjecutaURL(Servidor, True, 500000, Nothing)
            ' Not-found replies skip the XML character cleaning and are returned unchanged.
            If sRet.Contains("#NO ENCONTRADO#") Then Return sRet

            Return tsl5.Ficheros.CleanInvalidXmlChars(sRet)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try


    End Function

    Function Obtiene_ve_amortizacionrecibos() As IQueryable(Of ve_amortizacionrecibos)

        ' The inner join drops amortizations with no matching extended receipt, and the query
        ' stays deferred so callers can add filters before it runs.
        Obtiene_ve_amortizacionrecibos = From x In amortizacionrecibos
                                         Join r In vf_recibosextendidos On x.idRecibo Equals r.idRecibo
                                         Select New ve_amortizacionrecibos With {
                             .idAmortizacion = x.idAmortizacion,
                             .idRecibo = x.idRecibo,
                             .FechaInicioAmortizacion = x.FechaInicioAmortizacion,
                             .FechaFinAmortizacion = x.FechaFinAmortizacion,
                             .PorcentajeAnual = x.PorcentajeAnual,
                             .FechaBaja = x.FechaBaja,
                             .idMotivoBaja = x.idMotivoBaja,
                             .idEmpresa = x.idEmpresa,
                             .NumeroCuenta = x.NumeroCuenta,
                             .Observaciones = x.Observaciones,
                             .FechaAlta = x.FechaAlta,
                             .Ramo = r.Ramo,
                             .CausaBaja = x.enumeraciones.Descripcion,
                             .Empresa = x.enumeraciones1.Descripcion,
                             .Compañía = r.Compania,
                             .Tomador = r.Tomador,
                             .CodigoRecibo = r.CodigoRecibo,
                             .CIFTomador = r.CIFTomador,
                             .TotalRecibo = CType(r.TotalRecibo, Double)
                             }


    End Function

End Class
