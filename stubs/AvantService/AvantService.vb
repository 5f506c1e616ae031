' Stand-in for the Avant quoting web service (contract AvantIntegration2_72), for tests: a plain
' SOAP 1.1 endpoint on loopback that answers echoDummy and getBrands from the request it gets.

''' <summary>
''' Listens on the given address and answers each SOAP request by its body element:
''' echoDummyRequest is echoed back; getBrandsRequest is checked against the user and key and
''' answered with the brands of the requested category. Any other body gets a SOAP fault.
''' </summary>
Public Class AvantStandIn
    Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Shared ReadOnly Common As XNamespace = "http://www.codeoscopic.com/avant/2011/XMLSchema"
    Shared ReadOnly Ws As XNamespace = "http://www.codeoscopic.com/avant/2011/ws/XMLSchema"
    Shared ReadOnly Car As XNamespace = "http://www.codeoscopic.com/avant/2011/car/XMLSchema"

    Private ReadOnly listener As New System.Net.HttpListener
    Private ReadOnly user, key, brands As String

    ''' <param name="brands">Catalogue as category:code:name entries separated by ';'.</param>
    Public Sub New(address As String, user As String, key As String, brands As String)
        listener.Prefixes.Add(address.TrimEnd("/"c) & "/")
        Me.user = user
        Me.key = key
        Me.brands = brands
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
            Answer(context)
        End While
    End Sub

    Private Sub Answer(context As System.Net.HttpListenerContext)
        Dim reply As XElement
        Try
            Dim body = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            Select Case body.Name
                Case Common + "echoDummyRequest"
                    Dim request = body.Element(Common + "request")
                    reply = New XElement(Common + "echoDummyResponse", New XElement(Common + "response", request.Attributes(), request.Nodes()))
                Case Car + "getBrandsRequest"
                    reply = GetBrands(body)
                Case Else
                    Throw New NotSupportedException("Operation not answered: " & body.Name.ToString())
            End Select
            context.Response.StatusCode = 200
        Catch ex As Exception
            reply = New XElement(Soap + "Fault", New XElement("faultcode", "s:Client"), New XElement("faultstring", ex.Message))
            context.Response.StatusCode = 500
        End Try
        Dim envelope As New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Soap.NamespaceName), New XElement(Soap + "Body", reply)))
        context.Response.ContentType = "text/xml; charset=utf-8"
        Using output = context.Response.OutputStream
            envelope.Save(output)
        End Using
    End Sub

    ''' <summary>
    ''' The reply carries either the brands of the requested category or, when the authentication
    ''' user and key are not the configured ones, an error.
    ''' </summary>
    Private Function GetBrands(request As XElement) As XElement
        Dim auth = request.Element(Ws + "authentication")
        Dim valid = auth IsNot Nothing AndAlso CStr(auth.Element(Ws + "user")) = user AndAlso CStr(auth.Element(Ws + "key")) = key
        Dim result As XElement
        If valid Then
            Dim category = CStr(request.Element(Car + "category"))
            result = New XElement(Car + "brands",
                From entry In brands.Split(";"c) Let f = entry.Split(":"c) Where f(0) = category
                Select New XElement(Car + "brand", New XElement(Car + "code", f(1)), New XElement(Car + "name", f(2))))
        Else
            result = New XElement(Car + "error", "Authentication failed")
        End If
        Return New XElement(Car + "getBrandsResponse", New XElement(Car + "code", If(valid, "OK", "ERROR")), result)
    End Function
End Class

Module Program
    ''' <summary>Settings come from App.config, each overridable as name=value on the command line.</summary>
    Sub Main(args As String())
        Dim setting = Function(name As String) If(args.Where(Function(a) a.StartsWith(name & "=")).Select(Function(a) a.Substring(name.Length + 1)).LastOrDefault(),
                                                 System.Configuration.ConfigurationManager.AppSettings(name))
        Dim service As New AvantStandIn(setting("address"), setting("user"), setting("key"), setting("brands"))
        service.Start()
        Console.WriteLine("Listening on " & setting("address"))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
