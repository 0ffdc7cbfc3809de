' Calls a remote SOAP service over HTTP and exposes each of its operations as methods on Srv.
' Every operation has a blocking function that passes its arguments to Invoke in declared order
' and casts the first returned element. It also has a pair of asynchronous overloads: the shorter
' one forwards with no user state, and the longer one stores a completion delegate on first use
' and starts InvokeAsync. When an asynchronous call ends, a private handler wraps the base class's
' InvokeCompletedEventArgs in an operation-specific argument and raises the matching event, but
' only when a handler is attached. The completion argument classes keep the raw result array and
' return its first element as an XmlNode, throwing first if the call failed or was cancelled.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    Partial Public Class Srv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute makes the request body a single wrapper element named after the operation,
        ''' with literal parameter elements inside it. The return element is typed base64Binary, so
        ''' the serializer decodes its text into the returned byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadDocument(ByVal AuthenticationTicket As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke blocks the calling thread until the response arrives and throws a
            ' SoapException when the service answers with a fault. The array order must follow
            ' this method's parameter order, because the values are mapped to parameters by
            ' position.
            Dim results() As Object = Me.Invoke("DownloadDocument", New Object() {AuthenticationTicket, Path})
            ' Element 0 is the operation's return value. If it is Nothing, CType yields Nothing
            ' rather than an empty array, so callers must check before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state. Completion still arrives through the
        ''' DownloadDocumentCompleted event, exactly as with the longer overload.
        ''' </summary>
        Public Overloads Sub DownloadDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.DownloadDocumentAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub DownloadDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' The callback delegate is created once and kept in this field, so every later call on
            ' this instance reuses the same delegate instead of allocating a new one.
            If (Me.DownloadDocumentOperationCompleted Is Nothing) Then
                Me.DownloadDocumentOperationCompleted = AddressOf Me.OnDownloadDocumentOperationCompleted
            End If
            ' InvokeAsync returns immediately. The callback is posted through the synchronization
            ' context captured at this point, so on a UI thread the completed event is raised on
            ' that thread. userState comes back unchanged in the event argument and is the key
            ' that CancelAsync matches.
            Me.InvokeAsync("DownloadDocument", New Object() {AuthenticationTicket, Path}, Me.DownloadDocumentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs the base class builds when the call ends. It holds
        ''' the result array, any exception, the cancellation flag and the caller's user state.
        ''' </summary>
        Private Sub OnDownloadDocumentOperationCompleted(ByVal arg As Object)
            ' DownloadDocumentCompletedEvent is the hidden field behind the
            ' DownloadDocumentCompleted event. With no subscriber it is Nothing, and the outcome,
            ' including any error, is dropped without notice.
            If (Not (Me.DownloadDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four parts are copied across one to one. The new argument decides only
                ' later, when Result is read, whether to throw.
                RaiseEvent DownloadDocumentCompleted(Me, New DownloadDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal layout as the plain download, with one extra integer element for
        ''' the version. The return is again base64 text decoded into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadDocumentVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadDocumentVersion(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' VersionNumber is sent as given. The client does no range check, so 0 or a negative
            ' number reaches the service unchanged.
            Dim results() As Object = Me.Invoke("DownloadDocumentVersion", New Object() {AuthenticationTicket, Path, VersionNumber})
            ' A Nothing result passes through as Nothing, in the same way as the unversioned
            ' download.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub DownloadDocumentVersionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer)
            ' Supplies Nothing for userState and otherwise behaves like the four-argument
            ' overload.
            Me.DownloadDocumentVersionAsync(AuthenticationTicket, Path, VersionNumber, Nothing)
        End Sub
        
        Public Overloads Sub DownloadDocumentVersionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.DownloadDocumentVersionOperationCompleted Is Nothing) Then
                ' Stored on first use and reused by every later versioned download started on this
                ' instance.
                Me.DownloadDocumentVersionOperationCompleted = AddressOf Me.OnDownloadDocumentVersionOperationCompleted
            End If
            ' The three call arguments go in the same order as the synchronous function, which the
            ' positional mapping requires.
            Me.InvokeAsync("DownloadDocumentVersion", New Object() {AuthenticationTicket, Path, VersionNumber}, Me.DownloadDocumentVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadDocumentVersionOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to DownloadDocumentVersionCompleted, the finished call is
            ' ignored, including a failure.
            If (Not (Me.DownloadDocumentVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadDocumentVersionCompleted(Me, New DownloadDocumentVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the two download functions, this operation's reply is taken as raw XML and is not
        ''' bound to a typed object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadInfo(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The ticket and path are the only inputs. The reply's structure is not checked here.
            Dim results() As Object = Me.Invoke("GetDownloadInfo", New Object() {AuthenticationTicket, Path})
            ' The caller receives an XmlNode and must navigate it. A missing or differently shaped
            ' element shows up only when the caller reads the node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDownloadInfoAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            ' Delegates with a Nothing user state.
            Me.GetDownloadInfoAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadInfoAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' Lazily sets the shared callback for this operation, so later calls skip the delegate
            ' allocation.
            If (Me.GetDownloadInfoOperationCompleted Is Nothing) Then
                Me.GetDownloadInfoOperationCompleted = AddressOf Me.OnGetDownloadInfoOperationCompleted
            End If
            ' Starts the request in the background and returns immediately. Results arrive only
            ' through GetDownloadInfoCompleted.
            Me.InvokeAsync("GetDownloadInfo", New Object() {AuthenticationTicket, Path}, Me.GetDownloadInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDownloadInfoOperationCompleted(ByVal arg As Object)
            ' No handler attached means the XmlNode result is never exposed to anyone.
            If (Not (Me.GetDownloadInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results. Reading Result on the new argument rethrows any recorded
                ' error.
                RaiseEvent GetDownloadInfoCompleted(Me, New GetDownloadInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadInfoByVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadInfoByVersion(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer) As System.Xml.XmlNode
            ' Same as GetDownloadInfo plus VersionNumber. The integer travels as an XML int, so
            ' any Integer value, including Integer.MinValue, is accepted on this side.
            Dim results() As Object = Me.Invoke("GetDownloadInfoByVersion", New Object() {AuthenticationTicket, Path, VersionNumber})
            ' The reply XML is returned without interpretation.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDownloadInfoByVersionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer)
            ' Forwards with no user state, leaving completion handling to
            ' GetDownloadInfoByVersionCompleted.
            Me.GetDownloadInfoByVersionAsync(AuthenticationTicket, Path, VersionNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadInfoByVersionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.GetDownloadInfoByVersionOperationCompleted Is Nothing) Then
                Me.GetDownloadInfoByVersionOperationCompleted = AddressOf Me.OnGetDownloadInfoByVersionOperationCompleted
            End If
            ' The argument order here (ticket, path, version) must stay aligned with the
            ' synchronous function's signature.
            Me.InvokeAsync("GetDownloadInfoByVersion", New Object() {AuthenticationTicket, Path, VersionNumber}, Me.GetDownloadInfoByVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDownloadInfoByVersionOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the reply is dropped.
            If (Not (Me.GetDownloadInfoByVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDownloadInfoByVersionCompleted(Me, New GetDownloadInfoByVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadHandler(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PreferedChunkSize As Integer) As System.Xml.XmlNode
            ' PreferedChunkSize is sent exactly as passed, and this client never checks it.
            ' Whatever the service decides comes back inside the returned XmlNode.
            Dim results() As Object = Me.Invoke("GetDownloadHandler", New Object() {AuthenticationTicket, Path, PreferedChunkSize})
            ' The reply is raw XML. The caller is responsible for pulling any values out of it.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDownloadHandlerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PreferedChunkSize As Integer)
            ' Supplies Nothing as userState and otherwise matches the four-argument overload.
            Me.GetDownloadHandlerAsync(AuthenticationTicket, Path, PreferedChunkSize, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadHandlerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PreferedChunkSize As Integer, ByVal userState As Object)
            If (Me.GetDownloadHandlerOperationCompleted Is Nothing) Then
                Me.GetDownloadHandlerOperationCompleted = AddressOf Me.OnGetDownloadHandlerOperationCompleted
            End If
            ' Three arguments in declared order. Swapping Path and PreferedChunkSize would fail at
            ' serialization rather than at compile time, because the array holds Object values.
            Me.InvokeAsync("GetDownloadHandler", New Object() {AuthenticationTicket, Path, PreferedChunkSize}, Me.GetDownloadHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDownloadHandlerOperationCompleted(ByVal arg As Object)
            ' Without a GetDownloadHandlerCompleted subscriber, the reply is lost.
            If (Not (Me.GetDownloadHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDownloadHandlerCompleted(Me, New GetDownloadHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadHandlerByVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadHandlerByVersion(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PreferedChunkSize As Integer, ByVal VersionNumber As Integer) As System.Xml.XmlNode
            ' Note the order: chunk size comes before version number. The array must mirror that
            ' order, or the two integers would silently trade places on the wire.
            Dim results() As Object = Me.Invoke("GetDownloadHandlerByVersion", New Object() {AuthenticationTicket, Path, PreferedChunkSize, VersionNumber})
            ' Returned as an uninterpreted XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDownloadHandlerByVersionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PreferedChunkSize As Integer, ByVal VersionNumber As Integer)
            ' Delegates with Nothing for userState.
            Me.GetDownloadHandlerByVersionAsync(AuthenticationTicket, Path, PreferedChunkSize, VersionNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadHandlerByVersionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PreferedChunkSize As Integer, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.GetDownloadHandlerByVersionOperationCompleted Is Nothing) Then
                Me.GetDownloadHandlerByVersionOperationCompleted = AddressOf Me.OnGetDownloadHandlerByVersionOperationCompleted
            End If
            ' The integer order matches the synchronous function, with chunk size third and
            ' version fourth.
            Me.InvokeAsync("GetDownloadHandlerByVersion", New Object() {AuthenticationTicket, Path, PreferedChunkSize, VersionNumber}, Me.GetDownloadHandlerByVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDownloadHandlerByVersionOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, nothing is raised and any fault is discarded.
            If (Not (Me.GetDownloadHandlerByVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDownloadHandlerByVersionCompleted(Me, New GetDownloadHandlerByVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadFileChunk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadFileChunk(ByVal AuthenticationTicket As String, ByVal DownloadHandler As String, ByVal StartOffset As Integer, ByVal ChunkSize As Integer) As System.Xml.XmlNode
            ' StartOffset and ChunkSize are Integers, so an offset beyond 2,147,483,647 cannot be
            ' requested through this method. Negative values are sent unchanged.
            Dim results() As Object = Me.Invoke("DownloadFileChunk", New Object() {AuthenticationTicket, DownloadHandler, StartOffset, ChunkSize})
            ' The chunk comes back inside XML rather than as a byte array, so the caller must
            ' extract and decode it from the node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DownloadFileChunkAsync(ByVal AuthenticationTicket As String, ByVal DownloadHandler As String, ByVal StartOffset As Integer, ByVal ChunkSize As Integer)
            ' Forwards with Nothing as the user state.
            Me.DownloadFileChunkAsync(AuthenticationTicket, DownloadHandler, StartOffset, ChunkSize, Nothing)
        End Sub
        
        Public Overloads Sub DownloadFileChunkAsync(ByVal AuthenticationTicket As String, ByVal DownloadHandler As String, ByVal StartOffset As Integer, ByVal ChunkSize As Integer, ByVal userState As Object)
            If (Me.DownloadFileChunkOperationCompleted Is Nothing) Then
                Me.DownloadFileChunkOperationCompleted = AddressOf Me.OnDownloadFileChunkOperationCompleted
            End If
            ' Each overlapping chunk request needs its own distinct userState if the caller wants
            ' to cancel one of them selectively through CancelAsync.
            Me.InvokeAsync("DownloadFileChunk", New Object() {AuthenticationTicket, DownloadHandler, StartOffset, ChunkSize}, Me.DownloadFileChunkOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadFileChunkOperationCompleted(ByVal arg As Object)
            ' Without a DownloadFileChunkCompleted subscriber, the chunk reply is discarded.
            If (Not (Me.DownloadFileChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadFileChunkCompleted(Me, New DownloadFileChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateDocumentShortcut", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDocumentShortcut(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal TargetDocumentPath As String) As System.Xml.XmlNode
            ' Path and TargetDocumentPath are both sent as given. Nothing here checks that they
            ' differ or that either one exists.
            Dim results() As Object = Me.Invoke("CreateDocumentShortcut", New Object() {AuthenticationTicket, Path, TargetDocumentPath})
            ' The service's reply is passed back as raw XML.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateDocumentShortcutAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal TargetDocumentPath As String)
            ' Delegates with a Nothing user state.
            Me.CreateDocumentShortcutAsync(AuthenticationTicket, Path, TargetDocumentPath, Nothing)
        End Sub
        
        Public Overloads Sub CreateDocumentShortcutAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal TargetDocumentPath As String, ByVal userState As Object)
            If (Me.CreateDocumentShortcutOperationCompleted Is Nothing) Then
                Me.CreateDocumentShortcutOperationCompleted = AddressOf Me.OnCreateDocumentShortcutOperationCompleted
            End If
            ' Arguments stay in declared order, with the shortcut's own path before the target
            ' path.
            Me.InvokeAsync("CreateDocumentShortcut", New Object() {AuthenticationTicket, Path, TargetDocumentPath}, Me.CreateDocumentShortcutOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateDocumentShortcutOperationCompleted(ByVal arg As Object)
            ' No subscriber means the outcome of the shortcut creation is never reported.
            If (Not (Me.CreateDocumentShortcutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateDocumentShortcutCompleted(Me, New CreateDocumentShortcutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateURL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateURL(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal AddressURL As String) As System.Xml.XmlNode
            ' AddressURL travels as a plain string and is not parsed as a Uri on this side, so
            ' malformed text is left for the service to reject.
            Dim results() As Object = Me.Invoke("CreateURL", New Object() {AuthenticationTicket, Path, AddressURL})
            ' Raw reply XML is handed back unchanged.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateURLAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal AddressURL As String)
            ' Forwards with Nothing for userState.
            Me.CreateURLAsync(AuthenticationTicket, Path, AddressURL, Nothing)
        End Sub
        
        Public Overloads Sub CreateURLAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal AddressURL As String, ByVal userState As Object)
            If (Me.CreateURLOperationCompleted Is Nothing) Then
                Me.CreateURLOperationCompleted = AddressOf Me.OnCreateURLOperationCompleted
            End If
            ' Starts the request in the background. The outcome arrives only through
            ' CreateURLCompleted.
            Me.InvokeAsync("CreateURL", New Object() {AuthenticationTicket, Path, AddressURL}, Me.CreateURLOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateURLOperationCompleted(ByVal arg As Object)
            ' Without a handler, nothing is reported, including a failure.
            If (Not (Me.CreateURLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateURLCompleted(Me, New CreateURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateUploadHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUploadHandler(ByVal AuthenticationTicket As String, ByVal PreferedChunkSize As Integer) As System.Xml.XmlNode
            ' This operation takes no path, only the ticket and a preferred chunk size.
            Dim results() As Object = Me.Invoke("CreateUploadHandler", New Object() {AuthenticationTicket, PreferedChunkSize})
            ' Raw XML is returned for the caller to parse.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateUploadHandlerAsync(ByVal AuthenticationTicket As String, ByVal PreferedChunkSize As Integer)
            ' Delegates with Nothing as userState.
            Me.CreateUploadHandlerAsync(AuthenticationTicket, PreferedChunkSize, Nothing)
        End Sub
        
        Public Overloads Sub CreateUploadHandlerAsync(ByVal AuthenticationTicket As String, ByVal PreferedChunkSize As Integer, ByVal userState As Object)
            If (Me.CreateUploadHandlerOperationCompleted Is Nothing) Then
                Me.CreateUploadHandlerOperationCompleted = AddressOf Me.OnCreateUploadHandlerOperationCompleted
            End If
            ' Two-element argument array matching the synchronous signature.
            Me.InvokeAsync("CreateUploadHandler", New Object() {AuthenticationTicket, PreferedChunkSize}, Me.CreateUploadHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUploadHandlerOperationCompleted(ByVal arg As Object)
            ' If CreateUploadHandlerCompleted has no subscriber, the reply is dropped.
            If (Not (Me.CreateUploadHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUploadHandlerCompleted(Me, New CreateUploadHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base member while calling straight through to it. The pending call
        ''' whose user state matches is stopped, its completed event reports Cancelled as True, and
        ''' reading Result on that argument then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports True only when the URL names the host localhost on a port of at least 1024.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Rejects Nothing before the Uri constructor is reached, because that constructor
            ' would throw ArgumentNullException.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the constructor throw UriFormatException, which
            ' this method does not catch.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host comparison ignores case, so LOCALHOST also matches. For example, localhost
            ' with port 8080 gives True. With no port written, an http URL takes its default port
            ' 80, fails the 1024 test and gives False. A numeric loopback address never matches,
            ' because only the host name is compared.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Holds the outcome of an asynchronous call whose single result is an XmlNode.
    ''' DebuggerStepThrough makes the debugger step over these members, and the constructor is
    ''' Friend, so only this assembly can create instances.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetDocumentRandDScheduleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is kept exactly as received, not copied. Element 0 is the only entry read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class records the error, the cancellation flag and the user state that
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when a
                ' failure was recorded, or InvalidOperationException when the call was cancelled,
                ' so the cast below runs only after success.
                Me.RaiseExceptionIfNecessary
                ' If element 0 is Nothing, Result is Nothing. An element of another type makes
                ' CType throw InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as the previous argument class: it stores the result array and exposes element 0
    ''' as an XmlNode once the error and cancel checks pass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveDocumentRandDScheduleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws before the cast whenever the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Another single-XmlNode completion argument. Its Result property guards the cast with the
    ''' same error and cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetFolderRandDScheduleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' A failed call surfaces here as an exception wrapping the original error, not as
                ' a Nothing result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion argument whose Result is the first element of the stored array, returned only
    ''' when no error or cancellation was recorded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveFolderRandDScheduleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Cancellation makes this throw InvalidOperationException, so check Cancelled
                ' first if a throw is unwanted.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the reply of an asynchronous call as an XmlNode. Reading Result rethrows a recorded
    ''' failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MoveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Guards the cast below, so reading Result never returns data from a failed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion argument with the same guarded single-XmlNode Result as the other argument
    ''' classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFlowDefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Reading Error or Cancelled directly avoids the exception this call throws.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Single-result completion argument. The stored array is read only at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDomainFlowsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps an XmlNode result behind the usual error and cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFolderFlowsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' An exception from the call is rethrown wrapped, not swallowed.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion argument exposing the first result element as an XmlNode after the status check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteDownloadHandlerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Failure or cancellation throws here instead of returning a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same guarded XmlNode Result pattern, with the constructor limited to this assembly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteUploadHandlerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Ensures the result is read only when the call succeeded.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the array of results and returns its first element as an XmlNode once the outcome
    ''' checks pass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadFileChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Rethrows a recorded error wrapped in TargetInvocationException, or throws
                ' InvalidOperationException after a cancel.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion argument whose Result gives the reply XML, guarded by the base class's outcome
    ''' check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadTiffAsPDFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Accessing Result on a failed or cancelled call throws here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Last of the single-XmlNode completion arguments, following the same storage and guarded read
    ''' as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadTiffAsPDFWithHandlerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws for a failed or cancelled call before any cast takes place.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when element 0 is Nothing, and throws InvalidCastException when
                ' it holds a non-XmlNode value.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
End Namespace
