' Provides a SOAP client, built on SoapHttpClientProtocol, for remote calls that change passwords,
' emails and preferences, delete users, and list, create, rename and delete user groups. Most
' operations come in three forms. A blocking function passes its arguments in order to Invoke and
' casts the first returned object to an XmlNode. A short Async overload forwards with a Nothing
' user state, and a full Async overload starts InvokeAsync with a callback delegate that it caches
' on this instance on first use. When a call finishes, that callback wraps the results, error,
' cancellation flag and user state in the operation's own event args and raises the matching
' Completed event, but only if a handler is attached.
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

        '''<remarks/>
        Public Overloads Sub ChangePasswordUsingSecretTextAsync(ByVal userName As String, ByVal secretText As String, ByVal newPassword As String)
            ' Forwards with a Nothing user state, so the completion args report Nothing as
            ' UserState and handlers cannot tell concurrent calls of this operation apart by that
            ' value.
            Me.ChangePasswordUsingSecretTextAsync(userName, secretText, newPassword, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ChangePasswordUsingSecretTextAsync(ByVal userName As String, ByVal secretText As String, ByVal newPassword As String, ByVal userState As Object)
            ' The callback delegate is created once per proxy instance on first use and then
            ' reused by every later call of this operation, so a proxy that only makes blocking
            ' calls never creates it.
            If (Me.ChangePasswordUsingSecretTextOperationCompleted Is Nothing) Then
                Me.ChangePasswordUsingSecretTextOperationCompleted = AddressOf Me.OnChangePasswordUsingSecretTextOperationCompleted
            End If
            ' The operation name must match a method of this class that carries a
            ' SoapDocumentMethod attribute, because InvokeAsync looks up the SOAP action and
            ' parameter layout by that name. The three values go into the wrapped request in array
            ' order, so swapping userName and secretText here would send each under the other's
            ' element.
            Me.InvokeAsync("ChangePasswordUsingSecretText", New Object() {userName, secretText, newPassword}, Me.ChangePasswordUsingSecretTextOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives the completion signal for calls started above. The argument is typed as Object
        ''' to fit the SendOrPostCallback delegate that InvokeAsync accepts.
        ''' </summary>
        Private Sub OnChangePasswordUsingSecretTextOperationCompleted(ByVal arg As Object)
            ' ChangePasswordUsingSecretTextCompletedEvent is the hidden field Visual Basic creates
            ' behind the ChangePasswordUsingSecretTextCompleted event. Testing it skips building
            ' event args when no handler is attached.
            If (Not (Me.ChangePasswordUsingSecretTextCompletedEvent) Is Nothing) Then
                ' For calls started through InvokeAsync the argument is an
                ' InvokeCompletedEventArgs. Its Results holds the returned object array, and its
                ' Error holds any exception, including a SOAP fault, instead of throwing it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values pass through unchanged, so a handler sees Cancelled set after a
                ' cancelled call and receives the same userState object that was given to the full
                ' Async overload.
                RaiseEvent ChangePasswordUsingSecretTextCompleted(Me, New ChangePasswordUsingSecretTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangeUserPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function ChangeUserPassword(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewPassword As String) As System.Xml.XmlNode
            ' Invoke blocks until the response arrives and serializes the ticket, user name and
            ' new password, in that order, as children of the wrapped request element. A SOAP
            ' fault or transport failure is thrown from this line instead of being returned.
            Dim results() As Object = Me.Invoke("ChangeUserPassword", New Object() {AuthenticationTicket, UserName, NewPassword})
            ' With the wrapped literal style, the single return element becomes results(0).
            ' Casting it to XmlNode hands callers the raw XML of the result rather than a typed
            ' object.
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub ChangeUserPasswordAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewPassword As String)
            ' Convenience overload for callers that do not need to match completions to requests.
            ' It delegates to the four-argument form with a Nothing state.
            Me.ChangeUserPasswordAsync(AuthenticationTicket, UserName, NewPassword, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub ChangeUserPasswordAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewPassword As String, ByVal userState As Object)
            ' The cached delegate lives as long as the proxy, so concurrent ChangeUserPassword
            ' calls share one callback and can be told apart only by their userState.
            If (Me.ChangeUserPasswordOperationCompleted Is Nothing) Then
                Me.ChangeUserPasswordOperationCompleted = AddressOf Me.OnChangeUserPasswordOperationCompleted
            End If
            ' The array mirrors ChangeUserPassword's parameter list exactly. InvokeAsync returns
            ' at once, and the outcome arrives later through
            ' OnChangeUserPasswordOperationCompleted.
            Me.InvokeAsync("ChangeUserPassword", New Object() {AuthenticationTicket, UserName, NewPassword}, Me.ChangeUserPasswordOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for ChangeUserPassword. It is reached only through the delegate
        ''' stored in ChangeUserPasswordOperationCompleted.
        ''' </summary>
        Private Sub OnChangeUserPasswordOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, nothing else reads invokeArgs, so the result of the
            ' call, including any error it carries, goes unobserved.
            If (Not (Me.ChangeUserPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the whole returned object array here. Unpacking the XmlNode
                ' from it is left to ChangeUserPasswordCompletedEventArgs.
                RaiseEvent ChangeUserPasswordCompleted(Me, New ChangeUserPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function UpdateUserEmail(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewEmailAddress As String) As System.Xml.XmlNode
            ' For example, UpdateUserEmail(ticket, "ann", newAddr) builds the array {ticket,
            ' "ann", newAddr}, so index 2 carries the new address and results(0) is the one node
            ' returned.
            Dim results() As Object = Me.Invoke("UpdateUserEmail", New Object() {AuthenticationTicket, UserName, NewEmailAddress})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub UpdateUserEmailAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewEmailAddress As String)
            ' Forwards with a Nothing state. Only the four-argument overload starts the request.
            Me.UpdateUserEmailAsync(AuthenticationTicket, UserName, NewEmailAddress, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub UpdateUserEmailAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal NewEmailAddress As String, ByVal userState As Object)
            ' Lazily caches the UpdateUserEmail completion delegate, as the other operations do.
            ' Clearing this field would only cause it to be rebuilt on the next call.
            If (Me.UpdateUserEmailOperationCompleted Is Nothing) Then
                Me.UpdateUserEmailOperationCompleted = AddressOf Me.OnUpdateUserEmailOperationCompleted
            End If
            ' The operation name passed here must stay identical to the one passed to Invoke in
            ' UpdateUserEmail, or the asynchronous call would resolve to a different SOAP action.
            Me.InvokeAsync("UpdateUserEmail", New Object() {AuthenticationTicket, UserName, NewEmailAddress}, Me.UpdateUserEmailOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Translates the framework's generic completion data into the UpdateUserEmailCompleted
        ''' event.
        ''' </summary>
        Private Sub OnUpdateUserEmailOperationCompleted(ByVal arg As Object)
            ' Skips work when UpdateUserEmailCompleted has no subscribers; the backing field is
            ' Nothing until a handler is added.
            If (Not (Me.UpdateUserEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded as received, so a failed update
                ' reaches the handler as a populated Error rather than as an exception on this
                ' thread.
                RaiseEvent UpdateUserEmailCompleted(Me, New UpdateUserEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserPreferences", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function UpdateUserPreferences(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal xmlPreferences As String) As System.Xml.XmlNode
            ' xmlPreferences travels as an ordinary string parameter. Any markup in it is
            ' therefore escaped as text by the serializer rather than embedded as child elements
            ' of the request.
            Dim results() As Object = Me.Invoke("UpdateUserPreferences", New Object() {AuthenticationTicket, UserName, xmlPreferences})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub UpdateUserPreferencesAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal xmlPreferences As String)
            ' Delegates with a Nothing state to the full UpdateUserPreferences overload.
            Me.UpdateUserPreferencesAsync(AuthenticationTicket, UserName, xmlPreferences, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub UpdateUserPreferencesAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal xmlPreferences As String, ByVal userState As Object)
            ' One delegate per proxy serves all UpdateUserPreferences calls. The Nothing check
            ' keeps it from being replaced on each call.
            If (Me.UpdateUserPreferencesOperationCompleted Is Nothing) Then
                Me.UpdateUserPreferencesOperationCompleted = AddressOf Me.OnUpdateUserPreferencesOperationCompleted
            End If
            ' Sends ticket, user name and the preferences string as three values, in the same
            ' positions as the blocking UpdateUserPreferences.
            Me.InvokeAsync("UpdateUserPreferences", New Object() {AuthenticationTicket, UserName, xmlPreferences}, Me.UpdateUserPreferencesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for UpdateUserPreferences, reached only through the delegate cached
        ''' above.
        ''' </summary>
        Private Sub OnUpdateUserPreferencesOperationCompleted(ByVal arg As Object)
            ' Builds event args only if UpdateUserPreferencesCompleted has a handler.
            If (Not (Me.UpdateUserPreferencesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The XmlNode reply stays inside invokeArgs.Results, which
                ' UpdateUserPreferencesCompletedEventArgs receives whole.
                RaiseEvent UpdateUserPreferencesCompleted(Me, New UpdateUserPreferencesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function DeleteUser(ByVal AuthenticationTicket As String, ByVal UserName As String) As System.Xml.XmlNode
            ' DeleteUser sends two values, so the array has indexes 0 and 1 only. The response
            ' still yields a single node at results(0).
            Dim results() As Object = Me.Invoke("DeleteUser", New Object() {AuthenticationTicket, UserName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub DeleteUserAsync(ByVal AuthenticationTicket As String, ByVal UserName As String)
            ' Forwards with a Nothing state, so completions of overlapping DeleteUser calls cannot
            ' be matched to their requests.
            Me.DeleteUserAsync(AuthenticationTicket, UserName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub DeleteUserAsync(ByVal AuthenticationTicket As String, ByVal UserName As String, ByVal userState As Object)
            ' Caches the DeleteUser completion delegate on first asynchronous use.
            If (Me.DeleteUserOperationCompleted Is Nothing) Then
                Me.DeleteUserOperationCompleted = AddressOf Me.OnDeleteUserOperationCompleted
            End If
            ' Passes the two-value array and the cached callback. The request runs in the
            ' background, and this method returns before the user is deleted.
            Me.InvokeAsync("DeleteUser", New Object() {AuthenticationTicket, UserName}, Me.DeleteUserOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for DeleteUser. The raised event, not a return value, is the only
        ''' way asynchronous callers learn the outcome.
        ''' </summary>
        Private Sub OnDeleteUserOperationCompleted(ByVal arg As Object)
            ' Checks the hidden backing field of DeleteUserCompleted; with no handler, the outcome
            ' is dropped.
            If (Not (Me.DeleteUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in DeleteUserCompletedEventArgs with the same four
                ' values every operation forwards.
                RaiseEvent DeleteUserCompleted(Me, New DeleteUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteUser1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function DeleteUser1(ByVal AuthenticationTicket As String, ByVal UserPassword As String, ByVal UserName As String) As System.Xml.XmlNode
            ' DeleteUser1 orders its values ticket, password, user name, unlike DeleteUser's
            ' ticket then user name. The array must keep this order because each index maps to the
            ' parameter at the same position.
            Dim results() As Object = Me.Invoke("DeleteUser1", New Object() {AuthenticationTicket, UserPassword, UserName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub DeleteUser1Async(ByVal AuthenticationTicket As String, ByVal UserPassword As String, ByVal UserName As String)
            ' Delegates with a Nothing state, keeping the password-before-name order of the full
            ' overload.
            Me.DeleteUser1Async(AuthenticationTicket, UserPassword, UserName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub DeleteUser1Async(ByVal AuthenticationTicket As String, ByVal UserPassword As String, ByVal UserName As String, ByVal userState As Object)
            ' DeleteUser1 keeps its own delegate field and callback, separate from DeleteUser, so
            ' each operation raises its own event.
            If (Me.DeleteUser1OperationCompleted Is Nothing) Then
                Me.DeleteUser1OperationCompleted = AddressOf Me.OnDeleteUser1OperationCompleted
            End If
            ' The operation name "DeleteUser1" selects the method, and through it the SOAP action,
            ' declared with that name.
            Me.InvokeAsync("DeleteUser1", New Object() {AuthenticationTicket, UserPassword, UserName}, Me.DeleteUser1OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for DeleteUser1 calls.
        ''' </summary>
        Private Sub OnDeleteUser1OperationCompleted(ByVal arg As Object)
            ' Raises nothing when DeleteUser1Completed has no subscribers.
            If (Not (Me.DeleteUser1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses DeleteUser1CompletedEventArgs so that handlers for DeleteUser and
                ' DeleteUser1 receive distinct args types.
                RaiseEvent DeleteUser1Completed(Me, New DeleteUser1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetUserGroup(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String) As System.Xml.XmlNode
            ' GetUserGroup sends ticket, domain name and group name as three values and returns
            ' the single reply node from results(0).
            Dim results() As Object = Me.Invoke("GetUserGroup", New Object() {AuthenticationTicket, DomainName, GroupName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub GetUserGroupAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String)
            ' Short form that forwards with a Nothing state.
            Me.GetUserGroupAsync(AuthenticationTicket, DomainName, GroupName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetUserGroupAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal userState As Object)
            ' Creates the GetUserGroup completion delegate only on the first asynchronous call.
            If (Me.GetUserGroupOperationCompleted Is Nothing) Then
                Me.GetUserGroupOperationCompleted = AddressOf Me.OnGetUserGroupOperationCompleted
            End If
            ' Same three-value layout as the blocking GetUserGroup, handed to InvokeAsync with the
            ' cached callback.
            Me.InvokeAsync("GetUserGroup", New Object() {AuthenticationTicket, DomainName, GroupName}, Me.GetUserGroupOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetUserGroup.
        ''' </summary>
        Private Sub OnGetUserGroupOperationCompleted(ByVal arg As Object)
            ' Tests the GetUserGroupCompleted backing field before doing any work.
            If (Not (Me.GetUserGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results array, error, cancellation flag and user state unchanged.
                RaiseEvent GetUserGroupCompleted(Me, New GetUserGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetGlobalGroups", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetGlobalGroups(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' GetGlobalGroups sends only the ticket, as a one-element array, and reads the reply
            ' node from results(0).
            Dim results() As Object = Me.Invoke("GetGlobalGroups", New Object() {AuthenticationTicket})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub GetGlobalGroupsAsync(ByVal AuthenticationTicket As String)
            ' Forwards with a Nothing state to the two-argument overload.
            Me.GetGlobalGroupsAsync(AuthenticationTicket, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetGlobalGroupsAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' Caches the GetGlobalGroups callback on first use.
            If (Me.GetGlobalGroupsOperationCompleted Is Nothing) Then
                Me.GetGlobalGroupsOperationCompleted = AddressOf Me.OnGetGlobalGroupsOperationCompleted
            End If
            ' The one-element array still has to be an Object array, because InvokeAsync takes
            ' parameters as Object().
            Me.InvokeAsync("GetGlobalGroups", New Object() {AuthenticationTicket}, Me.GetGlobalGroupsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetGlobalGroups.
        ''' </summary>
        Private Sub OnGetGlobalGroupsOperationCompleted(ByVal arg As Object)
            ' Returns without effect when GetGlobalGroupsCompleted has no handler.
            If (Not (Me.GetGlobalGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The group list arrives inside invokeArgs.Results and is passed on unread.
                RaiseEvent GetGlobalGroupsCompleted(Me, New GetGlobalGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDomainGroups", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetDomainGroups(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' GetDomainGroups sends ticket and domain name as two values. The reply node is
            ' results(0).
            Dim results() As Object = Me.Invoke("GetDomainGroups", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub GetDomainGroupsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            ' Delegates with a Nothing state.
            Me.GetDomainGroupsAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetDomainGroupsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            ' One cached delegate serves every GetDomainGroups call on this proxy.
            If (Me.GetDomainGroupsOperationCompleted Is Nothing) Then
                Me.GetDomainGroupsOperationCompleted = AddressOf Me.OnGetDomainGroupsOperationCompleted
            End If
            ' The argument layout matches the blocking GetDomainGroups, index 0 ticket and index 1
            ' domain name.
            Me.InvokeAsync("GetDomainGroups", New Object() {AuthenticationTicket, DomainName}, Me.GetDomainGroupsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetDomainGroups.
        ''' </summary>
        Private Sub OnGetDomainGroupsOperationCompleted(ByVal arg As Object)
            ' Skips event creation when no GetDomainGroupsCompleted handler exists.
            If (Not (Me.GetDomainGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data to GetDomainGroupsCompletedEventArgs.
                RaiseEvent GetDomainGroupsCompleted(Me, New GetDomainGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLocalGroups", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetLocalGroups(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' GetLocalGroups has the same two-value shape as GetDomainGroups. Only the operation
            ' name, and with it the SOAP action, differs.
            Dim results() As Object = Me.Invoke("GetLocalGroups", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub GetLocalGroupsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            ' Forwards with a Nothing state.
            Me.GetLocalGroupsAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetLocalGroupsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            ' Caches the GetLocalGroups callback on first asynchronous use.
            If (Me.GetLocalGroupsOperationCompleted Is Nothing) Then
                Me.GetLocalGroupsOperationCompleted = AddressOf Me.OnGetLocalGroupsOperationCompleted
            End If
            ' Starts the request and returns immediately; the outcome arrives through
            ' OnGetLocalGroupsOperationCompleted.
            Me.InvokeAsync("GetLocalGroups", New Object() {AuthenticationTicket, DomainName}, Me.GetLocalGroupsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for GetLocalGroups.
        ''' </summary>
        Private Sub OnGetLocalGroupsOperationCompleted(ByVal arg As Object)
            ' Checks for a GetLocalGroupsCompleted handler first.
            If (Not (Me.GetLocalGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the four completion values in GetLocalGroupsCompletedEventArgs.
                RaiseEvent GetLocalGroupsCompleted(Me, New GetLocalGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateUserGroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function CreateUserGroup(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String) As System.Xml.XmlNode
            ' CreateUserGroup sends ticket, domain name and group name. The service's reply is the
            ' node at results(0).
            Dim results() As Object = Me.Invoke("CreateUserGroup", New Object() {AuthenticationTicket, DomainName, GroupName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub CreateUserGroupAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String)
            ' Forwards with a Nothing state.
            Me.CreateUserGroupAsync(AuthenticationTicket, DomainName, GroupName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub CreateUserGroupAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal userState As Object)
            ' Lazily assigns the CreateUserGroup completion delegate.
            If (Me.CreateUserGroupOperationCompleted Is Nothing) Then
                Me.CreateUserGroupOperationCompleted = AddressOf Me.OnCreateUserGroupOperationCompleted
            End If
            ' Three-value array in the same order as the blocking CreateUserGroup.
            Me.InvokeAsync("CreateUserGroup", New Object() {AuthenticationTicket, DomainName, GroupName}, Me.CreateUserGroupOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for CreateUserGroup.
        ''' </summary>
        Private Sub OnCreateUserGroupOperationCompleted(ByVal arg As Object)
            ' No handler on CreateUserGroupCompleted means the reply is discarded.
            If (Not (Me.CreateUserGroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancellation and user state unchanged.
                RaiseEvent CreateUserGroupCompleted(Me, New CreateUserGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateUserGroup1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function CreateUserGroup1(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal showMembers As Boolean) As System.Xml.XmlNode
            ' showMembers is boxed into the Object array as a Boolean, making four values at
            ' indexes 0 to 3. The serializer writes it as an XML boolean element with text true or
            ' false.
            Dim results() As Object = Me.Invoke("CreateUserGroup1", New Object() {AuthenticationTicket, DomainName, GroupName, showMembers})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub CreateUserGroup1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal showMembers As Boolean)
            ' Forwards with a Nothing state, keeping showMembers in fourth position.
            Me.CreateUserGroup1Async(AuthenticationTicket, DomainName, GroupName, showMembers, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub CreateUserGroup1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal showMembers As Boolean, ByVal userState As Object)
            ' CreateUserGroup1 keeps its own delegate, separate from CreateUserGroup.
            If (Me.CreateUserGroup1OperationCompleted Is Nothing) Then
                Me.CreateUserGroup1OperationCompleted = AddressOf Me.OnCreateUserGroup1OperationCompleted
            End If
            ' The Boolean sits at index 3, matching its position in the method signature.
            Me.InvokeAsync("CreateUserGroup1", New Object() {AuthenticationTicket, DomainName, GroupName, showMembers}, Me.CreateUserGroup1OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for CreateUserGroup1.
        ''' </summary>
        Private Sub OnCreateUserGroup1OperationCompleted(ByVal arg As Object)
            ' Checks the CreateUserGroup1Completed backing field.
            If (Not (Me.CreateUserGroup1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data to CreateUserGroup1CompletedEventArgs.
                RaiseEvent CreateUserGroup1Completed(Me, New CreateUserGroup1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteUsergroup", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function DeleteUsergroup(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String) As System.Xml.XmlNode
            ' The operation string keeps the lowercase g of the method name DeleteUsergroup, which
            ' is also the spelling in its SOAP action. Changing the case on only one side would
            ' break the name lookup.
            Dim results() As Object = Me.Invoke("DeleteUsergroup", New Object() {AuthenticationTicket, DomainName, GroupName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub DeleteUsergroupAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String)
            ' Forwards with a Nothing state.
            Me.DeleteUsergroupAsync(AuthenticationTicket, DomainName, GroupName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub DeleteUsergroupAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal userState As Object)
            ' Caches the DeleteUsergroup callback on first use.
            If (Me.DeleteUsergroupOperationCompleted Is Nothing) Then
                Me.DeleteUsergroupOperationCompleted = AddressOf Me.OnDeleteUsergroupOperationCompleted
            End If
            ' Sends ticket, domain name and group name, in that order.
            Me.InvokeAsync("DeleteUsergroup", New Object() {AuthenticationTicket, DomainName, GroupName}, Me.DeleteUsergroupOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for DeleteUsergroup.
        ''' </summary>
        Private Sub OnDeleteUsergroupOperationCompleted(ByVal arg As Object)
            ' Does nothing when DeleteUsergroupCompleted has no handler.
            If (Not (Me.DeleteUsergroupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in DeleteUsergroupCompletedEventArgs.
                RaiseEvent DeleteUsergroupCompleted(Me, New DeleteUsergroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserGroupName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function UpdateUserGroupName(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal NewGroupName As String) As System.Xml.XmlNode
            ' Four strings are sent: ticket, domain, current group name, then NewGroupName.
            ' Swapping the last two array entries would send each value under the other's element.
            Dim results() As Object = Me.Invoke("UpdateUserGroupName", New Object() {AuthenticationTicket, DomainName, GroupName, NewGroupName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub UpdateUserGroupNameAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal NewGroupName As String)
            ' Forwards with a Nothing state.
            Me.UpdateUserGroupNameAsync(AuthenticationTicket, DomainName, GroupName, NewGroupName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub UpdateUserGroupNameAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal NewGroupName As String, ByVal userState As Object)
            ' Lazily caches the UpdateUserGroupName completion delegate.
            If (Me.UpdateUserGroupNameOperationCompleted Is Nothing) Then
                Me.UpdateUserGroupNameOperationCompleted = AddressOf Me.OnUpdateUserGroupNameOperationCompleted
            End If
            ' The array order matches the blocking UpdateUserGroupName, with GroupName at index 2
            ' and NewGroupName at index 3.
            Me.InvokeAsync("UpdateUserGroupName", New Object() {AuthenticationTicket, DomainName, GroupName, NewGroupName}, Me.UpdateUserGroupNameOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for UpdateUserGroupName.
        ''' </summary>
        Private Sub OnUpdateUserGroupNameOperationCompleted(ByVal arg As Object)
            ' Checks for a handler on UpdateUserGroupNameCompleted.
            If (Not (Me.UpdateUserGroupNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the four completion values unchanged.
                RaiseEvent UpdateUserGroupNameCompleted(Me, New UpdateUserGroupNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateUserGroupName1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function UpdateUserGroupName1(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal NewGroupName As String, ByVal showMembers As Boolean) As System.Xml.XmlNode
            ' UpdateUserGroupName1 sends five values at indexes 0 to 4, with the boxed showMembers
            ' flag last. Its single reply node is results(0).
            Dim results() As Object = Me.Invoke("UpdateUserGroupName1", New Object() {AuthenticationTicket, DomainName, GroupName, NewGroupName, showMembers})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub UpdateUserGroupName1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal NewGroupName As String, ByVal showMembers As Boolean)
            ' Forwards with a Nothing state, so six arguments reach the full overload.
            Me.UpdateUserGroupName1Async(AuthenticationTicket, DomainName, GroupName, NewGroupName, showMembers, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub UpdateUserGroupName1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal NewGroupName As String, ByVal showMembers As Boolean, ByVal userState As Object)
            ' Keeps its own delegate, apart from UpdateUserGroupName, so the two renames raise
            ' different events.
            If (Me.UpdateUserGroupName1OperationCompleted Is Nothing) Then
                Me.UpdateUserGroupName1OperationCompleted = AddressOf Me.OnUpdateUserGroupName1OperationCompleted
            End If
            ' Same five-value layout as the blocking UpdateUserGroupName1.
            Me.InvokeAsync("UpdateUserGroupName1", New Object() {AuthenticationTicket, DomainName, GroupName, NewGroupName, showMembers}, Me.UpdateUserGroupName1OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for UpdateUserGroupName1.
        ''' </summary>
        Private Sub OnUpdateUserGroupName1OperationCompleted(ByVal arg As Object)
            ' Returns without effect when UpdateUserGroupName1Completed has no subscribers.
            If (Not (Me.UpdateUserGroupName1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data to UpdateUserGroupName1CompletedEventArgs.
                RaiseEvent UpdateUserGroupName1Completed(Me, New UpdateUserGroupName1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserGroupMembers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetUserGroupMembers(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String) As System.Xml.XmlNode
            ' GetUserGroupMembers sends ticket, domain name and group name, and returns the reply
            ' node at results(0).
            Dim results() As Object = Me.Invoke("GetUserGroupMembers", New Object() {AuthenticationTicket, DomainName, GroupName})
            Return CType(results(0), System.Xml.XmlNode)
        End Function

        '''<remarks/>
        Public Overloads Sub GetUserGroupMembersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String)
            ' Forwards with a Nothing state.
            Me.GetUserGroupMembersAsync(AuthenticationTicket, DomainName, GroupName, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub GetUserGroupMembersAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal GroupName As String, ByVal userState As Object)
            ' Caches the GetUserGroupMembers completion delegate on first use.
            If (Me.GetUserGroupMembersOperationCompleted Is Nothing) Then
                Me.GetUserGroupMembersOperationCompleted = AddressOf Me.OnGetUserGroupMembersOperationCompleted
            End If
            ' Starts the background request with the three-value array. Its outcome is delivered
            ' to OnGetUserGroupMembersOperationCompleted.
            Me.InvokeAsync("GetUserGroupMembers", New Object() {AuthenticationTicket, DomainName, GroupName}, Me.GetUserGroupMembersOperationCompleted, userState)
        End Sub

    End Class

End Namespace
