' Wraps a set of remote SOAP operations as methods on a client proxy; the operations cover
' folders, documents, versions, text content, comments and association types. Each operation
' appears three ways. A blocking function calls Invoke and casts the first returned value to an
' XmlNode. A short async overload forwards with a Nothing user state, and a full async overload
' caches a completion delegate on first use and calls InvokeAsync. When an async call finishes,
' the matching private completion handler copies the base class's InvokeCompletedEventArgs into an
' operation-specific args object and raises the operation's Completed event. The string passed to
' Invoke and InvokeAsync must equal the function name, because the base class finds the SOAP
' metadata by that name.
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
        ''' The base class calls this after the reply or error arrives for an asynchronous
        ''' RemoveUserFromDocumentSubscribers call. It runs on the synchronization context captured
        ''' when the call started, so a handler on a UI thread can touch controls directly.
        ''' </summary>
        Private Sub OnRemoveUserFromDocumentSubscribersOperationCompleted(ByVal arg As Object) 
            ' RemoveUserFromDocumentSubscribersCompletedEvent is the hidden backing delegate that
            ' VB creates for the event. Testing it first skips the cast and the args allocation
            ' when no handler is attached, so a call nobody listens to ends here.
            If (Not (Me.RemoveUserFromDocumentSubscribersCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs to this callback, so the cast
                ' holds. Results carries the decoded reply, Error carries any SOAP fault or
                ' transport exception, and Cancelled is set when the call was cancelled.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values pass through unchanged, so a handler must check Error and
                ' Cancelled before it reads a result. The user state is the object the caller
                ' supplied, or Nothing when the call came through the short overload.
                RaiseEvent RemoveUserFromDocumentSubscribersCompleted(Me, New RemoveUserFromDocumentSubscribersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request body is one element named after the
        ''' operation, with one child per parameter in declaration order, and the response is
        ''' unwrapped the same way. The first argument is the SOAP action header the server
        ''' dispatches on.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FolderExists", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FolderExists(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Blocks until the reply arrives. A server fault surfaces here as a SoapException and
            ' a network failure as a WebException, so callers of the synchronous form handle
            ' errors with Try/Catch. The object array must list arguments in the same order as the
            ' parameters, because Invoke matches them by position.
            Dim results() As Object = Me.Invoke("FolderExists", New Object() {AuthenticationTicket, Path})
            ' Element zero is the operation's return value, passed back as raw XML rather than a
            ' typed object, so the caller must read the answer out of the node itself.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, which leaves a completion handler unable to tell
        ''' overlapping FolderExists calls apart.
        ''' </summary>
        Public Overloads Sub FolderExistsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.FolderExistsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, and the outcome arrives only through the FolderExistsCompleted event,
        ''' so the handler should be attached before this call is made.
        ''' </summary>
        Public Overloads Sub FolderExistsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' The delegate is created on first use and then cached in this field, so later
            ' FolderExists calls on the same proxy reuse one callback instead of allocating a new
            ' one each time.
            If (Me.FolderExistsOperationCompleted Is Nothing) Then
                Me.FolderExistsOperationCompleted = AddressOf Me.OnFolderExistsOperationCompleted
            End If
            ' Uses the same argument order as the synchronous form. userState travels with the
            ' request and comes back unchanged in the completed event args.
            Me.InvokeAsync("FolderExists", New Object() {AuthenticationTicket, Path}, Me.FolderExistsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the generic completion data into FolderExistsCompletedEventArgs, so subscribers
        ''' receive a type specific to this operation rather than the base class's args.
        ''' </summary>
        Private Sub OnFolderExistsOperationCompleted(ByVal arg As Object) 
            If (Not (Me.FolderExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FolderExistsCompleted(Me, New FolderExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FolderExists1 is a separate operation with its own SOAP action, and it takes a folder
        ''' path plus a folder name instead of one full path. The two coexist because the server
        ''' tells them apart by action name, not by .NET overloading.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FolderExists1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FolderExists1(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal FolderName As String) As System.Xml.XmlNode
            ' The string must stay "FolderExists1". If the function is renamed without changing
            ' the string, or the other way round, Invoke fails to find the method metadata at run
            ' time, not at compile time.
            Dim results() As Object = Me.Invoke("FolderExists1", New Object() {AuthenticationTicket, FolderPath, FolderName})
            ' Like every function here, the reply comes back as a node; if the response carries no
            ' result element, the cast yields Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short form: passes Nothing as the user state and otherwise behaves like the full
        ''' overload.
        ''' </summary>
        Public Overloads Sub FolderExists1Async(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal FolderName As String)
            Me.FolderExists1Async(AuthenticationTicket, FolderPath, FolderName, Nothing)
        End Sub
        
        Public Overloads Sub FolderExists1Async(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal FolderName As String, ByVal userState As Object)
            ' Each operation has its own cached delegate field, so a FolderExists1 completion can
            ' never be routed to another operation's handler.
            If (Me.FolderExists1OperationCompleted Is Nothing) Then
                Me.FolderExists1OperationCompleted = AddressOf Me.OnFolderExists1OperationCompleted
            End If
            ' The three values are sent under the element names FolderPath and FolderName after
            ' the ticket, in that order.
            Me.InvokeAsync("FolderExists1", New Object() {AuthenticationTicket, FolderPath, FolderName}, Me.FolderExists1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FolderExists1Completed only when a subscriber exists; with no subscriber the
        ''' reply and any error are dropped silently.
        ''' </summary>
        Private Sub OnFolderExists1OperationCompleted(ByVal arg As Object) 
            If (Not (Me.FolderExists1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FolderExists1Completed(Me, New FolderExists1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Despite the name, the count is not returned as a number: the caller receives an XmlNode
        ''' and must parse the value from its text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSubFoldersCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubFoldersCount(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two arguments, the ticket and the folder path, in the order the parameters are
            ' declared.
            Dim results() As Object = Me.Invoke("GetSubFoldersCount", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetSubFoldersCountAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            ' Delegates to the three-argument overload so the caching and dispatch logic live in
            ' one place.
            Me.GetSubFoldersCountAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub GetSubFoldersCountAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' The check-then-assign happens on each call, but after the first assignment it is
            ' just a null test.
            If (Me.GetSubFoldersCountOperationCompleted Is Nothing) Then
                Me.GetSubFoldersCountOperationCompleted = AddressOf Me.OnGetSubFoldersCountOperationCompleted
            End If
            ' The operation name string ties this request to the metadata of the synchronous
            ' GetSubFoldersCount function, which supplies the SOAP action and the parameter
            ' element names.
            Me.InvokeAsync("GetSubFoldersCount", New Object() {AuthenticationTicket, Path}, Me.GetSubFoldersCountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetSubFoldersCount completions. It follows the same subscriber check and
        ''' args copy as the other handlers, with its own args type.
        ''' </summary>
        Private Sub OnGetSubFoldersCountOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetSubFoldersCountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubFoldersCountCompleted(Me, New GetSubFoldersCountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Addresses a folder by a numeric FolderID rather than by path; the Integer is serialized
        ''' as an integer XML element inside the wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetParentFolderIDs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParentFolderIDs(ByVal AuthenticationTicket As String, ByVal FolderID As Integer) As System.Xml.XmlNode
            ' Boxing FolderID into the Object array is required by Invoke's signature; the
            ' serializer reads the declared Integer type from the method metadata.
            Dim results() As Object = Me.Invoke("GetParentFolderIDs", New Object() {AuthenticationTicket, FolderID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short form of the asynchronous GetParentFolderIDs call, with no user state.
        ''' </summary>
        Public Overloads Sub GetParentFolderIDsAsync(ByVal AuthenticationTicket As String, ByVal FolderID As Integer)
            Me.GetParentFolderIDsAsync(AuthenticationTicket, FolderID, Nothing)
        End Sub
        
        Public Overloads Sub GetParentFolderIDsAsync(ByVal AuthenticationTicket As String, ByVal FolderID As Integer, ByVal userState As Object)
            If (Me.GetParentFolderIDsOperationCompleted Is Nothing) Then
                Me.GetParentFolderIDsOperationCompleted = AddressOf Me.OnGetParentFolderIDsOperationCompleted
            End If
            ' FolderID is boxed in the same way as in the synchronous call, and the reply reaches
            ' GetParentFolderIDsCompleted subscribers.
            Me.InvokeAsync("GetParentFolderIDs", New Object() {AuthenticationTicket, FolderID}, Me.GetParentFolderIDsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetParentFolderIDsCompleted with the copied results, error, cancellation flag and
        ''' user state.
        ''' </summary>
        Private Sub OnGetParentFolderIDsOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetParentFolderIDsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParentFolderIDsCompleted(Me, New GetParentFolderIDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four Boolean flags each become their own element, named after the parameter, so the
        ''' server sees WithRules, withPropertySets, withSecurity and withOwner exactly as spelled
        ''' here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolder(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal WithRules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean) As System.Xml.XmlNode
            ' The flags are placed by position. Swapping two Boolean arguments at a call site
            ' still compiles, but it sends each value under the other flag's element name.
            Dim results() As Object = Me.Invoke("GetFolder", New Object() {AuthenticationTicket, Path, WithRules, withPropertySets, withSecurity, withOwner})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short form: forwards all six operation arguments plus a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetFolderAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal WithRules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean)
            Me.GetFolderAsync(AuthenticationTicket, Path, WithRules, withPropertySets, withSecurity, withOwner, Nothing)
        End Sub
        
        Public Overloads Sub GetFolderAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal WithRules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal userState As Object)
            If (Me.GetFolderOperationCompleted Is Nothing) Then
                Me.GetFolderOperationCompleted = AddressOf Me.OnGetFolderOperationCompleted
            End If
            ' Sends the six values in the same order as the synchronous GetFolder, so both forms
            ' produce an identical request body.
            Me.InvokeAsync("GetFolder", New Object() {AuthenticationTicket, Path, WithRules, withPropertySets, withSecurity, withOwner}, Me.GetFolderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetFolder completions; the folder XML is in the copied Results array, read
        ''' through the GetFolderCompletedEventArgs type.
        ''' </summary>
        Private Sub OnGetFolderOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFolderCompleted(Me, New GetFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The flag list differs from GetFolder: it has no rules flag and adds withVersions at the
        ''' end, so arguments cannot be copied between the two calls position for position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocument(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' Six positional arguments: ticket, path, then the four flags in declaration order.
            Dim results() As Object = Me.Invoke("GetDocument", New Object() {AuthenticationTicket, Path, withPropertySets, withSecurity, withOwner, withVersions})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short form of the asynchronous GetDocument call; the user state is Nothing.
        ''' </summary>
        Public Overloads Sub GetDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetDocumentAsync(AuthenticationTicket, Path, withPropertySets, withSecurity, withOwner, withVersions, Nothing)
        End Sub
        
        Public Overloads Sub GetDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetDocumentOperationCompleted Is Nothing) Then
                Me.GetDocumentOperationCompleted = AddressOf Me.OnGetDocumentOperationCompleted
            End If
            ' Reuses the cached GetDocument delegate, so several document fetches can be in flight
            ' at once, each distinguished only by its user state.
            Me.InvokeAsync("GetDocument", New Object() {AuthenticationTicket, Path, withPropertySets, withSecurity, withOwner, withVersions}, Me.GetDocumentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDocumentCompleted when a subscriber exists and otherwise discards the result.
        ''' </summary>
        Private Sub OnGetDocumentOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentCompleted(Me, New GetDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes just the ticket and document path, and the reply XML is expected to describe the
        ''' document's versions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentVersions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentVersions(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetDocumentVersions", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentVersionsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            ' Forwards to the full overload with Nothing as the user state.
            Me.GetDocumentVersionsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub GetDocumentVersionsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetDocumentVersionsOperationCompleted Is Nothing) Then
                Me.GetDocumentVersionsOperationCompleted = AddressOf Me.OnGetDocumentVersionsOperationCompleted
            End If
            ' Same two-argument request as the synchronous call, dispatched in the background.
            Me.InvokeAsync("GetDocumentVersions", New Object() {AuthenticationTicket, Path}, Me.GetDocumentVersionsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies the InvokeCompletedEventArgs fields into GetDocumentVersionsCompletedEventArgs
        ''' for subscribers.
        ''' </summary>
        Private Sub OnGetDocumentVersionsOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetDocumentVersionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentVersionsCompleted(Me, New GetDocumentVersionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter names here are lower camel case, unlike the neighbouring methods. In
        ''' wrapped literal style they become the XML element names, so renaming a parameter changes
        ''' what is sent over the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentVersion(ByVal authenticationTicket As String, ByVal path As String, ByVal versionNumber As Integer) As System.Xml.XmlNode
            ' versionNumber is an Integer sent as the third element after the ticket and path.
            Dim results() As Object = Me.Invoke("GetDocumentVersion", New Object() {authenticationTicket, path, versionNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short form of the asynchronous GetDocumentVersion call, with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetDocumentVersionAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal versionNumber As Integer)
            Me.GetDocumentVersionAsync(authenticationTicket, path, versionNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetDocumentVersionAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal versionNumber As Integer, ByVal userState As Object)
            If (Me.GetDocumentVersionOperationCompleted Is Nothing) Then
                Me.GetDocumentVersionOperationCompleted = AddressOf Me.OnGetDocumentVersionOperationCompleted
            End If
            ' Uses the same lower camel case argument list as the synchronous call.
            Me.InvokeAsync("GetDocumentVersion", New Object() {authenticationTicket, path, versionNumber}, Me.GetDocumentVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetDocumentVersion completions; it only raises the event when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetDocumentVersionOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetDocumentVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentVersionCompleted(Me, New GetDocumentVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same ticket, path and version number triple as GetDocumentVersion, but with
        ''' capitalized parameter names, so the element names in the request differ in case.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentAbstract", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentAbstract(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer) As System.Xml.XmlNode
            ' Sends the three values by position and blocks for the reply.
            Dim results() As Object = Me.Invoke("GetDocumentAbstract", New Object() {AuthenticationTicket, Path, VersionNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentAbstractAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer)
            Me.GetDocumentAbstractAsync(AuthenticationTicket, Path, VersionNumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own completion delegate, separate from the GetDocumentVersion delegate,
        ''' although the arguments have the same shape.
        ''' </summary>
        Public Overloads Sub GetDocumentAbstractAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.GetDocumentAbstractOperationCompleted Is Nothing) Then
                Me.GetDocumentAbstractOperationCompleted = AddressOf Me.OnGetDocumentAbstractOperationCompleted
            End If
            Me.InvokeAsync("GetDocumentAbstract", New Object() {AuthenticationTicket, Path, VersionNumber}, Me.GetDocumentAbstractOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDocumentAbstractCompleted with the copied completion data.
        ''' </summary>
        Private Sub OnGetDocumentAbstractOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetDocumentAbstractCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentAbstractCompleted(Me, New GetDocumentAbstractCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads a document's text-only content by path; the text comes back wrapped in the
        ''' returned XmlNode, not as a plain String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentTextOnlyContent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentTextOnlyContent(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two arguments: the ticket and the document path.
            Dim results() As Object = Me.Invoke("GetDocumentTextOnlyContent", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetDocumentTextOnlyContentAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the result is delivered to GetDocumentTextOnlyContentCompleted
        ''' subscribers.
        ''' </summary>
        Public Overloads Sub GetDocumentTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetDocumentTextOnlyContentOperationCompleted Is Nothing) Then
                Me.GetDocumentTextOnlyContentOperationCompleted = AddressOf Me.OnGetDocumentTextOnlyContentOperationCompleted
            End If
            Me.InvokeAsync("GetDocumentTextOnlyContent", New Object() {AuthenticationTicket, Path}, Me.GetDocumentTextOnlyContentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetDocumentTextOnlyContent completions, following the same subscriber check
        ''' and args copy pattern.
        ''' </summary>
        Private Sub OnGetDocumentTextOnlyContentOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetDocumentTextOnlyContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentTextOnlyContentCompleted(Me, New GetDocumentTextOnlyContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The versioned counterpart of GetDocumentTextOnlyContent; VersionNumber picks which
        ''' version's text is requested.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVersionTextOnlyContent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVersionTextOnlyContent(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer) As System.Xml.XmlNode
            ' Version number sits third, after the ticket and path, matching the parameter order.
            Dim results() As Object = Me.Invoke("GetVersionTextOnlyContent", New Object() {AuthenticationTicket, Path, VersionNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetVersionTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer)
            Me.GetVersionTextOnlyContentAsync(AuthenticationTicket, Path, VersionNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetVersionTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal userState As Object)
            If (Me.GetVersionTextOnlyContentOperationCompleted Is Nothing) Then
                Me.GetVersionTextOnlyContentOperationCompleted = AddressOf Me.OnGetVersionTextOnlyContentOperationCompleted
            End If
            ' The same three values are sent in the background, and the reply goes to
            ' GetVersionTextOnlyContentCompleted.
            Me.InvokeAsync("GetVersionTextOnlyContent", New Object() {AuthenticationTicket, Path, VersionNumber}, Me.GetVersionTextOnlyContentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies the completion data into GetVersionTextOnlyContentCompletedEventArgs when someone
        ''' is listening.
        ''' </summary>
        Private Sub OnGetVersionTextOnlyContentOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetVersionTextOnlyContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVersionTextOnlyContentCompleted(Me, New GetVersionTextOnlyContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the full ContentText string inside the SOAP body, so large texts grow the request
        ''' in proportion; the result is still an XmlNode reply, not a success flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDocumentTextOnlyContent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDocumentTextOnlyContent(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ContentText As String) As System.Xml.XmlNode
            ' ContentText is the third element; the ticket and path come first.
            Dim results() As Object = Me.Invoke("SetDocumentTextOnlyContent", New Object() {AuthenticationTicket, Path, ContentText})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub SetDocumentTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ContentText As String)
            Me.SetDocumentTextOnlyContentAsync(AuthenticationTicket, Path, ContentText, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous write. Because the method returns at once, a caller must wait for
        ''' SetDocumentTextOnlyContentCompleted before assuming the text was stored.
        ''' </summary>
        Public Overloads Sub SetDocumentTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal ContentText As String, ByVal userState As Object)
            If (Me.SetDocumentTextOnlyContentOperationCompleted Is Nothing) Then
                Me.SetDocumentTextOnlyContentOperationCompleted = AddressOf Me.OnSetDocumentTextOnlyContentOperationCompleted
            End If
            Me.InvokeAsync("SetDocumentTextOnlyContent", New Object() {AuthenticationTicket, Path, ContentText}, Me.SetDocumentTextOnlyContentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Any server fault from the write reaches the handler through the Error property instead
        ''' of being thrown.
        ''' </summary>
        Private Sub OnSetDocumentTextOnlyContentOperationCompleted(ByVal arg As Object) 
            If (Not (Me.SetDocumentTextOnlyContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDocumentTextOnlyContentCompleted(Me, New SetDocumentTextOnlyContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four parameters: ticket, path, version number and text, in this order, which is also the
        ''' order of the request elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetVersionTextOnlyContent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetVersionTextOnlyContent(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal ContentText As String) As System.Xml.XmlNode
            ' The Integer and the String are boxed together into the argument array in declaration
            ' order.
            Dim results() As Object = Me.Invoke("SetVersionTextOnlyContent", New Object() {AuthenticationTicket, Path, VersionNumber, ContentText})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub SetVersionTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal ContentText As String)
            Me.SetVersionTextOnlyContentAsync(AuthenticationTicket, Path, VersionNumber, ContentText, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full asynchronous overload of the versioned write; the four operation arguments are
        ''' followed by userState.
        ''' </summary>
        Public Overloads Sub SetVersionTextOnlyContentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal VersionNumber As Integer, ByVal ContentText As String, ByVal userState As Object)
            If (Me.SetVersionTextOnlyContentOperationCompleted Is Nothing) Then
                Me.SetVersionTextOnlyContentOperationCompleted = AddressOf Me.OnSetVersionTextOnlyContentOperationCompleted
            End If
            Me.InvokeAsync("SetVersionTextOnlyContent", New Object() {AuthenticationTicket, Path, VersionNumber, ContentText}, Me.SetVersionTextOnlyContentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetVersionTextOnlyContentCompleted with the copied results and error.
        ''' </summary>
        Private Sub OnSetVersionTextOnlyContentOperationCompleted(ByVal arg As Object) 
            If (Not (Me.SetVersionTextOnlyContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetVersionTextOnlyContentCompleted(Me, New SetVersionTextOnlyContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the comments attached to the document at Path and returns them as XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentComments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentComments(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetDocumentComments", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentCommentsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetDocumentCommentsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub GetDocumentCommentsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetDocumentCommentsOperationCompleted Is Nothing) Then
                Me.GetDocumentCommentsOperationCompleted = AddressOf Me.OnGetDocumentCommentsOperationCompleted
            End If
            ' Starts the comments request in the background, using the cached GetDocumentComments
            ' delegate.
            Me.InvokeAsync("GetDocumentComments", New Object() {AuthenticationTicket, Path}, Me.GetDocumentCommentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for GetDocumentComments completions; it does nothing when no subscriber is
        ''' attached.
        ''' </summary>
        Private Sub OnGetDocumentCommentsOperationCompleted(ByVal arg As Object) 
            If (Not (Me.GetDocumentCommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentCommentsCompleted(Me, New GetDocumentCommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that takes just the authentication ticket, with no path or ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AssociationTypes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssociationTypes(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The argument array has a single element; the wrapper element still carries it under
            ' the name AuthenticationTicket.
            Dim results() As Object = Me.Invoke("AssociationTypes", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AssociationTypesAsync(ByVal AuthenticationTicket As String)
            ' Forwards with Nothing as the user state; it has a single operation argument.
            Me.AssociationTypesAsync(AuthenticationTicket, Nothing)
        End Sub
        
        Public Overloads Sub AssociationTypesAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.AssociationTypesOperationCompleted Is Nothing) Then
                Me.AssociationTypesOperationCompleted = AddressOf Me.OnAssociationTypesOperationCompleted
            End If
            ' Queues the one-argument request, whose result reaches AssociationTypesCompleted
            ' subscribers.
            Me.InvokeAsync("AssociationTypes", New Object() {AuthenticationTicket}, Me.AssociationTypesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last completion handler. It follows the same subscriber check, cast and args copy as all
        ''' the others, using AssociationTypesCompletedEventArgs.
        ''' </summary>
        Private Sub OnAssociationTypesOperationCompleted(ByVal arg As Object) 
            If (Not (Me.AssociationTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as the sender, so one handler attached to several
                ' proxies can tell which proxy completed.
                RaiseEvent AssociationTypesCompleted(Me, New AssociationTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
