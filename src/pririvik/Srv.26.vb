' Client-side proxy calls for a SOAP document-management service, covering comments, view and read
' logs, keywords, property-set rows, ownership and folder rules. Each operation follows one
' pattern: a synchronous function passes its arguments to the inherited Invoke and returns the
' first result as an XmlNode, a short Async overload forwards with no user state, a full Async
' overload starts InvokeAsync with a completion delegate that it creates on first use, and a
' private handler turns the framework's completion arguments into the operation's own Completed
' event. Every call sends the authentication ticket as its first argument.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    Partial Public Class Srv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call without blocking and returns at once. The outcome arrives later through
        ''' DeleteDocumentCommentCompleted. CommentDate goes out as an XML dateTime, so its Kind
        ''' decides how the value is written: Local carries an offset, Utc carries Z and Unspecified
        ''' carries neither.
        ''' </summary>
        Public Overloads Sub DeleteDocumentCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentAuthorID As Integer, ByVal CommentDate As Date, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call and then kept
            ' in this field, so later calls reuse the same callback.
            If (Me.DeleteDocumentCommentOperationCompleted Is Nothing) Then
                Me.DeleteDocumentCommentOperationCompleted = AddressOf Me.OnDeleteDocumentCommentOperationCompleted
            End If
            ' The operation name string has to match the attributed method that describes this
            ' operation, because InvokeAsync uses that method's metadata to serialize the request.
            ' The array has to list the values in that method's parameter order, since they are
            ' matched by position and not by name.
            Me.InvokeAsync("DeleteDocumentComment", New Object() {AuthenticationTicket, DocumentPath, CommentAuthorID, CommentDate}, Me.DeleteDocumentCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback that InvokeAsync runs when the request finishes, fails or is cancelled. It runs
        ''' through the synchronization context that was current when the call started, so on a UI
        ''' thread the event is raised on that thread.
        ''' </summary>
        Private Overloads Sub OnDeleteDocumentCommentOperationCompleted(ByVal arg As Object)
            ' Is binds more tightly than Not, so this tests that the event's backing field is
            ' non-empty. With no handler attached, the result is dropped without notice, and that
            ' includes any error.
            If (Not (Me.DeleteDocumentCommentCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes its callback an InvokeCompletedEventArgs, so this cast
                ' relies on the framework and not on the caller.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error, cancelled flag and user state are copied into the typed arguments
                ' unchanged. Handlers should check Error and Cancelled before they read any
                ' result, because a failed call carries no usable results.
                RaiseEvent DeleteDocumentCommentCompleted(Me, New DeleteDocumentCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute describes the wire format. The request is one element named after the
        ''' operation, and each VB parameter name becomes a child element name. Renaming a parameter
        ''' therefore changes the XML the service receives, even though callers would still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentViewLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetDocumentViewLog(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Blocks until the response arrives or the inherited Timeout runs out. A SOAP fault
            ' from the service is thrown as a SoapException and a transport failure as a
            ' WebException, so neither shows up as a returned value.
            Dim results() As Object = Me.Invoke("GetDocumentViewLog", New Object() {AuthenticationTicket, Path})
            ' The first slot of the result array holds the operation's return value. The cast
            ' gives Nothing if the service returns an empty result, so callers must be ready for a
            ' missing node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. The framework needs a distinct state object for each
        ''' asynchronous call that is outstanding at the same time, so starting a second call this
        ''' way before the first one finishes raises an exception instead of queuing it.
        ''' </summary>
        Public Overloads Sub GetDocumentViewLogAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetDocumentViewLogAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Callers pass a userState when they want to tell simultaneous requests apart in the
        ''' Completed handler, or cancel one of them later through the inherited CancelAsync.
        ''' </summary>
        Public Overloads Sub GetDocumentViewLogAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetDocumentViewLogOperationCompleted Is Nothing) Then
                Me.GetDocumentViewLogOperationCompleted = AddressOf Me.OnGetDocumentViewLogOperationCompleted
            End If
            ' Path takes the second slot, to match the order of the synchronous GetDocumentViewLog
            ' parameters.
            Me.InvokeAsync("GetDocumentViewLog", New Object() {AuthenticationTicket, Path}, Me.GetDocumentViewLogOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDocumentViewLogCompleted only when a handler is attached. The response XmlNode
        ''' stays inside the Results array for the typed event arguments to expose.
        ''' </summary>
        Private Overloads Sub OnGetDocumentViewLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentViewLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentViewLogCompleted(Me, New GetDocumentViewLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The UserID parameter narrows the read log to one user. It is serialized as an XML int,
        ''' so the full Integer range goes through without loss.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentReadLogHistory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetDocumentReadLogHistory(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UserID As Integer) As System.Xml.XmlNode
            ' For example, a ticket, a path and UserID 42 produce the array with those three
            ' values in that order, and the service gets 42 as the text content of the UserID
            ' element.
            Dim results() As Object = Me.Invoke("GetDocumentReadLogHistory", New Object() {AuthenticationTicket, Path, UserID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' No state object is passed here, so the same rule on simultaneous calls applies as for
        ''' the other short overloads.
        ''' </summary>
        Public Overloads Sub GetDocumentReadLogHistoryAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UserID As Integer)
            Me.GetDocumentReadLogHistoryAsync(AuthenticationTicket, Path, UserID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is set once and then reused. Starting several read-log requests does
        ''' not create several callbacks.
        ''' </summary>
        Public Overloads Sub GetDocumentReadLogHistoryAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetDocumentReadLogHistoryOperationCompleted Is Nothing) Then
                Me.GetDocumentReadLogHistoryOperationCompleted = AddressOf Me.OnGetDocumentReadLogHistoryOperationCompleted
            End If
            Me.InvokeAsync("GetDocumentReadLogHistory", New Object() {AuthenticationTicket, Path, UserID}, Me.GetDocumentReadLogHistoryOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the completion on as GetDocumentReadLogHistoryCompleted. An error inside the
        ''' request reaches the handler through Error instead of being thrown on this thread.
        ''' </summary>
        Private Overloads Sub OnGetDocumentReadLogHistoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentReadLogHistoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentReadLogHistoryCompleted(Me, New GetDocumentReadLogHistoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Keyword lookup by document path. The result comes back as a raw XmlNode, so reading the
        ''' keywords depends on the element layout the service returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentKeywords", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetDocumentKeywords(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The request carries just the ticket and the path, in the order of the function's
            ' parameters.
            Dim results() As Object = Me.Invoke("GetDocumentKeywords", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetDocumentKeywordsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetDocumentKeywordsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' The operation name here and in the synchronous function must stay the same, because both
        ''' are resolved against the one attributed method.
        ''' </summary>
        Public Overloads Sub GetDocumentKeywordsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetDocumentKeywordsOperationCompleted Is Nothing) Then
                Me.GetDocumentKeywordsOperationCompleted = AddressOf Me.OnGetDocumentKeywordsOperationCompleted
            End If
            Me.InvokeAsync("GetDocumentKeywords", New Object() {AuthenticationTicket, Path}, Me.GetDocumentKeywordsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' As with the other handlers, nothing happens when no GetDocumentKeywordsCompleted handler
        ''' is attached.
        ''' </summary>
        Private Overloads Sub OnGetDocumentKeywordsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDocumentKeywordsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentKeywordsCompleted(Me, New GetDocumentKeywordsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the property sets of the item at Path. The response is untyped XML, so the
        ''' caller parses it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPropertySets", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetPropertySets(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Invoke looks up the serialization details by this name, so renaming the function
            ' without changing the string breaks the call when it runs, not when it compiles.
            Dim results() As Object = Me.Invoke("GetPropertySets", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetPropertySetsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetPropertySetsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is created on first use and shared by every later GetPropertySets request
        ''' on this proxy instance.
        ''' </summary>
        Public Overloads Sub GetPropertySetsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetPropertySetsOperationCompleted Is Nothing) Then
                Me.GetPropertySetsOperationCompleted = AddressOf Me.OnGetPropertySetsOperationCompleted
            End If
            Me.InvokeAsync("GetPropertySets", New Object() {AuthenticationTicket, Path}, Me.GetPropertySetsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The results, error, cancellation flag and user state are passed on to
        ''' GetPropertySetsCompleted without being inspected here.
        ''' </summary>
        Private Overloads Sub OnGetPropertySetsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPropertySetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertySetsCompleted(Me, New GetPropertySetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' xmlpset is a String, not an XmlNode, so any XML in it is sent as escaped text. For
        ''' example, a value of &lt;row/&gt; travels as &amp;lt;row/&amp;gt; and the service
        ''' receives the same characters back after parsing the envelope.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddPropertySetRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function AddPropertySetRow(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String) As System.Xml.XmlNode
            ' The three arguments fill the wrapped request elements by position: ticket first,
            ' then Path, then xmlpset.
            Dim results() As Object = Me.Invoke("AddPropertySetRow", New Object() {AuthenticationTicket, Path, xmlpset})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AddPropertySetRowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String)
            Me.AddPropertySetRowAsync(AuthenticationTicket, Path, xmlpset, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object passed here is handed back unchanged in AddPropertySetRowCompleted, so
        ''' a caller can use it to match a response to the row it sent.
        ''' </summary>
        Public Overloads Sub AddPropertySetRowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String, ByVal userState As Object)
            If (Me.AddPropertySetRowOperationCompleted Is Nothing) Then
                Me.AddPropertySetRowOperationCompleted = AddressOf Me.OnAddPropertySetRowOperationCompleted
            End If
            Me.InvokeAsync("AddPropertySetRow", New Object() {AuthenticationTicket, Path, xmlpset}, Me.AddPropertySetRowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddPropertySetRowCompleted with the framework's results, which still include any
        ''' error or cancellation for the handler to check.
        ''' </summary>
        Private Overloads Sub OnAddPropertySetRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddPropertySetRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPropertySetRowCompleted(Me, New AddPropertySetRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as AddPropertySetRow. Which row is changed depends on what the
        ''' service reads from the xmlpset text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePropertySetRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function UpdatePropertySetRow(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String) As System.Xml.XmlNode
            ' The service's reply is returned as the first result, just as for the add and delete
            ' calls.
            Dim results() As Object = Me.Invoke("UpdatePropertySetRow", New Object() {AuthenticationTicket, Path, xmlpset})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UpdatePropertySetRowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String)
            Me.UpdatePropertySetRowAsync(AuthenticationTicket, Path, xmlpset, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the one completion delegate stored for this operation after the first
        ''' asynchronous update.
        ''' </summary>
        Public Overloads Sub UpdatePropertySetRowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String, ByVal userState As Object)
            If (Me.UpdatePropertySetRowOperationCompleted Is Nothing) Then
                Me.UpdatePropertySetRowOperationCompleted = AddressOf Me.OnUpdatePropertySetRowOperationCompleted
            End If
            Me.InvokeAsync("UpdatePropertySetRow", New Object() {AuthenticationTicket, Path, xmlpset}, Me.UpdatePropertySetRowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When no UpdatePropertySetRowCompleted handler is attached, the outcome of the update is
        ''' discarded, and that includes a failure.
        ''' </summary>
        Private Overloads Sub OnUpdatePropertySetRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePropertySetRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePropertySetRowCompleted(Me, New UpdatePropertySetRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes a property-set row described by the xmlpset text. The request is built exactly
        ''' as for the add and update calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletePropertySetRow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function DeletePropertySetRow(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String) As System.Xml.XmlNode
            ' A fault returned for a row that does not exist would come out of Invoke as a
            ' SoapException, not as a Nothing result.
            Dim results() As Object = Me.Invoke("DeletePropertySetRow", New Object() {AuthenticationTicket, Path, xmlpset})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DeletePropertySetRowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String)
            Me.DeletePropertySetRowAsync(AuthenticationTicket, Path, xmlpset, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the delete without blocking. The caller learns the outcome only through
        ''' DeletePropertySetRowCompleted.
        ''' </summary>
        Public Overloads Sub DeletePropertySetRowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlpset As String, ByVal userState As Object)
            If (Me.DeletePropertySetRowOperationCompleted Is Nothing) Then
                Me.DeletePropertySetRowOperationCompleted = AddressOf Me.OnDeletePropertySetRowOperationCompleted
            End If
            Me.InvokeAsync("DeletePropertySetRow", New Object() {AuthenticationTicket, Path, xmlpset}, Me.DeletePropertySetRowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework's completion arguments into
        ''' DeletePropertySetRowCompletedEventArgs for the handler.
        ''' </summary>
        Private Overloads Sub OnDeletePropertySetRowOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePropertySetRowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePropertySetRowCompleted(Me, New DeletePropertySetRowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The ForUser calls take a userName where the document calls take a Path. It occupies the
        ''' same second slot, so the wire format differs only in the element name and the operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddPropertySetRowForUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function AddPropertySetRowForUser(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String) As System.Xml.XmlNode
            ' userName is sent as plain text in the second position, between the ticket and the
            ' escaped xmlpset string.
            Dim results() As Object = Me.Invoke("AddPropertySetRowForUser", New Object() {AuthenticationTicket, userName, xmlpset})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AddPropertySetRowForUserAsync(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String)
            Me.AddPropertySetRowForUserAsync(AuthenticationTicket, userName, xmlpset, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with every full Async overload here, the callback field is filled once and reused for
        ''' later calls.
        ''' </summary>
        Public Overloads Sub AddPropertySetRowForUserAsync(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String, ByVal userState As Object)
            If (Me.AddPropertySetRowForUserOperationCompleted Is Nothing) Then
                Me.AddPropertySetRowForUserOperationCompleted = AddressOf Me.OnAddPropertySetRowForUserOperationCompleted
            End If
            Me.InvokeAsync("AddPropertySetRowForUser", New Object() {AuthenticationTicket, userName, xmlpset}, Me.AddPropertySetRowForUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddPropertySetRowForUserCompleted only if a handler exists at the moment the
        ''' request finishes.
        ''' </summary>
        Private Overloads Sub OnAddPropertySetRowForUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddPropertySetRowForUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPropertySetRowForUserCompleted(Me, New AddPropertySetRowForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates a user-scoped property-set row. The parameters are in the same order as the add
        ''' and delete ForUser calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePropertySetRowForUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function UpdatePropertySetRowForUser(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String) As System.Xml.XmlNode
            ' The response node sits in the first slot of the result array, the same as for every
            ' other operation in this class.
            Dim results() As Object = Me.Invoke("UpdatePropertySetRowForUser", New Object() {AuthenticationTicket, userName, xmlpset})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UpdatePropertySetRowForUserAsync(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String)
            Me.UpdatePropertySetRowForUserAsync(AuthenticationTicket, userName, xmlpset, Nothing)
        End Sub
        
        ''' <summary>
        ''' The short overload forwards here with Nothing, so simultaneous updates started without a
        ''' state object collide.
        ''' </summary>
        Public Overloads Sub UpdatePropertySetRowForUserAsync(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String, ByVal userState As Object)
            If (Me.UpdatePropertySetRowForUserOperationCompleted Is Nothing) Then
                Me.UpdatePropertySetRowForUserOperationCompleted = AddressOf Me.OnUpdatePropertySetRowForUserOperationCompleted
            End If
            Me.InvokeAsync("UpdatePropertySetRowForUser", New Object() {AuthenticationTicket, userName, xmlpset}, Me.UpdatePropertySetRowForUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the update's outcome to UpdatePropertySetRowForUserCompleted without changing it.
        ''' </summary>
        Private Overloads Sub OnUpdatePropertySetRowForUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePropertySetRowForUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePropertySetRowForUserCompleted(Me, New UpdatePropertySetRowForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes a user-scoped property-set row identified by the xmlpset text sent with the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletePropertySetRowForUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function DeletePropertySetRowForUser(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String) As System.Xml.XmlNode
            ' The argument order, ticket then userName then xmlpset, has to follow the parameter
            ' order of this function.
            Dim results() As Object = Me.Invoke("DeletePropertySetRowForUser", New Object() {AuthenticationTicket, userName, xmlpset})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DeletePropertySetRowForUserAsync(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String)
            Me.DeletePropertySetRowForUserAsync(AuthenticationTicket, userName, xmlpset, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the delete asynchronously. The caller's state object returns in
        ''' DeletePropertySetRowForUserCompleted.
        ''' </summary>
        Public Overloads Sub DeletePropertySetRowForUserAsync(ByVal AuthenticationTicket As String, ByVal userName As String, ByVal xmlpset As String, ByVal userState As Object)
            If (Me.DeletePropertySetRowForUserOperationCompleted Is Nothing) Then
                Me.DeletePropertySetRowForUserOperationCompleted = AddressOf Me.OnDeletePropertySetRowForUserOperationCompleted
            End If
            Me.InvokeAsync("DeletePropertySetRowForUser", New Object() {AuthenticationTicket, userName, xmlpset}, Me.DeletePropertySetRowForUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to its callback.
        ''' </summary>
        Private Overloads Sub OnDeletePropertySetRowForUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePropertySetRowForUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePropertySetRowForUserCompleted(Me, New DeletePropertySetRowForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up the owner of the item at Path and returns the service's XML reply without
        ''' interpreting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOwner", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetOwner(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Only the ticket and the path are sent. No owner details go in the request.
            Dim results() As Object = Me.Invoke("GetOwner", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetOwnerAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetOwnerAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the GetOwner callback once, then starts the request with the caller's state.
        ''' </summary>
        Public Overloads Sub GetOwnerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetOwnerOperationCompleted Is Nothing) Then
                Me.GetOwnerOperationCompleted = AddressOf Me.OnGetOwnerOperationCompleted
            End If
            Me.InvokeAsync("GetOwner", New Object() {AuthenticationTicket, Path}, Me.GetOwnerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetOwnerCompleted only when a handler has subscribed.
        ''' </summary>
        Private Overloads Sub OnGetOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOwnerCompleted(Me, New GetOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ApplytoTree is serialized as an XML boolean, so the service receives the text true or
        ''' false in that element. What the flag changes on the server is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetOwner", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function SetOwner(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewOwnerUserName As String, ByVal ApplytoTree As Boolean) As System.Xml.XmlNode
            ' The four values go out in parameter order. Swapping NewOwnerUserName and Path here
            ' would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("SetOwner", New Object() {AuthenticationTicket, Path, NewOwnerUserName, ApplytoTree})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub SetOwnerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewOwnerUserName As String, ByVal ApplytoTree As Boolean)
            Me.SetOwnerAsync(AuthenticationTicket, Path, NewOwnerUserName, ApplytoTree, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean goes into the object array boxed and is written back out as true or false
        ''' when the request is serialized.
        ''' </summary>
        Public Overloads Sub SetOwnerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewOwnerUserName As String, ByVal ApplytoTree As Boolean, ByVal userState As Object)
            If (Me.SetOwnerOperationCompleted Is Nothing) Then
                Me.SetOwnerOperationCompleted = AddressOf Me.OnSetOwnerOperationCompleted
            End If
            Me.InvokeAsync("SetOwner", New Object() {AuthenticationTicket, Path, NewOwnerUserName, ApplytoTree}, Me.SetOwnerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the ownership change's result, error or cancellation on to SetOwnerCompleted.
        ''' </summary>
        Private Overloads Sub OnSetOwnerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetOwnerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetOwnerCompleted(Me, New SetOwnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the rules of the folder at Path as untyped XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolderRules", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function GetFolderRules(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The ticket and the path are the only request elements for this read.
            Dim results() As Object = Me.Invoke("GetFolderRules", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetFolderRulesAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetFolderRulesAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares one completion delegate across every GetFolderRules request made through this
        ''' proxy.
        ''' </summary>
        Public Overloads Sub GetFolderRulesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetFolderRulesOperationCompleted Is Nothing) Then
                Me.GetFolderRulesOperationCompleted = AddressOf Me.OnGetFolderRulesOperationCompleted
            End If
            Me.InvokeAsync("GetFolderRules", New Object() {AuthenticationTicket, Path}, Me.GetFolderRulesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When no handler is attached, the rules the service returned are dropped.
        ''' </summary>
        Private Overloads Sub OnGetFolderRulesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFolderRulesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFolderRulesCompleted(Me, New GetFolderRulesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the xmlpset calls, xmlRules is an XmlNode, so it is written into the request as
        ''' literal XML markup and not as escaped text. The service therefore receives real elements
        ''' inside the xmlRules element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFolderRules", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function SetFolderRules(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlRules As System.Xml.XmlNode, ByVal ApplyToTree As Boolean) As System.Xml.XmlNode
            ' The node's XML is copied into the outgoing envelope during serialization, and
            ' ApplyToTree follows it as an XML boolean.
            Dim results() As Object = Me.Invoke("SetFolderRules", New Object() {AuthenticationTicket, Path, xmlRules, ApplyToTree})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub SetFolderRulesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlRules As System.Xml.XmlNode, ByVal ApplyToTree As Boolean)
            Me.SetFolderRulesAsync(AuthenticationTicket, Path, xmlRules, ApplyToTree, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller should not change the xmlRules node until the asynchronous request has been
        ''' serialized, because the array holds a reference to the node and not a snapshot of it.
        ''' </summary>
        Public Overloads Sub SetFolderRulesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal xmlRules As System.Xml.XmlNode, ByVal ApplyToTree As Boolean, ByVal userState As Object)
            If (Me.SetFolderRulesOperationCompleted Is Nothing) Then
                Me.SetFolderRulesOperationCompleted = AddressOf Me.OnSetFolderRulesOperationCompleted
            End If
            Me.InvokeAsync("SetFolderRules", New Object() {AuthenticationTicket, Path, xmlRules, ApplyToTree}, Me.SetFolderRulesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetFolderRulesCompleted with whatever the framework reported for the call.
        ''' </summary>
        Private Overloads Sub OnSetFolderRulesOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetFolderRulesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetFolderRulesCompleted(Me, New SetFolderRulesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a new folder name and a new description for the folder at Path, in that order
        ''' after the ticket and the path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateFolderProperties", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function UpdateFolderProperties(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewFolderName As String, ByVal NewDescription As String) As System.Xml.XmlNode
            ' The two new values go out as plain string elements, and the reply is returned as the
            ' first result.
            Dim results() As Object = Me.Invoke("UpdateFolderProperties", New Object() {AuthenticationTicket, Path, NewFolderName, NewDescription})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UpdateFolderPropertiesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewFolderName As String, ByVal NewDescription As String)
            Me.UpdateFolderPropertiesAsync(AuthenticationTicket, Path, NewFolderName, NewDescription, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the folder update without blocking. The callback field is created on the first
        ''' such call and reused afterward.
        ''' </summary>
        Public Overloads Sub UpdateFolderPropertiesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewFolderName As String, ByVal NewDescription As String, ByVal userState As Object)
            If (Me.UpdateFolderPropertiesOperationCompleted Is Nothing) Then
                Me.UpdateFolderPropertiesOperationCompleted = AddressOf Me.OnUpdateFolderPropertiesOperationCompleted
            End If
            ' The argument order matches the synchronous UpdateFolderProperties, so the service
            ' receives the same request either way.
            Me.InvokeAsync("UpdateFolderProperties", New Object() {AuthenticationTicket, Path, NewFolderName, NewDescription}, Me.UpdateFolderPropertiesOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
