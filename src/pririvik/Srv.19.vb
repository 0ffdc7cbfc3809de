' Wraps remote SOAP operations for user groups, domain membership, domain managers and paged
' search. Each call goes through the inherited SoapHttpClientProtocol machinery and each reply
' comes back as a raw XmlNode. Operations share one shape: a blocking function packs its arguments
' into an object array for Invoke and returns element zero of the results; a short async overload
' forwards with no user state; the full async overload binds a per-operation callback field on
' first use and starts InvokeAsync; a private completion handler turns the framework's
' InvokeCompletedEventArgs into a typed Completed event. The callback fields and events are
' members of the partial class Srv, so one delegate per operation lives as long as the proxy.
' Every request carries the AuthenticationTicket string first, passed through unchanged.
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
        ''' Completion callback for GetUserGroupMembers async calls. InvokeAsync hands it the
        ''' outcome typed as a plain Object, so it has to be cast before its parts can be copied
        ''' into the typed event args.
        ''' </summary>
        Private Sub OnGetUserGroupMembersOperationCompleted(ByVal arg As Object)
            ' GetUserGroupMembersCompletedEvent is the hidden backing delegate VB creates for the
            ' GetUserGroupMembersCompleted event. It is Nothing while no handler is attached, so a
            ' finished call with no listener is dropped silently, including any error it carried.
            If (Not (Me.GetUserGroupMembersCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException if the argument is anything other than
                ' InvokeCompletedEventArgs, so this method is only meant to be reached through
                ' InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed or
                ' cancelled call still raises the event, so a handler should look at Error and
                ' Cancelled before using the results.
                RaiseEvent GetUserGroupMembersCompleted(Me, New GetUserGroupMembersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The server matches requests on the SOAP action and namespaces in this attribute. Literal
        ''' use with Wrapped style sends the four arguments as child elements of one element named
        ''' after the operation. Those child elements take their names from the VB parameter names,
        ''' so renaming a parameter changes the message on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddUsergroupMember", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddUsergroupMember(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal UserName As String) As System.Xml.XmlNode
            ' Invoke finds this method's attribute by the name string, so the string must match
            ' the VB method name exactly. The call blocks until the reply arrives and throws a
            ' SoapException when the server answers with a fault. Items in the array are matched
            ' to parameters by position, so their order must follow the signature.
            Dim results() As Object = Me.Invoke("AddUsergroupMember", New Object() {AuthenticationTicket, DomainName, GroupName, UserName})
            ' The operation's return value sits at index zero of the results. It is handed back as
            ' an untyped XmlNode, and the caller has to read whatever structure the server put in
            ' it.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState. Calls started this way all report
        ''' Nothing as UserState, so a shared handler cannot tell them apart.
        ''' </summary>
        Public Overloads Sub AddUsergroupMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal UserName As String)
            Me.AddUsergroupMemberAsync(AuthenticationTicket, DomainName, GroupName, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts AddUsergroupMember without blocking. The outcome arrives later through the
        ''' AddUsergroupMemberCompleted event, raised from OnAddUsergroupMemberOperationCompleted.
        ''' </summary>
        Public Overloads Sub AddUsergroupMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal UserName As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and kept in the field.
            ' Later calls reuse that same instance instead of building a new one each time.
            If (Me.AddUsergroupMemberOperationCompleted Is Nothing) Then
                Me.AddUsergroupMemberOperationCompleted = AddressOf Me.OnAddUsergroupMemberOperationCompleted
            End If
            ' InvokeAsync returns at once. userState travels with the call and comes back as
            ' UserState in the event args, which lets one handler match replies to requests; it is
            ' also the key HttpWebClientProtocol.CancelAsync takes to cancel that call.
            Me.InvokeAsync("AddUsergroupMember", New Object() {AuthenticationTicket, DomainName, GroupName, UserName}, Me.AddUsergroupMemberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the AddUsergroupMember outcome the same way the GetUserGroupMembers handler does,
        ''' copying the four framework fields into AddUsergroupMemberCompletedEventArgs.
        ''' </summary>
        Private Sub OnAddUsergroupMemberOperationCompleted(ByVal arg As Object)
            ' The check reads the event's backing field directly, which skips building event args
            ' when nobody is listening.
            If (Not (Me.AddUsergroupMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddUsergroupMemberCompleted(Me, New AddUsergroupMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same SOAP shape as AddUsergroupMember, with the same four arguments in the same order.
        ''' Only the action and operation name differ, so those strings alone decide whether a
        ''' member is added or removed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveUsergroupMember", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUsergroupMember(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal UserName As String) As System.Xml.XmlNode
            ' A typo in this name would make Invoke look up the wrong method's attribute or fail
            ' to find one. The compiler does not check the string against the method.
            Dim results() As Object = Me.Invoke("RemoveUsergroupMember", New Object() {AuthenticationTicket, DomainName, GroupName, UserName})
            ' The reply is a raw XmlNode here as well; any success or status detail lives inside
            ' it, not in the return type.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, like the other short async overloads.
        ''' </summary>
        Public Overloads Sub RemoveUsergroupMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal UserName As String)
            Me.RemoveUsergroupMemberAsync(AuthenticationTicket, DomainName, GroupName, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of RemoveUsergroupMember. The completion handler is bound on first use and
        ''' shared by every later call on this proxy instance.
        ''' </summary>
        Public Overloads Sub RemoveUsergroupMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.RemoveUsergroupMemberOperationCompleted Is Nothing) Then
                Me.RemoveUsergroupMemberOperationCompleted = AddressOf Me.OnRemoveUsergroupMemberOperationCompleted
            End If
            ' Arguments are boxed into a fresh array each call, in the same order the blocking
            ' version uses.
            Me.InvokeAsync("RemoveUsergroupMember", New Object() {AuthenticationTicket, DomainName, GroupName, UserName}, Me.RemoveUsergroupMemberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's completion object into a RemoveUsergroupMemberCompleted event and
        ''' skips the work when no handler is attached.
        ''' </summary>
        Private Sub OnRemoveUsergroupMemberOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUsergroupMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveUsergroupMemberCompleted(Me, New RemoveUsergroupMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the ticket and a domain name. Under Wrapped style these become the two
        ''' children of the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDomainMembers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomainMembers(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' GetDomainUsers, GetLocalUsers and GetManagers send exactly the same two arguments.
            ' The operation name string is the only thing that tells these four requests apart.
            Dim results() As Object = Me.Invoke("GetDomainMembers", New Object() {AuthenticationTicket, DomainName})
            ' Whatever member list the server sends arrives as XML under this node; nothing here
            ' converts it into typed objects.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload; userState defaults to Nothing.
        ''' </summary>
        Public Overloads Sub GetDomainMembersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.GetDomainMembersAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetDomainMembers in the background. The result is delivered through
        ''' GetDomainMembersCompleted, not returned from this method.
        ''' </summary>
        Public Overloads Sub GetDomainMembersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.GetDomainMembersOperationCompleted Is Nothing) Then
                Me.GetDomainMembersOperationCompleted = AddressOf Me.OnGetDomainMembersOperationCompleted
            End If
            ' The callback passed here is the cached field value, which the check just above
            ' guarantees is not Nothing.
            Me.InvokeAsync("GetDomainMembers", New Object() {AuthenticationTicket, DomainName}, Me.GetDomainMembersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetDomainMembers; the cast and forwarding match the other handlers.
        ''' </summary>
        Private Sub OnGetDomainMembersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDomainMembersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDomainMembersCompleted(Me, New GetDomainMembersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-argument request as GetDomainMembers under a different action and operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDomainUsers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomainUsers(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' Only this string and the attribute above separate the call from its siblings with
            ' the same signature, so copying code between them means changing both together.
            Dim results() As Object = Me.Invoke("GetDomainUsers", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub GetDomainUsersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.GetDomainUsersAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async GetDomainUsers. The delegate field is filled once and reused, as for every
        ''' operation here.
        ''' </summary>
        Public Overloads Sub GetDomainUsersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.GetDomainUsersOperationCompleted Is Nothing) Then
                Me.GetDomainUsersOperationCompleted = AddressOf Me.OnGetDomainUsersOperationCompleted
            End If
            Me.InvokeAsync("GetDomainUsers", New Object() {AuthenticationTicket, DomainName}, Me.GetDomainUsersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDomainUsersCompleted with the framework's results, error, cancel flag and user
        ''' state carried over as they are.
        ''' </summary>
        Private Sub OnGetDomainUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDomainUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDomainUsersCompleted(Me, New GetDomainUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another ticket-plus-domain request. The DomainName argument is sent even for this
        ''' operation, so the server receives the same two elements as for the domain listings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocalUsers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocalUsers(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' Invoke blocks the calling thread, so UI code would normally use GetLocalUsersAsync
            ' instead.
            Dim results() As Object = Me.Invoke("GetLocalUsers", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload with userState left as Nothing.
        ''' </summary>
        Public Overloads Sub GetLocalUsersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.GetLocalUsersAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async GetLocalUsers; the reply comes back through GetLocalUsersCompleted.
        ''' </summary>
        Public Overloads Sub GetLocalUsersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.GetLocalUsersOperationCompleted Is Nothing) Then
                Me.GetLocalUsersOperationCompleted = AddressOf Me.OnGetLocalUsersOperationCompleted
            End If
            Me.InvokeAsync("GetLocalUsers", New Object() {AuthenticationTicket, DomainName}, Me.GetLocalUsersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for GetLocalUsers. Nothing is raised when no handler is subscribed.
        ''' </summary>
        Private Sub OnGetLocalUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocalUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocalUsersCompleted(Me, New GetLocalUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fourth operation with the ticket and domain-name signature; the action names the manager
        ''' list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetManagers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetManagers(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' The result array has a single meaningful entry because the operation declares no out
            ' or ByRef parameters.
            Dim results() As Object = Me.Invoke("GetManagers", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetManagersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.GetManagersAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async GetManagers; its callback field is separate from the other operations' fields, so
        ''' their completions never mix.
        ''' </summary>
        Public Overloads Sub GetManagersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.GetManagersOperationCompleted Is Nothing) Then
                Me.GetManagersOperationCompleted = AddressOf Me.OnGetManagersOperationCompleted
            End If
            Me.InvokeAsync("GetManagers", New Object() {AuthenticationTicket, DomainName}, Me.GetManagersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetManagers outcome into GetManagersCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetManagersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetManagersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetManagersCompleted(Me, New GetManagersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the domain and one user name and sends them after the ticket in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddUserAsDomainMember", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddUserAsDomainMember(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String) As System.Xml.XmlNode
            ' The Username and UserName spellings across these methods only matter on the wire,
            ' where each becomes an element name in the request.
            Dim results() As Object = Me.Invoke("AddUserAsDomainMember", New Object() {AuthenticationTicket, DomainName, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload; no user state.
        ''' </summary>
        Public Overloads Sub AddUserAsDomainMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String)
            Me.AddUserAsDomainMemberAsync(AuthenticationTicket, DomainName, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async AddUserAsDomainMember, bound to OnAddUserAsDomainMemberOperationCompleted on first
        ''' use.
        ''' </summary>
        Public Overloads Sub AddUserAsDomainMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.AddUserAsDomainMemberOperationCompleted Is Nothing) Then
                Me.AddUserAsDomainMemberOperationCompleted = AddressOf Me.OnAddUserAsDomainMemberOperationCompleted
            End If
            Me.InvokeAsync("AddUserAsDomainMember", New Object() {AuthenticationTicket, DomainName, UserName}, Me.AddUserAsDomainMemberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the AddUserAsDomainMember completion to subscribers, if any.
        ''' </summary>
        Private Sub OnAddUserAsDomainMemberOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddUserAsDomainMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddUserAsDomainMemberCompleted(Me, New AddUserAsDomainMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart of AddUserAsDomainMember. Its parameter is spelled Username, so the request
        ''' element uses that spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveUserFromDomainMembership", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUserFromDomainMembership(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal Username As String) As System.Xml.XmlNode
            ' Blocking call; a server fault surfaces here as an exception rather than as a node.
            Dim results() As Object = Me.Invoke("RemoveUserFromDomainMembership", New Object() {AuthenticationTicket, DomainName, Username})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload forwarding Nothing as userState.
        ''' </summary>
        Public Overloads Sub RemoveUserFromDomainMembershipAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal Username As String)
            Me.RemoveUserFromDomainMembershipAsync(AuthenticationTicket, DomainName, Username, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async RemoveUserFromDomainMembership; completion arrives through its own event.
        ''' </summary>
        Public Overloads Sub RemoveUserFromDomainMembershipAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal Username As String, ByVal userState As Object)
            If (Me.RemoveUserFromDomainMembershipOperationCompleted Is Nothing) Then
                Me.RemoveUserFromDomainMembershipOperationCompleted = AddressOf Me.OnRemoveUserFromDomainMembershipOperationCompleted
            End If
            Me.InvokeAsync("RemoveUserFromDomainMembership", New Object() {AuthenticationTicket, DomainName, Username}, Me.RemoveUserFromDomainMembershipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the RemoveUserFromDomainMembership outcome; the error, if any, is delivered
        ''' inside the event args rather than thrown.
        ''' </summary>
        Private Sub OnRemoveUserFromDomainMembershipOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUserFromDomainMembershipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveUserFromDomainMembershipCompleted(Me, New RemoveUserFromDomainMembershipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a whole group rather than a single user. The third argument is a group name, sent
        ''' in the element named GroupName.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddUserGroupAsDomainMember", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddUserGroupAsDomainMember(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String) As System.Xml.XmlNode
            ' Argument order is ticket, domain, group, matching the signature.
            Dim results() As Object = Me.Invoke("AddUserGroupAsDomainMember", New Object() {AuthenticationTicket, DomainName, GroupName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload with no user state.
        ''' </summary>
        Public Overloads Sub AddUserGroupAsDomainMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String)
            Me.AddUserGroupAsDomainMemberAsync(AuthenticationTicket, DomainName, GroupName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async AddUserGroupAsDomainMember; reuses its cached callback after the first call.
        ''' </summary>
        Public Overloads Sub AddUserGroupAsDomainMemberAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal userState As Object)
            If (Me.AddUserGroupAsDomainMemberOperationCompleted Is Nothing) Then
                Me.AddUserGroupAsDomainMemberOperationCompleted = AddressOf Me.OnAddUserGroupAsDomainMemberOperationCompleted
            End If
            Me.InvokeAsync("AddUserGroupAsDomainMember", New Object() {AuthenticationTicket, DomainName, GroupName}, Me.AddUserGroupAsDomainMemberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddUserGroupAsDomainMemberCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnAddUserGroupAsDomainMemberOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddUserGroupAsDomainMemberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddUserGroupAsDomainMemberCompleted(Me, New AddUserGroupAsDomainMemberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Group counterpart of RemoveUserFromDomainMembership, taking the same three positional
        ''' arguments as AddUserGroupAsDomainMember.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveUserGroupFromDomainMembership", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUserGroupFromDomainMembership(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String) As System.Xml.XmlNode
            ' The operation name string must match this method's name for Invoke to find the
            ' attribute above.
            Dim results() As Object = Me.Invoke("RemoveUserGroupFromDomainMembership", New Object() {AuthenticationTicket, DomainName, GroupName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub RemoveUserGroupFromDomainMembershipAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String)
            Me.RemoveUserGroupFromDomainMembershipAsync(AuthenticationTicket, DomainName, GroupName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async RemoveUserGroupFromDomainMembership; the outcome reaches
        ''' RemoveUserGroupFromDomainMembershipCompleted.
        ''' </summary>
        Public Overloads Sub RemoveUserGroupFromDomainMembershipAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal userState As Object)
            If (Me.RemoveUserGroupFromDomainMembershipOperationCompleted Is Nothing) Then
                Me.RemoveUserGroupFromDomainMembershipOperationCompleted = AddressOf Me.OnRemoveUserGroupFromDomainMembershipOperationCompleted
            End If
            Me.InvokeAsync("RemoveUserGroupFromDomainMembership", New Object() {AuthenticationTicket, DomainName, GroupName}, Me.RemoveUserGroupFromDomainMembershipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for RemoveUserGroupFromDomainMembership.
        ''' </summary>
        Private Sub OnRemoveUserGroupFromDomainMembershipOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveUserGroupFromDomainMembershipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveUserGroupFromDomainMembershipCompleted(Me, New RemoveUserGroupFromDomainMembershipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a user name to be recorded as a manager of the domain; the reply is again untyped
        ''' XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddManagerToDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddManagerToDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String) As System.Xml.XmlNode
            ' Same argument layout as AddUserAsDomainMember, so swapping the two operation names
            ' would still compile and serialize.
            Dim results() As Object = Me.Invoke("AddManagerToDomain", New Object() {AuthenticationTicket, DomainName, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload; no user state.
        ''' </summary>
        Public Overloads Sub AddManagerToDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String)
            Me.AddManagerToDomainAsync(AuthenticationTicket, DomainName, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async AddManagerToDomain with a lazily bound callback.
        ''' </summary>
        Public Overloads Sub AddManagerToDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.AddManagerToDomainOperationCompleted Is Nothing) Then
                Me.AddManagerToDomainOperationCompleted = AddressOf Me.OnAddManagerToDomainOperationCompleted
            End If
            Me.InvokeAsync("AddManagerToDomain", New Object() {AuthenticationTicket, DomainName, UserName}, Me.AddManagerToDomainOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the AddManagerToDomain outcome to subscribers.
        ''' </summary>
        Private Sub OnAddManagerToDomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddManagerToDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddManagerToDomainCompleted(Me, New AddManagerToDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Inverse of AddManagerToDomain with identical arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveManagerFromDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveManagerFromDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String) As System.Xml.XmlNode
            ' Blocking call that returns element zero of the reply.
            Dim results() As Object = Me.Invoke("RemoveManagerFromDomain", New Object() {AuthenticationTicket, DomainName, UserName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub RemoveManagerFromDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String)
            Me.RemoveManagerFromDomainAsync(AuthenticationTicket, DomainName, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async RemoveManagerFromDomain; the result comes through
        ''' RemoveManagerFromDomainCompleted.
        ''' </summary>
        Public Overloads Sub RemoveManagerFromDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal UserName As String, ByVal userState As Object)
            If (Me.RemoveManagerFromDomainOperationCompleted Is Nothing) Then
                Me.RemoveManagerFromDomainOperationCompleted = AddressOf Me.OnRemoveManagerFromDomainOperationCompleted
            End If
            Me.InvokeAsync("RemoveManagerFromDomain", New Object() {AuthenticationTicket, DomainName, UserName}, Me.RemoveManagerFromDomainOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion relay for RemoveManagerFromDomain.
        ''' </summary>
        Private Sub OnRemoveManagerFromDomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.RemoveManagerFromDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveManagerFromDomainCompleted(Me, New RemoveManagerFromDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Starts a search. xmlcriteria is sent as a plain string, so any XML inside it is escaped
        ''' as text rather than embedded as child elements. SortBy names the sort key, and
        ''' AscendingOrder is serialized as an XML Schema boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Search", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Search(ByVal AuthenticationTicket As String, ByVal xmlcriteria As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean) As System.Xml.XmlNode
            ' The Boolean is boxed into the object array. Like every argument here, it is matched
            ' to its parameter by position, not by name.
            Dim results() As Object = Me.Invoke("Search", New Object() {AuthenticationTicket, xmlcriteria, SortBy, AscendingOrder})
            ' The first page of results, or whatever the server returns for a search, comes back
            ' as an XmlNode.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload; no user state.
        ''' </summary>
        Public Overloads Sub SearchAsync(ByVal AuthenticationTicket As String, ByVal xmlcriteria As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean)
            Me.SearchAsync(AuthenticationTicket, xmlcriteria, SortBy, AscendingOrder, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async Search. Its completion arrives through SearchCompleted, and paging must wait for
        ''' it, since the page calls carry no criteria of their own.
        ''' </summary>
        Public Overloads Sub SearchAsync(ByVal AuthenticationTicket As String, ByVal xmlcriteria As String, ByVal SortBy As String, ByVal AscendingOrder As Boolean, ByVal userState As Object)
            If (Me.SearchOperationCompleted Is Nothing) Then
                Me.SearchOperationCompleted = AddressOf Me.OnSearchOperationCompleted
            End If
            Me.InvokeAsync("Search", New Object() {AuthenticationTicket, xmlcriteria, SortBy, AscendingOrder}, Me.SearchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the Search outcome into SearchCompletedEventArgs.
        ''' </summary>
        Private Sub OnSearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SearchCompleted(Me, New SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no criteria and no page number, so the client holds none of the search or paging
        ''' state between calls. The five flags only choose which details are included in each
        ''' returned item.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNextSearchPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextSearchPage(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' The five Booleans are positional and all of the same type, so swapping two at a call
            ' site compiles without warning and changes what the server includes.
            Dim results() As Object = Me.Invoke("GetNextSearchPage", New Object() {AuthenticationTicket, withrules, withPropertySets, withSecurity, withOwner, withVersions})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload forwarding the same five flags with no user state.
        ''' </summary>
        Public Overloads Sub GetNextSearchPageAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetNextSearchPageAsync(AuthenticationTicket, withrules, withPropertySets, withSecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async GetNextSearchPage. Overlapping next and previous page requests can complete in any
        ''' order, so userState is the way to match each reply to its request.
        ''' </summary>
        Public Overloads Sub GetNextSearchPageAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetNextSearchPageOperationCompleted Is Nothing) Then
                Me.GetNextSearchPageOperationCompleted = AddressOf Me.OnGetNextSearchPageOperationCompleted
            End If
            Me.InvokeAsync("GetNextSearchPage", New Object() {AuthenticationTicket, withrules, withPropertySets, withSecurity, withOwner, withVersions}, Me.GetNextSearchPageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the GetNextSearchPage outcome to subscribers.
        ''' </summary>
        Private Sub OnGetNextSearchPageOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextSearchPageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextSearchPageCompleted(Me, New GetNextSearchPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirror of GetNextSearchPage that steps backward, with the same five detail flags in the
        ''' same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPreviousSearchPage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPreviousSearchPage(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean) As System.Xml.XmlNode
            ' The operation name string here must stay in step with the method name for Invoke to
            ' resolve the attribute above.
            Dim results() As Object = Me.Invoke("GetPreviousSearchPage", New Object() {AuthenticationTicket, withrules, withPropertySets, withSecurity, withOwner, withVersions})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Short overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub GetPreviousSearchPageAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean)
            Me.GetPreviousSearchPageAsync(AuthenticationTicket, withrules, withPropertySets, withSecurity, withOwner, withVersions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async GetPreviousSearchPage, bound on first use to
        ''' OnGetPreviousSearchPageOperationCompleted.
        ''' </summary>
        Public Overloads Sub GetPreviousSearchPageAsync(ByVal AuthenticationTicket As String, ByVal withrules As Boolean, ByVal withPropertySets As Boolean, ByVal withSecurity As Boolean, ByVal withOwner As Boolean, ByVal withVersions As Boolean, ByVal userState As Object)
            If (Me.GetPreviousSearchPageOperationCompleted Is Nothing) Then
                Me.GetPreviousSearchPageOperationCompleted = AddressOf Me.OnGetPreviousSearchPageOperationCompleted
            End If
            Me.InvokeAsync("GetPreviousSearchPage", New Object() {AuthenticationTicket, withrules, withPropertySets, withSecurity, withOwner, withVersions}, Me.GetPreviousSearchPageOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
