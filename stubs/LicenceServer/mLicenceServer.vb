' Stand-in for the licence web service that the PalladWeb2014 client (002, PalladiumWeb/PalladWeb2014.vb)
' calls; the real service cannot be had. A loopback-only HTTP endpoint, started as
'   mono LicenceServer.exe --port N
' answering at http://127.0.0.1:N/ (any path) in SOAP 1.1, document/literal, namespace
' http://updates-service.example/. It never accepts anything: Register, RegisterUsingPrevRelease,
' ActivateOnly, ReActivation, DeActivation and ChangeActPassword get a clRegister whose Success is
' false and whose ErrorMessage says the licence server refused; any other operation (FindAccountants
' among them) gets a SOAP fault. It writes one line per request to standard output and no files.
Imports System.Net
Imports System.Security
Imports System.Text
Imports System.Xml

Module mLicenceServer
    Private Const strServiceNs As String = "http://updates-service.example/"
    Private Const strSoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const strRefusal As String = "This licence server does not accept registrations or activations."
    Private ReadOnly strRegisterOps() As String = {"ChangeActPassword", "ReActivation", "DeActivation", "ActivateOnly", "RegisterUsingPrevRelease", "Register"}

    Function Main(ByVal args() As String) As Integer
        Dim intPort As Integer
        Dim intAt As Integer = Array.IndexOf(args, "--port")
        If intAt < 0 OrElse intAt + 1 >= args.Length OrElse Not Integer.TryParse(args(intAt + 1), intPort) Then
            Console.Error.WriteLine("Usage: mono LicenceServer.exe --port N")
            Return 2
        End If

        Dim oListener As New HttpListener
        oListener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", intPort))
        oListener.Start()
        Console.WriteLine("Licence server stand-in listening on http://127.0.0.1:{0}/", intPort)
        Do
            Dim ctx As HttpListenerContext = oListener.GetContext()
            Try
                Answer(ctx)
            Catch ex As Exception
                Console.WriteLine("Request failed: " & ex.Message)
            End Try
        Loop
    End Function

    Private Sub Answer(ByVal ctx As HttpListenerContext)
        Dim strOperation As String = OperationOf(ctx.Request)
        Dim strBody As String
        If Array.IndexOf(strRegisterOps, strOperation) >= 0 Then
            ctx.Response.StatusCode = 200
            strBody = String.Format("<{0}Response xmlns=""{1}""><{0}Result><Success>false</Success><ErrorMessage>{2}</ErrorMessage></{0}Result></{0}Response>", strOperation, strServiceNs, strRefusal)
        Else
            ' SOAP 1.1 sends a fault with HTTP status 500.
            ctx.Response.StatusCode = 500
            Dim strReason As String = If(strOperation = "", "The request is not a SOAP 1.1 request to this service.", "This licence server does not offer " & strOperation & ".")
            strBody = String.Format("<soap:Fault><faultcode>soap:{0}</faultcode><faultstring>{1}</faultstring><detail /></soap:Fault>", If(strOperation = "", "Client", "Server"), SecurityElement.Escape(strReason))
        End If
        Console.WriteLine("{0:yyyy-MM-dd HH:mm:ss} {1} {2}: {3}", Date.Now, ctx.Request.HttpMethod, If(strOperation = "", "(no operation)", strOperation), If(ctx.Response.StatusCode = 200, "refused", "fault"))

        Dim bytBody() As Byte = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & strSoapNs & """><soap:Body>" & strBody & "</soap:Body></soap:Envelope>")
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytBody.Length
        ctx.Response.OutputStream.Write(bytBody, 0, bytBody.Length)
        ctx.Response.Close()
    End Sub

    ''' <summary>The operation asked for: the name of the first element in the SOAP body, when it is
    ''' in the service's namespace; empty when the request is not such a SOAP message.</summary>
    Private Function OperationOf(ByVal req As HttpListenerRequest) As String
        If req.HttpMethod <> "POST" Then Return ""
        Try
            Dim xDoc As New XmlDocument
            xDoc.Load(req.InputStream)
            Dim xNs As New XmlNamespaceManager(xDoc.NameTable)
            xNs.AddNamespace("soap", strSoapNs)
            Dim xOperation As XmlNode = xDoc.SelectSingleNode("/soap:Envelope/soap:Body/*", xNs)
            If xOperation Is Nothing OrElse xOperation.NamespaceURI <> strServiceNs Then Return ""
            Return xOperation.LocalName
        Catch ex As XmlException
            Return ""
        End Try
    End Function

End Module
