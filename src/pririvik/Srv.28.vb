' Exposes remote SOAP operations on documents, access lists, retention settings, keywords and
' document listings so callers can use them as ordinary methods. Each operation has a blocking
' method that passes its operation name and an ordered argument array to the base protocol's
' Invoke and casts the first result to an XmlNode. Each also has a pair of Async overloads. The
' starter stores a callback delegate in a per-operation field on first use and begins the call
' with InvokeAsync. When the reply arrives, the matching On...OperationCompleted handler copies
' the base completion data into an operation-specific event args object and raises the matching
' Completed event. The state shared across calls is those lazily created callback fields, the
' event subscriptions, and the base protocol's settings such as Url and credentials.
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
        ''' Starts GetDocumentRandDSchedule without blocking the caller; the result comes back only
        ''' through the GetDocumentRandDScheduleCompleted event, and userState is handed back
        ''' untouched so a handler with several calls in flight can match each result to its
        ''' request.
        ''' </summary>
        Public Overloads Sub GetDocumentRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' The callback delegate is created once per proxy instance and reused by every later
            ' call, so repeated async calls share one delegate.
            If (Me.GetDocumentRandDScheduleOperationCompleted Is Nothing) Then
                Me.GetDocumentRandDScheduleOperationCompleted = AddressOf Me.OnGetDocumentRandDScheduleOperationCompleted
            End If
            ' The operation name string is matched against a method of this class that carries a
            ' SOAP method attribute, and the array elements are serialized by position against
            ' that method's parameters, so the ticket must stay first and the path second.
            ' InvokeAsync captures the caller's synchronization context, so the callback normally
            ' runs under the same thread model the call started from, such as a forms UI thread.
            Me.InvokeAsync("GetDocumentRandDSchedule", New Object() {AuthenticationTicket, Path}, Me.GetDocumentRandDScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the asynchronous call finishes, whether it succeeded, faulted or was
        ''' cancelled; arg is the completion data built by the base protocol.
        ''' </summary>
        Private Sub OnGetDocumentRandDScheduleOperationCompleted(ByVal arg As Object)
            ' Is binds tighter than Not, so this reads "the event's backing field is not Nothing";
            ' with no subscribers the reply is dropped and nothing is raised.
            If (Not (Me.GetDocumentRandDScheduleCompletedEvent) Is Nothing) Then
                ' The cast expects the base protocol to pass InvokeCompletedEventArgs to this
                ' callback; any other object would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged, so
                ' subscribers receive the raw results array and the event args type decides how
                ' that array is exposed.
                RaiseEvent GetDocumentRandDScheduleCompleted(Me, New GetDocumentRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call to SetDocumentRetention, sent as a document/literal SOAP message; the
        ''' first attribute argument becomes the SOAPAction header and the wrapper element takes the
        ''' operation name, so editing those strings changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDocumentRetention", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDocumentRetention(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RetentionStatus As Short, ByVal RetainUntil As Date) As System.Xml.XmlNode
            ' Invoke serializes the four values in this order, posts them and waits for the reply;
            ' a server fault surfaces as a SoapException and a transport failure as a
            ' WebException, so nothing is returned in those cases. RetentionStatus goes out as a
            ' 16-bit integer and RetainUntil as an XML date-time.
            Dim results() As Object = Me.Invoke("SetDocumentRetention", New Object() {AuthenticationTicket, Path, RetentionStatus, RetainUntil})
            ' Index 0 holds the operation's return value, and with no ByRef parameters that is the
            ' array's only element; CType of a Nothing result yields Nothing, so callers should
            ' allow for a null node.
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState; the result still arrives through
        ''' SetDocumentRetentionCompleted, but the handler cannot tell two such calls apart by their
        ''' state.
        ''' </summary>
        Public Overloads Sub SetDocumentRetentionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RetentionStatus As Short, ByVal RetainUntil As Date)
            Me.SetDocumentRetentionAsync(AuthenticationTicket, Path, RetentionStatus, RetainUntil, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same steps as every async starter here: make sure the callback exists, then
        ''' hand the values to InvokeAsync in the exact parameter order of SetDocumentRetention.
        ''' </summary>
        Public Overloads Sub SetDocumentRetentionAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RetentionStatus As Short, ByVal RetainUntil As Date, ByVal userState As Object)
            If (Me.SetDocumentRetentionOperationCompleted Is Nothing) Then
                Me.SetDocumentRetentionOperationCompleted = AddressOf Me.OnSetDocumentRetentionOperationCompleted
            End If
            ' Because the operation name resolves to the SetDocumentRetention function above, any
            ' change to that function's parameters must be mirrored here; element 2 must stay the
            ' Short status and element 3 the Date.
            Me.InvokeAsync("SetDocumentRetention", New Object() {AuthenticationTicket, Path, RetentionStatus, RetainUntil}, Me.SetDocumentRetentionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler paired with SetDocumentRetentionAsync; it forwards the base results
        ''' without inspecting them.
        ''' </summary>
        Private Sub OnSetDocumentRetentionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDocumentRetentionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded as they are, so subscribers should check them
                ' before reading the result of a call that may not have completed.
                RaiseEvent SetDocumentRetentionCompleted(Me, New SetDocumentRetentionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a keyword value for the document at Path; Keywords travels as a single text value,
        ''' and any separators inside it are passed through unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDocumentKeywords", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocumentKeywords(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal Keywords As String) As System.Xml.XmlNode
            ' With three arguments, index 0 is the ticket, 1 the path and 2 the keyword text; the
            ' serializer escapes special characters in Keywords instead of sending them as markup.
            Dim results() As Object = Me.Invoke("UpdateDocumentKeywords", New Object() {AuthenticationTicket, Path, Keywords})
            ' The reply content is returned as an XmlNode for the caller to read.
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Overload that omits userState and forwards Nothing in its place.
        ''' </summary>
        Public Overloads Sub UpdateDocumentKeywordsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal Keywords As String)
            Me.UpdateDocumentKeywordsAsync(AuthenticationTicket, Path, Keywords, Nothing)
        End Sub
        
        ''' <summary>
        ''' A distinct userState for each call also lets the base class's CancelAsync(userState)
        ''' target one specific pending request.
        ''' </summary>
        Public Overloads Sub UpdateDocumentKeywordsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal Keywords As String, ByVal userState As Object)
            If (Me.UpdateDocumentKeywordsOperationCompleted Is Nothing) Then
                Me.UpdateDocumentKeywordsOperationCompleted = AddressOf Me.OnUpdateDocumentKeywordsOperationCompleted
            End If
            ' The argument order mirrors UpdateDocumentKeywords exactly: ticket, path, keywords.
            Me.InvokeAsync("UpdateDocumentKeywords", New Object() {AuthenticationTicket, Path, Keywords}, Me.UpdateDocumentKeywordsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion data for UpdateDocumentKeywords into its own event args and
        ''' raises the event, if anyone has subscribed.
        ''' </summary>
        Private Sub OnUpdateDocumentKeywordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocumentKeywordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state object given to the starter comes back here as UserState, so it
                ' identifies which keyword update finished.
                RaiseEvent UpdateDocumentKeywordsCompleted(Me, New UpdateDocumentKeywordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the access list of the item at Path; the reply is returned as raw XML rather
        ''' than a typed list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAccessList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccessList(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two arguments only, so the array is {ticket, path} in that order.
            Dim results() As Object = Me.Invoke("GetAccessList", New Object() {AuthenticationTicket, Path})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Starts GetAccessList with no user state.
        ''' </summary>
        Public Overloads Sub GetAccessListAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetAccessListAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the GetAccessList callback on the first async call, then starts the request.
        ''' </summary>
        Public Overloads Sub GetAccessListAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetAccessListOperationCompleted Is Nothing) Then
                Me.GetAccessListOperationCompleted = AddressOf Me.OnGetAccessListOperationCompleted
            End If
            ' The name "GetAccessList" must match the function above, otherwise the base class
            ' cannot find the method to serialize against.
            Me.InvokeAsync("GetAccessList", New Object() {AuthenticationTicket, Path}, Me.GetAccessListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccessListOperationCompleted(ByVal arg As Object)
            ' As with the other handlers, raising is skipped when no handler is attached to
            ' GetAccessListCompleted.
            If (Not (Me.GetAccessListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAccessListCompleted(Me, New GetAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same two-argument shape as GetAccessList, but it uses its own SOAPAction and
        ''' wrapper name, so the two name strings must not be swapped when either is edited.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAccessListHistory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccessListHistory(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The arguments are sent in the same order as for GetAccessList, so only the operation
            ' name selects the history operation.
            Dim results() As Object = Me.Invoke("GetAccessListHistory", New Object() {AuthenticationTicket, Path})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetAccessListHistoryAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetAccessListHistoryAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetAccessListHistory asynchronously; the reply is delivered through
        ''' GetAccessListHistoryCompleted.
        ''' </summary>
        Public Overloads Sub GetAccessListHistoryAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetAccessListHistoryOperationCompleted Is Nothing) Then
                Me.GetAccessListHistoryOperationCompleted = AddressOf Me.OnGetAccessListHistoryOperationCompleted
            End If
            Me.InvokeAsync("GetAccessListHistory", New Object() {AuthenticationTicket, Path}, Me.GetAccessListHistoryOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccessListHistoryOperationCompleted(ByVal arg As Object)
            ' A reply that arrives with no subscriber attached is discarded here.
            If (Not (Me.GetAccessListHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAccessListHistoryCompleted(Me, New GetAccessListHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' AccessListXML carries an XML document as a plain string, so the serializer escapes its
        ''' angle brackets and the server receives it as text inside one element, not as nested
        ''' elements; ApplyToTree goes out as an XML boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetAccessList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetAccessList(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal AccessListXML As String, ByVal ApplyToTree As Boolean) As System.Xml.XmlNode
            ' Example: {ticket, path, "<acl/>", True} sends element 2 as escaped text and element
            ' 3 as the literal true.
            Dim results() As Object = Me.Invoke("SetAccessList", New Object() {AuthenticationTicket, Path, AccessListXML, ApplyToTree})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub SetAccessListAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal AccessListXML As String, ByVal ApplyToTree As Boolean)
            ' Passes Nothing as userState, so two overlapping SetAccessList calls made through
            ' this overload cannot be told apart in the handler.
            Me.SetAccessListAsync(AuthenticationTicket, Path, AccessListXML, ApplyToTree, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean ApplyToTree sits fourth in the array, right after the access-list string,
        ''' matching the SetAccessList parameter order.
        ''' </summary>
        Public Overloads Sub SetAccessListAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal AccessListXML As String, ByVal ApplyToTree As Boolean, ByVal userState As Object)
            If (Me.SetAccessListOperationCompleted Is Nothing) Then
                Me.SetAccessListOperationCompleted = AddressOf Me.OnSetAccessListOperationCompleted
            End If
            Me.InvokeAsync("SetAccessList", New Object() {AuthenticationTicket, Path, AccessListXML, ApplyToTree}, Me.SetAccessListOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetAccessListOperationCompleted(ByVal arg As Object)
            ' Forwards the outcome only when SetAccessListCompleted has subscribers.
            If (Not (Me.SetAccessListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetAccessListCompleted(Me, New SetAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the ticket and path; no access-list content goes from this side, and the
        ''' server works out what to apply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ApplyInheritedAccessList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ApplyInheritedAccessList(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Returns whatever XML the server sends back as the outcome of the operation.
            Dim results() As Object = Me.Invoke("ApplyInheritedAccessList", New Object() {AuthenticationTicket, Path})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub ApplyInheritedAccessListAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.ApplyInheritedAccessListAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts ApplyInheritedAccessList; the callback field is set up on first use, then reused.
        ''' </summary>
        Public Overloads Sub ApplyInheritedAccessListAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.ApplyInheritedAccessListOperationCompleted Is Nothing) Then
                Me.ApplyInheritedAccessListOperationCompleted = AddressOf Me.OnApplyInheritedAccessListOperationCompleted
            End If
            Me.InvokeAsync("ApplyInheritedAccessList", New Object() {AuthenticationTicket, Path}, Me.ApplyInheritedAccessListOperationCompleted, userState)
        End Sub
        
        Private Sub OnApplyInheritedAccessListOperationCompleted(ByVal arg As Object)
            ' When there are no subscribers, the reply to ApplyInheritedAccessList is dropped
            ' without being raised.
            If (Not (Me.ApplyInheritedAccessListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ApplyInheritedAccessListCompleted(Me, New ApplyInheritedAccessListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The existence check returns XML rather than a Boolean, so callers must read the answer
        ''' out of the returned node.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DocumentExists", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DocumentExists(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The single Path identifies the document; compare DocumentExists1, which splits it
            ' into a folder and a name.
            Dim results() As Object = Me.Invoke("DocumentExists", New Object() {AuthenticationTicket, Path})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DocumentExistsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.DocumentExistsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts DocumentExists asynchronously with the given user state.
        ''' </summary>
        Public Overloads Sub DocumentExistsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.DocumentExistsOperationCompleted Is Nothing) Then
                Me.DocumentExistsOperationCompleted = AddressOf Me.OnDocumentExistsOperationCompleted
            End If
            Me.InvokeAsync("DocumentExists", New Object() {AuthenticationTicket, Path}, Me.DocumentExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDocumentExistsOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the DocumentExists reply goes nowhere.
            If (Not (Me.DocumentExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DocumentExistsCompleted(Me, New DocumentExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate server operation with its own SOAPAction and wrapper name; it takes the
        ''' folder path and the document name as two arguments instead of one combined path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DocumentExists1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DocumentExists1(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal DocumentName As String) As System.Xml.XmlNode
            ' The order is ticket, folder, name; swapping FolderPath and DocumentName would still
            ' serialize but would query the wrong item.
            Dim results() As Object = Me.Invoke("DocumentExists1", New Object() {AuthenticationTicket, FolderPath, DocumentName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Overload without user state for DocumentExists1.
        ''' </summary>
        Public Overloads Sub DocumentExists1Async(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal DocumentName As String)
            Me.DocumentExists1Async(AuthenticationTicket, FolderPath, DocumentName, Nothing)
        End Sub
        
        Public Overloads Sub DocumentExists1Async(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal DocumentName As String, ByVal userState As Object)
            If (Me.DocumentExists1OperationCompleted Is Nothing) Then
                Me.DocumentExists1OperationCompleted = AddressOf Me.OnDocumentExists1OperationCompleted
            End If
            ' The operation name "DocumentExists1" must name the function above, not
            ' DocumentExists, or the wrong parameter list would be used.
            Me.InvokeAsync("DocumentExists1", New Object() {AuthenticationTicket, FolderPath, DocumentName}, Me.DocumentExists1OperationCompleted, userState)
        End Sub
        
        Private Sub OnDocumentExists1OperationCompleted(ByVal arg As Object)
            ' Forwards the DocumentExists1 outcome only when someone is subscribed.
            If (Not (Me.DocumentExists1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DocumentExists1Completed(Me, New DocumentExists1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four flags are sent by position as XML booleans: index 2 is withPropertySets, 3
        ''' withSecurity, 4 withOwner and 5 withVersions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocuments(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' All six elements are always sent, so flags set to False still appear in the request
            ' as false.
            Dim results() As Object = Me.Invoke("GetDocuments", New Object() {AuthenticationTicket, Path, withPropertySets, withSecurity, withOwner, withVersions})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetDocumentsAsync(AuthenticationTicket, Path, withPropertySets, withSecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Adding a flag means extending this array and the GetDocuments parameter list in the same
        ''' order.
        ''' </summary>
        Public Overloads Sub GetDocumentsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetDocumentsOperationCompleted Is Nothing) Then
                Me.GetDocumentsOperationCompleted = AddressOf Me.OnGetDocumentsOperationCompleted
            End If
            Me.InvokeAsync("GetDocuments", New Object() {AuthenticationTicket, Path, withPropertySets, withSecurity, withOwner, withVersions}, Me.GetDocumentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocumentsOperationCompleted(ByVal arg As Object)
            ' The GetDocuments reply is dropped when no handler is attached.
            If (Not (Me.GetDocumentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentsCompleted(Me, New GetDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no path: the ticket is followed by five flags, starting with withrules. In wrapped
        ''' literal style the parameter names become the request's element names, so changing their
        ''' lower-case spelling would change the XML sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSubscriptions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubscriptions(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' Example: GetSubscriptions(ticket, True, False, False, True, False) sends withrules
            ' true, withpropertysets false, withsecurity false, withOwner true and withVersions
            ' false, in that order.
            Dim results() As Object = Me.Invoke("GetSubscriptions", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetSubscriptionsAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetSubscriptionsAsync(AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetSubscriptions; the five flags keep the same positions as in the blocking call.
        ''' </summary>
        Public Overloads Sub GetSubscriptionsAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetSubscriptionsOperationCompleted Is Nothing) Then
                Me.GetSubscriptionsOperationCompleted = AddressOf Me.OnGetSubscriptionsOperationCompleted
            End If
            Me.InvokeAsync("GetSubscriptions", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetSubscriptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSubscriptionsOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the GetSubscriptions reply is dropped.
            If (Not (Me.GetSubscriptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSubscriptionsCompleted(Me, New GetSubscriptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same signature as GetSubscriptions; only the operation name and SOAPAction
        ''' differ, so a mistake in either string would silently call the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFavorites", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFavorites(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' The arguments are ordered identically to GetSubscriptions: ticket, withrules,
            ' withpropertysets, withsecurity, withOwner, withVersions.
            Dim results() As Object = Me.Invoke("GetFavorites", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFavoritesAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetFavoritesAsync(AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetFavorites; the reply arrives through GetFavoritesCompleted.
        ''' </summary>
        Public Overloads Sub GetFavoritesAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetFavoritesOperationCompleted Is Nothing) Then
                Me.GetFavoritesOperationCompleted = AddressOf Me.OnGetFavoritesOperationCompleted
            End If
            Me.InvokeAsync("GetFavorites", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetFavoritesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFavoritesOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when GetFavoritesCompleted has no handlers.
            If (Not (Me.GetFavoritesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFavoritesCompleted(Me, New GetFavoritesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same six-argument shape as GetSubscriptions and GetFavorites, with no path; the
        ''' results are scoped only by the ticket.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMyDocumentsAndFolders", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMyDocumentsAndFolders(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' The name string must match this function for the base class to find its parameter
            ' list.
            Dim results() As Object = Me.Invoke("GetMyDocumentsAndFolders", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetMyDocumentsAndFoldersAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetMyDocumentsAndFoldersAsync(AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetMyDocumentsAndFolders asynchronously with the given user state.
        ''' </summary>
        Public Overloads Sub GetMyDocumentsAndFoldersAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetMyDocumentsAndFoldersOperationCompleted Is Nothing) Then
                Me.GetMyDocumentsAndFoldersOperationCompleted = AddressOf Me.OnGetMyDocumentsAndFoldersOperationCompleted
            End If
            Me.InvokeAsync("GetMyDocumentsAndFolders", New Object() {AuthenticationTicket, withrules, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetMyDocumentsAndFoldersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMyDocumentsAndFoldersOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the GetMyDocumentsAndFolders reply is dropped.
            If (Not (Me.GetMyDocumentsAndFoldersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMyDocumentsAndFoldersCompleted(Me, New GetMyDocumentsAndFoldersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no withrules flag: five arguments, the ticket then four flags, so index 1 here is
        ''' withpropertysets, unlike GetSubscriptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCheckedoutDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCheckedoutDocuments(ByVal AuthenticationTicket As String, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' Example: (ticket, False, True, False, False) asks only for withsecurity.
            Dim results() As Object = Me.Invoke("GetCheckedoutDocuments", New Object() {AuthenticationTicket, withpropertysets, withsecurity, withOwner, withVersions})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetCheckedoutDocumentsAsync(ByVal AuthenticationTicket As String, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetCheckedoutDocumentsAsync(AuthenticationTicket, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetCheckedoutDocuments; the array keeps the same five-element order as the
        ''' blocking call.
        ''' </summary>
        Public Overloads Sub GetCheckedoutDocumentsAsync(ByVal AuthenticationTicket As String, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetCheckedoutDocumentsOperationCompleted Is Nothing) Then
                Me.GetCheckedoutDocumentsOperationCompleted = AddressOf Me.OnGetCheckedoutDocumentsOperationCompleted
            End If
            Me.InvokeAsync("GetCheckedoutDocuments", New Object() {AuthenticationTicket, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetCheckedoutDocumentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCheckedoutDocumentsOperationCompleted(ByVal arg As Object)
            ' The GetCheckedoutDocuments reply is forwarded only when a handler is attached.
            If (Not (Me.GetCheckedoutDocumentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCheckedoutDocumentsCompleted(Me, New GetCheckedoutDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five arguments in the same order as GetCheckedoutDocuments; only the
        ''' operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRecentDocuments", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRecentDocuments(ByVal AuthenticationTicket As String, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' As elsewhere, index 0 of results is the single return value and is cast to XmlNode.
            Dim results() As Object = Me.Invoke("GetRecentDocuments", New Object() {AuthenticationTicket, withpropertysets, withsecurity, withOwner, withVersions})
            Return CType(results(0), System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetRecentDocumentsAsync(ByVal AuthenticationTicket As String, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetRecentDocumentsAsync(AuthenticationTicket, withpropertysets, withsecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetRecentDocuments with the given user state; the reply arrives through
        ''' GetRecentDocumentsCompleted.
        ''' </summary>
        Public Overloads Sub GetRecentDocumentsAsync(ByVal AuthenticationTicket As String, ByVal withpropertysets As Boolean, ByVal withsecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetRecentDocumentsOperationCompleted Is Nothing) Then
                Me.GetRecentDocumentsOperationCompleted = AddressOf Me.OnGetRecentDocumentsOperationCompleted
            End If
            ' The name string must stay identical to the GetRecentDocuments function so that the
            ' base class can serialize the five arguments against it.
            Me.InvokeAsync("GetRecentDocuments", New Object() {AuthenticationTicket, withpropertysets, withsecurity, withOwner, withVersions}, Me.GetRecentDocumentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the last completion handler in the class, and it works like the others: forward
        ''' when subscribed, otherwise drop.
        ''' </summary>
        Private Sub OnGetRecentDocumentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRecentDocumentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled arrive unchanged, so handlers should check them before using
                ' the recent-documents result.
                RaiseEvent GetRecentDocumentsCompleted(Me, New GetRecentDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
