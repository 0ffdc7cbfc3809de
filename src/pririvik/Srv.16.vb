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
        ''' The attribute fixes the SOAPAction value and the request and response namespaces. With
        ''' Literal use and Wrapped style, the arguments go out as child elements of one element
        ''' named GetDomain. Each child element is named after its parameter, and the reply is read
        ''' from a GetDomainResponse element. Renaming a parameter or the method therefore changes
        ''' what is sent, and the new name must match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' Invoke looks up the method to serialize by this string, so it must equal the method
            ' name exactly. The array must list the arguments in the same order as the signature,
            ' because they are matched by position.
            Dim results() As Object = Me.Invoke("GetDomain", New Object() {AuthenticationTicket, DomainName})
            ' This operation has no out parameters, so the return value is the only entry in
            ' results. The service answers with a raw XML node, not a typed object, and callers
            ' read status and data from its elements and attributes themselves. A SOAP fault from
            ' the server surfaces as a SoapException thrown by Invoke, not as a returned node.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so the call has no token of its own and
        ''' cannot be singled out for cancellation.
        ''' </summary>
        Public Overloads Sub GetDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            ' The short form adds Nothing and defers to the overload below, so the call itself is
            ' made in one place. A change to the operation's parameters must still be made in both
            ' signatures and in the argument array.
            Me.GetDomainAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back in the completed event args, and CancelAsync uses it to pick a
        ''' call. Pass a distinct object for each concurrent call when the calls must be told apart.
        ''' </summary>
        Public Overloads Sub GetDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            ' The completion delegate is created on first use and cached, so every pending
            ' GetDomain call on this instance shares one callback.
            If (Me.GetDomainOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so the cached delegate keeps
                ' routing replies to this proxy's own events. If two threads make a first call at
                ' the same moment, both may assign the field. Each delegate points to the same
                ' method on the same object, so either one serves.
                Me.GetDomainOperationCompleted = AddressOf Me.OnGetDomainOperationCompleted
            End If
            ' InvokeAsync returns at once, and the reply arrives later through the cached
            ' delegate. The reply is posted through the synchronization context of the calling
            ' thread, so in Windows Forms a call started on the UI thread raises its event on the
            ' UI thread.
            Me.InvokeAsync("GetDomain", New Object() {AuthenticationTicket, DomainName}, Me.GetDomainOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the library's InvokeCompletedEventArgs typed as Object and turns it into the
        ''' operation's own event args. It runs once for each GetDomain call started through the
        ''' async overloads, whether that call finished, failed or was cancelled.
        ''' </summary>
        Private Sub OnGetDomainOperationCompleted(ByVal arg As Object)
            ' GetDomainCompletedEvent is the backing field Visual Basic creates for the event, and
            ' it is Nothing while no handler is attached. In that case the result, including any
            ' error, is dropped without notice, so attach the handler before starting the call if
            ' failures must be seen.
            If (Not (Me.GetDomainCompletedEvent) Is Nothing) Then
                ' Error and Cancelled are carried into the event args instead of being thrown, so
                ' a handler must check them before it uses the result.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged. A handler
                ' therefore gets back the exact userState object it passed to GetDomainAsync, and
                ' can match this reply to its request even when several calls overlap.
                RaiseEvent GetDomainCompleted(Me, New GetDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same binding as GetDomain under its own action. The six parameters become six
        ''' child elements in signature order, and the two Boolean values are written as the XML
        ''' Schema literals true and false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal NewDomainName As String, ByVal Anonymous As Boolean, ByVal Hidden As Boolean, ByVal WelcomeMessage As String) As System.Xml.XmlNode
            ' DomainName and NewDomainName are both strings and sit side by side. Swapping them in
            ' this array still compiles, and each value would then be sent under the other's
            ' element name.
            Dim results() As Object = Me.Invoke("UpdateDomain", New Object() {AuthenticationTicket, DomainName, NewDomainName, Anonymous, Hidden, WelcomeMessage})
            ' CType passes a Nothing entry through unchanged, so a caller can receive Nothing
            ' rather than an empty node and should test for it before reading elements.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Starts UpdateDomain with no token of its own. The reply for this call arrives only
        ''' through UpdateDomainCompleted.
        ''' </summary>
        Public Overloads Sub UpdateDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal NewDomainName As String, ByVal Anonymous As Boolean, ByVal Hidden As Boolean, ByVal WelcomeMessage As String)
            ' Nothing is appended as userState after the six operation values, because the longer
            ' overload expects the token in seventh position.
            Me.UpdateDomainAsync(AuthenticationTicket, DomainName, NewDomainName, Anonymous, Hidden, WelcomeMessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as GetDomainAsync but has its own delegate field and its own
        ''' event. An UpdateDomain reply therefore never raises GetDomainCompleted or any other
        ''' operation's event.
        ''' </summary>
        Public Overloads Sub UpdateDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal NewDomainName As String, ByVal Anonymous As Boolean, ByVal Hidden As Boolean, ByVal WelcomeMessage As String, ByVal userState As Object)
            ' The test is per instance, so each Srv object builds its own UpdateDomain delegate on
            ' its first async UpdateDomain call.
            If (Me.UpdateDomainOperationCompleted Is Nothing) Then
                Me.UpdateDomainOperationCompleted = AddressOf Me.OnUpdateDomainOperationCompleted
            End If
            ' This array must list its values in the same order as the one in UpdateDomain. The
            ' two arrays are kept separately, and any difference between them would make the
            ' synchronous and asynchronous calls send different messages for the same arguments.
            Me.InvokeAsync("UpdateDomain", New Object() {AuthenticationTicket, DomainName, NewDomainName, Anonymous, Hidden, WelcomeMessage}, Me.UpdateDomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateDomainOperationCompleted(ByVal arg As Object)
            ' RaiseEvent already does nothing when no handler is attached. Testing the field first
            ' also skips the cast and the allocation of the args object in that case.
            If (Not (Me.UpdateDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When several UpdateDomain calls overlap, their events fire in the order the
                ' replies complete, which need not be the order of the calls. userState is the
                ' only link from an event back to its request.
                RaiseEvent UpdateDomainCompleted(Me, New UpdateDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ArchiveDomain and UnarchiveDomain take the same two strings and differ only in their
        ''' action and wrapper element name. The method chosen is the only thing that decides which
        ''' operation the server runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchiveDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ArchiveDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' The ticket comes first and the domain name second, the same order used by every call
            ' in this class that takes a domain.
            Dim results() As Object = Me.Invoke("ArchiveDomain", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Starts ArchiveDomain with Nothing as userState. With no token, overlapping archive calls
        ''' cannot be told apart in ArchiveDomainCompleted.
        ''' </summary>
        Public Overloads Sub ArchiveDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.ArchiveDomainAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' This delegate field is separate from UnarchiveDomain's. Archive and unarchive replies
        ''' therefore go to separate events even though their arguments are identical.
        ''' </summary>
        Public Overloads Sub ArchiveDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.ArchiveDomainOperationCompleted Is Nothing) Then
                Me.ArchiveDomainOperationCompleted = AddressOf Me.OnArchiveDomainOperationCompleted
            End If
            ' The name string must be ArchiveDomain exactly. Putting UnarchiveDomain here would
            ' send the async call to the opposite operation while the synchronous method still
            ' reached the right one.
            Me.InvokeAsync("ArchiveDomain", New Object() {AuthenticationTicket, DomainName}, Me.ArchiveDomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnArchiveDomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.ArchiveDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result, error, cancel flag and token are wrapped in the archive-specific
                ' args type and raised only on ArchiveDomainCompleted.
                RaiseEvent ArchiveDomainCompleted(Me, New ArchiveDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors ArchiveDomain. Only the action, the wrapper element and the reply element names
        ''' change.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UnarchiveDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnarchiveDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' The argument array has the same two entries as ArchiveDomain's, so the two message
            ' bodies differ only in their wrapper element.
            Dim results() As Object = Me.Invoke("UnarchiveDomain", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub UnarchiveDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.UnarchiveDomainAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caching uses UnarchiveDomainOperationCompleted, which is separate from the archive
        ''' field, so the first call of each operation builds its own delegate.
        ''' </summary>
        Public Overloads Sub UnarchiveDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.UnarchiveDomainOperationCompleted Is Nothing) Then
                Me.UnarchiveDomainOperationCompleted = AddressOf Me.OnUnarchiveDomainOperationCompleted
            End If
            Me.InvokeAsync("UnarchiveDomain", New Object() {AuthenticationTicket, DomainName}, Me.UnarchiveDomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnarchiveDomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.UnarchiveDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is passed through untouched. In the async path a failed unarchive shows up
                ' only in that property, because no exception reaches the code that started the
                ' call.
                RaiseEvent UnarchiveDomainCompleted(Me, New UnarchiveDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two inputs as GetDomain and ArchiveDomain. Only the action and the
        ''' wrapper element name separate the three messages.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DomainExists", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DomainExists(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' Even this yes/no check comes back as an XML node. The answer has to be read from the
            ' node's content, since the return type does not carry it.
            Dim results() As Object = Me.Invoke("DomainExists", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub DomainExistsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.DomainExistsAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call builds a new argument array, so the values sent are the ones given when the
        ''' call starts, even though the request goes out later.
        ''' </summary>
        Public Overloads Sub DomainExistsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.DomainExistsOperationCompleted Is Nothing) Then
                Me.DomainExistsOperationCompleted = AddressOf Me.OnDomainExistsOperationCompleted
            End If
            Me.InvokeAsync("DomainExists", New Object() {AuthenticationTicket, DomainName}, Me.DomainExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDomainExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DomainExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' DomainExistsCompletedEventArgs receives the same Results array that the
                ' synchronous method indexes at 0, so both paths read the reply node from the same
                ' position.
                RaiseEvent DomainExistsCompleted(Me, New DomainExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Base form of the flow definition calls. It takes four strings, and the folder path is
        ''' passed through as plain text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateFlowDef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFlowDef(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String) As System.Xml.XmlNode
            ' No path check happens on this side. ActiveFolderPath goes to the server exactly as
            ' the caller supplied it.
            Dim results() As Object = Me.Invoke("CreateFlowDef", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateFlowDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String)
            Me.CreateFlowDefAsync(AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares no state with the numbered CreateFlowDef variants, because each variant has its
        ''' own cached delegate and its own completed event.
        ''' </summary>
        Public Overloads Sub CreateFlowDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal userState As Object)
            If (Me.CreateFlowDefOperationCompleted Is Nothing) Then
                Me.CreateFlowDefOperationCompleted = AddressOf Me.OnCreateFlowDefOperationCompleted
            End If
            Me.InvokeAsync("CreateFlowDef", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath}, Me.CreateFlowDefOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFlowDefOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFlowDefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateFlowDefCompleted(Me, New CreateFlowDefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CreateFlowDef1, CreateFlowDef2 and CreateFlowDef3 are separate operations with their own
        ''' action URIs, and each takes more settings than the one before. They are not overloads:
        ''' choosing a suffix chooses the server operation that runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateFlowDef1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFlowDef1(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String) As System.Xml.XmlNode
            ' OnEndMoveToPath is the fifth element, and it is the only input here that
            ' CreateFlowDef does not send.
            Dim results() As Object = Me.Invoke("CreateFlowDef1", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateFlowDef1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String)
            Me.CreateFlowDef1Async(AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Nothing)
        End Sub
        
        Public Overloads Sub CreateFlowDef1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal userState As Object)
            If (Me.CreateFlowDef1OperationCompleted Is Nothing) Then
                Me.CreateFlowDef1OperationCompleted = AddressOf Me.OnCreateFlowDef1OperationCompleted
            End If
            ' The array holds five values, with userState passed separately. The operation is
            ' resolved by the name string and the arguments by position, so the array must follow
            ' CreateFlowDef1's signature exactly.
            Me.InvokeAsync("CreateFlowDef1", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath}, Me.CreateFlowDef1OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFlowDef1OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFlowDef1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateFlowDef1Completed(Me, New CreateFlowDef1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Supervisor after the CreateFlowDef1 inputs, so a call here sends six elements. The
        ''' action header names CreateFlowDef2, which is a different operation from CreateFlowDef1
        ''' and not the same call with an extra field.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateFlowDef2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFlowDef2(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal Supervisor As String) As System.Xml.XmlNode
            ' Supervisor is a plain string, and no check of its form happens on this side.
            Dim results() As Object = Me.Invoke("CreateFlowDef2", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Supervisor})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateFlowDef2Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal Supervisor As String)
            Me.CreateFlowDef2Async(AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Supervisor, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the other variants, the cached CreateFlowDef2 delegate is reused for every later
        ''' async CreateFlowDef2 call on this instance.
        ''' </summary>
        Public Overloads Sub CreateFlowDef2Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal Supervisor As String, ByVal userState As Object)
            If (Me.CreateFlowDef2OperationCompleted Is Nothing) Then
                Me.CreateFlowDef2OperationCompleted = AddressOf Me.OnCreateFlowDef2OperationCompleted
            End If
            Me.InvokeAsync("CreateFlowDef2", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Supervisor}, Me.CreateFlowDef2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFlowDef2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFlowDef2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateFlowDef2Completed(Me, New CreateFlowDef2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The widest flow definition call, with eight values. It ends with OnEndEventUrl as a
        ''' string and Hide as a Boolean written as true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateFlowDef3", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFlowDef3(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal Supervisor As String, ByVal OnEndEventUrl As String, ByVal Hide As Boolean) As System.Xml.XmlNode
            ' Nothing is type-checked inside the Object array, so moving Hide among the string
            ' values would still compile. The mismatch would show only at run time.
            Dim results() As Object = Me.Invoke("CreateFlowDef3", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Supervisor, OnEndEventUrl, Hide})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub CreateFlowDef3Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal Supervisor As String, ByVal OnEndEventUrl As String, ByVal Hide As Boolean)
            Me.CreateFlowDef3Async(AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Supervisor, OnEndEventUrl, Hide, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the ninth and last parameter, after Hide, matching every async overload
        ''' here, where the token always comes last.
        ''' </summary>
        Public Overloads Sub CreateFlowDef3Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal ActiveFolderPath As String, ByVal OnEndMoveToPath As String, ByVal Supervisor As String, ByVal OnEndEventUrl As String, ByVal Hide As Boolean, ByVal userState As Object)
            If (Me.CreateFlowDef3OperationCompleted Is Nothing) Then
                Me.CreateFlowDef3OperationCompleted = AddressOf Me.OnCreateFlowDef3OperationCompleted
            End If
            Me.InvokeAsync("CreateFlowDef3", New Object() {AuthenticationTicket, DomainName, FlowName, ActiveFolderPath, OnEndMoveToPath, Supervisor, OnEndEventUrl, Hide}, Me.CreateFlowDef3OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFlowDef3OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFlowDef3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for CreateFlowDef3 replies. None of the four flow definition
                ' variants shares an event with another.
                RaiseEvent CreateFlowDef3Completed(Me, New CreateFlowDef3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four strings in this order: ticket, domain, flow name and step name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddFlowStepDef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFlowStepDef(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepName As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("AddFlowStepDef", New Object() {AuthenticationTicket, DomainName, FlowName, StepName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AddFlowStepDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepName As String)
            Me.AddFlowStepDefAsync(AuthenticationTicket, DomainName, FlowName, StepName, Nothing)
        End Sub
        
        Public Overloads Sub AddFlowStepDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepName As String, ByVal userState As Object)
            If (Me.AddFlowStepDefOperationCompleted Is Nothing) Then
                Me.AddFlowStepDefOperationCompleted = AddressOf Me.OnAddFlowStepDefOperationCompleted
            End If
            Me.InvokeAsync("AddFlowStepDef", New Object() {AuthenticationTicket, DomainName, FlowName, StepName}, Me.AddFlowStepDefOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddFlowStepDefOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddFlowStepDefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args carry Cancelled as well as Error. After CancelAsync is called with this
                ' call's userState, the handler sees Cancelled set rather than a usable node.
                RaiseEvent AddFlowStepDefCompleted(Me, New AddFlowStepDefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as AddFlowStepDef with one more value, OnStartMoveTo, an Integer written as an XML
        ''' Schema int. The value is not interpreted or range-checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddFlowStepDef1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFlowStepDef1(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepName As String, ByVal OnStartMoveTo As Integer) As System.Xml.XmlNode
            ' OnStartMoveTo is boxed into the array. A value of 0 is sent like any other number
            ' and is not treated as absent.
            Dim results() As Object = Me.Invoke("AddFlowStepDef1", New Object() {AuthenticationTicket, DomainName, FlowName, StepName, OnStartMoveTo})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AddFlowStepDef1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepName As String, ByVal OnStartMoveTo As Integer)
            Me.AddFlowStepDef1Async(AuthenticationTicket, DomainName, FlowName, StepName, OnStartMoveTo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Use this form instead of the short one when overlapping AddFlowStepDef1 calls must be
        ''' told apart or cancelled one at a time.
        ''' </summary>
        Public Overloads Sub AddFlowStepDef1Async(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepName As String, ByVal OnStartMoveTo As Integer, ByVal userState As Object)
            If (Me.AddFlowStepDef1OperationCompleted Is Nothing) Then
                Me.AddFlowStepDef1OperationCompleted = AddressOf Me.OnAddFlowStepDef1OperationCompleted
            End If
            Me.InvokeAsync("AddFlowStepDef1", New Object() {AuthenticationTicket, DomainName, FlowName, StepName, OnStartMoveTo}, Me.AddFlowStepDef1OperationCompleted, userState)
        End Sub
        
        Private Sub OnAddFlowStepDef1OperationCompleted(ByVal arg As Object)
            If (Not (Me.AddFlowStepDef1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddFlowStepDef1Completed(Me, New AddFlowStepDef1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the step calls, this one addresses a step by StepNumber rather than by name, and
        ''' it carries the task definition as XML text inside a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddFlowTaskDef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddFlowTaskDef(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepNumber As Integer, ByVal TaskDefXML As String) As System.Xml.XmlNode
            ' TaskDefXML is serialized as text, so the serializer escapes any markup characters in
            ' it. The server receives the same string rather than nested elements, and malformed
            ' XML is not caught on this side.
            Dim results() As Object = Me.Invoke("AddFlowTaskDef", New Object() {AuthenticationTicket, DomainName, FlowName, StepNumber, TaskDefXML})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AddFlowTaskDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepNumber As Integer, ByVal TaskDefXML As String)
            Me.AddFlowTaskDefAsync(AuthenticationTicket, DomainName, FlowName, StepNumber, TaskDefXML, Nothing)
        End Sub
        
        Public Overloads Sub AddFlowTaskDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal FlowName As String, ByVal StepNumber As Integer, ByVal TaskDefXML As String, ByVal userState As Object)
            If (Me.AddFlowTaskDefOperationCompleted Is Nothing) Then
                Me.AddFlowTaskDefOperationCompleted = AddressOf Me.OnAddFlowTaskDefOperationCompleted
            End If
            ' StepNumber goes fourth and TaskDefXML fifth, the same order as in AddFlowTaskDef's
            ' array, and the two arrays must stay the same.
            Me.InvokeAsync("AddFlowTaskDef", New Object() {AuthenticationTicket, DomainName, FlowName, StepNumber, TaskDefXML}, Me.AddFlowTaskDefOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddFlowTaskDefOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddFlowTaskDefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddFlowTaskDefCompleted(Me, New AddFlowTaskDefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second parameter is spelled domainname in lower case, and in this binding the
        ''' element name comes from the parameter name. XML names are case-sensitive, so renaming it
        ''' to DomainName would change the element the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPublishingRequirements", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPublishingRequirements(ByVal AuthenticationTicket As String, ByVal domainname As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetPublishingRequirements", New Object() {AuthenticationTicket, domainname})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetPublishingRequirementsAsync(ByVal AuthenticationTicket As String, ByVal domainname As String)
            Me.GetPublishingRequirementsAsync(AuthenticationTicket, domainname, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like every async overload here, this returns before any reply arrives. The node is
        ''' delivered only in GetPublishingRequirementsCompleted.
        ''' </summary>
        Public Overloads Sub GetPublishingRequirementsAsync(ByVal AuthenticationTicket As String, ByVal domainname As String, ByVal userState As Object)
            If (Me.GetPublishingRequirementsOperationCompleted Is Nothing) Then
                Me.GetPublishingRequirementsOperationCompleted = AddressOf Me.OnGetPublishingRequirementsOperationCompleted
            End If
            Me.InvokeAsync("GetPublishingRequirements", New Object() {AuthenticationTicket, domainname}, Me.GetPublishingRequirementsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPublishingRequirementsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPublishingRequirementsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPublishingRequirementsCompleted(Me, New GetPublishingRequirementsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the ticket. No domain, paging or filter values are sent, in contrast to
        ''' GetAllUsers1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllUsers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllUsers(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' Even a single value goes in an array, because Invoke takes its arguments as an array
            ' matched by position.
            Dim results() As Object = Me.Invoke("GetAllUsers", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub GetAllUsersAsync(ByVal AuthenticationTicket As String)
            Me.GetAllUsersAsync(AuthenticationTicket, Nothing)
        End Sub
        
        Public Overloads Sub GetAllUsersAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.GetAllUsersOperationCompleted Is Nothing) Then
                Me.GetAllUsersOperationCompleted = AddressOf Me.OnGetAllUsersOperationCompleted
            End If
            ' This one-element array must match the one in GetAllUsers so that both paths send the
            ' same message.
            Me.InvokeAsync("GetAllUsers", New Object() {AuthenticationTicket}, Me.GetAllUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllUsersCompleted(Me, New GetAllUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate operation from GetAllUsers, with its own action. It takes a starting row, a
        ''' row count, six string filters, an integer status filter, an integer sort selector and a
        ''' direction flag. The integer codes pass through without interpretation, and NumbeOfRow is
        ''' sent under exactly that element name, so renaming the parameter changes the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllUsers1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllUsers1(ByVal AuthenticationTicket As String, ByVal StartingRowNumber As Integer, ByVal NumbeOfRow As Integer, ByVal firstNameFilter As String, ByVal lastNameFilter As String, ByVal userNameFilter As String, ByVal emailFilter As String, ByVal authenticationSourceFilter As String, ByVal domainNameFilter As String, ByVal StatusFilter As Integer, ByVal SortBy As Integer, ByVal SortAscending As Boolean) As System.Xml.XmlNode
            ' Twelve values go in signature order, and the array is typed Object. A swapped pair
            ' of strings or integers therefore compiles and is sent under the wrong element names
            ' without any error.
            Dim results() As Object = Me.Invoke("GetAllUsers1", New Object() {AuthenticationTicket, StartingRowNumber, NumbeOfRow, firstNameFilter, lastNameFilter, userNameFilter, emailFilter, authenticationSourceFilter, domainNameFilter, StatusFilter, SortBy, SortAscending})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' The twelve parameters copy GetAllUsers1's list in the same order. Any change to the
        ''' operation has to be repeated here, in the overload this one forwards to, and in both
        ''' argument arrays.
        ''' </summary>
        Public Overloads Sub GetAllUsers1Async(ByVal AuthenticationTicket As String, ByVal StartingRowNumber As Integer, ByVal NumbeOfRow As Integer, ByVal firstNameFilter As String, ByVal lastNameFilter As String, ByVal userNameFilter As String, ByVal emailFilter As String, ByVal authenticationSourceFilter As String, ByVal domainNameFilter As String, ByVal StatusFilter As Integer, ByVal SortBy As Integer, ByVal SortAscending As Boolean)
            ' This overload forwards Nothing as userState, with the same effect as in
            ' GetDomainAsync.
            Me.GetAllUsers1Async(AuthenticationTicket, StartingRowNumber, NumbeOfRow, firstNameFilter, lastNameFilter, userNameFilter, emailFilter, authenticationSourceFilter, domainNameFilter, StatusFilter, SortBy, SortAscending, Nothing)
        End Sub
        
    End Class
    
End Namespace
