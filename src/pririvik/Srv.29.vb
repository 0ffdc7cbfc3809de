Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    Partial Public Class Srv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Wrapped literal style sends one element named after the operation, in the tempuri
        ''' namespace, with one child element per parameter. Each child is named exactly as the VB
        ''' parameter, so renaming a parameter, even only its case, changes the XML the server
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadQue", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadQue(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' The string passed to Invoke must equal this method's own name. The framework looks
            ' the method up by that name to read its SOAP attribute and parameter list. It then
            ' matches the array to those parameters by position, so the order here must follow the
            ' signature.
            Dim results() As Object = Me.Invoke("GetDownloadQue", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions})
            ' results(0) holds the single return value. The direct cast throws
            ' InvalidCastException if another type comes back. An absent result passes through as
            ' Nothing, so callers must check for it.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so calls started this way carry no state to
        ''' tell them apart in the handler.
        ''' </summary>
        Public Overloads Sub GetDownloadQueAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            ' Forwarding keeps a single code path for this operation, so any change to the
            ' argument list belongs in the seven-argument overload below.
            Me.GetDownloadQueAsync(AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetDownloadQue without blocking. The outcome arrives only through the
        ''' GetDownloadQueCompleted event, which OnGetDownloadQueOperationCompleted raises. Server
        ''' error replies and transport failures do not surface as exceptions from this call; they
        ''' arrive in the event's Error.
        ''' </summary>
        Public Overloads Sub GetDownloadQueAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            ' The completion delegate is created on the first call and kept for every later call
            ' of this operation on the same proxy instance.
            If (Me.GetDownloadQueOperationCompleted Is Nothing) Then
                ' AddressOf builds a delegate bound to this instance, so the callback runs
                ' OnGetDownloadQueOperationCompleted on the same proxy that started the call and
                ' reaches that proxy's event handlers.
                Me.GetDownloadQueOperationCompleted = AddressOf Me.OnGetDownloadQueOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion delegate is posted through the
            ' SynchronizationContext captured when the call starts, so a call started on the
            ' Windows Forms UI thread completes on that thread. userState identifies this call to
            ' CancelAsync and lets the handler tell concurrent results apart.
            Me.InvokeAsync("GetDownloadQue", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetDownloadQueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the framework's untyped completion callback to the typed GetDownloadQueCompleted
        ''' event. The test reads the event's hidden backing delegate, which VB names by adding
        ''' Event to the event name. RaiseEvent would skip a Nothing delegate by itself, so the test
        ''' mainly avoids the cast and the new event args object when nobody listens.
        ''' </summary>
        Private Sub OnGetDownloadQueOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the reply arrives, the result and any error are
            ' dropped without notice. Attach the handler before starting the call.
            If (Not (Me.GetDownloadQueCompletedEvent) Is Nothing) Then
                ' arg is always InvokeCompletedEventArgs here, because this private method is only
                ' used as the InvokeAsync callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. When Error is
                ' set or Cancelled is true, Results carries no usable value.
                RaiseEvent GetDownloadQueCompleted(Me, New GetDownloadQueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction HTTP header, which the server
        ''' uses to route the request. It and both namespaces must match what the service publishes
        ''' for this operation, or the request and reply elements will not line up with what the
        ''' server and the serializer expect.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFoldersAndDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFoldersAndDocuments(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' Invoke blocks the calling thread until the reply is read. An error reply from the
            ' server is thrown as SoapException, and a network or HTTP failure as WebException.
            ' For example, Path "/a" with all five flags False sends a GetFoldersAndDocuments
            ' element whose seven children end with withrules through withVersions, each written
            ' as the text false.
            Dim results() As Object = Me.Invoke("GetFoldersAndDocuments", New Object() {AuthenticationTicket, Path, withrules, withpropertysets, withsecurity, withOwner, withVersions})
            ' The reply is handed back as a raw XmlNode rather than a typed object. Callers walk
            ' its elements themselves, so a change in the shape of the server's reply shows up
            ' only in that caller code.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This overload starts the call with no userState.
        ''' </summary>
        Public Overloads Sub GetFoldersAndDocumentsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetFoldersAndDocumentsAsync(AuthenticationTicket, Path, withrules, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' The eighth parameter, userState, is never sent to the server. It stays on the client and
        ''' comes back in the completed event's args so the handler can match a reply to its call.
        ''' </summary>
        Public Overloads Sub GetFoldersAndDocumentsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            ' Same lazy pattern as the other Async methods: one callback delegate per operation,
            ' reused across every call on this proxy.
            If (Me.GetFoldersAndDocumentsOperationCompleted Is Nothing) Then
                Me.GetFoldersAndDocumentsOperationCompleted = AddressOf Me.OnGetFoldersAndDocumentsOperationCompleted
            End If
            ' The array must mirror the synchronous call's parameters: ticket, path, then the five
            ' flags in signature order.
            Me.InvokeAsync("GetFoldersAndDocuments", New Object() {AuthenticationTicket, Path, withrules, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetFoldersAndDocumentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when a GetFoldersAndDocuments call finishes, and it raises the event only if a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnGetFoldersAndDocumentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFoldersAndDocumentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must test Error and Cancelled before reading the result. UserState is
                ' the value given to GetFoldersAndDocumentsAsync, which is how overlapping calls
                ' are told apart.
                RaiseEvent GetFoldersAndDocumentsCompleted(Me, New GetFoldersAndDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here the flag parameters are spelled WithRules, withPropertySets and withSecurity, while
        ''' GetFoldersAndDocuments uses all-lower-case names. XML element names are case-sensitive,
        ''' so each operation keeps its own spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolders", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolders(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal WithRules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean) As System.Xml.XmlNode
            ' Example: GetFolders(t, "/docs", True, False, False, True) sends WithRules true,
            ' withPropertySets false, withSecurity false and withOwner true under a GetFolders
            ' element in the tempuri namespace. This operation has no withVersions argument,
            ' unlike GetFoldersAndDocuments.
            Dim results() As Object = Me.Invoke("GetFolders", New Object() {AuthenticationTicket, Path, WithRules, withPropertySets, withSecurity, withOwner})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFoldersAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal WithRules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean)
            Me.GetFoldersAsync(AuthenticationTicket, Path, WithRules, withPropertySets, withSecurity, withOwner, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync looks up the synchronous GetFolders by the name string, so the SOAP action,
        ''' the element names and the parameter order all come from that method's attribute and
        ''' signature.
        ''' </summary>
        Public Overloads Sub GetFoldersAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal WithRules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal userState As Object)
            If (Me.GetFoldersOperationCompleted Is Nothing) Then
                Me.GetFoldersOperationCompleted = AddressOf Me.OnGetFoldersOperationCompleted
            End If
            ' Keep the argument order aligned with GetFolders' parameters. A mismatch would send
            ' values under the wrong element names.
            Me.InvokeAsync("GetFolders", New Object() {AuthenticationTicket, Path, WithRules, withPropertySets, withSecurity, withOwner}, Me.GetFoldersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFoldersOperationCompleted(ByVal arg As Object)
            ' With no GetFoldersCompleted handler attached, the reply, including any error it
            ' carries, is discarded here.
            If (Not (Me.GetFoldersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is the same object array that the synchronous GetFolders
                ' reads at index 0, passed on to the event args without conversion.
                RaiseEvent GetFoldersCompleted(Me, New GetFoldersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetFoldersAndDocuments1 is a separate server operation with its own SOAP action, not an
        ''' overload. The numeric suffix is part of the operation name and must stay.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFoldersAndDocuments1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFoldersAndDocuments1(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Only AuthenticationTicket and Path are written, inside a GetFoldersAndDocuments1
            ' element. The SOAPAction also ends in GetFoldersAndDocuments1, so the server handles
            ' it apart from GetFoldersAndDocuments.
            Dim results() As Object = Me.Invoke("GetFoldersAndDocuments1", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFoldersAndDocuments1Async(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetFoldersAndDocuments1Async(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' The name string passed to InvokeAsync must be GetFoldersAndDocuments1 exactly. Passing
        ''' GetFoldersAndDocuments would pick that method's attribute and seven-parameter list, and
        ''' the two-element array would not match it.
        ''' </summary>
        Public Overloads Sub GetFoldersAndDocuments1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetFoldersAndDocuments1OperationCompleted Is Nothing) Then
                Me.GetFoldersAndDocuments1OperationCompleted = AddressOf Me.OnGetFoldersAndDocuments1OperationCompleted
            End If
            Me.InvokeAsync("GetFoldersAndDocuments1", New Object() {AuthenticationTicket, Path}, Me.GetFoldersAndDocuments1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFoldersAndDocuments1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFoldersAndDocuments1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args type is specific to this operation, so handlers attached to
                ' GetFoldersAndDocumentsCompleted never receive these replies.
                RaiseEvent GetFoldersAndDocuments1Completed(Me, New GetFoldersAndDocuments1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetFoldersAndDocuments2 is likewise a distinct operation that takes only the ticket and
        ''' the path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFoldersAndDocuments2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFoldersAndDocuments2(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The request body has the same two children as GetFoldersAndDocuments1, and only the
            ' wrapper element name and SOAPAction differ. Any difference between the two replies
            ' comes from the server.
            Dim results() As Object = Me.Invoke("GetFoldersAndDocuments2", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFoldersAndDocuments2Async(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetFoldersAndDocuments2Async(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own callback field, so completions of GetFoldersAndDocuments2
        ''' and GetFoldersAndDocuments1 never cross into each other's events, even when both are in
        ''' flight.
        ''' </summary>
        Public Overloads Sub GetFoldersAndDocuments2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetFoldersAndDocuments2OperationCompleted Is Nothing) Then
                Me.GetFoldersAndDocuments2OperationCompleted = AddressOf Me.OnGetFoldersAndDocuments2OperationCompleted
            End If
            Me.InvokeAsync("GetFoldersAndDocuments2", New Object() {AuthenticationTicket, Path}, Me.GetFoldersAndDocuments2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFoldersAndDocuments2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFoldersAndDocuments2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply goes to GetFoldersAndDocuments2Completed only. Results, Error,
                ' Cancelled and UserState are taken as they come from the framework.
                RaiseEvent GetFoldersAndDocuments2Completed(Me, New GetFoldersAndDocuments2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends a filter, a sort field and a direction, but no page number, unlike
        ''' GetFoldersAndDocumentsByPage.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFoldersAndDocumentsByPage2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFoldersAndDocumentsByPage2(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal filterXml As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean) As System.Xml.XmlNode
            ' filterXml is a plain string, so any markup in it is escaped as text inside the
            ' filterXml element rather than embedded as child elements. For example, the value
            ' <f/> goes on the wire as &lt;f/&gt;. AscendingOrder True is written as true.
            Dim results() As Object = Me.Invoke("GetFoldersAndDocumentsByPage2", New Object() {AuthenticationTicket, Path, filterXml, SortBy, AscendingOrder})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFoldersAndDocumentsByPage2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal filterXml As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean)
            Me.GetFoldersAndDocumentsByPage2Async(AuthenticationTicket, Path, filterXml, SortBy, AscendingOrder, Nothing)
        End Sub
        
        Public Overloads Sub GetFoldersAndDocumentsByPage2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal filterXml As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean, ByVal userState As Object)
            ' The first call on this proxy creates the callback, and later calls reuse it,
            ' whatever arguments they pass.
            If (Me.GetFoldersAndDocumentsByPage2OperationCompleted Is Nothing) Then
                Me.GetFoldersAndDocumentsByPage2OperationCompleted = AddressOf Me.OnGetFoldersAndDocumentsByPage2OperationCompleted
            End If
            ' The argument order must stay ticket, path, filter, sort field, ascending flag to
            ' match the method's parameters.
            Me.InvokeAsync("GetFoldersAndDocumentsByPage2", New Object() {AuthenticationTicket, Path, filterXml, SortBy, AscendingOrder}, Me.GetFoldersAndDocumentsByPage2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFoldersAndDocumentsByPage2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFoldersAndDocumentsByPage2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the reply only after checking Error and Cancelled. The sort and
                ' filter sent with the call are not echoed back, so pass them as userState if the
                ' handler needs them.
                RaiseEvent GetFoldersAndDocumentsByPage2Completed(Me, New GetFoldersAndDocumentsByPage2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetFolders1 is a distinct operation from GetFolders. It takes no flags and sends only
        ''' the ticket and the path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolders1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolders1(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Like every synchronous method here, this blocks until the server replies or the
            ' proxy's Timeout elapses. A timeout raises WebException.
            Dim results() As Object = Me.Invoke("GetFolders1", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFolders1Async(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetFolders1Async(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' A new argument array is built on each call, so it holds the values as they were when the
        ''' call started.
        ''' </summary>
        Public Overloads Sub GetFolders1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetFolders1OperationCompleted Is Nothing) Then
                Me.GetFolders1OperationCompleted = AddressOf Me.OnGetFolders1OperationCompleted
            End If
            Me.InvokeAsync("GetFolders1", New Object() {AuthenticationTicket, Path}, Me.GetFolders1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFolders1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFolders1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply is raised only to GetFolders1Completed listeners, and is dropped if
                ' none are attached.
                RaiseEvent GetFolders1Completed(Me, New GetFolders1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetFolders2 is a distinct operation with the same two arguments as GetFolders1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolders2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolders2(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' GetFolders2 and GetFolders1 send identical bodies apart from the wrapper element
            ' name. Switching between them changes only which server operation runs.
            Dim results() As Object = Me.Invoke("GetFolders2", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFolders2Async(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetFolders2Async(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub GetFolders2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' A separate callback field from GetFolders1's keeps the two operations' completion
            ' events apart.
            If (Me.GetFolders2OperationCompleted Is Nothing) Then
                Me.GetFolders2OperationCompleted = AddressOf Me.OnGetFolders2OperationCompleted
            End If
            Me.InvokeAsync("GetFolders2", New Object() {AuthenticationTicket, Path}, Me.GetFolders2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFolders2OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFolders2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged to
                ' GetFolders2Completed.
                RaiseEvent GetFolders2Completed(Me, New GetFolders2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetDocuments1 sends only the ticket and the path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocuments1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocuments1(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' GetDocuments1 uses the same ticket-and-path shape as GetFolders1, but under its own
            ' element name and SOAPAction.
            Dim results() As Object = Me.Invoke("GetDocuments1", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocuments1Async(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetDocuments1Async(AuthenticationTicket, Path, Nothing)
        End Sub
        
        Public Overloads Sub GetDocuments1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetDocuments1OperationCompleted Is Nothing) Then
                Me.GetDocuments1OperationCompleted = AddressOf Me.OnGetDocuments1OperationCompleted
            End If
            ' The name string must match the synchronous GetDocuments1, whose attribute supplies
            ' the action used for this call.
            Me.InvokeAsync("GetDocuments1", New Object() {AuthenticationTicket, Path}, Me.GetDocuments1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocuments1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocuments1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no GetDocuments1Completed listener, the result and any error are discarded
                ' at this point.
                RaiseEvent GetDocuments1Completed(Me, New GetDocuments1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The paged listing operations send a page number as an int element. The folder form pairs
        ''' it with FolderFilter only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFoldersByPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFoldersByPage(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FolderFilter As String, ByVal PageNumber As Integer) As System.Xml.XmlNode
            ' For page 3 the body ends with a FolderFilter element followed by PageNumber with the
            ' text 3. The proxy sends any Integer, including zero or negative values, without
            ' checking it.
            Dim results() As Object = Me.Invoke("GetFoldersByPage", New Object() {AuthenticationTicket, Path, FolderFilter, PageNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFoldersByPageAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FolderFilter As String, ByVal PageNumber As Integer)
            Me.GetFoldersByPageAsync(AuthenticationTicket, Path, FolderFilter, PageNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetFoldersByPageAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FolderFilter As String, ByVal PageNumber As Integer, ByVal userState As Object)
            If (Me.GetFoldersByPageOperationCompleted Is Nothing) Then
                Me.GetFoldersByPageOperationCompleted = AddressOf Me.OnGetFoldersByPageOperationCompleted
            End If
            ' The array order ticket, path, filter, page must match the signature of
            ' GetFoldersByPage.
            Me.InvokeAsync("GetFoldersByPage", New Object() {AuthenticationTicket, Path, FolderFilter, PageNumber}, Me.GetFoldersByPageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFoldersByPageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFoldersByPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry the page's XmlNode in Results. The page number is not
                ' returned, so pass it as userState to know which page arrived.
                RaiseEvent GetFoldersByPageCompleted(Me, New GetFoldersByPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentsByPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentsByPage(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal DocumentFilter As String, ByVal PageNumber As Integer) As System.Xml.XmlNode
            ' This call has the same shape as GetFoldersByPage, with DocumentFilter in place of
            ' FolderFilter. The element name differs, so the server tells the two filters apart by
            ' name, not only by position.
            Dim results() As Object = Me.Invoke("GetDocumentsByPage", New Object() {AuthenticationTicket, Path, DocumentFilter, PageNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentsByPageAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal DocumentFilter As String, ByVal PageNumber As Integer)
            Me.GetDocumentsByPageAsync(AuthenticationTicket, Path, DocumentFilter, PageNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetDocumentsByPageAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal DocumentFilter As String, ByVal PageNumber As Integer, ByVal userState As Object)
            If (Me.GetDocumentsByPageOperationCompleted Is Nothing) Then
                Me.GetDocumentsByPageOperationCompleted = AddressOf Me.OnGetDocumentsByPageOperationCompleted
            End If
            ' The array order ticket, path, filter, page must match the signature of
            ' GetDocumentsByPage.
            Me.InvokeAsync("GetDocumentsByPage", New Object() {AuthenticationTicket, Path, DocumentFilter, PageNumber}, Me.GetDocumentsByPageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocumentsByPageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentsByPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Replies to overlapping page requests can arrive in any order, and UserState is
                ' the only thing here that ties each one to its request.
                RaiseEvent GetDocumentsByPageCompleted(Me, New GetDocumentsByPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFoldersAndDocumentsByPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFoldersAndDocumentsByPage(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FolderFilter As String, ByVal DocumentFilter As String, ByVal PageNumber As Integer) As System.Xml.XmlNode
            ' Example: (t, "/x", "a*", "b*", 1) sends FolderFilter a*, DocumentFilter b*,
            ' PageNumber 1, in that element order. Both filters are strings, so swapping the two
            ' variables would compile and silently swap their meanings.
            Dim results() As Object = Me.Invoke("GetFoldersAndDocumentsByPage", New Object() {AuthenticationTicket, Path, FolderFilter, DocumentFilter, PageNumber})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFoldersAndDocumentsByPageAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FolderFilter As String, ByVal DocumentFilter As String, ByVal PageNumber As Integer)
            Me.GetFoldersAndDocumentsByPageAsync(AuthenticationTicket, Path, FolderFilter, DocumentFilter, PageNumber, Nothing)
        End Sub
        
        Public Overloads Sub GetFoldersAndDocumentsByPageAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FolderFilter As String, ByVal DocumentFilter As String, ByVal PageNumber As Integer, ByVal userState As Object)
            If (Me.GetFoldersAndDocumentsByPageOperationCompleted Is Nothing) Then
                Me.GetFoldersAndDocumentsByPageOperationCompleted = AddressOf Me.OnGetFoldersAndDocumentsByPageOperationCompleted
            End If
            ' The page number goes last, after both filters, matching the signature.
            Me.InvokeAsync("GetFoldersAndDocumentsByPage", New Object() {AuthenticationTicket, Path, FolderFilter, DocumentFilter, PageNumber}, Me.GetFoldersAndDocumentsByPageOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFoldersAndDocumentsByPageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFoldersAndDocumentsByPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for GetFoldersAndDocumentsByPageCompleted listeners; other paged
                ' events are not affected.
                RaiseEvent GetFoldersAndDocumentsByPageCompleted(Me, New GetFoldersAndDocumentsByPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Copy changes data on the server, unlike the listing calls. Retrying after a timeout or
        ''' WebException may run the copy a second time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Copy", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Copy(ByVal AuthenticationTicket As String, ByVal SourcePath As String, ByVal DestinationPath As String) As System.Xml.XmlNode
            ' Source comes before destination in the array. Both are strings, so reversing them
            ' would compile and send the paths the other way round.
            Dim results() As Object = Me.Invoke("Copy", New Object() {AuthenticationTicket, SourcePath, DestinationPath})
            ' Copy also returns an XmlNode, so any details of the outcome come from the reply XML,
            ' while server errors arrive as SoapException.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CopyAsync(ByVal AuthenticationTicket As String, ByVal SourcePath As String, ByVal DestinationPath As String)
            Me.CopyAsync(AuthenticationTicket, SourcePath, DestinationPath, Nothing)
        End Sub
        
        Public Overloads Sub CopyAsync(ByVal AuthenticationTicket As String, ByVal SourcePath As String, ByVal DestinationPath As String, ByVal userState As Object)
            If (Me.CopyOperationCompleted Is Nothing) Then
                ' The delegate is kept for later CopyAsync calls on this proxy, so each completion
                ' goes through OnCopyOperationCompleted.
                Me.CopyOperationCompleted = AddressOf Me.OnCopyOperationCompleted
            End If
            ' CopyAsync changes server state. A call cancelled through CancelAsync stops waiting
            ' for the reply, but the copy may already have run.
            Me.InvokeAsync("Copy", New Object() {AuthenticationTicket, SourcePath, DestinationPath}, Me.CopyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, a failed copy raises no exception and goes unreported.
        ''' </summary>
        Private Sub OnCopyOperationCompleted(ByVal arg As Object)
            If (Not (Me.CopyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CopyCompleted(Me, New CopyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary data type on the return value makes the serializer decode the element's
        ''' base64 text into a Byte array. The whole archive is read into memory before Invoke
        ''' returns. Base64 text is about four thirds the size of the bytes, so a 3 MB archive
        ''' arrives as roughly 4 MB of text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadZip", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadZip(ByVal AuthenticationTicket As String, ByVal Paths As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("DownloadZip", New Object() {AuthenticationTicket, Paths})
            ' CType to Byte() throws InvalidCastException for any other type. An absent result
            ' returns Nothing, not an empty array, so callers test for Nothing before reading the
            ' length.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub DownloadZipAsync(ByVal AuthenticationTicket As String, ByVal Paths As String)
            Me.DownloadZipAsync(AuthenticationTicket, Paths, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completed event for this call carries the full archive as one array, with the same
        ''' memory cost as the direct call.
        ''' </summary>
        Public Overloads Sub DownloadZipAsync(ByVal AuthenticationTicket As String, ByVal Paths As String, ByVal userState As Object)
            If (Me.DownloadZipOperationCompleted Is Nothing) Then
                ' One delegate per proxy serves every DownloadZipAsync call. Concurrent downloads
                ' each hold a full archive in memory until their event runs.
                Me.DownloadZipOperationCompleted = AddressOf Me.OnDownloadZipOperationCompleted
            End If
            ' Paths is sent as one string element. The proxy does not split it or check it.
            Me.InvokeAsync("DownloadZip", New Object() {AuthenticationTicket, Paths}, Me.DownloadZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DownloadZipCompleted with the decoded archive. If nothing listens, the array is
        ''' discarded.
        ''' </summary>
        Private Sub OnDownloadZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DownloadZipCompleted(Me, New DownloadZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike DownloadZip, this operation returns an XmlNode rather than decoded bytes, so no
        ''' base64Binary mapping applies to its result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadZipWithHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadZipWithHandler(ByVal AuthenticationTicket As String, ByVal Paths As String, ByVal partialResult As Boolean) As System.Xml.XmlNode
            ' partialResult is sent as a third boolean element after Paths, for example
            ' partialResult true. Its effect on the reply is decided by the server.
            Dim results() As Object = Me.Invoke("DownloadZipWithHandler", New Object() {AuthenticationTicket, Paths, partialResult})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DownloadZipWithHandlerAsync(ByVal AuthenticationTicket As String, ByVal Paths As String, ByVal partialResult As Boolean)
            Me.DownloadZipWithHandlerAsync(AuthenticationTicket, Paths, partialResult, Nothing)
        End Sub
        
        Public Overloads Sub DownloadZipWithHandlerAsync(ByVal AuthenticationTicket As String, ByVal Paths As String, ByVal partialResult As Boolean, ByVal userState As Object)
            If (Me.DownloadZipWithHandlerOperationCompleted Is Nothing) Then
                ' This callback field is separate from DownloadZip's, so replies of the two
                ' download operations go to different events.
                Me.DownloadZipWithHandlerOperationCompleted = AddressOf Me.OnDownloadZipWithHandlerOperationCompleted
            End If
            ' The async form returns the same XML node through the DownloadZipWithHandlerCompleted
            ' event.
            Me.InvokeAsync("DownloadZipWithHandler", New Object() {AuthenticationTicket, Paths, partialResult}, Me.DownloadZipWithHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDownloadZipWithHandlerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadZipWithHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive an XmlNode in Results here, not a Byte array. Code that moves
                ' between the two download calls must change how it reads the result.
                RaiseEvent DownloadZipWithHandlerCompleted(Me, New DownloadZipWithHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
