' Client proxy for a remote SOAP service that checks access, creates and deletes folders and
' documents, publishes or removes document versions, and manages who is subscribed to change
' notices. Each operation comes as a blocking function, two asynchronous starters and a private
' completion handler. The blocking function passes the operation name and an ordered argument
' array to the inherited Invoke and returns the first decoded result as an XmlNode. The
' asynchronous starter stores one callback delegate per operation on first use and hands it to
' InvokeAsync. That callback then raises the matching Completed event with the result, error,
' cancel flag and caller state. Every operation takes the authentication ticket as its first
' argument, and the proxy passes it through unchanged.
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
        ''' Document/literal binding with wrapped parameters: the request body is one element named
        ''' after the operation in the given namespace, with one child per parameter named exactly
        ''' as the parameter. Renaming AuthenticationTicket, Path or ActionId here therefore changes
        ''' the XML the server receives. The first attribute argument is sent as the SOAPAction
        ''' header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DocumentAccessAllowed", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DocumentAccessAllowed(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ActionId As Integer) As System.Xml.XmlNode
            ' Invoke looks up this method's metadata by the string name and serializes the array
            ' by position against the declared parameters, so the three values must stay in
            ' signature order. A SOAP fault is thrown as SoapException and a transport failure as
            ' WebException, and both propagate to the caller.
            Dim results() As Object = Me.Invoke("DocumentAccessAllowed", New Object() {AuthenticationTicket, Path, ActionId})
            ' Invoke returns one array slot per return value. Slot 0 is this operation's only
            ' result. A null result passes through CType as Nothing instead of failing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the state, so the Completed event reports no
        ''' caller state that would tell this call apart from other pending ones.
        ''' </summary>
        Public Overloads Sub DocumentAccessAllowedAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ActionId As Integer)
            Me.DocumentAccessAllowedAsync(AuthenticationTicket, Path, ActionId, Nothing)
        End Sub
        
        Public Overloads Sub DocumentAccessAllowedAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ActionId As Integer, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and reused
            ' afterwards, so every DocumentAccessAllowed completion goes through the same handler
            ' below.
            If (Me.DocumentAccessAllowedOperationCompleted Is Nothing) Then
                Me.DocumentAccessAllowedOperationCompleted = AddressOf Me.OnDocumentAccessAllowedOperationCompleted
            End If
            ' Returns at once. InvokeAsync captures the caller's synchronization context, so the
            ' callback, and with it the Completed event, runs on that context instead of on a
            ' worker thread.
            Me.InvokeAsync("DocumentAccessAllowed", New Object() {AuthenticationTicket, Path, ActionId}, Me.DocumentAccessAllowedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the generic completion arguments from the base class and republishes them as
        ''' the typed DocumentAccessAllowedCompleted event.
        ''' </summary>
        Private Sub OnDocumentAccessAllowedOperationCompleted(ByVal arg As Object)
            ' DocumentAccessAllowedCompletedEvent is the delegate field behind the event. When
            ' nothing has subscribed, the result and any error are dropped with no notice.
            If (Not (Me.DocumentAccessAllowedCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs to callbacks registered through
                ' InvokeAsync, so this cast matches. Results holds the same decoded array that the
                ' blocking path reads slot 0 from.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged. Handlers must check
                ' Error and Cancelled before reading the result, because an asynchronous failure
                ' arrives here instead of being thrown.
                RaiseEvent DocumentAccessAllowedCompleted(Me, New DocumentAccessAllowedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding and same three parameters as the document check. Only the operation name
        ''' and SOAPAction differ, so the server tells a folder check from a document check by the
        ''' operation alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FolderAccessAllowed", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FolderAccessAllowed(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ActionId As Integer) As System.Xml.XmlNode
            ' ActionId goes out as an integer element with no check here, so any range rule is the
            ' server's to enforce.
            Dim results() As Object = Me.Invoke("FolderAccessAllowed", New Object() {AuthenticationTicket, Path, ActionId})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing state, the same as the other short async overloads.
        ''' </summary>
        Public Overloads Sub FolderAccessAllowedAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ActionId As Integer)
            Me.FolderAccessAllowedAsync(AuthenticationTicket, Path, ActionId, Nothing)
        End Sub
        
        Public Overloads Sub FolderAccessAllowedAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ActionId As Integer, ByVal userState As Object)
            ' Only the first FolderAccessAllowedAsync call allocates the callback. Later calls
            ' reuse it, so the handler below never changes.
            If (Me.FolderAccessAllowedOperationCompleted Is Nothing) Then
                Me.FolderAccessAllowedOperationCompleted = AddressOf Me.OnFolderAccessAllowedOperationCompleted
            End If
            ' The operation name must match the method that carries the SOAP attribute, because
            ' InvokeAsync looks up metadata by this string. A misspelling still compiles and fails
            ' only when the call runs.
            Me.InvokeAsync("FolderAccessAllowed", New Object() {AuthenticationTicket, Path, ActionId}, Me.FolderAccessAllowedOperationCompleted, userState)
        End Sub
        
        Private Sub OnFolderAccessAllowedOperationCompleted(ByVal arg As Object)
            ' Guard against raising an event with no subscribers. Unlike the blocking call, a
            ' failed request here surfaces nothing unless a handler is attached.
            If (Not (Me.FolderAccessAllowedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results, error, cancel flag and state in the folder-specific argument
                ' type that subscribers of FolderAccessAllowedCompleted receive.
                RaiseEvent FolderAccessAllowedCompleted(Me, New FolderAccessAllowedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-parameter create in which the whole target location travels as a single Path
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateFolder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFolder(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two items, ticket then path. No check is done on the path before sending, so an
            ' empty or Nothing path reaches the server as is.
            Dim results() As Object = Me.Invoke("CreateFolder", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateFolderAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.CreateFolderAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form. userState comes back in the Completed event arguments so the caller can
        ''' match the completion to this request.
        ''' </summary>
        Public Overloads Sub CreateFolderAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.CreateFolderOperationCompleted Is Nothing) Then
                Me.CreateFolderOperationCompleted = AddressOf Me.OnCreateFolderOperationCompleted
            End If
            ' Same argument order as the blocking call. The shared callback stored above is what
            ' later raises CreateFolderCompleted.
            Me.InvokeAsync("CreateFolder", New Object() {AuthenticationTicket, Path}, Me.CreateFolderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFolderOperationCompleted(ByVal arg As Object)
            ' Skips the event when it has no subscribers, so an error from a fire-and-forget
            ' create goes unreported.
            If (Not (Me.CreateFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get CreateFolderCompletedEventArgs built from the same four values
                ' the base class produced.
                RaiseEvent CreateFolderCompleted(Me, New CreateFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate operation from CreateFolder, with its own SOAPAction and wrapper element. It
        ''' takes the parent path, the new name and a description as three elements instead of one
        ''' combined path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateFolder1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFolder1(ByVal AuthenticationTicket As String, ByVal ParentFolderPath As String, ByVal NewFolderName As String, ByVal Description As String) As System.Xml.XmlNode
            ' Four arguments in signature order: ticket, parent path, new name, description.
            ' Swapping two of the strings still compiles and sends, with the values under the
            ' wrong element names.
            Dim results() As Object = Me.Invoke("CreateFolder1", New Object() {AuthenticationTicket, ParentFolderPath, NewFolderName, Description})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards all four values plus a Nothing state to the full overload.
        ''' </summary>
        Public Overloads Sub CreateFolder1Async(ByVal AuthenticationTicket As String, ByVal ParentFolderPath As String, ByVal NewFolderName As String, ByVal Description As String)
            Me.CreateFolder1Async(AuthenticationTicket, ParentFolderPath, NewFolderName, Description, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own callback field, separate from CreateFolder's, so completions of the two
        ''' create variants never share a handler or event.
        ''' </summary>
        Public Overloads Sub CreateFolder1Async(ByVal AuthenticationTicket As String, ByVal ParentFolderPath As String, ByVal NewFolderName As String, ByVal Description As String, ByVal userState As Object)
            If (Me.CreateFolder1OperationCompleted Is Nothing) Then
                Me.CreateFolder1OperationCompleted = AddressOf Me.OnCreateFolder1OperationCompleted
            End If
            ' Starts the four-argument request. The array must mirror the blocking call's array
            ' for the server to read the same elements.
            Me.InvokeAsync("CreateFolder1", New Object() {AuthenticationTicket, ParentFolderPath, NewFolderName, Description}, Me.CreateFolder1OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFolder1OperationCompleted(ByVal arg As Object)
            ' Drops the completion when CreateFolder1Completed has no subscribers.
            If (Not (Me.CreateFolder1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CreateFolder1Completed with the forwarded results, error, cancel flag and
                ' state.
                RaiseEvent CreateFolder1Completed(Me, New CreateFolder1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Delete by path, with the same two-element request shape as CreateFolder.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteFolder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFolder(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Ticket then path. A SOAP fault from the server, for example on a missing folder, is
            ' thrown to the caller as SoapException.
            Dim results() As Object = Me.Invoke("DeleteFolder", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DeleteFolderAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.DeleteFolderAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' State-carrying overload. The callback is set up lazily below and kept for later deletes.
        ''' </summary>
        Public Overloads Sub DeleteFolderAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.DeleteFolderOperationCompleted Is Nothing) Then
                Me.DeleteFolderOperationCompleted = AddressOf Me.OnDeleteFolderOperationCompleted
            End If
            ' Non-blocking delete. The outcome is known only through DeleteFolderCompleted.
            Me.InvokeAsync("DeleteFolder", New Object() {AuthenticationTicket, Path}, Me.DeleteFolderOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteFolderOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, a failed asynchronous delete is silently lost.
            If (Not (Me.DeleteFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFolderCompleted(Me, New DeleteFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document counterpart of DeleteFolder, with an identical parameter list but a different
        ''' operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDocument(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two items, ticket then path, as in DeleteFolder. Only the operation string routes
            ' the call to documents.
            Dim results() As Object = Me.Invoke("DeleteDocument", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DeleteDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.DeleteDocumentAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup and InvokeAsync call as the other operations, keyed to
        ''' DeleteDocument.
        ''' </summary>
        Public Overloads Sub DeleteDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.DeleteDocumentOperationCompleted Is Nothing) Then
                Me.DeleteDocumentOperationCompleted = AddressOf Me.OnDeleteDocumentOperationCompleted
            End If
            ' The Path element name here must match the blocking method's parameter name, since
            ' both serialize against that method's metadata.
            Me.InvokeAsync("DeleteDocument", New Object() {AuthenticationTicket, Path}, Me.DeleteDocumentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the four completion values inside DeleteDocumentCompletedEventArgs.
                RaiseEvent DeleteDocumentCompleted(Me, New DeleteDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named DocumentPath, so the request element is DocumentPath and not Path
        ''' as in DeleteDocument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UnpublishDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnpublishDocument(ByVal AuthenticationTicket As String, ByVal DocumentPath As String) As System.Xml.XmlNode
            ' Two items: ticket, then the document path.
            Dim results() As Object = Me.Invoke("UnpublishDocument", New Object() {AuthenticationTicket, DocumentPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UnpublishDocumentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String)
            Me.UnpublishDocumentAsync(AuthenticationTicket, DocumentPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts unpublishing without blocking. The result arrives through
        ''' UnpublishDocumentCompleted.
        ''' </summary>
        Public Overloads Sub UnpublishDocumentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal userState As Object)
            If (Me.UnpublishDocumentOperationCompleted Is Nothing) Then
                Me.UnpublishDocumentOperationCompleted = AddressOf Me.OnUnpublishDocumentOperationCompleted
            End If
            ' Reuses the callback stored on the first call.
            Me.InvokeAsync("UnpublishDocument", New Object() {AuthenticationTicket, DocumentPath}, Me.UnpublishDocumentOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnpublishDocumentOperationCompleted(ByVal arg As Object)
            ' The event is raised only when something is subscribed to it.
            If (Not (Me.UnpublishDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UnpublishDocumentCompleted(Me, New UnpublishDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a document path and a version number. The number is sent as an integer element,
        ''' and this code applies no range check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PublishDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PublishDocument(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal VersionNumber As Integer) As System.Xml.XmlNode
            ' Three items in order: ticket, path, version. With a document path "/a/b" and version
            ' 2, the wrapped body carries DocumentPath "/a/b" and VersionNumber 2.
            Dim results() As Object = Me.Invoke("PublishDocument", New Object() {AuthenticationTicket, DocumentPath, VersionNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub PublishDocumentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal VersionNumber As Integer)
            Me.PublishDocumentAsync(AuthenticationTicket, DocumentPath, VersionNumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' State-carrying async form with the same three request values.
        ''' </summary>
        Public Overloads Sub PublishDocumentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.PublishDocumentOperationCompleted Is Nothing) Then
                Me.PublishDocumentOperationCompleted = AddressOf Me.OnPublishDocumentOperationCompleted
            End If
            ' The callback field is specific to PublishDocument, so its completions raise only
            ' PublishDocumentCompleted.
            Me.InvokeAsync("PublishDocument", New Object() {AuthenticationTicket, DocumentPath, VersionNumber}, Me.PublishDocumentOperationCompleted, userState)
        End Sub
        
        Private Sub OnPublishDocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.PublishDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion into the typed PublishDocument arguments.
                RaiseEvent PublishDocumentCompleted(Me, New PublishDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list and element names as PublishDocument. The operation name alone
        ''' decides whether a version is published or deleted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteDocumentVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDocumentVersion(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal VersionNumber As Integer) As System.Xml.XmlNode
            ' Ticket, path, version in that order. Passing the PublishDocument name here by
            ' mistake would still serialize, since both methods take the same arguments.
            Dim results() As Object = Me.Invoke("DeleteDocumentVersion", New Object() {AuthenticationTicket, DocumentPath, VersionNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DeleteDocumentVersionAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal VersionNumber As Integer)
            Me.DeleteDocumentVersionAsync(AuthenticationTicket, DocumentPath, VersionNumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily stores the callback, then starts the request.
        ''' </summary>
        Public Overloads Sub DeleteDocumentVersionAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.DeleteDocumentVersionOperationCompleted Is Nothing) Then
                Me.DeleteDocumentVersionOperationCompleted = AddressOf Me.OnDeleteDocumentVersionOperationCompleted
            End If
            ' Asynchronous version delete. Failures show up in the event's Error property.
            Me.InvokeAsync("DeleteDocumentVersion", New Object() {AuthenticationTicket, DocumentPath, VersionNumber}, Me.DeleteDocumentVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDocumentVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteDocumentVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DeleteDocumentVersionCompleted with the forwarded values.
                RaiseEvent DeleteDocumentVersionCompleted(Me, New DeleteDocumentVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Read-only query with a generic Path element, which this code does not mark as either a
        ''' folder or a document.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSubscribers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubscribers(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two items, ticket then path. The subscriber list comes back as the XmlNode in slot 0
            ' for the caller to parse.
            Dim results() As Object = Me.Invoke("GetSubscribers", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetSubscribersAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetSubscribersAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the subscriber query.
        ''' </summary>
        Public Overloads Sub GetSubscribersAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetSubscribersOperationCompleted Is Nothing) Then
                Me.GetSubscribersOperationCompleted = AddressOf Me.OnGetSubscribersOperationCompleted
            End If
            ' The result node reaches handlers through the GetSubscribersCompleted arguments
            ' instead of a return value.
            Me.InvokeAsync("GetSubscribers", New Object() {AuthenticationTicket, Path}, Me.GetSubscribersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubscribersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSubscribersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed completion arguments for GetSubscribers.
                RaiseEvent GetSubscribersCompleted(Me, New GetSubscribersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eleven Boolean event flags from ON_READ to ON_NEWDOC follow the folder path and user
        ''' name, and IncludeSubObjects comes last. Each flag becomes its own element named after
        ''' the parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddUserToFolderSubscribers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddUserToFolderSubscribers(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal UserName As String, ByVal ON_READ As Boolean, ByVal ON_CHANGE As Boolean, ByVal ON_UPDATE As Boolean, ByVal ON_CHECKOUT As Boolean, ByVal ON_APPROVE As Boolean, ByVal ON_REJECT As Boolean, ByVal ON_COMMENT As Boolean, ByVal ON_MOVE As Boolean, ByVal ON_DELETE As Boolean, ByVal ON_CHECKIN As Boolean, ByVal ON_NEWDOC As Boolean, ByVal IncludeSubObjects As Boolean) As System.Xml.XmlNode
            ' Fifteen items: ticket, folder path, user name, the eleven flags in declared order,
            ' then IncludeSubObjects. Moving one flag shifts every later value into the
            ' neighbouring element, and the compiler cannot catch it because all of them are
            ' Boolean.
            Dim results() As Object = Me.Invoke("AddUserToFolderSubscribers", New Object() {AuthenticationTicket, FolderPath, UserName, ON_READ, ON_CHANGE, ON_UPDATE, ON_CHECKOUT, ON_APPROVE, ON_REJECT, ON_COMMENT, ON_MOVE, ON_DELETE, ON_CHECKIN, ON_NEWDOC, IncludeSubObjects})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards all fifteen values plus a Nothing state. Its argument list must stay aligned
        ''' with the full overload's.
        ''' </summary>
        Public Overloads Sub AddUserToFolderSubscribersAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal UserName As String, ByVal ON_READ As Boolean, ByVal ON_CHANGE As Boolean, ByVal ON_UPDATE As Boolean, ByVal ON_CHECKOUT As Boolean, ByVal ON_APPROVE As Boolean, ByVal ON_REJECT As Boolean, ByVal ON_COMMENT As Boolean, ByVal ON_MOVE As Boolean, ByVal ON_DELETE As Boolean, ByVal ON_CHECKIN As Boolean, ByVal ON_NEWDOC As Boolean, ByVal IncludeSubObjects As Boolean)
            Me.AddUserToFolderSubscribersAsync(AuthenticationTicket, FolderPath, UserName, ON_READ, ON_CHANGE, ON_UPDATE, ON_CHECKOUT, ON_APPROVE, ON_REJECT, ON_COMMENT, ON_MOVE, ON_DELETE, ON_CHECKIN, ON_NEWDOC, IncludeSubObjects, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same fifteen parameters as the blocking call plus userState.
        ''' </summary>
        Public Overloads Sub AddUserToFolderSubscribersAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal UserName As String, ByVal ON_READ As Boolean, ByVal ON_CHANGE As Boolean, ByVal ON_UPDATE As Boolean, ByVal ON_CHECKOUT As Boolean, ByVal ON_APPROVE As Boolean, ByVal ON_REJECT As Boolean, ByVal ON_COMMENT As Boolean, ByVal ON_MOVE As Boolean, ByVal ON_DELETE As Boolean, ByVal ON_CHECKIN As Boolean, ByVal ON_NEWDOC As Boolean, ByVal IncludeSubObjects As Boolean, ByVal userState As Object)
            If (Me.AddUserToFolderSubscribersOperationCompleted Is Nothing) Then
                Me.AddUserToFolderSubscribersOperationCompleted = AddressOf Me.OnAddUserToFolderSubscribersOperationCompleted
            End If
            ' The array must list the flags in exactly the order of the blocking method's
            ' signature, because serialization uses that method's metadata.
            Me.InvokeAsync("AddUserToFolderSubscribers", New Object() {AuthenticationTicket, FolderPath, UserName, ON_READ, ON_CHANGE, ON_UPDATE, ON_CHECKOUT, ON_APPROVE, ON_REJECT, ON_COMMENT, ON_MOVE, ON_DELETE, ON_CHECKIN, ON_NEWDOC, IncludeSubObjects}, Me.AddUserToFolderSubscribersOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddUserToFolderSubscribersOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddUserToFolderSubscribersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AddUserToFolderSubscribersCompleted with the forwarded completion values.
                RaiseEvent AddUserToFolderSubscribersCompleted(Me, New AddUserToFolderSubscribersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document version of the folder subscription. It has ten flags, with no ON_NEWDOC and no
        ''' IncludeSubObjects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddUserToDocumentSubscribers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddUserToDocumentSubscribers(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal UserName As String, ByVal ON_READ As Boolean, ByVal ON_CHANGE As Boolean, ByVal ON_UPDATE As Boolean, ByVal ON_CHECKOUT As Boolean, ByVal ON_APPROVE As Boolean, ByVal ON_REJECT As Boolean, ByVal ON_COMMENT As Boolean, ByVal ON_MOVE As Boolean, ByVal ON_DELETE As Boolean, ByVal ON_CHECKIN As Boolean) As System.Xml.XmlNode
            ' Thirteen items: ticket, document path, user name, then ON_READ through ON_CHECKIN.
            ' The count and order must match the signature.
            Dim results() As Object = Me.Invoke("AddUserToDocumentSubscribers", New Object() {AuthenticationTicket, DocumentPath, UserName, ON_READ, ON_CHANGE, ON_UPDATE, ON_CHECKOUT, ON_APPROVE, ON_REJECT, ON_COMMENT, ON_MOVE, ON_DELETE, ON_CHECKIN})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards the thirteen values with a Nothing state.
        ''' </summary>
        Public Overloads Sub AddUserToDocumentSubscribersAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal UserName As String, ByVal ON_READ As Boolean, ByVal ON_CHANGE As Boolean, ByVal ON_UPDATE As Boolean, ByVal ON_CHECKOUT As Boolean, ByVal ON_APPROVE As Boolean, ByVal ON_REJECT As Boolean, ByVal ON_COMMENT As Boolean, ByVal ON_MOVE As Boolean, ByVal ON_DELETE As Boolean, ByVal ON_CHECKIN As Boolean)
            Me.AddUserToDocumentSubscribersAsync(AuthenticationTicket, DocumentPath, UserName, ON_READ, ON_CHANGE, ON_UPDATE, ON_CHECKOUT, ON_APPROVE, ON_REJECT, ON_COMMENT, ON_MOVE, ON_DELETE, ON_CHECKIN, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form. Its flag order mirrors the blocking method's.
        ''' </summary>
        Public Overloads Sub AddUserToDocumentSubscribersAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal UserName As String, ByVal ON_READ As Boolean, ByVal ON_CHANGE As Boolean, ByVal ON_UPDATE As Boolean, ByVal ON_CHECKOUT As Boolean, ByVal ON_APPROVE As Boolean, ByVal ON_REJECT As Boolean, ByVal ON_COMMENT As Boolean, ByVal ON_MOVE As Boolean, ByVal ON_DELETE As Boolean, ByVal ON_CHECKIN As Boolean, ByVal userState As Object)
            If (Me.AddUserToDocumentSubscribersOperationCompleted Is Nothing) Then
                Me.AddUserToDocumentSubscribersOperationCompleted = AddressOf Me.OnAddUserToDocumentSubscribersOperationCompleted
            End If
            ' Starts the thirteen-item request with the stored callback.
            Me.InvokeAsync("AddUserToDocumentSubscribers", New Object() {AuthenticationTicket, DocumentPath, UserName, ON_READ, ON_CHANGE, ON_UPDATE, ON_CHECKOUT, ON_APPROVE, ON_REJECT, ON_COMMENT, ON_MOVE, ON_DELETE, ON_CHECKIN}, Me.AddUserToDocumentSubscribersOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddUserToDocumentSubscribersOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddUserToDocumentSubscribersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Publishes the completion as AddUserToDocumentSubscribersCompleted.
                RaiseEvent AddUserToDocumentSubscribersCompleted(Me, New AddUserToDocumentSubscribersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes one user's subscription from a folder. IncludeSubObjects is passed through as a
        ''' Boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveUserFromFolderSubscribers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUserFromFolderSubscribers(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal UserName As String, ByVal IncludeSubObjects As Boolean) As System.Xml.XmlNode
            ' Four items: ticket, folder path, user name, IncludeSubObjects.
            Dim results() As Object = Me.Invoke("RemoveUserFromFolderSubscribers", New Object() {AuthenticationTicket, FolderPath, UserName, IncludeSubObjects})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub RemoveUserFromFolderSubscribersAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal UserName As String, ByVal IncludeSubObjects As Boolean)
            Me.RemoveUserFromFolderSubscribersAsync(AuthenticationTicket, FolderPath, UserName, IncludeSubObjects, Nothing)
        End Sub
        
        ''' <summary>
        ''' State-carrying overload. It creates the callback on first use.
        ''' </summary>
        Public Overloads Sub RemoveUserFromFolderSubscribersAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal UserName As String, ByVal IncludeSubObjects As Boolean, ByVal userState As Object)
            If (Me.RemoveUserFromFolderSubscribersOperationCompleted Is Nothing) Then
                Me.RemoveUserFromFolderSubscribersOperationCompleted = AddressOf Me.OnRemoveUserFromFolderSubscribersOperationCompleted
            End If
            ' Non-blocking removal, with the same four values in order.
            Me.InvokeAsync("RemoveUserFromFolderSubscribers", New Object() {AuthenticationTicket, FolderPath, UserName, IncludeSubObjects}, Me.RemoveUserFromFolderSubscribersOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveUserFromFolderSubscribersOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUserFromFolderSubscribersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results, error, cancel flag and state in the folder-removal
                ' argument type.
                RaiseEvent RemoveUserFromFolderSubscribersCompleted(Me, New RemoveUserFromFolderSubscribersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document counterpart of the folder removal. It takes no IncludeSubObjects flag, so only
        ''' three elements are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveUserFromDocumentSubscribers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUserFromDocumentSubscribers(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal UserName As String) As System.Xml.XmlNode
            ' Three items: ticket, document path, user name.
            Dim results() As Object = Me.Invoke("RemoveUserFromDocumentSubscribers", New Object() {AuthenticationTicket, DocumentPath, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards the three values with a Nothing state.
        ''' </summary>
        Public Overloads Sub RemoveUserFromDocumentSubscribersAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal UserName As String)
            Me.RemoveUserFromDocumentSubscribersAsync(AuthenticationTicket, DocumentPath, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form with its own callback field.
        ''' </summary>
        Public Overloads Sub RemoveUserFromDocumentSubscribersAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal UserName As String, ByVal userState As Object)
            ' Same lazy, once-only delegate creation as every other operation in the class.
            If (Me.RemoveUserFromDocumentSubscribersOperationCompleted Is Nothing) Then
                Me.RemoveUserFromDocumentSubscribersOperationCompleted = AddressOf Me.OnRemoveUserFromDocumentSubscribersOperationCompleted
            End If
            ' Starts the removal. The outcome is delivered through the callback stored above
            ' rather than returned.
            Me.InvokeAsync("RemoveUserFromDocumentSubscribers", New Object() {AuthenticationTicket, DocumentPath, UserName}, Me.RemoveUserFromDocumentSubscribersOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
