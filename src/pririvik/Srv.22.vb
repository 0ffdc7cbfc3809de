' Turns a set of remote SOAP operations into ordinary methods on a client class that inherits
' SoapHttpClientProtocol. Each operation has a blocking call, two Async overloads and a private
' completion handler. A blocking call packs its arguments into an object array in parameter order,
' passes it to Invoke under the operation's name, and casts element 0 of the reply array to the
' declared result type. An Async call creates its callback delegate once, keeps it in a field for
' reuse, and starts InvokeAsync with the same array. The base class later runs the handler, which
' wraps the outcome in a typed args object and raises the matching Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    Partial Public Class Srv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Returns as soon as the request is started, and the outcome arrives only through the
        ''' AddISOCommentCompleted event. The base class keys pending calls by userState and
        ''' rejects, with an exception, a userState object that still belongs to a call in progress.
        ''' CancelAsync uses the same value to find the call to cancel.
        ''' </summary>
        Public Overloads Sub AddISOCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String, ByVal userState As Object)
            ' The delegate is built on first use and then kept in the field, so later calls reuse
            ' one instance. Two threads racing here would both store a delegate to the same
            ' method, so the outcome is the same either way.
            If (Me.AddISOCommentOperationCompleted Is Nothing) Then
                Me.AddISOCommentOperationCompleted = AddressOf Me.OnAddISOCommentOperationCompleted
            End If
            ' The base class looks up the operation metadata by this name and serializes the array
            ' by position against that method's parameters, so the three values must stay in the
            ' order ticket, path, text.
            Me.InvokeAsync("AddISOComment", New Object() {AuthenticationTicket, DocumentPath, CommentText}, Me.AddISOCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class runs this on the synchronization context captured when InvokeAsync
        ''' started, so a call started on a UI thread raises its event back on that thread.
        ''' </summary>
        Private Sub OnAddISOCommentOperationCompleted(ByVal arg As Object)
            ' AddISOCommentCompletedEvent is the backing field Visual Basic creates for the
            ' AddISOCommentCompleted event. When it is Nothing, no handler is attached, and the
            ' result, including any error, is dropped without the cast or allocation below.
            If (Not (Me.AddISOCommentCompletedEvent) Is Nothing) Then
                ' Failures are not thrown here: the base class delivers them in Error. When the
                ' call succeeds, Results holds the deserialized reply.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed on with Error, Cancelled and UserState, so a
                ' handler can match the event to the call that started it through UserState.
                RaiseEvent AddISOCommentCompleted(Me, New AddISOCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets the SOAPAction header and the XML namespaces for the operation. Literal use with
        ''' Wrapped style puts the parameters as child elements of one element named after the
        ''' operation, so each parameter name below is an element name on the wire, and renaming one
        ''' changes the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddSOXComment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSOXComment(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String) As System.Xml.XmlNode
            ' Invoke blocks the calling thread until the reply arrives. A SOAP fault from the
            ' server comes back as a thrown SoapException, and a transport failure as a
            ' WebException.
            Dim results() As Object = Me.Invoke("AddSOXComment", New Object() {AuthenticationTicket, DocumentPath, CommentText})
            ' Element 0 of the returned array holds the operation's return value. A value of
            ' another type makes the cast throw InvalidCastException, while Nothing passes through
            ' the cast unchanged.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, so a handler cannot tell apart several calls made
        ''' through this overload by their state object.
        ''' </summary>
        Public Overloads Sub AddSOXCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String)
            Me.AddSOXCommentAsync(AuthenticationTicket, DocumentPath, CommentText, Nothing)
        End Sub
        
        Public Overloads Sub AddSOXCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String, ByVal userState As Object)
            ' The field must be set before InvokeAsync runs, because the base class posts
            ' completion to whatever delegate it receives here.
            If (Me.AddSOXCommentOperationCompleted Is Nothing) Then
                Me.AddSOXCommentOperationCompleted = AddressOf Me.OnAddSOXCommentOperationCompleted
            End If
            ' The name string must match this class's AddSOXComment method exactly, casing
            ' included, since the operation's metadata is resolved by that name.
            Me.InvokeAsync("AddSOXComment", New Object() {AuthenticationTicket, DocumentPath, CommentText}, Me.AddSOXCommentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSOXCommentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSOXCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each operation has its own args class and event, so an AddSOXCommentCompleted
                ' handler gets only this operation's results, even when several different
                ' operations are pending at once.
                RaiseEvent AddSOXCommentCompleted(Me, New AddSOXCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation spells its parameters authenticationTicket and documentPath in lower
        ''' camel case, unlike the comment operations. With literal wrapped messages those names are
        ''' the element names sent, so changing their case to match the others would change what the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetExpirationDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetExpirationDate(ByVal authenticationTicket As String, ByVal documentPath As String, ByVal expirationDate As Date, ByVal notificationAgentId As Integer, ByVal notifyBeforeDays As Integer) As System.Xml.XmlNode
            ' expirationDate is a Date structure and cannot be Nothing. Passing Nothing from
            ' Visual Basic yields Date's default value, which is still serialized and sent. The
            ' two Integers are sent as given, for example notifyBeforeDays = 7 goes as 7, with no
            ' range check before Invoke.
            Dim results() As Object = Me.Invoke("SetExpirationDate", New Object() {authenticationTicket, documentPath, expirationDate, notificationAgentId, notifyBeforeDays})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Same five arguments as the full overload, with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub SetExpirationDateAsync(ByVal authenticationTicket As String, ByVal documentPath As String, ByVal expirationDate As Date, ByVal notificationAgentId As Integer, ByVal notifyBeforeDays As Integer)
            Me.SetExpirationDateAsync(authenticationTicket, documentPath, expirationDate, notificationAgentId, notifyBeforeDays, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Date and the two Integers are boxed into the array when this runs. Boxing copies
        ''' value types, so later changes to the caller's variables do not reach the pending
        ''' request.
        ''' </summary>
        Public Overloads Sub SetExpirationDateAsync(ByVal authenticationTicket As String, ByVal documentPath As String, ByVal expirationDate As Date, ByVal notificationAgentId As Integer, ByVal notifyBeforeDays As Integer, ByVal userState As Object)
            If (Me.SetExpirationDateOperationCompleted Is Nothing) Then
                Me.SetExpirationDateOperationCompleted = AddressOf Me.OnSetExpirationDateOperationCompleted
            End If
            ' The order must stay authenticationTicket, documentPath, expirationDate,
            ' notificationAgentId, notifyBeforeDays. Swapping the two Integers would still compile
            ' and send, but under each other's element names.
            Me.InvokeAsync("SetExpirationDate", New Object() {authenticationTicket, documentPath, expirationDate, notificationAgentId, notifyBeforeDays}, Me.SetExpirationDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetExpirationDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetExpirationDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only runs if a handler is attached, as with the other completion handlers in
                ' this class.
                RaiseEvent SetExpirationDateCompleted(Me, New SetExpirationDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same lower camel case parameter names as SetExpirationDate. These name the
        ''' elements of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveExpirationDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveExpirationDate(ByVal authenticationTicket As String, ByVal documentPath As String) As System.Xml.XmlNode
            ' Only two values go out, ticket and path, so the array length of 2 matches the two
            ' parameters exactly.
            Dim results() As Object = Me.Invoke("RemoveExpirationDate", New Object() {authenticationTicket, documentPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub RemoveExpirationDateAsync(ByVal authenticationTicket As String, ByVal documentPath As String)
            Me.RemoveExpirationDateAsync(authenticationTicket, documentPath, Nothing)
        End Sub
        
        Public Overloads Sub RemoveExpirationDateAsync(ByVal authenticationTicket As String, ByVal documentPath As String, ByVal userState As Object)
            ' Keeps its own delegate field, separate from SetExpirationDate's, so each operation
            ' routes completion to its own handler.
            If (Me.RemoveExpirationDateOperationCompleted Is Nothing) Then
                Me.RemoveExpirationDateOperationCompleted = AddressOf Me.OnRemoveExpirationDateOperationCompleted
            End If
            ' The array built here mirrors the one in the blocking RemoveExpirationDate, which
            ' keeps both paths sending the same message.
            Me.InvokeAsync("RemoveExpirationDate", New Object() {authenticationTicket, documentPath}, Me.RemoveExpirationDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveExpirationDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveExpirationDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed removal reaches the handler through Error in the args object, not as a
                ' thrown exception.
                RaiseEvent RemoveExpirationDateCompleted(Me, New RemoveExpirationDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes seven parameters. With wrapped style they become seven child elements in
        ''' declaration order under the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetClassificationLevel", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetClassificationLevel(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ClassificationLevel As Integer, ByVal DowngradeOn As Date, ByVal DeclassifyOn As Date, ByVal ReasonForAction As String, ByVal Agency As String) As System.Xml.XmlNode
            ' Values go in the order AuthenticationTicket, Path, ClassificationLevel, DowngradeOn,
            ' DeclassifyOn, ReasonForAction, Agency. Swapping the two Date entries would still
            ' compile and serialize, because both are Date, but each date would arrive under the
            ' other's element.
            Dim results() As Object = Me.Invoke("SetClassificationLevel", New Object() {AuthenticationTicket, Path, ClassificationLevel, DowngradeOn, DeclassifyOn, ReasonForAction, Agency})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Neither Date argument can be left out. A caller with no date to give still sends Date's
        ''' default value.
        ''' </summary>
        Public Overloads Sub SetClassificationLevelAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ClassificationLevel As Integer, ByVal DowngradeOn As Date, ByVal DeclassifyOn As Date, ByVal ReasonForAction As String, ByVal Agency As String)
            Me.SetClassificationLevelAsync(AuthenticationTicket, Path, ClassificationLevel, DowngradeOn, DeclassifyOn, ReasonForAction, Agency, Nothing)
        End Sub
        
        ''' <summary>
        ''' ReasonForAction and Agency are strings and may be Nothing. No check on them happens on
        ''' this side before InvokeAsync.
        ''' </summary>
        Public Overloads Sub SetClassificationLevelAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ClassificationLevel As Integer, ByVal DowngradeOn As Date, ByVal DeclassifyOn As Date, ByVal ReasonForAction As String, ByVal Agency As String, ByVal userState As Object)
            If (Me.SetClassificationLevelOperationCompleted Is Nothing) Then
                Me.SetClassificationLevelOperationCompleted = AddressOf Me.OnSetClassificationLevelOperationCompleted
            End If
            ' The array repeats the blocking method's order exactly. Keep the two in step when
            ' adding or reordering parameters.
            Me.InvokeAsync("SetClassificationLevel", New Object() {AuthenticationTicket, Path, ClassificationLevel, DowngradeOn, DeclassifyOn, ReasonForAction, Agency}, Me.SetClassificationLevelOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetClassificationLevelOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetClassificationLevelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the raw Results array inside
                ' SetClassificationLevelCompletedEventArgs. Reading a result when Error is set is
                ' up to that class.
                RaiseEvent SetClassificationLevelCompleted(Me, New SetClassificationLevelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declared as a Sub, so the operation has no return element, and the blocking call ignores
        ''' Invoke's result array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MaintenanceBeat", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MaintenanceBeat()
            ' New Object(-1) {} makes an empty array. In Visual Basic the bound is the last index,
            ' so -1 gives length 0, which matches an operation with no parameters.
            Me.Invoke("MaintenanceBeat", New Object(-1) {})
        End Sub
        
        ''' <summary>
        ''' Forwards with userState Nothing, like the other short overloads.
        ''' </summary>
        Public Overloads Sub MaintenanceBeatAsync()
            Me.MaintenanceBeatAsync(Nothing)
        End Sub
        
        Public Overloads Sub MaintenanceBeatAsync(ByVal userState As Object)
            If (Me.MaintenanceBeatOperationCompleted Is Nothing) Then
                Me.MaintenanceBeatOperationCompleted = AddressOf Me.OnMaintenanceBeatOperationCompleted
            End If
            ' The same empty argument array is sent asynchronously. Completion goes to
            ' OnMaintenanceBeatOperationCompleted.
            Me.InvokeAsync("MaintenanceBeat", New Object(-1) {}, Me.MaintenanceBeatOperationCompleted, userState)
        End Sub
        
        Private Sub OnMaintenanceBeatOperationCompleted(ByVal arg As Object)
            If (Not (Me.MaintenanceBeatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no return value to wrap, so the plain AsyncCompletedEventArgs is raised
                ' and invokeArgs.Results is never read. A handler learns only whether the call
                ' failed or was cancelled.
                RaiseEvent MaintenanceBeatCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters but, unlike MaintenanceBeat, returns a value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServerInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerInfo() As System.Xml.XmlNode
            ' The same zero-length array as MaintenanceBeat is sent. The reply is read from index
            ' 0.
            Dim results() As Object = Me.Invoke("ServerInfo", New Object(-1) {})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub ServerInfoAsync()
            Me.ServerInfoAsync(Nothing)
        End Sub
        
        Public Overloads Sub ServerInfoAsync(ByVal userState As Object)
            If (Me.ServerInfoOperationCompleted Is Nothing) Then
                Me.ServerInfoOperationCompleted = AddressOf Me.OnServerInfoOperationCompleted
            End If
            ' Without parameters, userState is the only thing that tells overlapping ServerInfo
            ' calls apart in the handler.
            Me.InvokeAsync("ServerInfo", New Object(-1) {}, Me.ServerInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnServerInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServerInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ServerInfoCompletedEventArgs receives Results, unlike the MaintenanceBeat
                ' handler, because this operation returns a node.
                RaiseEvent ServerInfoCompleted(Me, New ServerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddInName is the only parameter and is sent as a single child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAddInInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddInInfo(ByVal AddInName As String) As System.Xml.XmlNode
            ' A one-element array: AddInName at index 0.
            Dim results() As Object = Me.Invoke("GetAddInInfo", New Object() {AddInName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetAddInInfoAsync(ByVal AddInName As String)
            Me.GetAddInInfoAsync(AddInName, Nothing)
        End Sub
        
        Public Overloads Sub GetAddInInfoAsync(ByVal AddInName As String, ByVal userState As Object)
            If (Me.GetAddInInfoOperationCompleted Is Nothing) Then
                Me.GetAddInInfoOperationCompleted = AddressOf Me.OnGetAddInInfoOperationCompleted
            End If
            ' Uses the same one-element array as the blocking call, with its own delegate field
            ' for completion.
            Me.InvokeAsync("GetAddInInfo", New Object() {AddInName}, Me.GetAddInInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAddInInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAddInInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAddInInfoCompleted(Me, New GetAddInInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return attribute marks the result as base64Binary, so the reply holds base64 text
        ''' that the serializer decodes into raw bytes. A body of n bytes travels as 4 × ceiling(n /
        ''' 3) characters, so 10 bytes go as 16.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAddInPart", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddInPart(ByVal AddInName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetAddInPart", New Object() {AddInName})
            ' Cast to Byte() instead of XmlNode because the serializer has already decoded the
            ' base64 text into an array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetAddInPartAsync(ByVal AddInName As String)
            Me.GetAddInPartAsync(AddInName, Nothing)
        End Sub
        
        Public Overloads Sub GetAddInPartAsync(ByVal AddInName As String, ByVal userState As Object)
            If (Me.GetAddInPartOperationCompleted Is Nothing) Then
                Me.GetAddInPartOperationCompleted = AddressOf Me.OnGetAddInPartOperationCompleted
            End If
            ' The whole byte array is buffered in the reply before the completion handler runs. No
            ' partial data reaches the caller.
            Me.InvokeAsync("GetAddInPart", New Object() {AddInName}, Me.GetAddInPartOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAddInPartOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAddInPartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded bytes reach the handler inside the Results array carried by
                ' GetAddInPartCompletedEventArgs.
                RaiseEvent GetAddInPartCompleted(Me, New GetAddInPartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the ticket and returns the server's reply as an XmlNode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LogOut", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogOut(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The ticket is sent as given. Nothing is passed to Invoke without a check.
            Dim results() As Object = Me.Invoke("LogOut", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub LogOutAsync(ByVal AuthenticationTicket As String)
            Me.LogOutAsync(AuthenticationTicket, Nothing)
        End Sub
        
        Public Overloads Sub LogOutAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.LogOutOperationCompleted Is Nothing) Then
                Me.LogOutOperationCompleted = AddressOf Me.OnLogOutOperationCompleted
            End If
            ' Neither LogOut nor LogOutAsync clears any state in this class. The only fields
            ' touched are the cached delegate and the event.
            Me.InvokeAsync("LogOut", New Object() {AuthenticationTicket}, Me.LogOutOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogOutOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogOutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogOutCompleted(Me, New LogOutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The lowercase "for" is part of both the operation name and the action string, so it must
        ''' stay as written wherever the name appears.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateTicketforUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateTicketforUser(ByVal TrustedUserPwd As String, ByVal UserName As String) As System.Xml.XmlNode
            ' TrustedUserPwd comes first and UserName second, matching the declared parameter
            ' order that the serializer follows.
            Dim results() As Object = Me.Invoke("CreateTicketforUser", New Object() {TrustedUserPwd, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateTicketforUserAsync(ByVal TrustedUserPwd As String, ByVal UserName As String)
            Me.CreateTicketforUserAsync(TrustedUserPwd, UserName, Nothing)
        End Sub
        
        Public Overloads Sub CreateTicketforUserAsync(ByVal TrustedUserPwd As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.CreateTicketforUserOperationCompleted Is Nothing) Then
                Me.CreateTicketforUserOperationCompleted = AddressOf Me.OnCreateTicketforUserOperationCompleted
            End If
            ' The name string here must keep the same casing as the blocking method for the lookup
            ' to succeed.
            Me.InvokeAsync("CreateTicketforUser", New Object() {TrustedUserPwd, UserName}, Me.CreateTicketforUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateTicketforUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateTicketforUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateTicketforUserCompleted(Me, New CreateTicketforUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes language and oldTicket, both in lower camel case, which sets their element names
        ''' in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthenticateUserViaWindows", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthenticateUserViaWindows(ByVal language As String, ByVal oldTicket As String) As System.Xml.XmlNode
            ' Two values go out: language at index 0, oldTicket at index 1.
            Dim results() As Object = Me.Invoke("AuthenticateUserViaWindows", New Object() {language, oldTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AuthenticateUserViaWindowsAsync(ByVal language As String, ByVal oldTicket As String)
            Me.AuthenticateUserViaWindowsAsync(language, oldTicket, Nothing)
        End Sub
        
        Public Overloads Sub AuthenticateUserViaWindowsAsync(ByVal language As String, ByVal oldTicket As String, ByVal userState As Object)
            If (Me.AuthenticateUserViaWindowsOperationCompleted Is Nothing) Then
                Me.AuthenticateUserViaWindowsOperationCompleted = AddressOf Me.OnAuthenticateUserViaWindowsOperationCompleted
            End If
            ' The completed args carry the reply in Results for the handler to read.
            Me.InvokeAsync("AuthenticateUserViaWindows", New Object() {language, oldTicket}, Me.AuthenticateUserViaWindowsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthenticateUserViaWindowsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthenticateUserViaWindowsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthenticateUserViaWindowsCompleted(Me, New AuthenticateUserViaWindowsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UID and PWD are sent as two string elements, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthenticateUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthenticateUser(ByVal UID As String, ByVal PWD As String) As System.Xml.XmlNode
            ' Neither string is checked before Invoke, so Nothing is passed on to the serializer
            ' as is.
            Dim results() As Object = Me.Invoke("AuthenticateUser", New Object() {UID, PWD})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AuthenticateUserAsync(ByVal UID As String, ByVal PWD As String)
            Me.AuthenticateUserAsync(UID, PWD, Nothing)
        End Sub
        
        Public Overloads Sub AuthenticateUserAsync(ByVal UID As String, ByVal PWD As String, ByVal userState As Object)
            If (Me.AuthenticateUserOperationCompleted Is Nothing) Then
                Me.AuthenticateUserOperationCompleted = AddressOf Me.OnAuthenticateUserOperationCompleted
            End If
            ' Starts the same two-element request asynchronously and reports through
            ' AuthenticateUserCompleted.
            Me.InvokeAsync("AuthenticateUser", New Object() {UID, PWD}, Me.AuthenticateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthenticateUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthenticateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthenticateUserCompleted(Me, New AuthenticateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has its own operation name and action, separate from AuthenticateUser, and adds Lang
        ''' after UID and PWD.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthenticateUser1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthenticateUser1(ByVal UID As String, ByVal PWD As String, ByVal Lang As String) As System.Xml.XmlNode
            ' Three values in the order UID, PWD, Lang. Dropping Lang would break the positional
            ' match with this method's parameters.
            Dim results() As Object = Me.Invoke("AuthenticateUser1", New Object() {UID, PWD, Lang})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AuthenticateUser1Async(ByVal UID As String, ByVal PWD As String, ByVal Lang As String)
            Me.AuthenticateUser1Async(UID, PWD, Lang, Nothing)
        End Sub
        
        Public Overloads Sub AuthenticateUser1Async(ByVal UID As String, ByVal PWD As String, ByVal Lang As String, ByVal userState As Object)
            If (Me.AuthenticateUser1OperationCompleted Is Nothing) Then
                Me.AuthenticateUser1OperationCompleted = AddressOf Me.OnAuthenticateUser1OperationCompleted
            End If
            ' Uses its own delegate field and event, so results never mix with AuthenticateUser's,
            ' even when both are pending.
            Me.InvokeAsync("AuthenticateUser1", New Object() {UID, PWD, Lang}, Me.AuthenticateUser1OperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthenticateUser1OperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthenticateUser1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthenticateUser1Completed(Me, New AuthenticateUser1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes four strings: the three sign-in values followed by OldTicket.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RenewTicket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RenewTicket(ByVal UID As String, ByVal PWD As String, ByVal Lang As String, ByVal OldTicket As String) As System.Xml.XmlNode
            ' The four values must stay in the order UID, PWD, Lang, OldTicket. All four are
            ' strings, so a swap would compile and send without error.
            Dim results() As Object = Me.Invoke("RenewTicket", New Object() {UID, PWD, Lang, OldTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub RenewTicketAsync(ByVal UID As String, ByVal PWD As String, ByVal Lang As String, ByVal OldTicket As String)
            Me.RenewTicketAsync(UID, PWD, Lang, OldTicket, Nothing)
        End Sub
        
        Public Overloads Sub RenewTicketAsync(ByVal UID As String, ByVal PWD As String, ByVal Lang As String, ByVal OldTicket As String, ByVal userState As Object)
            If (Me.RenewTicketOperationCompleted Is Nothing) Then
                Me.RenewTicketOperationCompleted = AddressOf Me.OnRenewTicketOperationCompleted
            End If
            ' Uses the same four-value array as the blocking call, with completion through
            ' RenewTicketCompleted.
            Me.InvokeAsync("RenewTicket", New Object() {UID, PWD, Lang, OldTicket}, Me.RenewTicketOperationCompleted, userState)
        End Sub
        
        Private Sub OnRenewTicketOperationCompleted(ByVal arg As Object)
            If (Not (Me.RenewTicketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RenewTicketCompleted(Me, New RenewTicketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name starts with a lowercase letter, and the event, fields and handler
        ''' below keep that spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/isValidTicket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isValidTicket(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' A one-element array holding the ticket. The reply node comes back from index 0.
            Dim results() As Object = Me.Invoke("isValidTicket", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub isValidTicketAsync(ByVal AuthenticationTicket As String)
            Me.isValidTicketAsync(AuthenticationTicket, Nothing)
        End Sub
        
        Public Overloads Sub isValidTicketAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.isValidTicketOperationCompleted Is Nothing) Then
                Me.isValidTicketOperationCompleted = AddressOf Me.OnisValidTicketOperationCompleted
            End If
            ' Several tickets can be checked at once if each call gets its own userState object.
            Me.InvokeAsync("isValidTicket", New Object() {AuthenticationTicket}, Me.isValidTicketOperationCompleted, userState)
        End Sub
        
        Private Sub OnisValidTicketOperationCompleted(ByVal arg As Object)
            If (Not (Me.isValidTicketCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the reply in Results and must check Error first to tell a
                ' failed call from a normal answer.
                RaiseEvent isValidTicketCompleted(Me, New isValidTicketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the ticket and a user name, sent as two elements in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UserExists", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserExists(ByVal AuthenticationTicket As String, ByVal UserName As String) As System.Xml.XmlNode
            ' Two values in declaration order: AuthenticationTicket, then UserName.
            Dim results() As Object = Me.Invoke("UserExists", New Object() {AuthenticationTicket, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UserExistsAsync(ByVal AuthenticationTicket As String, ByVal UserName As String)
            Me.UserExistsAsync(AuthenticationTicket, UserName, Nothing)
        End Sub
        
        Public Overloads Sub UserExistsAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.UserExistsOperationCompleted Is Nothing) Then
                Me.UserExistsOperationCompleted = AddressOf Me.OnUserExistsOperationCompleted
            End If
            ' The last operation in the class follows the same pattern: a cached delegate, a
            ' positional array and a userState key for this call.
            Me.InvokeAsync("UserExists", New Object() {AuthenticationTicket, UserName}, Me.UserExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnUserExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UserExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached. Otherwise the reply and any error are
                ' dropped.
                RaiseEvent UserExistsCompleted(Me, New UserExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
