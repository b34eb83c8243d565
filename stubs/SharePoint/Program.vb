' Stand-in for a SharePoint site (see README, "Stand-ins"): an HTTP server on 127.0.0.1 serving the ASMX
' web services that 008 SharepointWebServiceClass calls (SOAP 1.1: _vti_bin/lists.asmx, views.asmx,
' usergroup.asmx, dws.asmx) and the HTTP PUT/GET of the documents, kept in a folder.
'
'   dotnet SharePointStandIn.dll --root DIR [--port 0] [--port-file FILE]
'
' DIR holds one folder per document library (DIR/<site path>/<Library>/<folders>/<files>) and, beside
' them, _lists/<Library>.xml (the library: its fields, version and the items with their metadata),
' _attachments/ and _users.xml (groups and users of the site). --port 0 takes a free port; --port-file
' receives the port once the server listens. A site is any path before _vti_bin (usually the root).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Xml

Friend Module Program

    Function Main(args As String()) As Integer
        Dim port = 0
        Dim portFile As String = Nothing
        Dim root As String = Nothing
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = Integer.Parse(args(i + 1))
                Case "--port-file" : portFile = args(i + 1)
                Case "--root" : root = args(i + 1)
            End Select
        Next
        If root Is Nothing Then
            Console.Error.WriteLine("usage: SharePointStandIn --root DIR [--port N] [--port-file FILE]")
            Return 2
        End If
        Directory.CreateDirectory(root)
        If port = 0 Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            port = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        If portFile IsNot Nothing Then File.WriteAllText(portFile, port.ToString())
        Console.WriteLine("SharePoint stand-in on http://127.0.0.1:" & port & "/, documents in " & root)
        Dim server As New Server(Path.GetFullPath(root))
        Do
            Dim context = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() server.Handle(context))
        Loop
    End Function

End Module

''' <summary>One request: SOAP to an .asmx page, PUT or GET of a document.</summary>
Friend Class Server

    Private ReadOnly _root As String
    Private ReadOnly _lock As New Object

    Public Sub New(root As String)
        _root = root
    End Sub

    Public Sub Handle(context As HttpListenerContext)
        Dim request = context.Request
        Dim response = context.Response
        Try
            Dim urlPath = Uri.UnescapeDataString(request.Url.AbsolutePath)
            Dim vtiBin = urlPath.IndexOf("/_vti_bin/", StringComparison.OrdinalIgnoreCase)
            SyncLock _lock
                If vtiBin >= 0 AndAlso request.HttpMethod = "POST" Then
                    Dim site As New Site(_root, urlPath.Substring(0, vtiBin), request.Url.GetLeftPart(UriPartial.Authority))
                    Soap(site, urlPath.Substring(vtiBin + "/_vti_bin/".Length).ToLowerInvariant(), request, response)
                ElseIf request.HttpMethod = "PUT" Then
                    Dim body As New MemoryStream
                    request.InputStream.CopyTo(body)
                    Dim status = Site.PutDocument(_root, urlPath, body.ToArray())
                    response.StatusCode = status
                    If status >= 400 Then Write(response, "text/plain", "The folder of " & urlPath & " does not exist in a document library.")
                ElseIf request.HttpMethod = "GET" OrElse request.HttpMethod = "HEAD" Then
                    Dim file = Site.DocumentPath(_root, urlPath)
                    If file Is Nothing OrElse Not IO.File.Exists(file) Then
                        response.StatusCode = 404
                    Else
                        Dim bytes = IO.File.ReadAllBytes(file)
                        response.ContentType = "application/octet-stream"
                        response.ContentLength64 = bytes.Length
                        If request.HttpMethod = "GET" Then response.OutputStream.Write(bytes, 0, bytes.Length)
                    End If
                Else
                    response.StatusCode = 405
                End If
            End SyncLock
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try
                response.StatusCode = 500
                Write(response, "text/plain", ex.Message)
            Catch
            End Try
        Finally
            Try
                response.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Const SoapEnvelope As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>
    ''' A SOAP 1.1 call (document/literal, wrapped): the operation is the element in Body, its parameters
    ''' the child elements by name (an XmlNode parameter is the first element inside its own). The answer is
    ''' the operation's Response element holding its Result; a failure is a SOAP fault (HTTP 500).
    ''' </summary>
    Private Sub Soap(site As Site, page As String, request As HttpListenerRequest, response As HttpListenerResponse)
        Dim doc As New XmlDocument
        doc.Load(request.InputStream)
        Dim body = doc.DocumentElement.Item("Body", SoapEnvelope)
        Dim operation As XmlElement = Nothing
        For Each n As XmlNode In body.ChildNodes
            If n.NodeType = XmlNodeType.Element Then operation = CType(n, XmlElement) : Exit For
        Next
        Dim args As New Dictionary(Of String, XmlElement)(StringComparer.OrdinalIgnoreCase)
        For Each n As XmlNode In operation.ChildNodes
            If n.NodeType = XmlNodeType.Element Then args(n.LocalName) = CType(n, XmlElement)
        Next
        Dim op = operation.LocalName
        Dim ns = operation.NamespaceURI
        Dim result As String
        Try
            result = site.Invoke(page, op, args)
        Catch ex As SoapFault
            response.StatusCode = 500
            Write(response, "text/xml; charset=utf-8",
                  "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapEnvelope & """><soap:Body><soap:Fault>" &
                  "<faultcode>soap:Server</faultcode><faultstring>" & Esc(ex.Message) & "</faultstring><detail><errorstring xmlns=""" & ns & """>" &
                  Esc(ex.Message) & "</errorstring></detail></soap:Fault></soap:Body></soap:Envelope>")
            Return
        End Try
        Dim inner = If(result Is Nothing, "", "<" & op & "Result>" & result & "</" & op & "Result>")
        Write(response, "text/xml; charset=utf-8",
              "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapEnvelope & """><soap:Body><" & op &
              "Response xmlns=""" & ns & """>" & inner & "</" & op & "Response></soap:Body></soap:Envelope>")
    End Sub

    Private Shared Sub Write(response As HttpListenerResponse, contentType As String, text As String)
        Dim bytes = Encoding.UTF8.GetBytes(text)
        response.ContentType = contentType
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    Friend Shared Function Esc(text As String) As String
        Return System.Security.SecurityElement.Escape(If(text, ""))
    End Function

End Class
