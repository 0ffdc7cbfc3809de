' Calls a SOAP web service over HTTP to create, update and delete property set definitions, add or
' remove their fields and field options, point lookup fields at MySQL, SQL Server or Oracle
' queries, and add comments to documents. Every operation has a blocking function that packs its
' arguments into an Object array in parameter order, sends them through the base class's Invoke,
' and casts the first result to an XmlNode. Its shorter Async overload passes Nothing as userState
' to a longer overload, which creates a per-operation completion callback once and calls
' InvokeAsync. When the reply arrives, that callback raises the operation's public Completed event
' with the results, error, cancel flag and user state.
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
        ''' The first attribute argument is the SOAPAction header sent with the request. Wrapped and
        ''' Literal make the parameters child elements of a CreatePropertySetDefinition1 element in
        ''' the request namespace, so the namespaces and action must match what the service
        ''' publishes or the call is rejected.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreatePropertySetDefinition1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreatePropertySetDefinition1(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal PrivatePropertySet As Boolean) As System.Xml.XmlNode
            ' Invoke finds this method's attribute metadata by the name string, so the string must
            ' equal the method name exactly. The array order must match the parameter list,
            ' because values are paired with parameter names by position: here ticket first and
            ' PrivatePropertySet eighth.
            Dim results() As Object = Me.Invoke("CreatePropertySetDefinition1", New Object() {AuthenticationTicket, PropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, PrivatePropertySet})
            ' Element 0 of the results array is the return value, and any out parameters would
            ' follow it. A SOAP fault makes Invoke throw instead of returning, and an empty reply
            ' element gives Nothing here.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means the Completed handler cannot tell this call apart
        ''' from other calls of the same operation that are still running.
        ''' </summary>
        Public Overloads Sub CreatePropertySetDefinition1Async(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal PrivatePropertySet As Boolean)
            Me.CreatePropertySetDefinition1Async(AuthenticationTicket, PropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, PrivatePropertySet, Nothing)
        End Sub
        
        Public Overloads Sub CreatePropertySetDefinition1Async(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal PrivatePropertySet As Boolean, ByVal userState As Object)
            ' The callback delegate is built on the first async call only and then reused, so
            ' repeated calls do not allocate a new delegate each time.
            If (Me.CreatePropertySetDefinition1OperationCompleted Is Nothing) Then
                Me.CreatePropertySetDefinition1OperationCompleted = AddressOf Me.OnCreatePropertySetDefinition1OperationCompleted
            End If
            ' InvokeAsync returns at once. The arguments use the same eight-element order as the
            ' blocking call, and userState travels with the request so it can be handed back
            ' unchanged in the completion event.
            Me.InvokeAsync("CreatePropertySetDefinition1", New Object() {AuthenticationTicket, PropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, PrivatePropertySet}, Me.CreatePropertySetDefinition1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs after the async call ends. The base class posts it through the synchronization
        ''' context that was captured when InvokeAsync was called, so a UI caller gets the event on
        ''' its own thread.
        ''' </summary>
        Private Sub OnCreatePropertySetDefinition1OperationCompleted(ByVal arg As Object)
            ' CreatePropertySetDefinition1CompletedEvent is the hidden backing field VB makes for
            ' the event. When nobody has subscribed it is Nothing, so no event args are built and
            ' the outcome is dropped.
            If (Not (Me.CreatePropertySetDefinition1CompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs, so this cast relies on
                ' that contract and not on the declared Object type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event. Error or Cancelled is set,
                ' and Results may hold no usable node.
                RaiseEvent CreatePropertySetDefinition1Completed(Me, New CreatePropertySetDefinition1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action and the wrapper element both use the name UpdatePropertySetDefinition, which
        ''' is separate from the UpdatePropertySetDefinition1 operation further down.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePropertySetDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePropertySetDefinition(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal NewPropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String) As System.Xml.XmlNode
            ' Eight values go out in order: the ticket, the current name, the new name, the
            ' caption, three Boolean flags and DomainNames. The Booleans are sent as XML true or
            ' false text.
            Dim results() As Object = Me.Invoke("UpdatePropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName, NewPropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames})
            ' The service's reply is returned as a raw XmlNode, and callers must read its content
            ' themselves.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards every argument unchanged and adds Nothing as userState, so the result arrives
        ''' only through UpdatePropertySetDefinitionCompleted.
        ''' </summary>
        Public Overloads Sub UpdatePropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal NewPropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String)
            Me.UpdatePropertySetDefinitionAsync(AuthenticationTicket, PropertySetName, NewPropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, Nothing)
        End Sub
        
        Public Overloads Sub UpdatePropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal NewPropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal userState As Object)
            ' The callback field belongs to this operation alone, so each operation's completions
            ' go to its own handler and event.
            If (Me.UpdatePropertySetDefinitionOperationCompleted Is Nothing) Then
                Me.UpdatePropertySetDefinitionOperationCompleted = AddressOf Me.OnUpdatePropertySetDefinitionOperationCompleted
            End If
            ' The operation name given here selects both the outgoing SOAP metadata and the return
            ' type used to read the reply, so it must stay in step with the attributed function
            ' above.
            Me.InvokeAsync("UpdatePropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName, NewPropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames}, Me.UpdatePropertySetDefinitionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's generic completion into the operation-specific event-args type
        ''' before raising the event.
        ''' </summary>
        Private Sub OnUpdatePropertySetDefinitionOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached, so unsubscribed
            ' completions do no further work.
            If (Not (Me.UpdatePropertySetDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePropertySetDefinitionCompleted(Me, New UpdatePropertySetDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This variant adds a ninth parameter, PrivatePropertySet, and is a distinct remote
        ''' operation with its own action and wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePropertySetDefinition1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePropertySetDefinition1(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal NewPropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal PrivatePropertySet As Boolean) As System.Xml.XmlNode
            ' The ninth element is PrivatePropertySet. Leaving it out or changing its position
            ' would shift the values onto the wrong parameter names.
            Dim results() As Object = Me.Invoke("UpdatePropertySetDefinition1", New Object() {AuthenticationTicket, PropertySetName, NewPropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, PrivatePropertySet})
            ' Any fault comes back as an exception from Invoke, so reaching this line means a
            ' normal reply was read.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Same forwarding pattern with Nothing as userState, so overlapping calls of this
        ''' operation cannot be told apart on completion.
        ''' </summary>
        Public Overloads Sub UpdatePropertySetDefinition1Async(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal NewPropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal PrivatePropertySet As Boolean)
            Me.UpdatePropertySetDefinition1Async(AuthenticationTicket, PropertySetName, NewPropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, PrivatePropertySet, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState for each overlapping call so that the Completed handler, or
        ''' the base class CancelAsync, can tell them apart.
        ''' </summary>
        Public Overloads Sub UpdatePropertySetDefinition1Async(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal NewPropertySetName As String, ByVal PropertySetCaption As String, ByVal AppliestoDocuments As Boolean, ByVal AppliestoFolders As Boolean, ByVal AppliestoUsers As Boolean, ByVal DomainNames As String, ByVal PrivatePropertySet As Boolean, ByVal userState As Object)
            If (Me.UpdatePropertySetDefinition1OperationCompleted Is Nothing) Then
                Me.UpdatePropertySetDefinition1OperationCompleted = AddressOf Me.OnUpdatePropertySetDefinition1OperationCompleted
            End If
            ' The nine-element array mirrors the blocking call, and the stored callback is handed
            ' to InvokeAsync so that completion calls back into this class.
            Me.InvokeAsync("UpdatePropertySetDefinition1", New Object() {AuthenticationTicket, PropertySetName, NewPropertySetName, PropertySetCaption, AppliestoDocuments, AppliestoFolders, AppliestoUsers, DomainNames, PrivatePropertySet}, Me.UpdatePropertySetDefinition1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdatePropertySetDefinition1Completed with whatever outcome the base class
        ''' reports, including errors and cancellation.
        ''' </summary>
        Private Sub OnUpdatePropertySetDefinition1OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePropertySetDefinition1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePropertySetDefinition1Completed(Me, New UpdatePropertySetDefinition1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A two-parameter operation: the wrapper element holds only the ticket and the property
        ''' set name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletePropertySetDefinition", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePropertySetDefinition(ByVal AuthenticationTicket As String, ByVal PropertySetName As String) As System.Xml.XmlNode
            ' For example, a call with ticket "t" and name "Invoices" sends the array {"t",
            ' "Invoices"}, and the reply node is returned as is.
            Dim results() As Object = Me.Invoke("DeletePropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' For a call such as ("t", "Invoices") this forwards ("t", "Invoices", Nothing).
        ''' </summary>
        Public Overloads Sub DeletePropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String)
            Me.DeletePropertySetDefinitionAsync(AuthenticationTicket, PropertySetName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is created once per proxy instance and shared by every delete call made
        ''' through it.
        ''' </summary>
        Public Overloads Sub DeletePropertySetDefinitionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal userState As Object)
            If (Me.DeletePropertySetDefinitionOperationCompleted Is Nothing) Then
                Me.DeletePropertySetDefinitionOperationCompleted = AddressOf Me.OnDeletePropertySetDefinitionOperationCompleted
            End If
            ' Runs without blocking. The result is seen only if
            ' DeletePropertySetDefinitionCompleted has a subscriber when the callback runs.
            Me.InvokeAsync("DeletePropertySetDefinition", New Object() {AuthenticationTicket, PropertySetName}, Me.DeletePropertySetDefinitionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler copies Results, Error, Cancelled and UserState into the operation's own args
        ''' type without looking at them.
        ''' </summary>
        Private Sub OnDeletePropertySetDefinitionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePropertySetDefinitionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePropertySetDefinitionCompleted(Me, New DeletePropertySetDefinitionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Integer and Boolean parameters are sent as typed XML values, while FieldType and
        ''' ControlType go out as free text that the service interprets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddPropertySetField", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPropertySetField(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal FieldCaption As String, ByVal FieldType As String, ByVal FieldLength As Integer, ByVal isRequired As Boolean, ByVal ControlSize As Integer, ByVal ControlOrder As Integer, ByVal ControlType As String) As System.Xml.XmlNode
            ' Ten values go out in parameter order. FieldLength, ControlSize and ControlOrder are
            ' Integers, so values beyond the Int32 range cannot be passed.
            Dim results() As Object = Me.Invoke("AddPropertySetField", New Object() {AuthenticationTicket, PropertySetName, FieldName, FieldCaption, FieldType, FieldLength, isRequired, ControlSize, ControlOrder, ControlType})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as userState. Every other argument passes through unchanged and in the same
        ''' order.
        ''' </summary>
        Public Overloads Sub AddPropertySetFieldAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal FieldCaption As String, ByVal FieldType As String, ByVal FieldLength As Integer, ByVal isRequired As Boolean, ByVal ControlSize As Integer, ByVal ControlOrder As Integer, ByVal ControlType As String)
            Me.AddPropertySetFieldAsync(AuthenticationTicket, PropertySetName, FieldName, FieldCaption, FieldType, FieldLength, isRequired, ControlSize, ControlOrder, ControlType, Nothing)
        End Sub
        
        ''' <summary>
        ''' The eleventh parameter, userState, is not sent to the service. It stays on the client
        ''' and comes back in the completion event.
        ''' </summary>
        Public Overloads Sub AddPropertySetFieldAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal FieldCaption As String, ByVal FieldType As String, ByVal FieldLength As Integer, ByVal isRequired As Boolean, ByVal ControlSize As Integer, ByVal ControlOrder As Integer, ByVal ControlType As String, ByVal userState As Object)
            If (Me.AddPropertySetFieldOperationCompleted Is Nothing) Then
                Me.AddPropertySetFieldOperationCompleted = AddressOf Me.OnAddPropertySetFieldOperationCompleted
            End If
            ' The argument array must stay identical in order to the synchronous call, since both
            ' go through the same attributed method metadata.
            Me.InvokeAsync("AddPropertySetField", New Object() {AuthenticationTicket, PropertySetName, FieldName, FieldCaption, FieldType, FieldLength, isRequired, ControlSize, ControlOrder, ControlType}, Me.AddPropertySetFieldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once per finished AddPropertySetField async call. The single shared callback
        ''' serves every such call.
        ''' </summary>
        Private Sub OnAddPropertySetFieldOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddPropertySetFieldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPropertySetFieldCompleted(Me, New AddPropertySetFieldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The MySQL variant takes a server name, a port as a String, a user name, a password, a
        ''' database name and a SQL statement, and sends them all as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetPropertySetLookupFieldParametersForMYSQL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPropertySetLookupFieldParametersForMYSQL(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal MYSQL_ServerName As String, ByVal MYSQL_PortNumber As String, ByVal MYSQL_UserName As String, ByVal MYSQL_Password As String, ByVal MYSQL_DataBasename As String, ByVal sqlSentence As String) As System.Xml.XmlNode
            ' All nine values, including the password and the SQL statement, are put into the
            ' request body as they are.
            Dim results() As Object = Me.Invoke("SetPropertySetLookupFieldParametersForMYSQL", New Object() {AuthenticationTicket, PropertySetName, FieldName, MYSQL_ServerName, MYSQL_PortNumber, MYSQL_UserName, MYSQL_Password, MYSQL_DataBasename, sqlSentence})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards the nine lookup parameters and adds Nothing as userState.
        ''' </summary>
        Public Overloads Sub SetPropertySetLookupFieldParametersForMYSQLAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal MYSQL_ServerName As String, ByVal MYSQL_PortNumber As String, ByVal MYSQL_UserName As String, ByVal MYSQL_Password As String, ByVal MYSQL_DataBasename As String, ByVal sqlSentence As String)
            Me.SetPropertySetLookupFieldParametersForMYSQLAsync(AuthenticationTicket, PropertySetName, FieldName, MYSQL_ServerName, MYSQL_PortNumber, MYSQL_UserName, MYSQL_Password, MYSQL_DataBasename, sqlSentence, Nothing)
        End Sub
        
        ''' <summary>
        ''' The connection values and the SQL text are carried unchanged from this overload to
        ''' InvokeAsync.
        ''' </summary>
        Public Overloads Sub SetPropertySetLookupFieldParametersForMYSQLAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal MYSQL_ServerName As String, ByVal MYSQL_PortNumber As String, ByVal MYSQL_UserName As String, ByVal MYSQL_Password As String, ByVal MYSQL_DataBasename As String, ByVal sqlSentence As String, ByVal userState As Object)
            If (Me.SetPropertySetLookupFieldParametersForMYSQLOperationCompleted Is Nothing) Then
                Me.SetPropertySetLookupFieldParametersForMYSQLOperationCompleted = AddressOf Me.OnSetPropertySetLookupFieldParametersForMYSQLOperationCompleted
            End If
            ' The order here must match the blocking function: ticket, set name, field name,
            ' server, port, user, password, database, then SQL.
            Me.InvokeAsync("SetPropertySetLookupFieldParametersForMYSQL", New Object() {AuthenticationTicket, PropertySetName, FieldName, MYSQL_ServerName, MYSQL_PortNumber, MYSQL_UserName, MYSQL_Password, MYSQL_DataBasename, sqlSentence}, Me.SetPropertySetLookupFieldParametersForMYSQLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetPropertySetLookupFieldParametersForMYSQLCompleted only if a subscriber exists.
        ''' Otherwise the reply is dropped.
        ''' </summary>
        Private Sub OnSetPropertySetLookupFieldParametersForMYSQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPropertySetLookupFieldParametersForMYSQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetPropertySetLookupFieldParametersForMYSQLCompleted(Me, New SetPropertySetLookupFieldParametersForMYSQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the MySQL variant this one takes no port, so the server name string is the only
        ''' way to point at an instance.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetPropertySetLookupFieldParametersForSQLServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPropertySetLookupFieldParametersForSQLServer(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal SQLSERVER_ServerName As String, ByVal SQLSERVER_UserName As String, ByVal SQLSERVER_Password As String, ByVal SQLSERVER_DataBasename As String, ByVal sqlSentence As String) As System.Xml.XmlNode
            ' Eight values go out in order, with the SQL statement last.
            Dim results() As Object = Me.Invoke("SetPropertySetLookupFieldParametersForSQLServer", New Object() {AuthenticationTicket, PropertySetName, FieldName, SQLSERVER_ServerName, SQLSERVER_UserName, SQLSERVER_Password, SQLSERVER_DataBasename, sqlSentence})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState and forwards the eight arguments unchanged.
        ''' </summary>
        Public Overloads Sub SetPropertySetLookupFieldParametersForSQLServerAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal SQLSERVER_ServerName As String, ByVal SQLSERVER_UserName As String, ByVal SQLSERVER_Password As String, ByVal SQLSERVER_DataBasename As String, ByVal sqlSentence As String)
            Me.SetPropertySetLookupFieldParametersForSQLServerAsync(AuthenticationTicket, PropertySetName, FieldName, SQLSERVER_ServerName, SQLSERVER_UserName, SQLSERVER_Password, SQLSERVER_DataBasename, sqlSentence, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is separate from the MySQL and Oracle ones, so each database variant
        ''' raises only its own event.
        ''' </summary>
        Public Overloads Sub SetPropertySetLookupFieldParametersForSQLServerAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal SQLSERVER_ServerName As String, ByVal SQLSERVER_UserName As String, ByVal SQLSERVER_Password As String, ByVal SQLSERVER_DataBasename As String, ByVal sqlSentence As String, ByVal userState As Object)
            If (Me.SetPropertySetLookupFieldParametersForSQLServerOperationCompleted Is Nothing) Then
                Me.SetPropertySetLookupFieldParametersForSQLServerOperationCompleted = AddressOf Me.OnSetPropertySetLookupFieldParametersForSQLServerOperationCompleted
            End If
            ' The operation name string picks the SQL Server metadata, and a typo here would fail
            ' at run time, not at compile time.
            Me.InvokeAsync("SetPropertySetLookupFieldParametersForSQLServer", New Object() {AuthenticationTicket, PropertySetName, FieldName, SQLSERVER_ServerName, SQLSERVER_UserName, SQLSERVER_Password, SQLSERVER_DataBasename, sqlSentence}, Me.SetPropertySetLookupFieldParametersForSQLServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds SetPropertySetLookupFieldParametersForSQLServerCompletedEventArgs from the base
        ''' class's completion data.
        ''' </summary>
        Private Sub OnSetPropertySetLookupFieldParametersForSQLServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPropertySetLookupFieldParametersForSQLServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetPropertySetLookupFieldParametersForSQLServerCompleted(Me, New SetPropertySetLookupFieldParametersForSQLServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Oracle variant takes a service name in place of a server, port and database, so it
        ''' sends seven values in all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetPropertySetLookupFieldParametersForORACLE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPropertySetLookupFieldParametersForORACLE(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal ORACLE_ServiceName As String, ByVal ORACLE_UserName As String, ByVal ORACLE_Password As String, ByVal sqlSentence As String) As System.Xml.XmlNode
            ' Seven values go out in order: ticket, set name, field name, service name, user,
            ' password and SQL.
            Dim results() As Object = Me.Invoke("SetPropertySetLookupFieldParametersForORACLE", New Object() {AuthenticationTicket, PropertySetName, FieldName, ORACLE_ServiceName, ORACLE_UserName, ORACLE_Password, sqlSentence})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards the seven arguments and adds Nothing as userState.
        ''' </summary>
        Public Overloads Sub SetPropertySetLookupFieldParametersForORACLEAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal ORACLE_ServiceName As String, ByVal ORACLE_UserName As String, ByVal ORACLE_Password As String, ByVal sqlSentence As String)
            Me.SetPropertySetLookupFieldParametersForORACLEAsync(AuthenticationTicket, PropertySetName, FieldName, ORACLE_ServiceName, ORACLE_UserName, ORACLE_Password, sqlSentence, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is created lazily, the same way as for every other operation.
        ''' </summary>
        Public Overloads Sub SetPropertySetLookupFieldParametersForORACLEAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal ORACLE_ServiceName As String, ByVal ORACLE_UserName As String, ByVal ORACLE_Password As String, ByVal sqlSentence As String, ByVal userState As Object)
            If (Me.SetPropertySetLookupFieldParametersForORACLEOperationCompleted Is Nothing) Then
                Me.SetPropertySetLookupFieldParametersForORACLEOperationCompleted = AddressOf Me.OnSetPropertySetLookupFieldParametersForORACLEOperationCompleted
            End If
            ' The argument order matches the blocking Oracle call exactly.
            Me.InvokeAsync("SetPropertySetLookupFieldParametersForORACLE", New Object() {AuthenticationTicket, PropertySetName, FieldName, ORACLE_ServiceName, ORACLE_UserName, ORACLE_Password, sqlSentence}, Me.SetPropertySetLookupFieldParametersForORACLEOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SetPropertySetLookupFieldParametersForORACLECompleted, including when the call
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnSetPropertySetLookupFieldParametersForORACLEOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetPropertySetLookupFieldParametersForORACLECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetPropertySetLookupFieldParametersForORACLECompleted(Me, New SetPropertySetLookupFieldParametersForORACLECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds one option value to a field, named by the property set name and the field name
        ''' together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddPropertySetFieldOption", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPropertySetFieldOption(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal OptionValue As String) As System.Xml.XmlNode
            ' Sends four strings in order: ticket, set name, field name and option value.
            Dim results() As Object = Me.Invoke("AddPropertySetFieldOption", New Object() {AuthenticationTicket, PropertySetName, FieldName, OptionValue})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as userState to the four option arguments.
        ''' </summary>
        Public Overloads Sub AddPropertySetFieldOptionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal OptionValue As String)
            Me.AddPropertySetFieldOptionAsync(AuthenticationTicket, PropertySetName, FieldName, OptionValue, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the stored callback after the first call, so it is not rebound on every request.
        ''' </summary>
        Public Overloads Sub AddPropertySetFieldOptionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal OptionValue As String, ByVal userState As Object)
            If (Me.AddPropertySetFieldOptionOperationCompleted Is Nothing) Then
                Me.AddPropertySetFieldOptionOperationCompleted = AddressOf Me.OnAddPropertySetFieldOptionOperationCompleted
            End If
            ' Returns at once, and the outcome is reported through
            ' AddPropertySetFieldOptionCompleted.
            Me.InvokeAsync("AddPropertySetFieldOption", New Object() {AuthenticationTicket, PropertySetName, FieldName, OptionValue}, Me.AddPropertySetFieldOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Casts the base class argument and raises the option-added event when a subscriber is
        ''' attached.
        ''' </summary>
        Private Sub OnAddPropertySetFieldOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddPropertySetFieldOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddPropertySetFieldOptionCompleted(Me, New AddPropertySetFieldOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four parameters as AddPropertySetFieldOption, but the action and wrapper
        ''' element differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletePropertySetFieldOption", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePropertySetFieldOption(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal OptionValue As String) As System.Xml.XmlNode
            ' The option to remove is identified only by the value sent in the fourth position.
            Dim results() As Object = Me.Invoke("DeletePropertySetFieldOption", New Object() {AuthenticationTicket, PropertySetName, FieldName, OptionValue})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so overlapping deletes of options cannot be told
        ''' apart on completion.
        ''' </summary>
        Public Overloads Sub DeletePropertySetFieldOptionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal OptionValue As String)
            Me.DeletePropertySetFieldOptionAsync(AuthenticationTicket, PropertySetName, FieldName, OptionValue, Nothing)
        End Sub
        
        ''' <summary>
        ''' A distinct userState for each call allows overlapping option deletions to be matched to
        ''' their results.
        ''' </summary>
        Public Overloads Sub DeletePropertySetFieldOptionAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal OptionValue As String, ByVal userState As Object)
            If (Me.DeletePropertySetFieldOptionOperationCompleted Is Nothing) Then
                Me.DeletePropertySetFieldOptionOperationCompleted = AddressOf Me.OnDeletePropertySetFieldOptionOperationCompleted
            End If
            ' The array order matches the blocking delete-option call.
            Me.InvokeAsync("DeletePropertySetFieldOption", New Object() {AuthenticationTicket, PropertySetName, FieldName, OptionValue}, Me.DeletePropertySetFieldOptionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports each finished option deletion through DeletePropertySetFieldOptionCompleted.
        ''' </summary>
        Private Sub OnDeletePropertySetFieldOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePropertySetFieldOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePropertySetFieldOptionCompleted(Me, New DeletePropertySetFieldOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes a field, named by the property set name and the field name, and sends three
        ''' values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeletePropertySetField", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePropertySetField(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String) As System.Xml.XmlNode
            ' For example, ("t", "Invoices", "Amount") becomes the three-element array sent as the
            ' wrapped request.
            Dim results() As Object = Me.Invoke("DeletePropertySetField", New Object() {AuthenticationTicket, PropertySetName, FieldName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Adds Nothing as userState to the three field-delete arguments.
        ''' </summary>
        Public Overloads Sub DeletePropertySetFieldAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String)
            Me.DeletePropertySetFieldAsync(AuthenticationTicket, PropertySetName, FieldName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is stored in DeletePropertySetFieldOperationCompleted after the first use.
        ''' </summary>
        Public Overloads Sub DeletePropertySetFieldAsync(ByVal AuthenticationTicket As String, ByVal PropertySetName As String, ByVal FieldName As String, ByVal userState As Object)
            If (Me.DeletePropertySetFieldOperationCompleted Is Nothing) Then
                Me.DeletePropertySetFieldOperationCompleted = AddressOf Me.OnDeletePropertySetFieldOperationCompleted
            End If
            ' Sends without blocking, and the reply reaches callers only through
            ' DeletePropertySetFieldCompleted.
            Me.InvokeAsync("DeletePropertySetField", New Object() {AuthenticationTicket, PropertySetName, FieldName}, Me.DeletePropertySetFieldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the field-deleted event with the base class's results, error, cancel flag and
        ''' state.
        ''' </summary>
        Private Sub OnDeletePropertySetFieldOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeletePropertySetFieldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeletePropertySetFieldCompleted(Me, New DeletePropertySetFieldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Works on a document path, not a property set. It sends the ticket, the path and the
        ''' comment text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddISOComment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddISOComment(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String) As System.Xml.XmlNode
            ' Three strings go out in order, and the reply is returned as an XmlNode, as with
            ' every other operation.
            Dim results() As Object = Me.Invoke("AddISOComment", New Object() {AuthenticationTicket, DocumentPath, CommentText})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        Public Overloads Sub AddISOCommentAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal CommentText As String)
            ' Adds Nothing as userState and hands the three arguments on in the same order.
            Me.AddISOCommentAsync(AuthenticationTicket, DocumentPath, CommentText, Nothing)
        End Sub
        
    End Class
    
End Namespace
