' Client-side SOAP proxy methods for a remote web service, built on the inherited
' SoapHttpClientProtocol. Each operation has a blocking function, two asynchronous overloads and a
' private completion callback. The blocking function packs its arguments into an object array in
' parameter order and hands it to Invoke, which sends a document/literal wrapped request and
' decodes the reply; the first reply part is cast to an XmlNode. The asynchronous path caches a
' callback delegate in a per-operation field, then passes the same array to InvokeAsync. When the
' reply arrives, that callback copies the InvokeCompletedEventArgs into an operation-specific args
' object and raises the matching Completed event. Every operation sends the AuthenticationTicket
' first and returns its answer as raw XML rather than a typed object.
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
        ''' Completion callback for the Lock operation, with the same single-Object shape as the
        ''' other On...OperationCompleted callbacks. That is the shape InvokeAsync calls back with
        ''' when a request finishes.
        ''' </summary>
        Private Sub OnLockOperationCompleted(ByVal arg As Object)
            ' LockCompletedEvent is the hidden delegate field Visual Basic keeps behind the
            ' LockCompleted event. It is Nothing while no handler is attached, and in that case
            ' the finished call's result and any error are dropped without being cast or wrapped.
            If (Not (Me.LockCompletedEvent) Is Nothing) Then
                ' The completion data arrives boxed as Object, so it is cast to reach Results,
                ' Error, Cancelled and UserState. Those four are copied one for one into the
                ' operation-specific args on the next line.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded, not just element 0. RaiseEvent runs the
                ' handlers synchronously on whatever thread the base class posts the completion
                ' to, normally the synchronization context captured when the asynchronous call
                ' began.
                RaiseEvent LockCompleted(Me, New LockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UnLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnLock(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal force As Boolean) As System.Xml.XmlNode
            ' Invoke looks up this method by the name string to read its SoapDocumentMethod
            ' attribute, so the string must equal the VB method name exactly. In wrapped style
            ' each array element is written, in order, as a child element named after its
            ' parameter (AuthenticationTicket, Path, force), so renaming or reordering a parameter
            ' changes the request on the wire. The call blocks until the reply arrives and throws
            ' when the server faults or the connection fails.
            Dim results() As Object = Me.Invoke("UnLock", New Object() {AuthenticationTicket, Path, force})
            ' Invoke returns one element per reply part, and the operation's return value is
            ' element 0. CType passes Nothing through unchanged, so callers must allow for a
            ' Nothing node, while a value of another type would raise InvalidCastException.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UnLockAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal force As Boolean)
            ' This overload forwards with userState set to Nothing, so the completed event's
            ' UserState is Nothing and this call cannot be told apart from other UnLock calls
            ' started the same way.
            Me.UnLockAsync(AuthenticationTicket, Path, force, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UnLockAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal force As Boolean, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous UnLock and then
            ' cached in this field. Later calls reuse it instead of allocating a new delegate each
            ' time.
            If (Me.UnLockOperationCompleted Is Nothing) Then
                Me.UnLockOperationCompleted = AddressOf Me.OnUnLockOperationCompleted
            End If
            ' InvokeAsync returns at once and sends the same ordered arguments as the blocking
            ' UnLock in the background. userState comes back unchanged in UnLockCompletedEventArgs
            ' and is also the key CancelAsync uses to find this call.
            Me.InvokeAsync("UnLock", New Object() {AuthenticationTicket, Path, force}, Me.UnLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnUnLockOperationCompleted(ByVal arg As Object)
            ' With no UnLockCompleted handler attached the reply is discarded. Subscribe before
            ' calling UnLockAsync, or the result of a fast reply is lost.
            If (Not (Me.UnLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UnLockCompleted(Me, New UnLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EmptyRecycleBin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmptyRecycleBin(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The request carries nothing but the ticket, so the call itself names no item or
            ' path.
            Dim results() As Object = Me.Invoke("EmptyRecycleBin", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EmptyRecycleBinAsync(ByVal AuthenticationTicket As String)
            Me.EmptyRecycleBinAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EmptyRecycleBinAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' Each operation keeps its own cached callback field. Sharing one field across
            ' operations would raise the wrong Completed event and build the wrong args type.
            If (Me.EmptyRecycleBinOperationCompleted Is Nothing) Then
                Me.EmptyRecycleBinOperationCompleted = AddressOf Me.OnEmptyRecycleBinOperationCompleted
            End If
            Me.InvokeAsync("EmptyRecycleBin", New Object() {AuthenticationTicket}, Me.EmptyRecycleBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmptyRecycleBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmptyRecycleBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The answer sits at Results(0) of the forwarded array, the same position the
                ' blocking EmptyRecycleBin reads.
                RaiseEvent EmptyRecycleBinCompleted(Me, New EmptyRecycleBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PurgeRecycleBinItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PurgeRecycleBinItem(ByVal AuthenticationTicket As String, ByVal ItemHandler As String) As System.Xml.XmlNode
            ' ItemHandler is sent as an opaque string and nothing here checks it. An empty or
            ' Nothing value reaches the serializer unchanged, and any rejection comes back from
            ' the server as an exception.
            Dim results() As Object = Me.Invoke("PurgeRecycleBinItem", New Object() {AuthenticationTicket, ItemHandler})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PurgeRecycleBinItemAsync(ByVal AuthenticationTicket As String, ByVal ItemHandler As String)
            ' This two-argument form keeps the positional order of the three-argument overload and
            ' supplies Nothing as the state token.
            Me.PurgeRecycleBinItemAsync(AuthenticationTicket, ItemHandler, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PurgeRecycleBinItemAsync(ByVal AuthenticationTicket As String, ByVal ItemHandler As String, ByVal userState As Object)
            If (Me.PurgeRecycleBinItemOperationCompleted Is Nothing) Then
                Me.PurgeRecycleBinItemOperationCompleted = AddressOf Me.OnPurgeRecycleBinItemOperationCompleted
            End If
            ' This array must list the same values in the same order as the one in the blocking
            ' PurgeRecycleBinItem. The two arrays are written separately, so adding a parameter
            ' means editing both.
            Me.InvokeAsync("PurgeRecycleBinItem", New Object() {AuthenticationTicket, ItemHandler}, Me.PurgeRecycleBinItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnPurgeRecycleBinItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.PurgeRecycleBinItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PurgeRecycleBinItemCompleted(Me, New PurgeRecycleBinItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RestoreRecycleBinItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RestoreRecycleBinItem(ByVal AuthenticationTicket As String, ByVal ItemHandler As String, ByVal RestorePath As String) As System.Xml.XmlNode
            ' ItemHandler and RestorePath are both strings, so swapping them in this array still
            ' compiles but sends each value under the other element name. The order must follow
            ' the declared parameters.
            Dim results() As Object = Me.Invoke("RestoreRecycleBinItem", New Object() {AuthenticationTicket, ItemHandler, RestorePath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RestoreRecycleBinItemAsync(ByVal AuthenticationTicket As String, ByVal ItemHandler As String, ByVal RestorePath As String)
            Me.RestoreRecycleBinItemAsync(AuthenticationTicket, ItemHandler, RestorePath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RestoreRecycleBinItemAsync(ByVal AuthenticationTicket As String, ByVal ItemHandler As String, ByVal RestorePath As String, ByVal userState As Object)
            If (Me.RestoreRecycleBinItemOperationCompleted Is Nothing) Then
                Me.RestoreRecycleBinItemOperationCompleted = AddressOf Me.OnRestoreRecycleBinItemOperationCompleted
            End If
            ' Server faults for this request surface later through Error in
            ' RestoreRecycleBinItemCompletedEventArgs, not as an exception thrown from this
            ' method.
            Me.InvokeAsync("RestoreRecycleBinItem", New Object() {AuthenticationTicket, ItemHandler, RestorePath}, Me.RestoreRecycleBinItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnRestoreRecycleBinItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.RestoreRecycleBinItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RestoreRecycleBinItemCompleted(Me, New RestoreRecycleBinItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRecycleBinContent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRecycleBinContent(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' The reply is handed back as an XmlNode tree whose layout is set by the service.
            ' Callers navigate it with node or XPath access rather than typed properties.
            Dim results() As Object = Me.Invoke("GetRecycleBinContent", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRecycleBinContentAsync(ByVal AuthenticationTicket As String)
            Me.GetRecycleBinContentAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRecycleBinContentAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.GetRecycleBinContentOperationCompleted Is Nothing) Then
                Me.GetRecycleBinContentOperationCompleted = AddressOf Me.OnGetRecycleBinContentOperationCompleted
            End If
            Me.InvokeAsync("GetRecycleBinContent", New Object() {AuthenticationTicket}, Me.GetRecycleBinContentOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRecycleBinContentOperationCompleted(ByVal arg As Object)
            ' Cancelled and Error are forwarded along with the results, so a handler can tell a
            ' cancelled GetRecycleBinContent from a failed one before it reads anything from
            ' Results.
            If (Not (Me.GetRecycleBinContentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRecycleBinContentCompleted(Me, New GetRecycleBinContentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetClassificationLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClassificationLogs(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Path goes out as an element named Path. There is no client-side check on its value,
            ' so a malformed path is reported only by the server.
            Dim results() As Object = Me.Invoke("GetClassificationLogs", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClassificationLogsAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.GetClassificationLogsAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClassificationLogsAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            If (Me.GetClassificationLogsOperationCompleted Is Nothing) Then
                Me.GetClassificationLogsOperationCompleted = AddressOf Me.OnGetClassificationLogsOperationCompleted
            End If
            ' This call uses the same two-value array as the blocking GetClassificationLogs, with
            ' the ticket at index 0 and Path at index 1.
            Me.InvokeAsync("GetClassificationLogs", New Object() {AuthenticationTicket, Path}, Me.GetClassificationLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetClassificationLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetClassificationLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClassificationLogsCompleted(Me, New GetClassificationLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetISOLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetISOLogs(ByVal AuthenticationTicket As String, ByVal DocumentPath As String) As System.Xml.XmlNode
            ' GetISOLogs and GetSoxLogs have identical signatures and differ only in the operation
            ' name string. Putting the other name in this Invoke call would compile and silently
            ' run the other operation with its SOAP action.
            Dim results() As Object = Me.Invoke("GetISOLogs", New Object() {AuthenticationTicket, DocumentPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetISOLogsAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String)
            Me.GetISOLogsAsync(AuthenticationTicket, DocumentPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetISOLogsAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal userState As Object)
            If (Me.GetISOLogsOperationCompleted Is Nothing) Then
                Me.GetISOLogsOperationCompleted = AddressOf Me.OnGetISOLogsOperationCompleted
            End If
            ' Because ISO and Sox requests have separate callback fields and events, requests of
            ' both kinds in flight at once raise distinct events even though their argument arrays
            ' look alike.
            Me.InvokeAsync("GetISOLogs", New Object() {AuthenticationTicket, DocumentPath}, Me.GetISOLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetISOLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetISOLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetISOLogsCompleted(Me, New GetISOLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSoxLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSoxLogs(ByVal AuthenticationTicket As String, ByVal DocumentPath As String) As System.Xml.XmlNode
            ' The DocumentPath element name matches GetISOLogs, so one path value can be sent to
            ' either operation unchanged.
            Dim results() As Object = Me.Invoke("GetSoxLogs", New Object() {AuthenticationTicket, DocumentPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSoxLogsAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String)
            Me.GetSoxLogsAsync(AuthenticationTicket, DocumentPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSoxLogsAsync(ByVal AuthenticationTicket As String, ByVal DocumentPath As String, ByVal userState As Object)
            If (Me.GetSoxLogsOperationCompleted Is Nothing) Then
                Me.GetSoxLogsOperationCompleted = AddressOf Me.OnGetSoxLogsOperationCompleted
            End If
            Me.InvokeAsync("GetSoxLogs", New Object() {AuthenticationTicket, DocumentPath}, Me.GetSoxLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSoxLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSoxLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSoxLogsCompleted(Me, New GetSoxLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDeleteLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDeleteLog(ByVal AuthenticationTicket As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PathFilter As String) As System.Xml.XmlNode
            ' StartDate and EndDate are written by XmlSerializer as xs:dateTime, so each value's
            ' Kind (Local, Utc or Unspecified) decides the offset written. Both have the same
            ' type, so swapping them compiles, and nothing here checks that StartDate comes before
            ' EndDate.
            Dim results() As Object = Me.Invoke("GetDeleteLog", New Object() {AuthenticationTicket, StartDate, EndDate, PathFilter})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDeleteLogAsync(ByVal AuthenticationTicket As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PathFilter As String)
            ' Date is a value type, so the forwarded StartDate and EndDate are copies. PathFilter,
            ' a string, may be Nothing and is passed along as is.
            Me.GetDeleteLogAsync(AuthenticationTicket, StartDate, EndDate, PathFilter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDeleteLogAsync(ByVal AuthenticationTicket As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PathFilter As String, ByVal userState As Object)
            If (Me.GetDeleteLogOperationCompleted Is Nothing) Then
                Me.GetDeleteLogOperationCompleted = AddressOf Me.OnGetDeleteLogOperationCompleted
            End If
            ' Boxing the two Date values into the Object array keeps their Kind, so the
            ' asynchronous request serializes them exactly as the blocking GetDeleteLog would.
            Me.InvokeAsync("GetDeleteLog", New Object() {AuthenticationTicket, StartDate, EndDate, PathFilter}, Me.GetDeleteLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDeleteLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDeleteLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetDeleteLogCompletedEventArgs gets the same four fields as every other
                ' callback. The date range is not echoed back, so callers who need it must carry
                ' it in userState.
                RaiseEvent GetDeleteLogCompleted(Me, New GetDeleteLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolderCatalog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolderCatalog(ByVal AuthenticationTicket As String, ByVal folderPath As String) As System.Xml.XmlNode
            ' This parameter is named folderPath in lower camel case, unlike Path and DocumentPath
            ' elsewhere. In wrapped style that name becomes the request element, so renaming it
            ' changes what is sent.
            Dim results() As Object = Me.Invoke("GetFolderCatalog", New Object() {AuthenticationTicket, folderPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFolderCatalogAsync(ByVal AuthenticationTicket As String, ByVal folderPath As String)
            Me.GetFolderCatalogAsync(AuthenticationTicket, folderPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFolderCatalogAsync(ByVal AuthenticationTicket As String, ByVal folderPath As String, ByVal userState As Object)
            If (Me.GetFolderCatalogOperationCompleted Is Nothing) Then
                Me.GetFolderCatalogOperationCompleted = AddressOf Me.OnGetFolderCatalogOperationCompleted
            End If
            Me.InvokeAsync("GetFolderCatalog", New Object() {AuthenticationTicket, folderPath}, Me.GetFolderCatalogOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFolderCatalogOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFolderCatalogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFolderCatalogCompleted(Me, New GetFolderCatalogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolderStatistics", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolderStatistics(ByVal AuthenticationTicket As String, ByVal folderPath As String) As System.Xml.XmlNode
            ' GetFolderStatistics has the same argument list as GetFolderCatalog. Only the
            ' operation name string decides which one the server runs.
            Dim results() As Object = Me.Invoke("GetFolderStatistics", New Object() {AuthenticationTicket, folderPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFolderStatisticsAsync(ByVal AuthenticationTicket As String, ByVal folderPath As String)
            Me.GetFolderStatisticsAsync(AuthenticationTicket, folderPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFolderStatisticsAsync(ByVal AuthenticationTicket As String, ByVal folderPath As String, ByVal userState As Object)
            If (Me.GetFolderStatisticsOperationCompleted Is Nothing) Then
                Me.GetFolderStatisticsOperationCompleted = AddressOf Me.OnGetFolderStatisticsOperationCompleted
            End If
            ' The argument layout is the same as GetFolderCatalogAsync, with the ticket first and
            ' folderPath second.
            Me.InvokeAsync("GetFolderStatistics", New Object() {AuthenticationTicket, folderPath}, Me.GetFolderStatisticsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFolderStatisticsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFolderStatisticsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFolderStatisticsCompleted(Me, New GetFolderStatisticsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getApplicationParameters", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getApplicationParameters(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' This name string starts with a lower-case g, matching both this VB method and its
            ' SOAP action. XML element names and the action header are case-sensitive even though
            ' Visual Basic identifiers are not, so the casing must be kept.
            Dim results() As Object = Me.Invoke("getApplicationParameters", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getApplicationParametersAsync(ByVal AuthenticationTicket As String)
            Me.getApplicationParametersAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getApplicationParametersAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.getApplicationParametersOperationCompleted Is Nothing) Then
                ' The callback name keeps the lower-case g too
                ' (OngetApplicationParametersOperationCompleted), so a search for OnGet will not
                ' find it.
                Me.getApplicationParametersOperationCompleted = AddressOf Me.OngetApplicationParametersOperationCompleted
            End If
            Me.InvokeAsync("getApplicationParameters", New Object() {AuthenticationTicket}, Me.getApplicationParametersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetApplicationParametersOperationCompleted(ByVal arg As Object)
            If (Not (Me.getApplicationParametersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event and args type also keep the lower-case spelling, and handlers must
                ' subscribe to getApplicationParametersCompleted by that name.
                RaiseEvent getApplicationParametersCompleted(Me, New getApplicationParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal Anonymous As Boolean, ByVal Hidden As Boolean, ByVal WelcomeMessage As String) As System.Xml.XmlNode
            ' Anonymous and Hidden are adjacent Booleans, so swapping them compiles without
            ' warning. Each is written as an xs:boolean under its own parameter name, between
            ' DomainName and WelcomeMessage.
            Dim results() As Object = Me.Invoke("CreateDomain", New Object() {AuthenticationTicket, DomainName, Anonymous, Hidden, WelcomeMessage})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal Anonymous As Boolean, ByVal Hidden As Boolean, ByVal WelcomeMessage As String)
            ' This overload forwards all five values unchanged and adds Nothing as userState.
            Me.CreateDomainAsync(AuthenticationTicket, DomainName, Anonymous, Hidden, WelcomeMessage, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal Anonymous As Boolean, ByVal Hidden As Boolean, ByVal WelcomeMessage As String, ByVal userState As Object)
            If (Me.CreateDomainOperationCompleted Is Nothing) Then
                Me.CreateDomainOperationCompleted = AddressOf Me.OnCreateDomainOperationCompleted
            End If
            ' The five-element array mirrors the one in the blocking CreateDomain, and both must
            ' change together if the operation's parameters change.
            Me.InvokeAsync("CreateDomain", New Object() {AuthenticationTicket, DomainName, Anonymous, Hidden, WelcomeMessage}, Me.CreateDomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateDomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateDomainCompleted(Me, New CreateDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteDomain", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDomain(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' Only the domain name is sent besides the ticket. Apart from an exception, the
            ' returned XML is the only report of how the deletion went.
            Dim results() As Object = Me.Invoke("DeleteDomain", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            Me.DeleteDomainAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteDomainAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.DeleteDomainOperationCompleted Is Nothing) Then
                Me.DeleteDomainOperationCompleted = AddressOf Me.OnDeleteDomainOperationCompleted
            End If
            ' Like the other async calls, this returns before the server has acted, so the domain
            ' may still exist when the method returns.
            Me.InvokeAsync("DeleteDomain", New Object() {AuthenticationTicket, DomainName}, Me.DeleteDomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteDomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteDomainCompleted(Me, New DeleteDomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDomains", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomains(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            ' GetDomains and GetMemberDomains both send only the ticket. Which list comes back
            ' depends solely on the operation name invoked.
            Dim results() As Object = Me.Invoke("GetDomains", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDomainsAsync(ByVal AuthenticationTicket As String)
            Me.GetDomainsAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDomainsAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            If (Me.GetDomainsOperationCompleted Is Nothing) Then
                Me.GetDomainsOperationCompleted = AddressOf Me.OnGetDomainsOperationCompleted
            End If
            Me.InvokeAsync("GetDomains", New Object() {AuthenticationTicket}, Me.GetDomainsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDomainsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDomainsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDomainsCompleted(Me, New GetDomainsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMemberDomains", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMemberDomains(ByVal AuthenticationTicket As String) As System.Xml.XmlNode
            Dim results() As Object = Me.Invoke("GetMemberDomains", New Object() {AuthenticationTicket})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMemberDomainsAsync(ByVal AuthenticationTicket As String)
            Me.GetMemberDomainsAsync(AuthenticationTicket, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMemberDomainsAsync(ByVal AuthenticationTicket As String, ByVal userState As Object)
            ' This uses the same lazy caching as the other async overloads. Once the first
            ' GetMemberDomainsAsync runs, the field stays set for the lifetime of this proxy
            ' instance.
            If (Me.GetMemberDomainsOperationCompleted Is Nothing) Then
                Me.GetMemberDomainsOperationCompleted = AddressOf Me.OnGetMemberDomainsOperationCompleted
            End If
            Me.InvokeAsync("GetMemberDomains", New Object() {AuthenticationTicket}, Me.GetMemberDomainsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMemberDomainsOperationCompleted(ByVal arg As Object)
            ' As with every callback here, the reply is dropped unless a GetMemberDomainsCompleted
            ' handler is attached.
            If (Not (Me.GetMemberDomainsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMemberDomainsCompleted(Me, New GetMemberDomainsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
