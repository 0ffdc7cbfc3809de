' Acts as a SOAP client for a remote service that manages schedules, document types, tag
' definitions and property sets, and every operation returns its reply as an XmlNode. Each
' operation follows the same three-step shape. A blocking function passes its arguments
' positionally to Invoke and casts the first result. A pair of Async overloads start the same call
' through InvokeAsync, and the shorter overload forwards a Nothing user state. A private callback
' turns the library's InvokeCompletedEventArgs into an operation-specific event. Callback
' delegates are cached in per-operation fields on first use, so later async calls reuse the same
' delegate instance.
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
        ''' Completion callback for the async GetPreviousSearchPage call. It has an Object parameter
        ''' because InvokeAsync takes a SendOrPostCallback, and the library hands back an
        ''' InvokeCompletedEventArgs once the reply, fault or cancellation is known.
        ''' </summary>
        Private Sub OnGetPreviousSearchPageOperationCompleted(ByVal arg As Object)
            ' The implicit Event backing field is Nothing while no handler is attached. In that
            ' case the reply is dropped without building any event arguments, so an async call
            ' made before subscribing loses its result.
            If (Not (Me.GetPreviousSearchPageCompletedEvent) Is Nothing) Then
                ' InvokeAsync always delivers InvokeCompletedEventArgs to this callback, so the
                ' cast holds on that path. Calling the method directly with any other object would
                ' throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied through as they are. A failed
                ' call therefore shows up in Error on the event rather than as an exception thrown
                ' from the Async method.
                RaiseEvent GetPreviousSearchPageCompleted(Me, New GetPreviousSearchPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRandDScheduleInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRandDScheduleInfo(ByVal AuthenticationTicket As String, ByVal RDDefId As Integer) As System.Xml.XmlNode
            ' Invoke blocks the calling thread until the response arrives, and it throws
            ' SoapException if the service returns a fault. The string must match this method's
            ' name, because the library finds the SOAP metadata by that name. The array order must
            ' match the parameter order. For example, RDDefId 42 is sent as the element text "42"
            ' after the ticket.
            Dim results() As Object = Me.Invoke("GetRandDScheduleInfo", New Object() {AuthenticationTicket, RDDefId})
            ' In this wrapped, literal style, the return value comes back as results(0) and there
            ' are no out parameters. If the response element is empty, CType yields Nothing rather
            ' than throwing, so callers must test for Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRandDScheduleInfoAsync(ByVal AuthenticationTicket As String, ByVal RDDefId As Integer)
            ' Passing Nothing as the user state means the completed event cannot tell this call
            ' apart from another pending GetRandDScheduleInfo call. Use the three-argument
            ' overload when several calls may be in flight at once.
            Me.GetRandDScheduleInfoAsync(AuthenticationTicket, RDDefId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRandDScheduleInfoAsync(ByVal AuthenticationTicket As String, ByVal RDDefId As Integer, ByVal userState As Object)
            ' The delegate is built only on the first async call and then reused. Clearing this
            ' field makes the next call rebuild it, and nothing else depends on it staying set.
            If (Me.GetRandDScheduleInfoOperationCompleted Is Nothing) Then
                Me.GetRandDScheduleInfoOperationCompleted = AddressOf Me.OnGetRandDScheduleInfoOperationCompleted
            End If
            ' InvokeAsync returns as soon as the request starts. The cached callback runs later
            ' through the synchronization context captured at this point, so in a UI application
            ' the completed event is raised on the thread that started the call.
            Me.InvokeAsync("GetRandDScheduleInfo", New Object() {AuthenticationTicket, RDDefId}, Me.GetRandDScheduleInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Routes finished GetRandDScheduleInfo calls to their own event. Each operation has a
        ''' separate callback and event, so replies from different operations never reach each
        ''' other's handlers.
        ''' </summary>
        Private Sub OnGetRandDScheduleInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRandDScheduleInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the same object the caller passed to the Async overload, which lets
                ' a handler match this reply to the request that caused it.
                RaiseEvent GetRandDScheduleInfoCompleted(Me, New GetRandDScheduleInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRandDSchedules", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRandDSchedules(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' Sends only the ticket. The one-element array still has to line up with the single
            ' declared parameter, or serialization of the request fails.
            Dim results() As Object = Me.Invoke("GetRandDSchedules", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRandDSchedulesAsync(ByVal AuthenticationTicket As String)
            ' The two-argument overload below does the real work, and this overload only supplies
            ' Nothing for the user state.
            Me.GetRandDSchedulesAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRandDSchedulesAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' This delegate is cached separately from the GetRandDScheduleInfo one. Mixing up the
            ' two fields would send this operation's replies to the wrong event.
            If (Me.GetRandDSchedulesOperationCompleted Is Nothing) Then
                Me.GetRandDSchedulesOperationCompleted = AddressOf Me.OnGetRandDSchedulesOperationCompleted
            End If
            ' The same ticket value is serialized as it would be for the blocking call. Only the
            ' delivery of the reply differs between the two paths.
            Me.InvokeAsync("GetRandDSchedules", New Object() {AuthenticationTicket}, Me.GetRandDSchedulesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRandDSchedulesOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the completed list of schedules is thrown away without
            ' any error.
            If (Not (Me.GetRandDSchedulesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the raw XmlNode through the event arguments and must itself
                ' parse the schedule list out of it.
                RaiseEvent GetRandDSchedulesCompleted(Me, New GetRandDSchedulesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateRandDSchedule(ByVal AuthenticationTicket As String, ByVal RDDefXML As String) As System.Xml.XmlNode
            ' RDDefXML travels as a string, so its markup is escaped as text rather than sent as
            ' child elements. For example, "<a/>" goes over the wire as "&lt;a/&gt;".
            Dim results() As Object = Me.Invoke("CreateRandDSchedule", New Object() {AuthenticationTicket, RDDefXML})
            ' The reply node is returned unchanged and is not checked for a success marker, so the
            ' caller must inspect it to learn whether the schedule was created.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal RDDefXML As String)
            ' The short overload gives the same request with no user state to correlate it by.
            Me.CreateRandDScheduleAsync(AuthenticationTicket, RDDefXML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal RDDefXML As String, ByVal userState As Object)
            ' The first async create builds the delegate, and every later create reuses it.
            If (Me.CreateRandDScheduleOperationCompleted Is Nothing) Then
                Me.CreateRandDScheduleOperationCompleted = AddressOf Me.OnCreateRandDScheduleOperationCompleted
            End If
            ' RDDefXML is sent as a plain string here too. The caller must pass the XML as text,
            ' not as a parsed node.
            Me.InvokeAsync("CreateRandDSchedule", New Object() {AuthenticationTicket, RDDefXML}, Me.CreateRandDScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateRandDScheduleOperationCompleted(ByVal arg As Object)
            ' Without a handler, the result of an async create, including any fault in Error, is
            ' silently lost.
            If (Not (Me.CreateRandDScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault from the service reaches the handler as a non-Nothing Error with
                ' Cancelled false. A call ended with the library's cancel routine arrives with
                ' Cancelled true.
                RaiseEvent CreateRandDScheduleCompleted(Me, New CreateRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateRandDSchedule(ByVal AuthenticationTicket As String, ByVal RDdefId As Integer, ByVal ApplyToExistingDocumentFolders As Boolean, ByVal NewRDDefXML As String) As System.Xml.XmlNode
            ' There are four values in declared order: ticket, id, flag, then XML. Swapping the id
            ' and the flag would not compile under Option Strict On, but with Option Strict Off
            ' the array is Object anyway. For example, {t, 7, True, x} sends RDdefId as "7" and
            ' ApplyToExistingDocumentFolders as "true".
            Dim results() As Object = Me.Invoke("UpdateRandDSchedule", New Object() {AuthenticationTicket, RDdefId, ApplyToExistingDocumentFolders, NewRDDefXML})
            ' The returned node is handed back as sent by the service. A Nothing reply is returned
            ' as Nothing.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal RDdefId As Integer, ByVal ApplyToExistingDocumentFolders As Boolean, ByVal NewRDDefXML As String)
            ' Forwards all four arguments and adds Nothing as the user state.
            Me.UpdateRandDScheduleAsync(AuthenticationTicket, RDdefId, ApplyToExistingDocumentFolders, NewRDDefXML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal RDdefId As Integer, ByVal ApplyToExistingDocumentFolders As Boolean, ByVal NewRDDefXML As String, ByVal userState As Object)
            ' The delegate is created on first use, which keeps one callback instance for every
            ' async update.
            If (Me.UpdateRandDScheduleOperationCompleted Is Nothing) Then
                Me.UpdateRandDScheduleOperationCompleted = AddressOf Me.OnUpdateRandDScheduleOperationCompleted
            End If
            ' The boolean travels as an xs:boolean element. The wire format does not change with
            ' its value; only the text does.
            Me.InvokeAsync("UpdateRandDSchedule", New Object() {AuthenticationTicket, RDdefId, ApplyToExistingDocumentFolders, NewRDDefXML}, Me.UpdateRandDScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateRandDScheduleOperationCompleted(ByVal arg As Object)
            ' The guard skips building event arguments when nothing is listening.
            If (Not (Me.UpdateRandDScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean flag sent in the request is not echoed back. Handlers that need it
                ' should pass it inside userState.
                RaiseEvent UpdateRandDScheduleCompleted(Me, New UpdateRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteRandDSchedule(ByVal AuthenticationTicket As String, ByVal RDdefId As Integer) As System.Xml.XmlNode
            ' Only the ticket and the integer id identify the schedule to delete, so a wrong id is
            ' sent as is and is not checked on the client.
            Dim results() As Object = Me.Invoke("DeleteRandDSchedule", New Object() {AuthenticationTicket, RDdefId})
            ' Deletion still returns an XmlNode. The client does not read it, and the caller
            ' decides what it means.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal RDdefId As Integer)
            ' With no user state, overlapping delete calls can be told apart only by the order in
            ' which their events arrive.
            Me.DeleteRandDScheduleAsync(AuthenticationTicket, RDdefId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal RDdefId As Integer, ByVal userState As Object)
            ' The delegate is built once and reused for every async delete.
            If (Me.DeleteRandDScheduleOperationCompleted Is Nothing) Then
                Me.DeleteRandDScheduleOperationCompleted = AddressOf Me.OnDeleteRandDScheduleOperationCompleted
            End If
            ' The request starts here, and the method returns before the service has acted.
            Me.InvokeAsync("DeleteRandDSchedule", New Object() {AuthenticationTicket, RDdefId}, Me.DeleteRandDScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteRandDScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteRandDScheduleCompletedEvent) Is Nothing) Then
                ' arg holds the library's completion record for the delete.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteRandDScheduleCompleted(Me, New DeleteRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDocumentTypes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDocumentTypes(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' Sends the ticket alone and returns the service's document type listing as one node.
            Dim results() As Object = Me.Invoke("GetDocumentTypes", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDocumentTypesAsync(ByVal AuthenticationTicket As String)
            ' Supplies Nothing for userState.
            Me.GetDocumentTypesAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDocumentTypesAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' Lazily caches the callback for document type listing.
            If (Me.GetDocumentTypesOperationCompleted Is Nothing) Then
                Me.GetDocumentTypesOperationCompleted = AddressOf Me.OnGetDocumentTypesOperationCompleted
            End If
            ' Parameter order is ticket only, which matches the blocking overload.
            Me.InvokeAsync("GetDocumentTypes", New Object() {AuthenticationTicket}, Me.GetDocumentTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDocumentTypesOperationCompleted(ByVal arg As Object)
            ' Returns early when the event has no subscribers.
            If (Not (Me.GetDocumentTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDocumentTypesCompleted(Me, New GetDocumentTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateDocumentTypeDef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDocumentTypeDef(ByVal AuthenticationTicket As String, ByVal DocumentTypeName As String, ByVal RequiredPropertySetName As String) As System.Xml.XmlNode
            ' The three strings go in order: ticket, type name, required property set name. An
            ' empty string is sent as an empty element, while Nothing is left out of the request.
            Dim results() As Object = Me.Invoke("CreateDocumentTypeDef", New Object() {AuthenticationTicket, DocumentTypeName, RequiredPropertySetName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateDocumentTypeDefAsync(ByVal AuthenticationTicket As String, ByVal DocumentTypeName As String, ByVal RequiredPropertySetName As String)
            ' Adds Nothing as the fourth argument, the user state.
            Me.CreateDocumentTypeDefAsync(AuthenticationTicket, DocumentTypeName, RequiredPropertySetName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateDocumentTypeDefAsync(ByVal AuthenticationTicket As String, ByVal DocumentTypeName As String, ByVal RequiredPropertySetName As String, ByVal userState As Object)
            ' The first async create caches the callback.
            If (Me.CreateDocumentTypeDefOperationCompleted Is Nothing) Then
                Me.CreateDocumentTypeDefOperationCompleted = AddressOf Me.OnCreateDocumentTypeDefOperationCompleted
            End If
            ' The argument array mirrors the blocking version exactly, so both paths produce the
            ' same request body.
            Me.InvokeAsync("CreateDocumentTypeDef", New Object() {AuthenticationTicket, DocumentTypeName, RequiredPropertySetName}, Me.CreateDocumentTypeDefOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateDocumentTypeDefOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event means the created type's reply node is discarded.
            If (Not (Me.CreateDocumentTypeDefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateDocumentTypeDefCompleted(Me, New CreateDocumentTypeDefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDocumentTypeDef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocumentTypeDef(ByVal AuthenticationTicket As String, ByVal DocumentTypeId As Integer, ByVal NewDocumentTypeName As String, ByVal NewRequiredPropertySetName As String) As System.Xml.XmlNode
            ' DocumentTypeId selects the existing type. Both new strings are always sent, so
            ' leaving a value unchanged means passing its current text rather than Nothing.
            Dim results() As Object = Me.Invoke("UpdateDocumentTypeDef", New Object() {AuthenticationTicket, DocumentTypeId, NewDocumentTypeName, NewRequiredPropertySetName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateDocumentTypeDefAsync(ByVal AuthenticationTicket As String, ByVal DocumentTypeId As Integer, ByVal NewDocumentTypeName As String, ByVal NewRequiredPropertySetName As String)
            ' Forwards to the five-parameter overload with no correlation object.
            Me.UpdateDocumentTypeDefAsync(AuthenticationTicket, DocumentTypeId, NewDocumentTypeName, NewRequiredPropertySetName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateDocumentTypeDefAsync(ByVal AuthenticationTicket As String, ByVal DocumentTypeId As Integer, ByVal NewDocumentTypeName As String, ByVal NewRequiredPropertySetName As String, ByVal userState As Object)
            ' Lazily creates the update callback.
            If (Me.UpdateDocumentTypeDefOperationCompleted Is Nothing) Then
                Me.UpdateDocumentTypeDefOperationCompleted = AddressOf Me.OnUpdateDocumentTypeDefOperationCompleted
            End If
            ' The four values are serialized positionally in the order declared on the method.
            Me.InvokeAsync("UpdateDocumentTypeDef", New Object() {AuthenticationTicket, DocumentTypeId, NewDocumentTypeName, NewRequiredPropertySetName}, Me.UpdateDocumentTypeDefOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDocumentTypeDefOperationCompleted(ByVal arg As Object)
            ' Skips creating event arguments when there are no handlers.
            If (Not (Me.UpdateDocumentTypeDefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocumentTypeDefCompleted(Me, New UpdateDocumentTypeDefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTagDefintions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTagDefintions(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The operation name is spelled exactly as on the method and in the SOAP action.
            ' Correcting the spelling in only one place, or only on the client, breaks the lookup
            ' or the service match.
            Dim results() As Object = Me.Invoke("GetTagDefintions", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTagDefintionsAsync(ByVal AuthenticationTicket As String)
            ' Passes Nothing as userState.
            Me.GetTagDefintionsAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTagDefintionsAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' The delegate field uses the same spelling as the method, and the callback is cached
            ' once.
            If (Me.GetTagDefintionsOperationCompleted Is Nothing) Then
                Me.GetTagDefintionsOperationCompleted = AddressOf Me.OnGetTagDefintionsOperationCompleted
            End If
            ' Starts the async request for tag definitions.
            Me.InvokeAsync("GetTagDefintions", New Object() {AuthenticationTicket}, Me.GetTagDefintionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTagDefintionsOperationCompleted(ByVal arg As Object)
            ' The reply is dropped if no handler is attached.
            If (Not (Me.GetTagDefintionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTagDefintionsCompleted(Me, New GetTagDefintionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPropertySetDefinitions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertySetDefinitions(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' Takes no filter, unlike GetPropertySetDefinitions1, and sends only the ticket.
            Dim results() As Object = Me.Invoke("GetPropertySetDefinitions", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetDefinitionsAsync(ByVal AuthenticationTicket As String)
            ' Supplies Nothing as userState.
            Me.GetPropertySetDefinitionsAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetDefinitionsAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' The callback is cached separately from the GetPropertySetDefinitions1 callback, so
            ' the two operations keep separate events.
            If (Me.GetPropertySetDefinitionsOperationCompleted Is Nothing) Then
                Me.GetPropertySetDefinitionsOperationCompleted = AddressOf Me.OnGetPropertySetDefinitionsOperationCompleted
            End If
            ' Starts the unfiltered async query.
            Me.InvokeAsync("GetPropertySetDefinitions", New Object() {AuthenticationTicket}, Me.GetPropertySetDefinitionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertySetDefinitionsOperationCompleted(ByVal arg As Object)
            ' Exits quietly when no one is listening.
            If (Not (Me.GetPropertySetDefinitionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertySetDefinitionsCompleted(Me, New GetPropertySetDefinitionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPropertySetDefinitions1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertySetDefinitions1(ByVal AuthenticationTicket As String, ByVal DomainNameFilter As String, ByVal AppliesToDocuments As Boolean, ByVal AppliesToFolders As Boolean, ByVal AppliesToUsers As Boolean) As System.Xml.XmlNode
            ' This is a distinct SOAP operation with its own name and action, not an overload on
            ' the wire. DomainNameFilter and the three flags are sent in this order. For example,
            ' ("x", True, False, False) sends a filter of "x" with the flags "true", "false",
            ' "false".
            Dim results() As Object = Me.Invoke("GetPropertySetDefinitions1", New Object() {AuthenticationTicket, DomainNameFilter, AppliesToDocuments, AppliesToFolders, AppliesToUsers})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetDefinitions1Async(ByVal AuthenticationTicket As String, ByVal DomainNameFilter As String, ByVal AppliesToDocuments As Boolean, ByVal AppliesToFolders As Boolean, ByVal AppliesToUsers As Boolean)
            ' Forwards all five arguments and adds Nothing.
            Me.GetPropertySetDefinitions1Async(AuthenticationTicket, DomainNameFilter, AppliesToDocuments, AppliesToFolders, AppliesToUsers, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetDefinitions1Async(ByVal AuthenticationTicket As String, ByVal DomainNameFilter As String, ByVal AppliesToDocuments As Boolean, ByVal AppliesToFolders As Boolean, ByVal AppliesToUsers As Boolean, ByVal userState As Object)
            ' Uses a separate delegate field so that the filtered and unfiltered results raise
            ' different events.
            If (Me.GetPropertySetDefinitions1OperationCompleted Is Nothing) Then
                Me.GetPropertySetDefinitions1OperationCompleted = AddressOf Me.OnGetPropertySetDefinitions1OperationCompleted
            End If
            ' The array has six entries here and five in the blocking version. The user state is
            ' passed separately and is never serialized.
            Me.InvokeAsync("GetPropertySetDefinitions1", New Object() {AuthenticationTicket, DomainNameFilter, AppliesToDocuments, AppliesToFolders, AppliesToUsers}, Me.GetPropertySetDefinitions1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertySetDefinitions1OperationCompleted(ByVal arg As Object)
            ' Checks the subscription for the filtered event only.
            If (Not (Me.GetPropertySetDefinitions1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the filtered event even when the filter matched nothing. An empty result
                ' is just whatever node the service returns.
                RaiseEvent GetPropertySetDefinitions1Completed(Me, New GetPropertySetDefinitions1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPropertySetFieldOptions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertySetFieldOptions(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertyFieldName As String, ByVal OptionFilter As String) As System.Xml.XmlNode
            ' Four strings are sent in order: ticket, set name, field name, filter. OptionFilter
            ' is passed to the service without any processing on the client.
            Dim results() As Object = Me.Invoke("GetPropertySetFieldOptions", New Object() {AuthenticationTicket, PropertySetName, PropertyFieldName, OptionFilter})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetFieldOptionsAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertyFieldName As String, ByVal OptionFilter As String)
            ' Supplies Nothing as the user state.
            Me.GetPropertySetFieldOptionsAsync(AuthenticationTicket, PropertySetName, PropertyFieldName, OptionFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetFieldOptionsAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertyFieldName As String, ByVal OptionFilter As String, ByVal userState As Object)
            ' Caches the callback for field options on the first async call.
            If (Me.GetPropertySetFieldOptionsOperationCompleted Is Nothing) Then
                Me.GetPropertySetFieldOptionsOperationCompleted = AddressOf Me.OnGetPropertySetFieldOptionsOperationCompleted
            End If
            ' Starts the request, and the method returns at once.
            Me.InvokeAsync("GetPropertySetFieldOptions", New Object() {AuthenticationTicket, PropertySetName, PropertyFieldName, OptionFilter}, Me.GetPropertySetFieldOptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertySetFieldOptionsOperationCompleted(ByVal arg As Object)
            ' Ignores the completion when the event has no handlers.
            If (Not (Me.GetPropertySetFieldOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertySetFieldOptionsCompleted(Me, New GetPropertySetFieldOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPropertySetDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPropertySetDefinition(ByVal AuthenticationTicket As String, ByVal PropertySetName As String) As System.Xml.XmlNode
            ' Asks for a single property set by name and returns its definition node.
            Dim results() As Object = Me.Invoke("GetPropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String)
            ' Supplies Nothing for userState.
            Me.GetPropertySetDefinitionAsync(AuthenticationTicket, PropertySetName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal userState As Object)
            ' Caches the single-definition callback.
            If (Me.GetPropertySetDefinitionOperationCompleted Is Nothing) Then
                Me.GetPropertySetDefinitionOperationCompleted = AddressOf Me.OnGetPropertySetDefinitionOperationCompleted
            End If
            ' The two values are sent as ticket, then set name.
            Me.InvokeAsync("GetPropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName}, Me.GetPropertySetDefinitionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPropertySetDefinitionOperationCompleted(ByVal arg As Object)
            ' The guard avoids work when nobody listens for the reply.
            If (Not (Me.GetPropertySetDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPropertySetDefinitionCompleted(Me, New GetPropertySetDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreatePropertySetDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreatePropertySetDefinition(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String) As System.Xml.XmlNode
            ' Seven values in declared order: ticket, name, caption, the three applies-to flags,
            ' then DomainNames. The flags are separate booleans, so (True, False, True) sends
            ' "true", "false", "true" in that order.
            Dim results() As Object = Me.Invoke("CreatePropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreatePropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String)
            ' Forwards all seven values plus Nothing.
            Me.CreatePropertySetDefinitionAsync(AuthenticationTicket, PropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreatePropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal userState As Object)
            ' The callback is created on the first async create and then reused.
            If (Me.CreatePropertySetDefinitionOperationCompleted Is Nothing) Then
                Me.CreatePropertySetDefinitionOperationCompleted = AddressOf Me.OnCreatePropertySetDefinitionOperationCompleted
            End If
            ' The eight arguments are split into seven serialized values and the user state, which
            ' stays on the client.
            Me.InvokeAsync("CreatePropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames}, Me.CreatePropertySetDefinitionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreatePropertySetDefinitionOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the creation reply and any fault are discarded.
            If (Not (Me.CreatePropertySetDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies Results, Error, Cancelled and UserState into the operation's own event
                ' arguments and raises the event to subscribers.
                RaiseEvent CreatePropertySetDefinitionCompleted(Me, New CreatePropertySetDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
