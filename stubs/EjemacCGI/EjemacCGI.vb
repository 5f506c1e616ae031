' Stand-in for the Ejemac CGI server, for tests: a plain HTTP endpoint on loopback that answers
' "GET address?MACRO=parameters" (parameters URL-encoded) or "GET address?MACRO" with the text
' given for that request, and "#NO ENCONTRADO#" for any other.

''' <summary>
''' Listens on the given address. The query is read as a CGI program reads it: pairs separated
''' by '&amp;', the first one being the macro and its decoded parameters. The reply is the text
''' given for "MACRO=parameters" (or "MACRO" alone), sent as UTF-8.
''' </summary>
Public Class EjemacStandIn
    Private ReadOnly listener As New System.Net.HttpListener
    Private ReadOnly respuestas As IDictionary(Of String, String)

    Public Sub New(address As String, respuestas As IDictionary(Of String, String))
        listener.Prefixes.Add(address.TrimEnd("/"c) & "/")
        Me.respuestas = respuestas
    End Sub

    Public Sub Start()
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As System.Net.HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When TypeOf ex Is System.Net.HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
                Return
            End Try
            Dim raw = context.Request.RawUrl
            Dim par = If(raw.Contains("?"), raw.Substring(raw.IndexOf("?"c) + 1), "").Split("&"c)(0)
            Dim i = par.IndexOf("="c)
            Dim peticion = If(i < 0, par, par.Substring(0, i + 1) & System.Net.WebUtility.UrlDecode(par.Substring(i + 1)))
            Dim respuesta As String = Nothing
            If Not respuestas.TryGetValue(peticion, respuesta) Then respuesta = "#NO ENCONTRADO#"
            Dim bytes = Text.Encoding.UTF8.GetBytes(respuesta)
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.ContentLength64 = bytes.Length
            Using output = context.Response.OutputStream
                output.Write(bytes, 0, bytes.Length)
            End Using
        End While
    End Sub
End Class
