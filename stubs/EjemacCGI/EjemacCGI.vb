' Stand-in for the Ejemac CGI server: a plain HTTP program on loopback that answers
' "GET address?MACRO=parameters" (parameters URL-encoded) or "GET address?MACRO" with an XML
' document built from the request, and "#NO ENCONTRADO#" for a macro that it does not run.

''' <summary>
''' Listens on the given address from its creation on. The query is read as a CGI program reads
''' it: pairs separated by '&amp;', the first one being the macro and its decoded parameters. For
''' a macro of the list, the reply is an element named as the macro holding an element per
''' name=value of the parameters, their characters sent as received, in UTF-8.
''' </summary>
Public Class EjemacStandIn
    Private ReadOnly listener As New System.Net.HttpListener
    Private ReadOnly macros As String()

    ''' <param name="macros">Names of the macros it runs, separated by ';'.</param>
    Public Sub New(address As String, macros As String)
        listener.Prefixes.Add(address.TrimEnd("/"c) & "/")
        Me.macros = macros.Split(";"c)
        listener.Start()
    End Sub

    Public Sub Serve()
        While True
            Dim context = listener.GetContext()
            Dim raw = context.Request.RawUrl
            Dim par = If(raw.Contains("?"), raw.Substring(raw.IndexOf("?"c) + 1), "").Split("&"c)(0)
            Dim i = par.IndexOf("="c)
            Dim macro = If(i < 0, par, par.Substring(0, i))
            Dim parametros = If(i < 0, "", System.Net.WebUtility.UrlDecode(par.Substring(i + 1)))
            Dim respuesta = "#NO ENCONTRADO#"
            If macros.Contains(macro) Then
                respuesta = "<" & macro & ">" & String.Concat(
                    From p In parametros.Split({"&"c}, StringSplitOptions.RemoveEmptyEntries)
                    Let f = p.Split({"="c}, 2)
                    Select "<" & f(0) & ">" & Security.SecurityElement.Escape(f.Skip(1).FirstOrDefault()) & "</" & f(0) & ">") & "</" & macro & ">"
            End If
            Dim bytes = Text.Encoding.UTF8.GetBytes(respuesta)
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.ContentLength64 = bytes.Length
            Using output = context.Response.OutputStream
                output.Write(bytes, 0, bytes.Length)
            End Using
        End While
    End Sub
End Class

Module Program
    ''' <summary>Settings come from App.config, each overridable as name=value on the command line.</summary>
    Sub Main(args As String())
        Dim setting = Function(name As String) If(args.Where(Function(a) a.StartsWith(name & "=")).Select(Function(a) a.Substring(name.Length + 1)).LastOrDefault(),
                                                 System.Configuration.ConfigurationManager.AppSettings(name))
        Dim servidor As New EjemacStandIn(setting("address"), setting("macros"))
        Console.WriteLine("Listening on " & setting("address"))
        servidor.Serve()
    End Sub
End Module
