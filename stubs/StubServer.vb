' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' it answers SOAP 1.1 document/literal wrapped requests (namespace http://tempuri.org/) on
' 127.0.0.1, for any URL path ending in srv.asmx, from one in-memory Store.
Imports System.Net
Imports System.Reflection
Imports System.Text

Public Class StubServer

    Public Const Ns As String = "http://tempuri.org/"

    Private ReadOnly listener As New HttpListener()
    Private worker As Threading.Thread
    Public ReadOnly Property Store As Store
    Public ReadOnly Property Port As Integer
    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port & "/srv.asmx"
        End Get
    End Property

    Public Sub New(ByVal port As Integer, ByVal storeFolder As String, ByVal password As String, ByVal pageSize As Integer)
        Me.Port = port
        Store = New Store(password, pageSize)
        If storeFolder <> "" Then Store.Load(storeFolder)
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        worker = New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
            End Try
        End While
    End Sub

    Private Sub Handle(ByVal ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim body As String
        If Not ctx.Request.Url.AbsolutePath.ToLowerInvariant().EndsWith("srv.asmx") OrElse ctx.Request.HttpMethod <> "POST" Then
            status = 404
            body = "Not found"
        Else
            Dim text As String
            Using reader As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                text = reader.ReadToEnd()
            End Using
            Try
                body = Answer(text)
            Catch ex As Exception
                status = 500
                body = Fault(ex.Message)
            End Try
        End If
        Dim bytes = Encoding.UTF8.GetBytes(body)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
    End Sub

    ' Reads the operation's element from the SOAP body, runs it and wraps its answer.
    Private Function Answer(ByVal soap As String) As String
        Dim doc As New XmlDocument()
        doc.LoadXml(soap)
        Dim bodyEl = doc.GetElementsByTagName("Body", "http://schemas.xmlsoap.org/soap/envelope/")(0)
        Dim opEl = bodyEl.ChildNodes.OfType(Of XmlElement)().First()
        Dim name = opEl.LocalName
        Dim method = GetType(Operations).GetMethod(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If method Is Nothing Then Throw New InvalidOperationException("Operation not served by the stand-in: " & name)
        Dim request As New Request(name, opEl)
        Dim result As Object
        SyncLock Store
            Dim ops As New Operations(Store, request)
            If name <> "AuthenticateUser" AndAlso Not Store.Tickets.ContainsKey(request.Str("AuthenticationTicket")) Then
                result = If(method.ReturnType Is GetType(Byte()), CObj(New Byte() {}), request.Fail("Invalid authentication ticket"))
            Else
                result = method.Invoke(ops, Nothing)
            End If
        End SyncLock

        Dim sb As New StringBuilder()
        sb.Append("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><soap:Body>")
        sb.Append("<" & name & "Response xmlns=""" & Ns & """>")
        If TypeOf result Is Byte() Then
            sb.Append("<" & name & "Result>" & Convert.ToBase64String(DirectCast(result, Byte())) & "</" & name & "Result>")
        Else
            ' The client's serializer hands on the first element inside <Operation>Result, so the
            ' answer element, itself named <Operation>Result, goes inside that wrapper.
            sb.Append("<" & name & "Result>" & DirectCast(result, XmlElement).OuterXml & "</" & name & "Result>")
        End If
        sb.Append("</" & name & "Response></soap:Body></soap:Envelope>")
        Return sb.ToString()
    End Function

    Private Shared Function Fault(ByVal message As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><soap:Fault><faultcode>soap:Server</faultcode><faultstring>" &
            Global.System.Security.SecurityElement.Escape(message) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>"
    End Function

End Class

' One call: its parameters by name, and the answer element <Operation>Result that it builds.
Partial Public Class Request

    Private ReadOnly op As XmlElement
    Public ReadOnly Property Name As String
    Public ReadOnly Property Doc As New XmlDocument()

    Public Sub New(ByVal name As String, ByVal op As XmlElement)
        Me.Name = name
        Me.op = op
    End Sub

    Public Function Param(ByVal key As String) As XmlElement
        Return op.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) String.Equals(e.LocalName, key, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function Str(ByVal key As String) As String
        Dim e = Param(key)
        Return If(e Is Nothing, "", e.InnerText)
    End Function

    Public Function Int(ByVal key As String) As Integer
        Dim v = Str(key)
        Return If(v = "", 0, Integer.Parse(v))
    End Function

    Public Function Bool(ByVal key As String) As Boolean
        Return Str(key).ToLowerInvariant() = "true"
    End Function

    Public Function Bytes(ByVal key As String) As Byte()
        Return Convert.FromBase64String(Str(key))
    End Function

    ' A parameter that carries XML as text (criteria, property rows, preferences).
    Public Function Xml(ByVal key As String) As XmlElement
        Dim d As New XmlDocument()
        d.LoadXml(Str(key))
        Return d.DocumentElement
    End Function

    Public Function Ok() As XmlElement
        Dim e = Doc.CreateElement(Name & "Result", StubServer.Ns)
        e.SetAttribute("success", "true")
        Return e
    End Function

    Public Function Fail(ByVal message As String) As XmlElement
        Dim e = Doc.CreateElement(Name & "Result", StubServer.Ns)
        e.SetAttribute("success", "false")
        e.SetAttribute("error", message)
        Return e
    End Function

    ' Adds a child element with attributes given as name, value pairs.
    Public Function Add(ByVal parent As XmlElement, ByVal tag As String, ByVal ParamArray attrs As String()) As XmlElement
        Dim e = Doc.CreateElement(tag, StubServer.Ns)
        For i = 0 To attrs.Length - 2 Step 2
            e.SetAttribute(attrs(i), attrs(i + 1))
        Next
        parent.AppendChild(e)
        Return e
    End Function

End Class
