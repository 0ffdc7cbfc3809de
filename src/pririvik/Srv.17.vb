' Client-side proxy for a remote SOAP service that handles user administration: listing and
' looking up users, co-workers, view logs and group memberships, creating and updating users,
' changing a user's status or type, redirecting tasks, and recovering passwords. Each operation
' follows one pattern. A synchronous function packs its arguments into an object array in
' signature order, calls the base protocol's Invoke, and returns the first result as an XmlNode. A
' short async overload passes a Nothing userState to a full overload, which lazily stores a
' per-operation callback delegate on the instance and calls InvokeAsync. A private handler then
' turns the library's completion object into operation-specific event args and raises the matching
' Completed event, which callers must subscribe to before starting the call.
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
        ''' Starts the GetAllUsers1 call without blocking and returns at once; the outcome arrives
        ''' later through the GetAllUsers1Completed event. The twelve service arguments must stay in
        ''' the same order here as in the object array below, because the protocol matches array
        ''' slots to the operation's parameters by position, not by name. userState is never sent to
        ''' the server. It comes back untouched in the event args, so a caller with several calls in
        ''' flight can tell which one finished.
        ''' </summary>
        Public Overloads Sub GetAllUsers1Async(ByVal AuthenticationTicket As String, ByVal StartingRowNumber As Integer, ByVal NumbeOfRow As Integer, ByVal firstNameFilter As String, ByVal lastNameFilter As String, ByVal userNameFilter As String, ByVal emailFilter As String, ByVal authenticationSourceFilter As String, ByVal domainNameFilter As String, ByVal StatusFilter As Integer, ByVal SortBy As Integer, ByVal SortAscending As Boolean, ByVal userState As Object)
            ' The callback delegate is built only on the first async call made through this
            ' instance. Every later GetAllUsers1 call reuses it, so all completions go through the
            ' same handler.
            If (Me.GetAllUsers1OperationCompleted Is Nothing) Then
                Me.GetAllUsers1OperationCompleted = AddressOf Me.OnGetAllUsers1OperationCompleted
            End If
            ' "GetAllUsers1" names the synchronous operation whose SOAP attribute and parameter
            ' list the protocol uses to build the request, so this string must match that method
            ' name exactly. The library runs the stored callback when the reply, a fault or a
            ' cancellation arrives.
            Me.InvokeAsync("GetAllUsers1", New Object() {AuthenticationTicket, StartingRowNumber, NumbeOfRow, firstNameFilter, lastNameFilter, userNameFilter, emailFilter, authenticationSourceFilter, domainNameFilter, StatusFilter, SortBy, SortAscending}, Me.GetAllUsers1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetAllUsers1. It receives the library's completion data typed as
        ''' Object because it is called through a SendOrPostCallback delegate.
        ''' </summary>
        Private Sub OnGetAllUsers1OperationCompleted(ByVal arg As Object)
            ' Checking the event's hidden backing field lets the handler skip the cast and the
            ' event-args allocation when no one is listening. With no subscriber, both the result
            ' and any error from the call are dropped without notice.
            If (Not (Me.GetAllUsers1CompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, so the cast matches
                ' what calls started by the async overload deliver.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded, not thrown here, so a failed or cancelled
                ' call shows up to subscribers only through those properties of the new args
                ' object.
                RaiseEvent GetAllUsers1Completed(Me, New GetAllUsers1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends GetAllUsers2 as a document/literal, wrapped SOAP request and blocks until the
        ''' reply is parsed. Unlike the GetAllUsers1 call, it carries an extra userTypeFilter
        ''' between the status filter and sortBy. With wrapped style, each parameter name becomes an
        ''' XML element name inside the request, so renaming or recasing a parameter changes what
        ''' the server receives. startingRowNumber and numberOfRow are passed on unchecked; any
        ''' paging limits belong to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllUsers2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllUsers2(ByVal authenticationTicket As String, ByVal startingRowNumber As Integer, ByVal numberOfRow As Integer, ByVal firstNameFilter As String, ByVal lastNameFilter As String, ByVal userNameFilter As String, ByVal emailFilter As String, ByVal authenticationSourceFilter As String, ByVal domainNameFilter As String, ByVal userStatusFilter As Integer, ByVal userTypeFilter As Integer, ByVal sortBy As Integer, ByVal sortAscending As Boolean) As System.Xml.XmlNode
            ' Invoke serializes the array in order against this method's signature. It throws if
            ' the server replies with a SOAP fault or the HTTP exchange fails, so no partial
            ' result is returned.
            Dim results() As Object = Me.Invoke("GetAllUsers2", New Object() {authenticationTicket, startingRowNumber, numberOfRow, firstNameFilter, lastNameFilter, userNameFilter, emailFilter, authenticationSourceFilter, domainNameFilter, userStatusFilter, userTypeFilter, sortBy, sortAscending})
            ' Slot 0 holds the operation's single return value. CType turns a Nothing result into
            ' Nothing rather than failing, so callers must be ready for a null node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. Use the longer overload when
        ''' several GetAllUsers2 calls may overlap and their completions must be told apart.
        ''' </summary>
        Public Overloads Sub GetAllUsers2Async(ByVal authenticationTicket As String, ByVal startingRowNumber As Integer, ByVal numberOfRow As Integer, ByVal firstNameFilter As String, ByVal lastNameFilter As String, ByVal userNameFilter As String, ByVal emailFilter As String, ByVal authenticationSourceFilter As String, ByVal domainNameFilter As String, ByVal userStatusFilter As Integer, ByVal userTypeFilter As Integer, ByVal sortBy As Integer, ByVal sortAscending As Boolean)
            Me.GetAllUsers2Async(authenticationTicket, startingRowNumber, numberOfRow, firstNameFilter, lastNameFilter, userNameFilter, emailFilter, authenticationSourceFilter, domainNameFilter, userStatusFilter, userTypeFilter, sortBy, sortAscending, Nothing)
        End Sub
        
        ''' <summary>
        ''' Full async form of GetAllUsers2. The argument list and order repeat the synchronous
        ''' function exactly; a change to one must be made in both and in the array below.
        ''' </summary>
        Public Overloads Sub GetAllUsers2Async(ByVal authenticationTicket As String, ByVal startingRowNumber As Integer, ByVal numberOfRow As Integer, ByVal firstNameFilter As String, ByVal lastNameFilter As String, ByVal userNameFilter As String, ByVal emailFilter As String, ByVal authenticationSourceFilter As String, ByVal domainNameFilter As String, ByVal userStatusFilter As Integer, ByVal userTypeFilter As Integer, ByVal sortBy As Integer, ByVal sortAscending As Boolean, ByVal userState As Object)
            ' Lazily creating the delegate keeps one instance per proxy object instead of
            ' allocating a new one for each call.
            If (Me.GetAllUsers2OperationCompleted Is Nothing) Then
                Me.GetAllUsers2OperationCompleted = AddressOf Me.OnGetAllUsers2OperationCompleted
            End If
            ' Thirteen service values go into the array. userState travels beside it as a separate
            ' argument, so it is not part of the SOAP body.
            Me.InvokeAsync("GetAllUsers2", New Object() {authenticationTicket, startingRowNumber, numberOfRow, firstNameFilter, lastNameFilter, userNameFilter, emailFilter, authenticationSourceFilter, domainNameFilter, userStatusFilter, userTypeFilter, sortBy, sortAscending}, Me.GetAllUsers2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a GetAllUsers2 call ends in any way: success, SOAP fault, transport error or
        ''' cancellation.
        ''' </summary>
        Private Sub OnGetAllUsers2OperationCompleted(ByVal arg As Object)
            ' Without a subscriber the method returns early, and the outcome of the call is lost.
            If (Not (Me.GetAllUsers2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new args object wraps the raw Results array. The operation-specific args
                ' type decides how the XmlNode in slot 0 is exposed.
                RaiseEvent GetAllUsers2Completed(Me, New GetAllUsers2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the ticket, so the set of co-workers returned is decided by the server from
        ''' the ticket alone. The call blocks until the SOAP reply arrives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCoWorkers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCoWorkers(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The single-element array still has to be positional, since Invoke maps it onto this
            ' method's one parameter.
            Dim results() As Object = Me.Invoke("GetCoWorkers", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. Overlapping calls started this way cannot be told
        ''' apart in the completion event.
        ''' </summary>
        Public Overloads Sub GetCoWorkersAsync(ByVal AuthenticationTicket As String)
            Me.GetCoWorkersAsync(AuthenticationTicket, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetCoWorkers in the background and returns immediately. The reply is delivered
        ''' only through GetCoWorkersCompleted.
        ''' </summary>
        Public Overloads Sub GetCoWorkersAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.GetCoWorkersOperationCompleted Is Nothing) Then
                Me.GetCoWorkersOperationCompleted = AddressOf Me.OnGetCoWorkersOperationCompleted
            End If
            ' The completion callback stored on the instance is passed to every GetCoWorkers call,
            ' which ties this overload to OnGetCoWorkersOperationCompleted.
            Me.InvokeAsync("GetCoWorkers", New Object() {AuthenticationTicket}, Me.GetCoWorkersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library's completion data into GetCoWorkersCompletedEventArgs and raises
        ''' the event. Nothing is done when no handler is attached.
        ''' </summary>
        Private Sub OnGetCoWorkersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCoWorkersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCoWorkersCompleted(Me, New GetCoWorkersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the view log for one user, identified by userName, using the caller's ticket.
        ''' The parameter names here are lowercase, unlike GetUser, and the wrapped literal style
        ''' puts them on the wire as element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserViewLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserViewLog(ByVal authenticationTicket As String, ByVal userName As String) As System.Xml.XmlNode
            ' Order matters: ticket first, then userName, matching the method signature that
            ' Invoke reflects over.
            Dim results() As Object = Me.Invoke("GetUserViewLog", New Object() {authenticationTicket, userName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload that leaves userState as Nothing.
        ''' </summary>
        Public Overloads Sub GetUserViewLogAsync(ByVal authenticationTicket As String, ByVal userName As String)
            Me.GetUserViewLogAsync(authenticationTicket, userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetUserViewLog. Any exception from the exchange is delivered later through
        ''' the Error property of the event args rather than thrown from this call.
        ''' </summary>
        Public Overloads Sub GetUserViewLogAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal userState As Object)
            If (Me.GetUserViewLogOperationCompleted Is Nothing) Then
                Me.GetUserViewLogOperationCompleted = AddressOf Me.OnGetUserViewLogOperationCompleted
            End If
            Me.InvokeAsync("GetUserViewLog", New Object() {authenticationTicket, userName}, Me.GetUserViewLogOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Results array, error, cancel flag and userState are copied unchanged from the
        ''' library's args into GetUserViewLogCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetUserViewLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserViewLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserViewLogCompleted(Me, New GetUserViewLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same log query as GetUserViewLog, narrowed by startdate and endDate. Both are Date
        ''' values serialized as XML dateTime. No check here that startdate precedes endDate; any
        ''' such rule is the server's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserViewLog1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserViewLog1(ByVal authenticationTicket As String, ByVal userName As String, ByVal startdate As Date, ByVal endDate As Date) As System.Xml.XmlNode
            ' Four positional values: ticket, user name, start date, end date.
            Dim results() As Object = Me.Invoke("GetUserViewLog1", New Object() {authenticationTicket, userName, startdate, endDate})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetUserViewLog1Async(ByVal authenticationTicket As String, ByVal userName As String, ByVal startdate As Date, ByVal endDate As Date)
            Me.GetUserViewLog1Async(authenticationTicket, userName, startdate, endDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetUserViewLog1. The date range travels in the same positions as in the
        ''' synchronous call.
        ''' </summary>
        Public Overloads Sub GetUserViewLog1Async(ByVal authenticationTicket As String, ByVal userName As String, ByVal startdate As Date, ByVal endDate As Date, ByVal userState As Object)
            If (Me.GetUserViewLog1OperationCompleted Is Nothing) Then
                Me.GetUserViewLog1OperationCompleted = AddressOf Me.OnGetUserViewLog1OperationCompleted
            End If
            Me.InvokeAsync("GetUserViewLog1", New Object() {authenticationTicket, userName, startdate, endDate}, Me.GetUserViewLog1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetUserViewLog1Completed only when a handler is attached; otherwise the
        ''' completion is ignored.
        ''' </summary>
        Private Sub OnGetUserViewLog1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserViewLog1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserViewLog1Completed(Me, New GetUserViewLog1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a single user by UserName and returns the server's XML description of that
        ''' user. The parameters are PascalCase here, so the request elements differ in case from
        ''' the lowercase operations in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUser(ByVal AuthenticationTicket As String, ByVal UserName As String) As System.Xml.XmlNode
            ' The array mirrors the signature exactly, as Invoke requires.
            Dim results() As Object = Me.Invoke("GetUser", New Object() {AuthenticationTicket, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetUserAsync(ByVal AuthenticationTicket As String, ByVal UserName As String)
            Me.GetUserAsync(AuthenticationTicket, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetUser asynchronously. The callback is shared by all GetUser calls on this
        ''' instance, and only userState distinguishes them.
        ''' </summary>
        Public Overloads Sub GetUserAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.GetUserOperationCompleted Is Nothing) Then
                Me.GetUserOperationCompleted = AddressOf Me.OnGetUserOperationCompleted
            End If
            Me.InvokeAsync("GetUser", New Object() {AuthenticationTicket, UserName}, Me.GetUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetUser. The cast depends on InvokeAsync passing
        ''' InvokeCompletedEventArgs to this callback.
        ''' </summary>
        Private Sub OnGetUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserCompleted(Me, New GetUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the groups the named user belongs to, as the XML node sent back by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetGroupMembershipsOfUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGroupMembershipsOfUser(ByVal authenticationTicket As String, ByVal userName As String) As System.Xml.XmlNode
            ' Two positional values, ticket then user name, in the same order as the signature.
            Dim results() As Object = Me.Invoke("GetGroupMembershipsOfUser", New Object() {authenticationTicket, userName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetGroupMembershipsOfUserAsync(ByVal authenticationTicket As String, ByVal userName As String)
            Me.GetGroupMembershipsOfUserAsync(authenticationTicket, userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetGroupMembershipsOfUser. It returns before any network traffic
        ''' completes.
        ''' </summary>
        Public Overloads Sub GetGroupMembershipsOfUserAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal userState As Object)
            If (Me.GetGroupMembershipsOfUserOperationCompleted Is Nothing) Then
                Me.GetGroupMembershipsOfUserOperationCompleted = AddressOf Me.OnGetGroupMembershipsOfUserOperationCompleted
            End If
            Me.InvokeAsync("GetGroupMembershipsOfUser", New Object() {authenticationTicket, userName}, Me.GetGroupMembershipsOfUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a listener on GetGroupMembershipsOfUserCompleted, the handler returns without
        ''' inspecting the result.
        ''' </summary>
        Private Sub OnGetGroupMembershipsOfUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGroupMembershipsOfUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGroupMembershipsOfUserCompleted(Me, New GetGroupMembershipsOfUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates a user from nine values: ticket, domain, user name, first and last name, e-mail,
        ''' password, read-only flag and authentication source. The password travels as a plain
        ''' string argument in the SOAP body. Whether the server accepts duplicates or empty fields
        ''' is decided remotely; the reply node carries its answer, and a SOAP fault surfaces as an
        ''' exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUser(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String, ByVal FirstName As String, ByVal LastName As String, ByVal EmailAddress As String, ByVal Password As String, ByVal ReadOnlyUser As Boolean, ByVal AuthenticationSource As String) As System.Xml.XmlNode
            ' The array order must stay exactly as the signature. A swapped pair such as FirstName
            ' and LastName would still serialize without error but send the wrong values.
            Dim results() As Object = Me.Invoke("CreateUser", New Object() {AuthenticationTicket, DomainName, UserName, FirstName, LastName, EmailAddress, Password, ReadOnlyUser, AuthenticationSource})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateUserAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String, ByVal FirstName As String, ByVal LastName As String, ByVal EmailAddress As String, ByVal Password As String, ByVal ReadOnlyUser As Boolean, ByVal AuthenticationSource As String)
            Me.CreateUserAsync(AuthenticationTicket, DomainName, UserName, FirstName, LastName, EmailAddress, Password, ReadOnlyUser, AuthenticationSource, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of CreateUser. The same nine values and order apply, and userState is kept
        ''' out of the request.
        ''' </summary>
        Public Overloads Sub CreateUserAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String, ByVal FirstName As String, ByVal LastName As String, ByVal EmailAddress As String, ByVal Password As String, ByVal ReadOnlyUser As Boolean, ByVal AuthenticationSource As String, ByVal userState As Object)
            If (Me.CreateUserOperationCompleted Is Nothing) Then
                Me.CreateUserOperationCompleted = AddressOf Me.OnCreateUserOperationCompleted
            End If
            Me.InvokeAsync("CreateUser", New Object() {AuthenticationTicket, DomainName, UserName, FirstName, LastName, EmailAddress, Password, ReadOnlyUser, AuthenticationSource}, Me.CreateUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CreateUserCompleted with the outcome. A failed creation appears only as the Error
        ''' on the event args.
        ''' </summary>
        Private Sub OnCreateUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUserCompleted(Me, New CreateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates a user's name fields. UserName selects the existing user, and the three New
        ''' values supply replacements. AuthenticateSource is spelled differently from
        ''' AuthenticationSource in CreateUser, and with wrapped style that spelling is the element
        ''' name the server sees.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserProfile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateUserProfile(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewUserName As String, ByVal NewFirstName As String, ByVal NewLastName As String, ByVal AuthenticateSource As String) As System.Xml.XmlNode
            ' Six values, in signature order, go to the UpdateUserProfile operation.
            Dim results() As Object = Me.Invoke("UpdateUserProfile", New Object() {AuthenticationTicket, UserName, NewUserName, NewFirstName, NewLastName, AuthenticateSource})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UpdateUserProfileAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewUserName As String, ByVal NewFirstName As String, ByVal NewLastName As String, ByVal AuthenticateSource As String)
            Me.UpdateUserProfileAsync(AuthenticationTicket, UserName, NewUserName, NewFirstName, NewLastName, AuthenticateSource, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of UpdateUserProfile, using the shared per-instance completion delegate.
        ''' </summary>
        Public Overloads Sub UpdateUserProfileAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewUserName As String, ByVal NewFirstName As String, ByVal NewLastName As String, ByVal AuthenticateSource As String, ByVal userState As Object)
            If (Me.UpdateUserProfileOperationCompleted Is Nothing) Then
                Me.UpdateUserProfileOperationCompleted = AddressOf Me.OnUpdateUserProfileOperationCompleted
            End If
            Me.InvokeAsync("UpdateUserProfile", New Object() {AuthenticationTicket, UserName, NewUserName, NewFirstName, NewLastName, AuthenticateSource}, Me.UpdateUserProfileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the library's completion data into UpdateUserProfileCompletedEventArgs when a
        ''' subscriber exists.
        ''' </summary>
        Private Sub OnUpdateUserProfileOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUserProfileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateUserProfileCompleted(Me, New UpdateUserProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a user's status to the integer StatusCode. The meaning of each code is defined by
        ''' the server, and the value is sent without local validation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangeUserStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeUserStatus(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal StatusCode As Integer) As System.Xml.XmlNode
            ' StatusCode is boxed into the array as an Integer and serialized as an XML int.
            Dim results() As Object = Me.Invoke("ChangeUserStatus", New Object() {AuthenticationTicket, UserName, StatusCode})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub ChangeUserStatusAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal StatusCode As Integer)
            Me.ChangeUserStatusAsync(AuthenticationTicket, UserName, StatusCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of ChangeUserStatus. The result arrives through ChangeUserStatusCompleted.
        ''' </summary>
        Public Overloads Sub ChangeUserStatusAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal StatusCode As Integer, ByVal userState As Object)
            If (Me.ChangeUserStatusOperationCompleted Is Nothing) Then
                Me.ChangeUserStatusOperationCompleted = AddressOf Me.OnChangeUserStatusOperationCompleted
            End If
            Me.InvokeAsync("ChangeUserStatus", New Object() {AuthenticationTicket, UserName, StatusCode}, Me.ChangeUserStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for ChangeUserStatus. It returns early with no subscriber, so an
        ''' error from the call would go unreported.
        ''' </summary>
        Private Sub OnChangeUserStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangeUserStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChangeUserStatusCompleted(Me, New ChangeUserStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a user's type to the integer userType. As with status, the codes are interpreted
        ''' only by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangeUserType", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeUserType(ByVal authenticationTicket As String, ByVal userName As String, ByVal userType As Integer) As System.Xml.XmlNode
            ' Three positional values: ticket, user name, type code.
            Dim results() As Object = Me.Invoke("ChangeUserType", New Object() {authenticationTicket, userName, userType})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub ChangeUserTypeAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal userType As Integer)
            Me.ChangeUserTypeAsync(authenticationTicket, userName, userType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of ChangeUserType. It builds the callback on first use and reuses it
        ''' afterward.
        ''' </summary>
        Public Overloads Sub ChangeUserTypeAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal userType As Integer, ByVal userState As Object)
            If (Me.ChangeUserTypeOperationCompleted Is Nothing) Then
                Me.ChangeUserTypeOperationCompleted = AddressOf Me.OnChangeUserTypeOperationCompleted
            End If
            Me.InvokeAsync("ChangeUserType", New Object() {authenticationTicket, userName, userType}, Me.ChangeUserTypeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ChangeUserTypeCompleted with the forwarded results, error, cancel flag and
        ''' userState.
        ''' </summary>
        Private Sub OnChangeUserTypeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangeUserTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChangeUserTypeCompleted(Me, New ChangeUserTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Redirects userName's tasks to redirectTasksToUser for the period from startOn to endOn.
        ''' The dates are sent as given, with no local ordering or overlap check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetUserTaskRedirection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetUserTaskRedirection(ByVal authenticationTicket As String, ByVal userName As String, ByVal redirectTasksToUser As String, ByVal startOn As Date, ByVal endOn As Date) As System.Xml.XmlNode
            ' Five positional values. Swapping the two user names would redirect in the wrong
            ' direction without any error here.
            Dim results() As Object = Me.Invoke("SetUserTaskRedirection", New Object() {authenticationTicket, userName, redirectTasksToUser, startOn, endOn})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub SetUserTaskRedirectionAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal redirectTasksToUser As String, ByVal startOn As Date, ByVal endOn As Date)
            Me.SetUserTaskRedirectionAsync(authenticationTicket, userName, redirectTasksToUser, startOn, endOn, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of SetUserTaskRedirection, with userState returned in the completion event
        ''' for matching.
        ''' </summary>
        Public Overloads Sub SetUserTaskRedirectionAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal redirectTasksToUser As String, ByVal startOn As Date, ByVal endOn As Date, ByVal userState As Object)
            If (Me.SetUserTaskRedirectionOperationCompleted Is Nothing) Then
                Me.SetUserTaskRedirectionOperationCompleted = AddressOf Me.OnSetUserTaskRedirectionOperationCompleted
            End If
            Me.InvokeAsync("SetUserTaskRedirection", New Object() {authenticationTicket, userName, redirectTasksToUser, startOn, endOn}, Me.SetUserTaskRedirectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires SetUserTaskRedirectionCompleted only if a handler has been added.
        ''' </summary>
        Private Sub OnSetUserTaskRedirectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetUserTaskRedirectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetUserTaskRedirectionCompleted(Me, New SetUserTaskRedirectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Clears any task redirection for userName. It takes no dates, so it acts on the user as a
        ''' whole rather than on a period.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveUserTaskRedirection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUserTaskRedirection(ByVal authenticationTicket As String, ByVal userName As String) As System.Xml.XmlNode
            ' Two positional values, ticket then user name.
            Dim results() As Object = Me.Invoke("RemoveUserTaskRedirection", New Object() {authenticationTicket, userName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub RemoveUserTaskRedirectionAsync(ByVal authenticationTicket As String, ByVal userName As String)
            Me.RemoveUserTaskRedirectionAsync(authenticationTicket, userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of RemoveUserTaskRedirection.
        ''' </summary>
        Public Overloads Sub RemoveUserTaskRedirectionAsync(ByVal authenticationTicket As String, ByVal userName As String, ByVal userState As Object)
            If (Me.RemoveUserTaskRedirectionOperationCompleted Is Nothing) Then
                Me.RemoveUserTaskRedirectionOperationCompleted = AddressOf Me.OnRemoveUserTaskRedirectionOperationCompleted
            End If
            Me.InvokeAsync("RemoveUserTaskRedirection", New Object() {authenticationTicket, userName}, Me.RemoveUserTaskRedirectionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for RemoveUserTaskRedirection. It forwards the outcome unchanged to
        ''' subscribers.
        ''' </summary>
        Private Sub OnRemoveUserTaskRedirectionOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUserTaskRedirectionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveUserTaskRedirectionCompleted(Me, New RemoveUserTaskRedirectionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Starts password recovery from an e-mail address. Unlike most operations here it takes no
        ''' authentication ticket, so it can be called before any sign-in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ForgotPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ForgotPassword(ByVal emailAddress As String) As System.Xml.XmlNode
            ' The e-mail address is the only value in the request body.
            Dim results() As Object = Me.Invoke("ForgotPassword", New Object() {emailAddress})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ForgotPasswordAsync(ByVal emailAddress As String)
            Me.ForgotPasswordAsync(emailAddress, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of ForgotPassword. It needs no ticket and delivers the reply through
        ''' ForgotPasswordCompleted.
        ''' </summary>
        Public Overloads Sub ForgotPasswordAsync(ByVal emailAddress As String, ByVal userState As Object)
            If (Me.ForgotPasswordOperationCompleted Is Nothing) Then
                Me.ForgotPasswordOperationCompleted = AddressOf Me.OnForgotPasswordOperationCompleted
            End If
            Me.InvokeAsync("ForgotPassword", New Object() {emailAddress}, Me.ForgotPasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds ForgotPasswordCompletedEventArgs from the library's completion data and raises
        ''' the event when someone listens.
        ''' </summary>
        Private Sub OnForgotPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.ForgotPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ForgotPasswordCompleted(Me, New ForgotPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same recovery flow as ForgotPassword, keyed by user name instead of e-mail, and likewise
        ''' sent without a ticket.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ForgotPasswordByUserName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ForgotPasswordByUserName(ByVal userName As String) As System.Xml.XmlNode
            ' Single positional value: the user name.
            Dim results() As Object = Me.Invoke("ForgotPasswordByUserName", New Object() {userName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub ForgotPasswordByUserNameAsync(ByVal userName As String)
            Me.ForgotPasswordByUserNameAsync(userName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of ForgotPasswordByUserName, using its own lazily created completion
        ''' delegate.
        ''' </summary>
        Public Overloads Sub ForgotPasswordByUserNameAsync(ByVal userName As String, ByVal userState As Object)
            If (Me.ForgotPasswordByUserNameOperationCompleted Is Nothing) Then
                Me.ForgotPasswordByUserNameOperationCompleted = AddressOf Me.OnForgotPasswordByUserNameOperationCompleted
            End If
            Me.InvokeAsync("ForgotPasswordByUserName", New Object() {userName}, Me.ForgotPasswordByUserNameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no handler on ForgotPasswordByUserNameCompleted, the outcome is discarded.
        ''' </summary>
        Private Sub OnForgotPasswordByUserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.ForgotPasswordByUserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ForgotPasswordByUserNameCompleted(Me, New ForgotPasswordByUserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a new password for userName when the server accepts secretText. No authentication
        ''' ticket is involved, so secretText and newPassword together stand in for a signed-in
        ''' session in this request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangePasswordUsingSecretText", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangePasswordUsingSecretText(ByVal userName As String, ByVal secretText As String, ByVal newPassword As String) As System.Xml.XmlNode
            ' Three positional values: user name, secret text, new password. Their order must
            ' match the signature, or the server would receive the password in the secret-text
            ' element.
            Dim results() As Object = Me.Invoke("ChangePasswordUsingSecretText", New Object() {userName, secretText, newPassword})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
    End Class
    
End Namespace
