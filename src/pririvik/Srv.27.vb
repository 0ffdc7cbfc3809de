' Client-side proxy for a SOAP web service. It exposes document and folder operations (property
' updates, document type, workflow submission, cutoff dates, completion status, importance and
' schedule queries) as plain methods that post wrapped, literal SOAP messages through the base
' SoapHttpClientProtocol. Each operation follows the same three-part pattern. A blocking method
' calls Invoke and casts the first result to an XmlNode. A pair of Async overloads lazily caches a
' completion delegate and starts InvokeAsync. A private On…OperationCompleted handler rewraps the
' base InvokeCompletedEventArgs into an operation-specific event argument and raises the matching
' Completed event.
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
        ''' Completion callback that InvokeAsync calls for the folder-properties operation. It turns
        ''' the framework's generic arguments into the typed event that callers subscribe to.
        ''' </summary>
        Private Sub OnUpdateFolderPropertiesOperationCompleted(ByVal arg As Object)
            ' VB keeps an event's subscriber list in a hidden field named after the event plus
            ' "Event". Testing it for Nothing skips building event arguments when no handler is
            ' attached, so the completion is silently dropped.
            If (Not (Me.UpdateFolderPropertiesCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs as the callback state. The
                ' cast would throw only if this handler were wired to some other source.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed or
                ' cancelled call still raises the event, and the subscriber must check Error and
                ' Cancelled before reading the result.
                RaiseEvent UpdateFolderPropertiesCompleted(Me, New UpdateFolderPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header, the request and response element namespaces,
        ''' literal encoding and wrapped parameters. Changing any of them breaks the match with the
        ''' service contract even though the method still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDocumentProperties", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocumentProperties(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String) As System.Xml.XmlNode
            ' Invoke finds this method's serialization metadata by the name string, which must
            ' equal the .NET method name. It maps the array to the parameters by position, so the
            ' five values must keep the signature's order and count.
            Dim results() As Object = Me.Invoke("UpdateDocumentProperties", New Object() {AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions})
            ' For a wrapped response the first element of results is the operation's return value.
            ' Fault responses surface as exceptions from Invoke before this line, and a missing
            ' return element yields Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the call with no user state. Such a call cannot be
        ''' singled out later by state, for example through CancelAsync.
        ''' </summary>
        Public Overloads Sub UpdateDocumentPropertiesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String)
            Me.UpdateDocumentPropertiesAsync(AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking. The result arrives later through
        ''' UpdateDocumentPropertiesCompleted rather than as a return value.
        ''' </summary>
        Public Overloads Sub UpdateDocumentPropertiesAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal userState As Object)
            ' The completion delegate is created on first use and then reused for every later
            ' async call of this operation, so repeated calls do not allocate a new delegate each
            ' time.
            If (Me.UpdateDocumentPropertiesOperationCompleted Is Nothing) Then
                Me.UpdateDocumentPropertiesOperationCompleted = AddressOf Me.OnUpdateDocumentPropertiesOperationCompleted
            End If
            ' The userState travels with the request and comes back in the Completed event's
            ' UserState. It is the same object CancelAsync takes to identify an in-flight call, so
            ' concurrent calls should use distinct states.
            Me.InvokeAsync("UpdateDocumentProperties", New Object() {AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions}, Me.UpdateDocumentPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDocumentPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocumentPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocumentPropertiesCompleted(Me, New UpdateDocumentPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate service operation, not a .NET overload. It has its own SOAPAction and takes
        ''' three more fields than UpdateDocumentProperties: source, language and author.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDocumentProperties1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocumentProperties1(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal NewDocumentSource As String, ByVal NewDocumentLanguage As String, ByVal NewDocumentAuthor As String) As System.Xml.XmlNode
            ' Eight values in signature order. Inserting a field anywhere but at its matching
            ' position would send values under the wrong element names.
            Dim results() As Object = Me.Invoke("UpdateDocumentProperties1", New Object() {AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, NewDocumentSource, NewDocumentLanguage, NewDocumentAuthor})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateDocumentProperties1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal NewDocumentSource As String, ByVal NewDocumentLanguage As String, ByVal NewDocumentAuthor As String)
            Me.UpdateDocumentProperties1Async(AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, NewDocumentSource, NewDocumentLanguage, NewDocumentAuthor, Nothing)
        End Sub
        
        Public Overloads Sub UpdateDocumentProperties1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal NewDocumentSource As String, ByVal NewDocumentLanguage As String, ByVal NewDocumentAuthor As String, ByVal userState As Object)
            If (Me.UpdateDocumentProperties1OperationCompleted Is Nothing) Then
                Me.UpdateDocumentProperties1OperationCompleted = AddressOf Me.OnUpdateDocumentProperties1OperationCompleted
            End If
            ' The delegate passed here is the cached field, so every call of this operation
            ' completes through OnUpdateDocumentProperties1OperationCompleted.
            Me.InvokeAsync("UpdateDocumentProperties1", New Object() {AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, NewDocumentSource, NewDocumentLanguage, NewDocumentAuthor}, Me.UpdateDocumentProperties1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the generic completion data in UpdateDocumentProperties1CompletedEventArgs so
        ''' subscribers get the typed result for this operation.
        ''' </summary>
        Private Sub OnUpdateDocumentProperties1OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocumentProperties1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocumentProperties1Completed(Me, New UpdateDocumentProperties1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third variant of the property update. It has its own SOAPAction and adds an importance
        ''' value on top of the eight fields of UpdateDocumentProperties1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDocumentProperties2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocumentProperties2(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal NewDocumentSource As String, ByVal NewDocumentLanguage As String, ByVal NewDocumentAuthor As String, ByVal importance As Short) As System.Xml.XmlNode
            ' Nine values go out. Importance is a Short, so it is serialized as a 16-bit integer.
            ' Any value from -32768 to 32767 is sent as is, and no range is checked here.
            Dim results() As Object = Me.Invoke("UpdateDocumentProperties2", New Object() {AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, NewDocumentSource, NewDocumentLanguage, NewDocumentAuthor, importance})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, keeping the nine service fields in the same order.
        ''' </summary>
        Public Overloads Sub UpdateDocumentProperties2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal NewDocumentSource As String, ByVal NewDocumentLanguage As String, ByVal NewDocumentAuthor As String, ByVal importance As Short)
            Me.UpdateDocumentProperties2Async(AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, NewDocumentSource, NewDocumentLanguage, NewDocumentAuthor, importance, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form of the nine-field update. The response is delivered through
        ''' UpdateDocumentProperties2Completed.
        ''' </summary>
        Public Overloads Sub UpdateDocumentProperties2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal NewDocumentName As String, ByVal NewDescription As String, ByVal NewUpdateInstructions As String, ByVal NewDocumentSource As String, ByVal NewDocumentLanguage As String, ByVal NewDocumentAuthor As String, ByVal importance As Short, ByVal userState As Object)
            If (Me.UpdateDocumentProperties2OperationCompleted Is Nothing) Then
                Me.UpdateDocumentProperties2OperationCompleted = AddressOf Me.OnUpdateDocumentProperties2OperationCompleted
            End If
            Me.InvokeAsync("UpdateDocumentProperties2", New Object() {AuthenticationTicket, Path, NewDocumentName, NewDescription, NewUpdateInstructions, NewDocumentSource, NewDocumentLanguage, NewDocumentAuthor, importance}, Me.UpdateDocumentProperties2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateDocumentProperties2Completed only when at least one handler is attached,
        ''' forwarding error, cancellation and user state untouched.
        ''' </summary>
        Private Sub OnUpdateDocumentProperties2OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocumentProperties2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocumentProperties2Completed(Me, New UpdateDocumentProperties2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Changes a document's type by numeric identifier. The operation name in the SOAPAction
        ''' and the string passed to Invoke are kept identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDocumentType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocumentType(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal DocumentTypeID As Integer) As System.Xml.XmlNode
            ' DocumentTypeID is an Integer and is sent as a 32-bit number. Zero or negative values
            ' are passed through without any check here.
            Dim results() As Object = Me.Invoke("UpdateDocumentType", New Object() {AuthenticationTicket, Path, DocumentTypeID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub UpdateDocumentTypeAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal DocumentTypeID As Integer)
            Me.UpdateDocumentTypeAsync(AuthenticationTicket, Path, DocumentTypeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts UpdateDocumentType asynchronously. Like every async method in this class it
        ''' returns immediately and reports only through its Completed event.
        ''' </summary>
        Public Overloads Sub UpdateDocumentTypeAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal DocumentTypeID As Integer, ByVal userState As Object)
            If (Me.UpdateDocumentTypeOperationCompleted Is Nothing) Then
                Me.UpdateDocumentTypeOperationCompleted = AddressOf Me.OnUpdateDocumentTypeOperationCompleted
            End If
            ' The arguments are boxed into a new array per call, so later changes to the caller's
            ' variables do not affect a request already started.
            Me.InvokeAsync("UpdateDocumentType", New Object() {AuthenticationTicket, Path, DocumentTypeID}, Me.UpdateDocumentTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the framework callback to the UpdateDocumentTypeCompleted event.
        ''' </summary>
        Private Sub OnUpdateDocumentTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocumentTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocumentTypeCompleted(Me, New UpdateDocumentTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Submits the document at Path to a flow identified by the FlowDefID string. This form
        ''' sends only the flow identifier.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SubmitDocumentToFlow", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitDocumentToFlow(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FlowDefID As String) As System.Xml.XmlNode
            ' Three values in order: ticket, path and flow id.
            Dim results() As Object = Me.Invoke("SubmitDocumentToFlow", New Object() {AuthenticationTicket, Path, FlowDefID})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SubmitDocumentToFlowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FlowDefID As String)
            Me.SubmitDocumentToFlowAsync(AuthenticationTicket, Path, FlowDefID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of SubmitDocumentToFlow. The reply, or any fault, arrives through
        ''' SubmitDocumentToFlowCompleted.
        ''' </summary>
        Public Overloads Sub SubmitDocumentToFlowAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FlowDefID As String, ByVal userState As Object)
            If (Me.SubmitDocumentToFlowOperationCompleted Is Nothing) Then
                Me.SubmitDocumentToFlowOperationCompleted = AddressOf Me.OnSubmitDocumentToFlowOperationCompleted
            End If
            ' Fault details are not thrown to the caller here. Any failure is delivered in the
            ' Error property of the completed event's arguments.
            Me.InvokeAsync("SubmitDocumentToFlow", New Object() {AuthenticationTicket, Path, FlowDefID}, Me.SubmitDocumentToFlowOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the typed completion event for SubmitDocumentToFlow, passing the raw results
        ''' array for the event arguments to unpack.
        ''' </summary>
        Private Sub OnSubmitDocumentToFlowOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitDocumentToFlowCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitDocumentToFlowCompleted(Me, New SubmitDocumentToFlowCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Distinct operation that extends SubmitDocumentToFlow with player and group identifiers
        ''' per step. Both are passed as single strings, and their format is left to the caller and
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SubmitDocumentToFlow1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitDocumentToFlow1(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FlowDefID As String, ByVal StepPlayerIDs As String, ByVal StepGroupIDs As String) As System.Xml.XmlNode
            ' Five values, ordered to match the signature. StepPlayerIDs must come before
            ' StepGroupIDs or the two lists would be swapped on the wire.
            Dim results() As Object = Me.Invoke("SubmitDocumentToFlow1", New Object() {AuthenticationTicket, Path, FlowDefID, StepPlayerIDs, StepGroupIDs})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SubmitDocumentToFlow1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FlowDefID As String, ByVal StepPlayerIDs As String, ByVal StepGroupIDs As String)
            Me.SubmitDocumentToFlow1Async(AuthenticationTicket, Path, FlowDefID, StepPlayerIDs, StepGroupIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the extended flow submission. It has its own cached delegate, separate
        ''' from the one for SubmitDocumentToFlow.
        ''' </summary>
        Public Overloads Sub SubmitDocumentToFlow1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FlowDefID As String, ByVal StepPlayerIDs As String, ByVal StepGroupIDs As String, ByVal userState As Object)
            If (Me.SubmitDocumentToFlow1OperationCompleted Is Nothing) Then
                Me.SubmitDocumentToFlow1OperationCompleted = AddressOf Me.OnSubmitDocumentToFlow1OperationCompleted
            End If
            ' The operation name string selects SubmitDocumentToFlow1's metadata. Passing
            ' "SubmitDocumentToFlow" instead would serialize against the three-parameter signature
            ' and fail on the five-value array.
            Me.InvokeAsync("SubmitDocumentToFlow1", New Object() {AuthenticationTicket, Path, FlowDefID, StepPlayerIDs, StepGroupIDs}, Me.SubmitDocumentToFlow1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SubmitDocumentToFlow1Completed with the forwarded completion data.
        ''' </summary>
        Private Sub OnSubmitDocumentToFlow1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitDocumentToFlow1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitDocumentToFlow1Completed(Me, New SubmitDocumentToFlow1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a cutoff date on a single document. The parameter names here are lower-case, and
        ''' with wrapped literal style those names become the element names sent to the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDocumentCutoffDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDocumentCutoffDate(ByVal authenticationTicket As String, ByVal path As String, ByVal cutoffDate As Date) As System.Xml.XmlNode
            ' cutoffDate is a Date value type, so it can never be Nothing. An unassigned variable
            ' still sends its default value rather than leaving the element out.
            Dim results() As Object = Me.Invoke("SetDocumentCutoffDate", New Object() {authenticationTicket, path, cutoffDate})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SetDocumentCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal cutoffDate As Date)
            Me.SetDocumentCutoffDateAsync(authenticationTicket, path, cutoffDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of SetDocumentCutoffDate.
        ''' </summary>
        Public Overloads Sub SetDocumentCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal cutoffDate As Date, ByVal userState As Object)
            If (Me.SetDocumentCutoffDateOperationCompleted Is Nothing) Then
                Me.SetDocumentCutoffDateOperationCompleted = AddressOf Me.OnSetDocumentCutoffDateOperationCompleted
            End If
            ' The Date is serialized as an XML dateTime when the request is written, not when this
            ' line runs.
            Me.InvokeAsync("SetDocumentCutoffDate", New Object() {authenticationTicket, path, cutoffDate}, Me.SetDocumentCutoffDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetDocumentCutoffDateCompleted when any handler is attached.
        ''' </summary>
        Private Sub OnSetDocumentCutoffDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDocumentCutoffDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDocumentCutoffDateCompleted(Me, New SetDocumentCutoffDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Clears a document's cutoff date. Only the ticket and path are needed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveDocumentCutoffDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveDocumentCutoffDate(ByVal authenticationTicket As String, ByVal path As String) As System.Xml.XmlNode
            ' Two values, ticket then path. The response node is returned exactly as the service
            ' sends it.
            Dim results() As Object = Me.Invoke("RemoveDocumentCutoffDate", New Object() {authenticationTicket, path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub RemoveDocumentCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String)
            Me.RemoveDocumentCutoffDateAsync(authenticationTicket, path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of RemoveDocumentCutoffDate, with its own lazily created completion delegate.
        ''' </summary>
        Public Overloads Sub RemoveDocumentCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal userState As Object)
            If (Me.RemoveDocumentCutoffDateOperationCompleted Is Nothing) Then
                Me.RemoveDocumentCutoffDateOperationCompleted = AddressOf Me.OnRemoveDocumentCutoffDateOperationCompleted
            End If
            ' Starts the request and returns. Completion is reported on
            ' RemoveDocumentCutoffDateCompleted.
            Me.InvokeAsync("RemoveDocumentCutoffDate", New Object() {authenticationTicket, path}, Me.RemoveDocumentCutoffDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion into RemoveDocumentCutoffDateCompletedEventArgs and
        ''' raises the event.
        ''' </summary>
        Private Sub OnRemoveDocumentCutoffDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveDocumentCutoffDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveDocumentCutoffDateCompleted(Me, New RemoveDocumentCutoffDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a cutoff date on a folder. The two Boolean flags are sent as separate fields, so
        ''' the subfolder and document choices are independent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFolderCutoffDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetFolderCutoffDate(ByVal authenticationTicket As String, ByVal path As String, ByVal cutoffDate As Date, ByVal includeSubFolders As Boolean, ByVal includeDocuments As Boolean) As System.Xml.XmlNode
            ' Five values in order. For example, includeSubFolders True with includeDocuments
            ' False sends true then false in that order, so swapping the two array slots would
            ' reverse the meaning.
            Dim results() As Object = Me.Invoke("SetFolderCutoffDate", New Object() {authenticationTicket, path, cutoffDate, includeSubFolders, includeDocuments})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SetFolderCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal cutoffDate As Date, ByVal includeSubFolders As Boolean, ByVal includeDocuments As Boolean)
            Me.SetFolderCutoffDateAsync(authenticationTicket, path, cutoffDate, includeSubFolders, includeDocuments, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of SetFolderCutoffDate, reporting through SetFolderCutoffDateCompleted.
        ''' </summary>
        Public Overloads Sub SetFolderCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal cutoffDate As Date, ByVal includeSubFolders As Boolean, ByVal includeDocuments As Boolean, ByVal userState As Object)
            If (Me.SetFolderCutoffDateOperationCompleted Is Nothing) Then
                Me.SetFolderCutoffDateOperationCompleted = AddressOf Me.OnSetFolderCutoffDateOperationCompleted
            End If
            ' The flags are boxed into the argument array at call time, so changing the caller's
            ' variables afterwards has no effect on this request.
            Me.InvokeAsync("SetFolderCutoffDate", New Object() {authenticationTicket, path, cutoffDate, includeSubFolders, includeDocuments}, Me.SetFolderCutoffDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetFolderCutoffDateCompleted with the forwarded results, error, cancellation flag
        ''' and state.
        ''' </summary>
        Private Sub OnSetFolderCutoffDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetFolderCutoffDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetFolderCutoffDateCompleted(Me, New SetFolderCutoffDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Clears a folder's cutoff date. It takes the same two scope flags as SetFolderCutoffDate
        ''' but no date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveFolderCutoffDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveFolderCutoffDate(ByVal authenticationTicket As String, ByVal path As String, ByVal includeSubFolders As Boolean, ByVal includeDocuments As Boolean) As System.Xml.XmlNode
            ' Four values: ticket, path, includeSubFolders, includeDocuments.
            Dim results() As Object = Me.Invoke("RemoveFolderCutoffDate", New Object() {authenticationTicket, path, includeSubFolders, includeDocuments})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub RemoveFolderCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal includeSubFolders As Boolean, ByVal includeDocuments As Boolean)
            Me.RemoveFolderCutoffDateAsync(authenticationTicket, path, includeSubFolders, includeDocuments, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of RemoveFolderCutoffDate.
        ''' </summary>
        Public Overloads Sub RemoveFolderCutoffDateAsync(ByVal authenticationTicket As String, ByVal path As String, ByVal includeSubFolders As Boolean, ByVal includeDocuments As Boolean, ByVal userState As Object)
            If (Me.RemoveFolderCutoffDateOperationCompleted Is Nothing) Then
                Me.RemoveFolderCutoffDateOperationCompleted = AddressOf Me.OnRemoveFolderCutoffDateOperationCompleted
            End If
            ' Uses the cached RemoveFolderCutoffDateOperationCompleted delegate set just above.
            Me.InvokeAsync("RemoveFolderCutoffDate", New Object() {authenticationTicket, path, includeSubFolders, includeDocuments}, Me.RemoveFolderCutoffDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises RemoveFolderCutoffDateCompleted only when it has subscribers.
        ''' </summary>
        Private Sub OnRemoveFolderCutoffDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveFolderCutoffDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveFolderCutoffDateCompleted(Me, New RemoveFolderCutoffDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a document's percent-complete figure together with a completion date in one call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDocumentCompletionStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDocumentCompletionStatus(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PercentComplete As Integer, ByVal CompletionDate As Date) As System.Xml.XmlNode
            ' PercentComplete is an Integer, and no 0 to 100 range is enforced here, so a value
            ' such as 150 is sent unchanged. CompletionDate cannot be Nothing because Date is a
            ' value type.
            Dim results() As Object = Me.Invoke("SetDocumentCompletionStatus", New Object() {AuthenticationTicket, Path, PercentComplete, CompletionDate})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SetDocumentCompletionStatusAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PercentComplete As Integer, ByVal CompletionDate As Date)
            Me.SetDocumentCompletionStatusAsync(AuthenticationTicket, Path, PercentComplete, CompletionDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of SetDocumentCompletionStatus.
        ''' </summary>
        Public Overloads Sub SetDocumentCompletionStatusAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal PercentComplete As Integer, ByVal CompletionDate As Date, ByVal userState As Object)
            If (Me.SetDocumentCompletionStatusOperationCompleted Is Nothing) Then
                Me.SetDocumentCompletionStatusOperationCompleted = AddressOf Me.OnSetDocumentCompletionStatusOperationCompleted
            End If
            ' Four values, ordered as in the signature, with the callback and user state passed
            ' beside the array rather than inside it.
            Me.InvokeAsync("SetDocumentCompletionStatus", New Object() {AuthenticationTicket, Path, PercentComplete, CompletionDate}, Me.SetDocumentCompletionStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetDocumentCompletionStatusCompleted with the forwarded completion data.
        ''' </summary>
        Private Sub OnSetDocumentCompletionStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDocumentCompletionStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDocumentCompletionStatusCompleted(Me, New SetDocumentCompletionStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets only a document's importance. UpdateDocumentProperties2 sends the same Short
        ''' alongside the other property fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDocumentImportance", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDocumentImportance(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal Importance As Short) As System.Xml.XmlNode
            ' Importance is boxed as a Short. Widening it to Integer in the array without changing
            ' the signature would not match the serializer's expected parameter type.
            Dim results() As Object = Me.Invoke("SetDocumentImportance", New Object() {AuthenticationTicket, Path, Importance})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SetDocumentImportanceAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal Importance As Short)
            Me.SetDocumentImportanceAsync(AuthenticationTicket, Path, Importance, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of SetDocumentImportance.
        ''' </summary>
        Public Overloads Sub SetDocumentImportanceAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal Importance As Short, ByVal userState As Object)
            If (Me.SetDocumentImportanceOperationCompleted Is Nothing) Then
                Me.SetDocumentImportanceOperationCompleted = AddressOf Me.OnSetDocumentImportanceOperationCompleted
            End If
            ' Returns at once. The eventual response node is reached through the Completed event's
            ' arguments.
            Me.InvokeAsync("SetDocumentImportance", New Object() {AuthenticationTicket, Path, Importance}, Me.SetDocumentImportanceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetDocumentImportanceCompleted if anyone is listening.
        ''' </summary>
        Private Sub OnSetDocumentImportanceOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetDocumentImportanceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetDocumentImportanceCompleted(Me, New SetDocumentImportanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query operation that returns the schedule for a folder path as an XmlNode. The caller
        ''' must interpret the node's contents.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolderRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolderRandDSchedule(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Two values, ticket then path. The result is read from the first slot of the returned
            ' array, as in every other operation here.
            Dim results() As Object = Me.Invoke("GetFolderRandDSchedule", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetFolderRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetFolderRandDScheduleAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetFolderRandDSchedule, delivering the schedule through
        ''' GetFolderRandDScheduleCompleted.
        ''' </summary>
        Public Overloads Sub GetFolderRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetFolderRandDScheduleOperationCompleted Is Nothing) Then
                Me.GetFolderRandDScheduleOperationCompleted = AddressOf Me.OnGetFolderRandDScheduleOperationCompleted
            End If
            ' Uses the cached GetFolderRandDScheduleOperationCompleted delegate, which is created
            ' on the first call only.
            Me.InvokeAsync("GetFolderRandDSchedule", New Object() {AuthenticationTicket, Path}, Me.GetFolderRandDScheduleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFolderRandDScheduleCompleted. Subscribers should check Error and Cancelled
        ''' before reading the schedule node.
        ''' </summary>
        Private Sub OnGetFolderRandDScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFolderRandDScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFolderRandDScheduleCompleted(Me, New GetFolderRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document counterpart of GetFolderRandDSchedule. It takes the same ticket and path and
        ''' returns an XmlNode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentRandDSchedule(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' The name string must stay "GetDocumentRandDSchedule" to select this method's
            ' metadata rather than the folder variant's.
            Dim results() As Object = Me.Invoke("GetDocumentRandDSchedule", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that takes a userState, passing Nothing, so this call cannot be
        ''' singled out by state later.
        ''' </summary>
        Public Overloads Sub GetDocumentRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetDocumentRandDScheduleAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
    End Class
    
End Namespace
