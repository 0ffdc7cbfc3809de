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
        ''' The first argument is the SOAPAction header value, and the two namespaces name the
        ''' request and response wrapper elements. All three must match the service description
        ''' exactly, or the service will not route the request to this operation. With the Wrapped
        ''' parameter style each parameter name becomes an XML element name. Renaming a parameter,
        ''' or only changing its case, changes what is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AssociateDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssociateDocument(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal AssociateWith_ItemPath As String, ByVal AssociationTypeID As Integer) As System.Xml.XmlNode
            ' Invoke finds the operation by this string among the methods of this class, so the
            ' string must equal the method name. The array must list the arguments in declared
            ' parameter order. A SOAP fault is thrown here as a SoapException and an HTTP failure
            ' as a WebException. The call blocks the calling thread until a response arrives or
            ' the client's Timeout elapses, and it freezes the form if run on the UI thread.
            Dim results() As Object = Me.Invoke("AssociateDocument", New Object() {AuthenticationTicket, DocumentPath, AssociateWith_ItemPath, AssociationTypeID})
            ' results(0) holds the return value. When the response carries no result element it is
            ' Nothing and is returned as Nothing, so callers must check it before reading the
            ' node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Both overloads report through the same AssociateDocumentCompleted event and share one
        ''' completion delegate, so one handler sees completions from calls made through either
        ''' overload.
        ''' </summary>
        Public Overloads Sub AssociateDocumentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal AssociateWith_ItemPath As String, ByVal AssociationTypeID As Integer)
            ' Passing Nothing as userState leaves the caller unable to tell this call's completion
            ' from another pending call to the same operation.
            Me.AssociateDocumentAsync(AuthenticationTicket, DocumentPath, AssociateWith_ItemPath, AssociationTypeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' A handler must be attached to AssociateDocumentCompleted before the response arrives.
        ''' The callback checks for handlers only when it runs, so a handler attached later never
        ''' sees that call's result.
        ''' </summary>
        Public Overloads Sub AssociateDocumentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal AssociateWith_ItemPath As String, ByVal AssociationTypeID As Integer, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in the field, so later
            ' calls reuse the same instance. It must be set before InvokeAsync, which takes the
            ' field's current value as its callback.
            If (Me.AssociateDocumentOperationCompleted Is Nothing) Then
                ' AddressOf binds the callback to this proxy instance. If two threads start calls
                ' at once, both may pass the Nothing check, but each assignment points to the same
                ' method on the same object.
                Me.AssociateDocumentOperationCompleted = AddressOf Me.OnAssociateDocumentOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted through the
            ' SynchronizationContext captured at this call. When started on the UI thread, the
            ' completion event is therefore raised on the UI thread and handlers may touch
            ' controls. userState comes back in the event arguments to tell overlapping calls
            ' apart, and it is the key CancelAsync uses.
            Me.InvokeAsync("AssociateDocument", New Object() {AuthenticationTicket, DocumentPath, AssociateWith_ItemPath, AssociationTypeID}, Me.AssociateDocumentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this when the request finishes, whether it succeeded, failed or was
        ''' cancelled. It converts the general InvokeCompletedEventArgs into the operation's own
        ''' argument type and raises the event.
        ''' </summary>
        Private Sub OnAssociateDocumentOperationCompleted(ByVal arg As Object)
            ' AssociateDocumentCompletedEvent is the backing field of the event. With no handler
            ' attached, the result is dropped along with any error. A failed call then ends with
            ' no exception and no notice.
            If (Not (Me.AssociateDocumentCompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are passed on unchanged. A handler must
                ' check Error and Cancelled before using the result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run synchronously inside this callback, in the order they were
                ' attached. An exception thrown by a handler is not caught here and does not end
                ' up in the event's Error property.
                RaiseEvent AssociateDocumentCompleted(Me, New AssociateDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The binding settings are the same as AssociateDocument's. Only the action URI and the
        ''' operation name change, and both must match AssociateFolder as the service describes it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AssociateFolder", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssociateFolder(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal AssociateWith_ItemPath As String, ByVal AssociationTypeID As Integer) As System.Xml.XmlNode
            ' AssociationTypeID is sent as a plain integer. Its meaning is set by the service.
            Dim results() As Object = Me.Invoke("AssociateFolder", New Object() {AuthenticationTicket, FolderPath, AssociateWith_ItemPath, AssociationTypeID})
            ' The response element comes back as an XmlNode, not as a typed object. Callers read
            ' values by navigating the XML. A response the serializer cannot read throws before
            ' this cast is reached.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This is a convenience overload. It forwards with Nothing as userState and returns before
        ''' any response.
        ''' </summary>
        Public Overloads Sub AssociateFolderAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal AssociateWith_ItemPath As String, ByVal AssociationTypeID As Integer)
            ' The arguments keep the order of the blocking AssociateFolder call, which is the
            ' order they are serialized in.
            Me.AssociateFolderAsync(AuthenticationTicket, FolderPath, AssociateWith_ItemPath, AssociationTypeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation has its own delegate field and event. An AssociateFolder completion
        ''' therefore never reaches handlers attached to AssociateDocumentCompleted or any other
        ''' operation's event.
        ''' </summary>
        Public Overloads Sub AssociateFolderAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal AssociateWith_ItemPath As String, ByVal AssociationTypeID As Integer, ByVal userState As Object)
            ' The delegate is created lazily. Until the first asynchronous AssociateFolder call,
            ' the field stays Nothing.
            If (Me.AssociateFolderOperationCompleted Is Nothing) Then
                ' The target is the private callback below. It is never called directly, only
                ' through InvokeAsync.
                Me.AssociateFolderOperationCompleted = AddressOf Me.OnAssociateFolderOperationCompleted
            End If
            ' The delegate field passed here is the one set just above, so the callback is never
            ' Nothing at this point.
            Me.InvokeAsync("AssociateFolder", New Object() {AuthenticationTicket, FolderPath, AssociateWith_ItemPath, AssociationTypeID}, Me.AssociateFolderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This turns InvokeAsync's completion into the AssociateFolderCompleted event for
        ''' subscribers.
        ''' </summary>
        Private Sub OnAssociateFolderOperationCompleted(ByVal arg As Object)
            ' VB's RaiseEvent already does nothing when no handler is attached. The explicit test
            ' also skips the cast and the allocation of event arguments when nobody is listening.
            If (Not (Me.AssociateFolderCompletedEvent) Is Nothing) Then
                ' Results is the array of output values. Its first entry holds the XmlNode that
                ' the blocking AssociateFolder would have returned.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed through without inspection. A call that failed still
                ' raises the event, carrying the exception in Error.
                RaiseEvent AssociateFolderCompleted(Me, New AssociateFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation names its second path AssociationWith_ItemPath, spelled differently from
        ''' AssociateWith_ItemPath in the two associate operations. Each spelling becomes its own
        ''' request element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveAssociation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveAssociation(ByVal AuthenticationTicket As String, ByVal ItemPath As String, ByVal AssociationWith_ItemPath As String, ByVal IsReverseAssociation As Boolean) As System.Xml.XmlNode
            ' IsReverseAssociation is sent as an xs:boolean next to both paths; the argument order
            ' must stay ItemPath, AssociationWith_ItemPath, IsReverseAssociation.
            Dim results() As Object = Me.Invoke("RemoveAssociation", New Object() {AuthenticationTicket, ItemPath, AssociationWith_ItemPath, IsReverseAssociation})
            ' The result is returned as the service sent it. Nothing here checks whether the
            ' association existed before the removal.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards to the overload below with Nothing as userState, keeping the argument
        ''' order of the blocking call.
        ''' </summary>
        Public Overloads Sub RemoveAssociationAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String, ByVal AssociationWith_ItemPath As String, ByVal IsReverseAssociation As Boolean)
            ' IsReverseAssociation passes through as a Boolean. It is boxed only when the argument
            ' array is built in the overload below.
            Me.RemoveAssociationAsync(AuthenticationTicket, ItemPath, AssociationWith_ItemPath, IsReverseAssociation, Nothing)
        End Sub
        
        ''' <summary>
        ''' This starts a RemoveAssociation request without blocking. The result arrives later
        ''' through RemoveAssociationCompleted.
        ''' </summary>
        Public Overloads Sub RemoveAssociationAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String, ByVal AssociationWith_ItemPath As String, ByVal IsReverseAssociation As Boolean, ByVal userState As Object)
            ' The field is checked and set without a lock. Concurrent first calls can each assign
            ' it, but with the same target method.
            If (Me.RemoveAssociationOperationCompleted Is Nothing) Then
                ' The delegate binds to this instance's private callback for RemoveAssociation
                ' only.
                Me.RemoveAssociationOperationCompleted = AddressOf Me.OnRemoveAssociationOperationCompleted
            End If
            ' The Boolean is boxed into the argument array and serialized by position, like the
            ' other arguments.
            Me.InvokeAsync("RemoveAssociation", New Object() {AuthenticationTicket, ItemPath, AssociationWith_ItemPath, IsReverseAssociation}, Me.RemoveAssociationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback runs once for each finished asynchronous RemoveAssociation request.
        ''' </summary>
        Private Sub OnRemoveAssociationOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the completion, including any SOAP fault or network error,
            ' ends here unseen.
            If (Not (Me.RemoveAssociationCompletedEvent) Is Nothing) Then
                ' arg is the object InvokeAsync built. Its Results array is Nothing-safe to pass
                ' on even when Error is set.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-argument object is made for each completion, so handlers of separate
                ' calls never share one.
                RaiseEvent RemoveAssociationCompleted(Me, New RemoveAssociationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This lists the documents linked to ItemPath. The request carries only the ticket and
        ''' that path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AssociatedDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssociatedDocuments(ByVal AuthenticationTicket As String, ByVal ItemPath As String) As System.Xml.XmlNode
            ' The argument array has two elements, matching the two parameters in declared order.
            Dim results() As Object = Me.Invoke("AssociatedDocuments", New Object() {AuthenticationTicket, ItemPath})
            ' The caller gets the raw response XML. It is Nothing when the response carries no
            ' result element.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState. Overlapping listing calls started this way
        ''' cannot be told apart in the completion event.
        ''' </summary>
        Public Overloads Sub AssociatedDocumentsAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String)
            ' ItemPath and the ticket go through unchanged. No path is validated or normalised on
            ' this side.
            Me.AssociatedDocumentsAsync(AuthenticationTicket, ItemPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking form of AssociatedDocuments reports through
        ''' AssociatedDocumentsCompleted, with userState returned in the event arguments.
        ''' </summary>
        Public Overloads Sub AssociatedDocumentsAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String, ByVal userState As Object)
            ' The delegate field is specific to AssociatedDocuments, so it stays separate from the
            ' folder listing operations.
            If (Me.AssociatedDocumentsOperationCompleted Is Nothing) Then
                ' Setting the field here, before InvokeAsync, guarantees the callback passed below
                ' is set.
                Me.AssociatedDocumentsOperationCompleted = AddressOf Me.OnAssociatedDocumentsOperationCompleted
            End If
            ' Only two arguments go in the array. A count that does not match the method's
            ' parameters fails when the request is built.
            Me.InvokeAsync("AssociatedDocuments", New Object() {AuthenticationTicket, ItemPath}, Me.AssociatedDocumentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This raises AssociatedDocumentsCompleted with the outcome of one asynchronous listing
        ''' request.
        ''' </summary>
        Private Sub OnAssociatedDocumentsOperationCompleted(ByVal arg As Object)
            ' Without subscribers the listing result is discarded, and the request's work on the
            ' service is still done.
            If (Not (Me.AssociatedDocumentsCompletedEvent) Is Nothing) Then
                ' The cast expects the InvokeCompletedEventArgs that InvokeAsync supplies to this
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied over, so a handler can tell success
                ' from failure per call.
                RaiseEvent AssociatedDocumentsCompleted(Me, New AssociatedDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same two-element request shape as AssociatedDocuments, but under its own
        ''' action URI and element namespace settings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AssociatedFolders", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssociatedFolders(ByVal AuthenticationTicket As String, ByVal ItemPath As String) As System.Xml.XmlNode
            ' Only the ticket and ItemPath are sent, in that order.
            Dim results() As Object = Me.Invoke("AssociatedFolders", New Object() {AuthenticationTicket, ItemPath})
            ' The folder list is returned as an XmlNode. This class does not interpret its
            ' structure.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards to the three-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub AssociatedFoldersAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String)
            ' Because of the argument order, ItemPath must come after the ticket, exactly as in
            ' the blocking call.
            Me.AssociatedFoldersAsync(AuthenticationTicket, ItemPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' This starts AssociatedFolders asynchronously. Completion arrives on
        ''' AssociatedFoldersCompleted.
        ''' </summary>
        Public Overloads Sub AssociatedFoldersAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String, ByVal userState As Object)
            ' The delegate is cached in a field, so repeated calls do not allocate a new delegate
            ' each time.
            If (Me.AssociatedFoldersOperationCompleted Is Nothing) Then
                ' The callback is the private method below, bound to this instance.
                Me.AssociatedFoldersOperationCompleted = AddressOf Me.OnAssociatedFoldersOperationCompleted
            End If
            ' This returns immediately. userState travels only with the completion and is never
            ' serialized into the request.
            Me.InvokeAsync("AssociatedFolders", New Object() {AuthenticationTicket, ItemPath}, Me.AssociatedFoldersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This relays AssociatedFolders completions to subscribers.
        ''' </summary>
        Private Sub OnAssociatedFoldersOperationCompleted(ByVal arg As Object)
            ' Completions are dropped when no handler is attached to AssociatedFoldersCompleted.
            If (Not (Me.AssociatedFoldersCompletedEvent) Is Nothing) Then
                ' arg is the completion object from InvokeAsync. Its Results array holds the
                ' returned XmlNode at index zero.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values pass through unchanged. Handlers must check Error and Cancelled
                ' before reading the result.
                RaiseEvent AssociatedFoldersCompleted(Me, New AssociatedFoldersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the combined listing. It uses the same two inputs and returns both kinds of
        ''' linked item in one response node.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AssociatedFoldersAndDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AssociatedFoldersAndDocuments(ByVal AuthenticationTicket As String, ByVal ItemPath As String) As System.Xml.XmlNode
            ' Only the ticket and ItemPath are sent, in that order, as in the two listing
            ' operations above.
            Dim results() As Object = Me.Invoke("AssociatedFoldersAndDocuments", New Object() {AuthenticationTicket, ItemPath})
            ' The node is returned without splitting folders from documents. The caller separates
            ' them by reading the XML.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState, like the other convenience overloads.
        ''' </summary>
        Public Overloads Sub AssociatedFoldersAndDocumentsAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String)
            ' The ticket comes first and ItemPath second, matching the serialized element order.
            Me.AssociatedFoldersAndDocumentsAsync(AuthenticationTicket, ItemPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking variant reports through AssociatedFoldersAndDocumentsCompleted.
        ''' </summary>
        Public Overloads Sub AssociatedFoldersAndDocumentsAsync(ByVal AuthenticationTicket As String, ByVal ItemPath As String, ByVal userState As Object)
            ' The delegate is created once for each proxy instance and reused for later calls to
            ' this operation.
            If (Me.AssociatedFoldersAndDocumentsOperationCompleted Is Nothing) Then
                ' The delegate binds to the combined listing's own callback, not to either single
                ' listing's callback.
                Me.AssociatedFoldersAndDocumentsOperationCompleted = AddressOf Me.OnAssociatedFoldersAndDocumentsOperationCompleted
            End If
            ' The operation name string must equal the method name AssociatedFoldersAndDocuments
            ' for Invoke's lookup.
            Me.InvokeAsync("AssociatedFoldersAndDocuments", New Object() {AuthenticationTicket, ItemPath}, Me.AssociatedFoldersAndDocumentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This converts the combined listing's completion into its typed event.
        ''' </summary>
        Private Sub OnAssociatedFoldersAndDocumentsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, both the result and any failure are lost here.
            If (Not (Me.AssociatedFoldersAndDocumentsCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to this
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded for this one completed
                ' request.
                RaiseEvent AssociatedFoldersAndDocumentsCompleted(Me, New AssociatedFoldersAndDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name begins with a lowercase letter. The action URI, the Invoke string and
        ''' the method name must keep that exact case to match.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getTasks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTasks(ByVal AuthenticationTicket As String, ByVal xmlcriteria As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean) As System.Xml.XmlNode
            ' AscendingOrder travels as an xs:boolean after SortBy. No sort field is checked on
            ' this side.
            Dim results() As Object = Me.Invoke("getTasks", New Object() {AuthenticationTicket, xmlcriteria, SortBy, AscendingOrder})
            ' The task list comes back as an XmlNode, in whatever order the service applied for
            ' SortBy and AscendingOrder.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards to the five-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub getTasksAsync(ByVal AuthenticationTicket As String, ByVal xmlcriteria As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean)
            ' SortBy and AscendingOrder are passed on as given. An empty SortBy is sent as an
            ' empty element, not left out.
            Me.getTasksAsync(AuthenticationTicket, xmlcriteria, SortBy, AscendingOrder, Nothing)
        End Sub
        
        ''' <summary>
        ''' xmlcriteria is a String. Any XML it holds is escaped as element text rather than
        ''' embedded as markup, so it reaches the service as text.
        ''' </summary>
        Public Overloads Sub getTasksAsync(ByVal AuthenticationTicket As String, ByVal xmlcriteria As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean, ByVal userState As Object)
            ' The delegate field belongs to getTasks alone. Its lowercase name must stay in step
            ' with the method names.
            If (Me.getTasksOperationCompleted Is Nothing) Then
                ' The callback name keeps the lowercase operation name after the On prefix.
                Me.getTasksOperationCompleted = AddressOf Me.OngetTasksOperationCompleted
            End If
            ' The argument order here must stay the same as in the blocking getTasks call.
            Me.InvokeAsync("getTasks", New Object() {AuthenticationTicket, xmlcriteria, SortBy, AscendingOrder}, Me.getTasksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This raises getTasksCompleted once for each finished asynchronous getTasks request.
        ''' </summary>
        Private Sub OngetTasksOperationCompleted(ByVal arg As Object)
            ' The result is dropped when no handler is attached to getTasksCompleted, including
            ' any error.
            If (Not (Me.getTasksCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync produced for this request.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that reads the result without first checking Error may find no XmlNode
                ' when the call failed.
                RaiseEvent getTasksCompleted(Me, New getTasksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetTask, AddToFavorites and RemoveFromFavorites spell the ticket parameter
        ''' authenticationTicket in lower camel case. Their request element name therefore differs
        ''' from the other operations'.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTask", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTask(ByVal authenticationTicket As String, ByVal taskId As Integer) As System.Xml.XmlNode
            ' taskId is boxed and sent as an integer element. Zero and negative values go out
            ' unchanged, because no range is checked here.
            Dim results() As Object = Me.Invoke("GetTask", New Object() {authenticationTicket, taskId})
            ' The single task is returned as XML. When the service returns no result element, this
            ' is Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState. Concurrent GetTaskAsync calls started this way
        ''' cannot be matched to their completions.
        ''' </summary>
        Public Overloads Sub GetTaskAsync(ByVal authenticationTicket As String, ByVal taskId As Integer)
            ' taskId passes through as an Integer until it is boxed in the overload below.
            Me.GetTaskAsync(authenticationTicket, taskId, Nothing)
        End Sub
        
        ''' <summary>
        ''' This starts GetTask without blocking. Pass a distinct userState, such as the taskId, to
        ''' match each completion to its request.
        ''' </summary>
        Public Overloads Sub GetTaskAsync(ByVal authenticationTicket As String, ByVal taskId As Integer, ByVal userState As Object)
            ' The delegate is created lazily and then reused for every later GetTaskAsync call.
            If (Me.GetTaskOperationCompleted Is Nothing) Then
                ' The delegate binds to OnGetTaskOperationCompleted on this instance.
                Me.GetTaskOperationCompleted = AddressOf Me.OnGetTaskOperationCompleted
            End If
            ' The two-element array must match GetTask's two parameters. A mismatch fails when the
            ' request is built.
            Me.InvokeAsync("GetTask", New Object() {authenticationTicket, taskId}, Me.GetTaskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' As with the other completion callbacks, arg is always the InvokeCompletedEventArgs built
        ''' by InvokeAsync. The cast fails if anything else is passed.
        ''' </summary>
        Private Sub OnGetTaskOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the fetched task is discarded.
            If (Not (Me.GetTaskCompletedEvent) Is Nothing) Then
                ' The cast succeeds for the argument object InvokeAsync passes to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded unchanged to GetTaskCompleted handlers.
                RaiseEvent GetTaskCompleted(Me, New GetTaskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request carries three elements: the ticket, taskId and comments, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CompleteTask", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CompleteTask(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal comments As String) As System.Xml.XmlNode
            ' comments is sent as element text after taskId. An empty string and Nothing are not
            ' the same on the wire: Nothing omits the element.
            Dim results() As Object = Me.Invoke("CompleteTask", New Object() {AuthenticationTicket, taskId, comments})
            ' The service's response to completing the task is returned as raw XML for the caller
            ' to inspect.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState, keeping comments as given, Nothing included.
        ''' </summary>
        Public Overloads Sub CompleteTaskAsync(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal comments As String)
            ' comments is passed by value as a string reference. Nothing here trims it or replaces
            ' it with an empty string.
            Me.CompleteTaskAsync(AuthenticationTicket, taskId, comments, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking CompleteTask reports through CompleteTaskCompleted.
        ''' </summary>
        Public Overloads Sub CompleteTaskAsync(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal comments As String, ByVal userState As Object)
            ' The delegate field is specific to CompleteTask. It is set once and then reused.
            If (Me.CompleteTaskOperationCompleted Is Nothing) Then
                ' The delegate targets the private completion callback below.
                Me.CompleteTaskOperationCompleted = AddressOf Me.OnCompleteTaskOperationCompleted
            End If
            ' The argument order matches the blocking CompleteTask exactly, as serialization is
            ' positional.
            Me.InvokeAsync("CompleteTask", New Object() {AuthenticationTicket, taskId, comments}, Me.CompleteTaskOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This relays each finished CompleteTask request to subscribers.
        ''' </summary>
        Private Sub OnCompleteTaskOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, a failed completion attempt goes unreported.
            If (Not (Me.CompleteTaskCompletedEvent) Is Nothing) Then
                ' arg carries the outcome, Results included, for this request only.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler can use UserState to tell which task's completion this is when several
                ' are pending.
                RaiseEvent CompleteTaskCompleted(Me, New CompleteTaskCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' approvalDecision is a plain Integer, with no enumeration or range defined in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetTaskApprovalStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetTaskApprovalStatus(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal approvalDecision As Integer) As System.Xml.XmlNode
            ' Three values are sent in declared order: the ticket, taskId and approvalDecision.
            Dim results() As Object = Me.Invoke("SetTaskApprovalStatus", New Object() {AuthenticationTicket, taskId, approvalDecision})
            ' The response XML is returned unchanged. Any status it reports is left for the caller
            ' to read.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub SetTaskApprovalStatusAsync(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal approvalDecision As Integer)
            ' Both integers pass through without conversion or bounds checks.
            Me.SetTaskApprovalStatusAsync(AuthenticationTicket, taskId, approvalDecision, Nothing)
        End Sub
        
        ''' <summary>
        ''' This starts SetTaskApprovalStatus without blocking. The outcome arrives on
        ''' SetTaskApprovalStatusCompleted.
        ''' </summary>
        Public Overloads Sub SetTaskApprovalStatusAsync(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal approvalDecision As Integer, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call to this operation and kept
            ' afterwards.
            If (Me.SetTaskApprovalStatusOperationCompleted Is Nothing) Then
                ' The delegate binds to this instance's SetTaskApprovalStatus callback.
                Me.SetTaskApprovalStatusOperationCompleted = AddressOf Me.OnSetTaskApprovalStatusOperationCompleted
            End If
            ' The operation name here must match both the method name and the blocking call's
            ' Invoke string.
            Me.InvokeAsync("SetTaskApprovalStatus", New Object() {AuthenticationTicket, taskId, approvalDecision}, Me.SetTaskApprovalStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This turns the SetTaskApprovalStatus completion into its typed event.
        ''' </summary>
        Private Sub OnSetTaskApprovalStatusOperationCompleted(ByVal arg As Object)
            ' With no handler attached, whether the decision was recorded is never reported.
            If (Not (Me.SetTaskApprovalStatusCompletedEvent) Is Nothing) Then
                ' The cast relies on the argument type InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any SOAP fault, so handlers must check it before trusting the
                ' result.
                RaiseEvent SetTaskApprovalStatusCompleted(Me, New SetTaskApprovalStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetTaskComment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetTaskComment(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal comments As String) As System.Xml.XmlNode
            ' Same argument layout as CompleteTask; only the operation name differs.
            Dim results() As Object = Me.Invoke("SetTaskComment", New Object() {AuthenticationTicket, taskId, comments})
            ' The response is returned as XML. The caller decides what counts as success.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState, passing comments through unchanged.
        ''' </summary>
        Public Overloads Sub SetTaskCommentAsync(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal comments As String)
            ' The argument order must stay the same as in SetTaskComment and CompleteTask, since
            ' the element order follows it.
            Me.SetTaskCommentAsync(AuthenticationTicket, taskId, comments, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking SetTaskComment reports through SetTaskCommentCompleted.
        ''' </summary>
        Public Overloads Sub SetTaskCommentAsync(ByVal AuthenticationTicket As String, ByVal taskId As Integer, ByVal comments As String, ByVal userState As Object)
            ' The delegate field is reused across calls once it is set.
            If (Me.SetTaskCommentOperationCompleted Is Nothing) Then
                ' The delegate targets OnSetTaskCommentOperationCompleted on this instance.
                Me.SetTaskCommentOperationCompleted = AddressOf Me.OnSetTaskCommentOperationCompleted
            End If
            ' comments is placed third in the array, after taskId, as in the blocking method.
            Me.InvokeAsync("SetTaskComment", New Object() {AuthenticationTicket, taskId, comments}, Me.SetTaskCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This relays SetTaskComment completions to subscribers.
        ''' </summary>
        Private Sub OnSetTaskCommentOperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions, failures included, end here.
            If (Not (Me.SetTaskCommentCompletedEvent) Is Nothing) Then
                ' arg holds the result, error, cancellation flag and userState of one request.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The values are forwarded unchanged inside a new event-argument object.
                RaiseEvent SetTaskCommentCompleted(Me, New SetTaskCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes only the ticket, so the list it returns depends on the ticket
        ''' alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDueTaskDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDueTaskDocuments(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The argument array has exactly one element, the ticket.
            Dim results() As Object = Me.Invoke("GetDueTaskDocuments", New Object() {AuthenticationTicket})
            ' The due-task documents come back as one XmlNode for the caller to navigate.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetDueTaskDocumentsAsync(ByVal AuthenticationTicket As String)
            ' The ticket is the only request value. userState is added for the overload below.
            Me.GetDueTaskDocumentsAsync(AuthenticationTicket, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking GetDueTaskDocuments reports through GetDueTaskDocumentsCompleted.
        ''' </summary>
        Public Overloads Sub GetDueTaskDocumentsAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' The delegate is created on first use and kept for later calls.
            If (Me.GetDueTaskDocumentsOperationCompleted Is Nothing) Then
                ' The delegate binds to this operation's private callback.
                Me.GetDueTaskDocumentsOperationCompleted = AddressOf Me.OnGetDueTaskDocumentsOperationCompleted
            End If
            ' A one-element array still has to be passed, because Invoke and InvokeAsync always
            ' take an array.
            Me.InvokeAsync("GetDueTaskDocuments", New Object() {AuthenticationTicket}, Me.GetDueTaskDocumentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This raises GetDueTaskDocumentsCompleted for each finished request.
        ''' </summary>
        Private Sub OnGetDueTaskDocumentsOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned list is discarded.
            If (Not (Me.GetDueTaskDocumentsCompletedEvent) Is Nothing) Then
                ' The cast expects the completion object that InvokeAsync created.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on for the handler to check
                ' in that sense.
                RaiseEvent GetDueTaskDocumentsCompleted(Me, New GetDueTaskDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AddToFavorites sends the lower camel case parameter names authenticationTicket and
        ''' itemPath as its element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddToFavorites", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddToFavorites(ByVal authenticationTicket As String, ByVal itemPath As String) As System.Xml.XmlNode
            ' Two elements are sent: the ticket and itemPath, in that order.
            Dim results() As Object = Me.Invoke("AddToFavorites", New Object() {authenticationTicket, itemPath})
            ' The service's reply is returned as XML. Adding an item twice is handled, or not, by
            ' the service alone.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub AddToFavoritesAsync(ByVal authenticationTicket As String, ByVal itemPath As String)
            ' itemPath is passed on unchanged to the overload below.
            Me.AddToFavoritesAsync(authenticationTicket, itemPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking AddToFavorites reports through AddToFavoritesCompleted.
        ''' </summary>
        Public Overloads Sub AddToFavoritesAsync(ByVal authenticationTicket As String, ByVal itemPath As String, ByVal userState As Object)
            ' The field is shared by every AddToFavoritesAsync call on this proxy.
            If (Me.AddToFavoritesOperationCompleted Is Nothing) Then
                ' The delegate binds to OnAddToFavoritesOperationCompleted.
                Me.AddToFavoritesOperationCompleted = AddressOf Me.OnAddToFavoritesOperationCompleted
            End If
            ' The operation string must match the method name AddToFavorites exactly.
            Me.InvokeAsync("AddToFavorites", New Object() {authenticationTicket, itemPath}, Me.AddToFavoritesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This relays AddToFavorites completions.
        ''' </summary>
        Private Sub OnAddToFavoritesOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome is dropped.
            If (Not (Me.AddToFavoritesCompletedEvent) Is Nothing) Then
                ' arg is InvokeAsync's completion object for this request.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion is forwarded as typed event arguments with the same four values.
                RaiseEvent AddToFavoritesCompleted(Me, New AddToFavoritesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This uses the same lower camel case element names as AddToFavorites.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveFromFavorites", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveFromFavorites(ByVal authenticationTicket As String, ByVal itemPath As String) As System.Xml.XmlNode
            ' RemoveFromFavorites mirrors AddToFavorites; the same itemPath must be passed to undo
            ' an add.
            Dim results() As Object = Me.Invoke("RemoveFromFavorites", New Object() {authenticationTicket, itemPath})
            ' The reply XML is returned unchanged.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub RemoveFromFavoritesAsync(ByVal authenticationTicket As String, ByVal itemPath As String)
            ' itemPath is forwarded exactly as received.
            Me.RemoveFromFavoritesAsync(authenticationTicket, itemPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking RemoveFromFavorites reports through RemoveFromFavoritesCompleted.
        ''' </summary>
        Public Overloads Sub RemoveFromFavoritesAsync(ByVal authenticationTicket As String, ByVal itemPath As String, ByVal userState As Object)
            ' The delegate is created once per proxy for this operation.
            If (Me.RemoveFromFavoritesOperationCompleted Is Nothing) Then
                ' The delegate binds to this operation's private callback.
                Me.RemoveFromFavoritesOperationCompleted = AddressOf Me.OnRemoveFromFavoritesOperationCompleted
            End If
            ' An add and a remove started together may complete in either order. userState lets a
            ' handler tell them apart.
            Me.InvokeAsync("RemoveFromFavorites", New Object() {authenticationTicket, itemPath}, Me.RemoveFromFavoritesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This turns RemoveFromFavorites completions into the typed event.
        ''' </summary>
        Private Sub OnRemoveFromFavoritesOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result and any error are not surfaced.
            If (Not (Me.RemoveFromFavoritesCompletedEvent) Is Nothing) Then
                ' The cast relies on the argument type InvokeAsync passes in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four completion values are forwarded unchanged.
                RaiseEvent RemoveFromFavoritesCompleted(Me, New RemoveFromFavoritesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This sends DocumentPath and CommentText after the ticket. CommentText goes out as
        ''' escaped element text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddDocumentComment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddDocumentComment(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String) As System.Xml.XmlNode
            ' The three values are serialized in declared parameter order.
            Dim results() As Object = Me.Invoke("AddDocumentComment", New Object() {AuthenticationTicket, DocumentPath, CommentText})
            ' The reply is returned as XML. This class reads nothing from it.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub AddDocumentCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String)
            ' CommentText is passed on unchanged, Nothing included.
            Me.AddDocumentCommentAsync(AuthenticationTicket, DocumentPath, CommentText, Nothing)
        End Sub
        
        ''' <summary>
        ''' This non-blocking AddDocumentComment reports through AddDocumentCommentCompleted.
        ''' </summary>
        Public Overloads Sub AddDocumentCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String, ByVal userState As Object)
            ' The delegate is cached after the first asynchronous call.
            If (Me.AddDocumentCommentOperationCompleted Is Nothing) Then
                ' The delegate targets OnAddDocumentCommentOperationCompleted on this instance.
                Me.AddDocumentCommentOperationCompleted = AddressOf Me.OnAddDocumentCommentOperationCompleted
            End If
            ' userState is not sent to the service and only comes back with the completion event.
            Me.InvokeAsync("AddDocumentComment", New Object() {AuthenticationTicket, DocumentPath, CommentText}, Me.AddDocumentCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This relays AddDocumentComment completions to subscribers.
        ''' </summary>
        Private Sub OnAddDocumentCommentOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, a failed attempt to add a comment goes unreported.
            If (Not (Me.AddDocumentCommentCompletedEvent) Is Nothing) Then
                ' arg is the completion object for exactly one AddDocumentComment request.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Values are forwarded unchanged. Handlers check Error before using Results.
                RaiseEvent AddDocumentCommentCompleted(Me, New AddDocumentCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The comment to delete is named by document path, author ID and date together. The
        ''' request has no separate comment key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteDocumentComment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDocumentComment(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentAuthorID As Integer, ByVal CommentDate As Date) As System.Xml.XmlNode
            ' CommentDate is written as an xs:dateTime whose form follows its Kind. Local adds the
            ' local offset, Utc adds Z, and Unspecified adds none. The same clock reading can thus
            ' reach the service as different instants.
            Dim results() As Object = Me.Invoke("DeleteDocumentComment", New Object() {AuthenticationTicket, DocumentPath, CommentAuthorID, CommentDate})
            ' The service's reply is returned as XML, and this class does not check whether any
            ' comment was deleted.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' CommentDate is forwarded as the same Date value with its Kind included. The asynchronous
        ''' request therefore writes the date in the same form as the blocking one.
        ''' </summary>
        Public Overloads Sub DeleteDocumentCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentAuthorID As Integer, ByVal CommentDate As Date)
            ' This forwards with Nothing as userState and, like the other asynchronous methods,
            ' returns before the response arrives.
            Me.DeleteDocumentCommentAsync(AuthenticationTicket, DocumentPath, CommentAuthorID, CommentDate, Nothing)
        End Sub
        
    End Class
    
End Namespace
