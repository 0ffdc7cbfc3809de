' Wraps a SOAP web service client whose operations schedule and unschedule items, move items, look
' up workflows, delete transfer handlers and upload files. The file begins with a single
' completion callback. After that, each operation has the same four members: a synchronous
' function, a short asynchronous overload, a full asynchronous overload and a private completion
' callback. The synchronous function passes the operation name and an ordered argument array to
' the base Invoke. Invoke serializes them as a wrapped document-literal request, blocks until the
' reply arrives, and the function returns the XML node that came back. The full asynchronous
' overload caches a callback delegate in a field for that operation and starts InvokeAsync. When
' the reply arrives, the base class calls that delegate, which copies the InvokeCompletedEventArgs
' into event args for that operation and raises the matching Completed event.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    Partial Public Class Srv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous RemoveDocumentRandDSchedule call finishes. The base class
        ''' passes the completion data typed as Object, so it has to be cast before its fields can
        ''' be read.
        ''' </summary>
        Private Sub OnRemoveDocumentRandDScheduleOperationCompleted(ByVal arg As Object)
            ' RemoveDocumentRandDScheduleCompletedEvent is the hidden field Visual Basic creates
            ' for the event. It is Nothing while no handler is attached, so this test skips
            ' building event args that no one would read.
            If (Not (Me.RemoveDocumentRandDScheduleCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs. Any other object
                ' reaching this line would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across in that order. A
                ' failed or cancelled call still raises the event rather than throwing, so a
                ' handler has to check Error and Cancelled before it uses the result.
                RaiseEvent RemoveDocumentRandDScheduleCompleted(Me, New RemoveDocumentRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetFolderRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetFolderRandDSchedule(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RDDefId As Integer, ByVal includeFolders As Boolean, ByVal includeDocuments As Boolean) As System.Xml.XmlNode
            ' Invoke looks up this method's SOAP metadata by the name string, so the string must
            ' match the function name exactly. The array must list values in parameter order,
            ' because the wrapped request writes one child element per parameter in that sequence.
            ' The call blocks until the reply arrives, and a SOAP fault or transport failure comes
            ' back as an exception, not as a return value.
            Dim results() As Object = Me.Invoke("SetFolderRandDSchedule", New Object() {AuthenticationTicket, Path, RDDefId, includeFolders, includeDocuments})
            ' Invoke puts the return value at index 0, followed by any out parameters. This method
            ' has no out parameters, so the array holds one element. If the result element is
            ' missing, CType passes Nothing through to the caller.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetFolderRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RDDefId As Integer, ByVal includeFolders As Boolean, ByVal includeDocuments As Boolean)
            ' Sends Nothing as the user state. Overlapping calls are still allowed, but their
            ' results cannot be told apart in the Completed handler, and they cannot be cancelled
            ' one by one with CancelAsync.
            Me.SetFolderRandDScheduleAsync(AuthenticationTicket, Path, RDDefId, includeFolders, includeDocuments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetFolderRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RDDefId As Integer, ByVal includeFolders As Boolean, ByVal includeDocuments As Boolean, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and kept. Later calls on this
            ' client reuse the same instance instead of allocating a new one.
            If (Me.SetFolderRandDScheduleOperationCompleted Is Nothing) Then
                Me.SetFolderRandDScheduleOperationCompleted = AddressOf Me.OnSetFolderRandDScheduleOperationCompleted
            End If
            ' InvokeAsync returns at once, and the reply comes back later through the cached
            ' delegate. If another call on this client is still pending with the same non-null
            ' userState, the base class throws, so concurrent callers need distinct state objects.
            Me.InvokeAsync("SetFolderRandDSchedule", New Object() {AuthenticationTicket, Path, RDDefId, includeFolders, includeDocuments}, Me.SetFolderRandDScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetFolderRandDScheduleOperationCompleted(ByVal arg As Object)
            ' The event is raised only when SetFolderRandDScheduleCompleted has a handler. It is
            ' delivered on the synchronization context captured when InvokeAsync started, for
            ' example the UI thread of a forms application.
            If (Not (Me.SetFolderRandDScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetFolderRandDScheduleCompleted(Me, New SetFolderRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveFolderRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveFolderRandDSchedule(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal includeFolders As Boolean, ByVal includeDocuments As Boolean) As System.Xml.XmlNode
            ' The array order is ticket, path, then the two Boolean flags. Swapping includeFolders
            ' and includeDocuments here would still compile, but each value would be sent under
            ' the other's element name.
            Dim results() As Object = Me.Invoke("RemoveFolderRandDSchedule", New Object() {AuthenticationTicket, Path, includeFolders, includeDocuments})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RemoveFolderRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal includeFolders As Boolean, ByVal includeDocuments As Boolean)
            ' Forwards with no user state. The five-argument overload below starts the actual
            ' call.
            Me.RemoveFolderRandDScheduleAsync(AuthenticationTicket, Path, includeFolders, includeDocuments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RemoveFolderRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal includeFolders As Boolean, ByVal includeDocuments As Boolean, ByVal userState As Object)
            ' AddressOf runs only while the field is empty, so repeated calls do not create a new
            ' delegate each time.
            If (Me.RemoveFolderRandDScheduleOperationCompleted Is Nothing) Then
                Me.RemoveFolderRandDScheduleOperationCompleted = AddressOf Me.OnRemoveFolderRandDScheduleOperationCompleted
            End If
            ' The argument list must match the one in RemoveFolderRandDSchedule. Both are
            ' serialized from that method's metadata, which is found by the shared name string.
            Me.InvokeAsync("RemoveFolderRandDSchedule", New Object() {AuthenticationTicket, Path, includeFolders, includeDocuments}, Me.RemoveFolderRandDScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnRemoveFolderRandDScheduleOperationCompleted(ByVal arg As Object)
            ' If no handler is attached to RemoveFolderRandDScheduleCompleted, the reply is
            ' dropped without any event args being built.
            If (Not (Me.RemoveFolderRandDScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RemoveFolderRandDScheduleCompleted(Me, New RemoveFolderRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Move", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Move(ByVal AuthenticationTicket As String, ByVal SourcePath As String, ByVal DestinationPath As String) As System.Xml.XmlNode
            ' The source and destination go out as two separate string elements, in that order.
            ' Reversing them in the array compiles without error but sends each path under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("Move", New Object() {AuthenticationTicket, SourcePath, DestinationPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MoveAsync(ByVal AuthenticationTicket As String, ByVal SourcePath As String, ByVal DestinationPath As String)
            ' A Move started this way carries no state, so the MoveCompleted handler cannot link
            ' the reply to a particular call.
            Me.MoveAsync(AuthenticationTicket, SourcePath, DestinationPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MoveAsync(ByVal AuthenticationTicket As String, ByVal SourcePath As String, ByVal DestinationPath As String, ByVal userState As Object)
            ' Caches OnMoveOperationCompleted so that all asynchronous Move calls on this client
            ' share one callback.
            If (Me.MoveOperationCompleted Is Nothing) Then
                Me.MoveOperationCompleted = AddressOf Me.OnMoveOperationCompleted
            End If
            ' The three arguments follow the same order as the synchronous Move. Only the
            ' completion path differs.
            Me.InvokeAsync("Move", New Object() {AuthenticationTicket, SourcePath, DestinationPath}, Me.MoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnMoveOperationCompleted(ByVal arg As Object)
            ' With no subscriber to MoveCompleted, the asynchronous result, including any error,
            ' is discarded without notice.
            If (Not (Me.MoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MoveCompleted(Me, New MoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFlowDef", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFlowDef(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal WorkflowName As String) As System.Xml.XmlNode
            ' The domain name comes before the workflow name, matching the parameter order that
            ' the request serializer reads from this method.
            Dim results() As Object = Me.Invoke("GetFlowDef", New Object() {AuthenticationTicket, DomainName, WorkflowName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFlowDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal WorkflowName As String)
            ' Convenience overload that supplies a null user state to the full overload.
            Me.GetFlowDefAsync(AuthenticationTicket, DomainName, WorkflowName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFlowDefAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal WorkflowName As String, ByVal userState As Object)
            If (Me.GetFlowDefOperationCompleted Is Nothing) Then
                ' After the first call this field stays filled, so later GetFlowDefAsync calls
                ' skip the assignment.
                Me.GetFlowDefOperationCompleted = AddressOf Me.OnGetFlowDefOperationCompleted
            End If
            ' The delegate passed here is the one the base class invokes once the GetFlowDef reply
            ' has been read.
            Me.InvokeAsync("GetFlowDef", New Object() {AuthenticationTicket, DomainName, WorkflowName}, Me.GetFlowDefOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFlowDefOperationCompleted(ByVal arg As Object)
            ' The GetFlowDefCompleted handler receives the returned node, or the error, inside
            ' GetFlowDefCompletedEventArgs.
            If (Not (Me.GetFlowDefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFlowDefCompleted(Me, New GetFlowDefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDomainFlows", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDomainFlows(ByVal AuthenticationTicket As String, ByVal DomainName As String) As System.Xml.XmlNode
            ' Sends only the ticket and a domain name. The returned node is handed back unparsed,
            ' so callers read its structure themselves.
            Dim results() As Object = Me.Invoke("GetDomainFlows", New Object() {AuthenticationTicket, DomainName})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDomainFlowsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String)
            ' Delegates to the three-argument overload with Nothing as the state.
            Me.GetDomainFlowsAsync(AuthenticationTicket, DomainName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDomainFlowsAsync(ByVal AuthenticationTicket As String, ByVal DomainName As String, ByVal userState As Object)
            If (Me.GetDomainFlowsOperationCompleted Is Nothing) Then
                ' The delegate is created lazily, the same way as for every other operation in
                ' this file.
                Me.GetDomainFlowsOperationCompleted = AddressOf Me.OnGetDomainFlowsOperationCompleted
            End If
            ' Argument order is ticket, then domain name, as in GetDomainFlows.
            Me.InvokeAsync("GetDomainFlows", New Object() {AuthenticationTicket, DomainName}, Me.GetDomainFlowsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDomainFlowsOperationCompleted(ByVal arg As Object)
            ' The check prevents a needless allocation when nobody listens for
            ' GetDomainFlowsCompleted.
            If (Not (Me.GetDomainFlowsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDomainFlowsCompleted(Me, New GetDomainFlowsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFolderFlows", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFolderFlows(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal IncludeInheritedFlows As Boolean) As System.Xml.XmlNode
            ' IncludeInheritedFlows is written as an XML boolean element with the text true or
            ' false. It comes after FolderPath in the argument order.
            Dim results() As Object = Me.Invoke("GetFolderFlows", New Object() {AuthenticationTicket, FolderPath, IncludeInheritedFlows})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFolderFlowsAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal IncludeInheritedFlows As Boolean)
            ' Forwards the three arguments unchanged and adds a null user state.
            Me.GetFolderFlowsAsync(AuthenticationTicket, FolderPath, IncludeInheritedFlows, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFolderFlowsAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal IncludeInheritedFlows As Boolean, ByVal userState As Object)
            If (Me.GetFolderFlowsOperationCompleted Is Nothing) Then
                ' Caches the completion callback the first time GetFolderFlowsAsync runs on this
                ' client.
                Me.GetFolderFlowsOperationCompleted = AddressOf Me.OnGetFolderFlowsOperationCompleted
            End If
            ' The array must keep the same order as in GetFolderFlows, because both calls use that
            ' method's serialization metadata.
            Me.InvokeAsync("GetFolderFlows", New Object() {AuthenticationTicket, FolderPath, IncludeInheritedFlows}, Me.GetFolderFlowsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFolderFlowsOperationCompleted(ByVal arg As Object)
            ' Event args are built and raised only when GetFolderFlowsCompleted has a handler.
            If (Not (Me.GetFolderFlowsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFolderFlowsCompleted(Me, New GetFolderFlowsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteDownloadHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteDownloadHandler(ByVal AuthenticationTicket As String, ByVal DownloadHandler As String) As System.Xml.XmlNode
            ' After the ticket, the handler string is the only argument. The server's answer comes
            ' back as an XML node, not as a success flag.
            Dim results() As Object = Me.Invoke("DeleteDownloadHandler", New Object() {AuthenticationTicket, DownloadHandler})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteDownloadHandlerAsync(ByVal AuthenticationTicket As String, ByVal DownloadHandler As String)
            ' Forwards with Nothing as the state, so this deletion cannot be matched to its
            ' completion by state.
            Me.DeleteDownloadHandlerAsync(AuthenticationTicket, DownloadHandler, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteDownloadHandlerAsync(ByVal AuthenticationTicket As String, ByVal DownloadHandler As String, ByVal userState As Object)
            If (Me.DeleteDownloadHandlerOperationCompleted Is Nothing) Then
                ' Assigned once and then reused by every later DeleteDownloadHandlerAsync call.
                Me.DeleteDownloadHandlerOperationCompleted = AddressOf Me.OnDeleteDownloadHandlerOperationCompleted
            End If
            ' Starts the deletion without waiting. Whether it succeeded is known only when
            ' DeleteDownloadHandlerCompleted fires.
            Me.InvokeAsync("DeleteDownloadHandler", New Object() {AuthenticationTicket, DownloadHandler}, Me.DeleteDownloadHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteDownloadHandlerOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, a failure of the asynchronous deletion goes unreported.
            If (Not (Me.DeleteDownloadHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteDownloadHandlerCompleted(Me, New DeleteDownloadHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteUploadHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteUploadHandler(ByVal AuthenticationTicket As String, ByVal UploadHandler As String) As System.Xml.XmlNode
            ' Same shape as DeleteDownloadHandler, with a different name string that selects this
            ' operation's metadata.
            Dim results() As Object = Me.Invoke("DeleteUploadHandler", New Object() {AuthenticationTicket, UploadHandler})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteUploadHandlerAsync(ByVal AuthenticationTicket As String, ByVal UploadHandler As String)
            ' Forwards to the overload that takes a user state, passing Nothing.
            Me.DeleteUploadHandlerAsync(AuthenticationTicket, UploadHandler, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteUploadHandlerAsync(ByVal AuthenticationTicket As String, ByVal UploadHandler As String, ByVal userState As Object)
            If (Me.DeleteUploadHandlerOperationCompleted Is Nothing) Then
                ' The callback delegate is cached on first use, so repeated asynchronous deletions
                ' share it.
                Me.DeleteUploadHandlerOperationCompleted = AddressOf Me.OnDeleteUploadHandlerOperationCompleted
            End If
            ' Sends the ticket and the upload handler string in parameter order.
            Me.InvokeAsync("DeleteUploadHandler", New Object() {AuthenticationTicket, UploadHandler}, Me.DeleteUploadHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteUploadHandlerOperationCompleted(ByVal arg As Object)
            ' Raises DeleteUploadHandlerCompleted only when a handler is subscribed.
            If (Not (Me.DeleteUploadHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteUploadHandlerCompleted(Me, New DeleteUploadHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadFileChunk", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFileChunk(ByVal AuthenticationTicket As String, ByVal UploadHandler As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileChunk() As Byte, ByVal ChunkHEXCRC As String, ByVal LastChunk As Boolean) As System.Xml.XmlNode
            ' The base64Binary attribute makes FileChunk travel as base64 text, where every 3
            ' bytes become 4 characters. A 3,000-byte chunk therefore becomes 4,000 characters in
            ' the request. ChunkHEXCRC and LastChunk follow the bytes in that order.
            Dim results() As Object = Me.Invoke("UploadFileChunk", New Object() {AuthenticationTicket, UploadHandler, FileChunk, ChunkHEXCRC, LastChunk})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadFileChunkAsync(ByVal AuthenticationTicket As String, ByVal UploadHandler As String, ByVal FileChunk() As Byte, ByVal ChunkHEXCRC As String, ByVal LastChunk As Boolean)
            ' The asynchronous overloads have no base64 attribute of their own. Serialization
            ' follows the metadata of the synchronous method, which InvokeAsync finds through the
            ' same name string.
            Me.UploadFileChunkAsync(AuthenticationTicket, UploadHandler, FileChunk, ChunkHEXCRC, LastChunk, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadFileChunkAsync(ByVal AuthenticationTicket As String, ByVal UploadHandler As String, ByVal FileChunk() As Byte, ByVal ChunkHEXCRC As String, ByVal LastChunk As Boolean, ByVal userState As Object)
            If (Me.UploadFileChunkOperationCompleted Is Nothing) Then
                ' Created once per client. Later chunks sent asynchronously reuse this callback.
                Me.UploadFileChunkOperationCompleted = AddressOf Me.OnUploadFileChunkOperationCompleted
            End If
            ' The array element holds a reference to the caller's buffer, not a copy. The caller
            ' should leave each chunk unchanged until UploadFileChunkCompleted fires.
            Me.InvokeAsync("UploadFileChunk", New Object() {AuthenticationTicket, UploadHandler, FileChunk, ChunkHEXCRC, LastChunk}, Me.UploadFileChunkOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileChunkOperationCompleted(ByVal arg As Object)
            ' Handlers of UploadFileChunkCompleted see each chunk's outcome separately, with Error
            ' set for any chunk whose call failed.
            If (Not (Me.UploadFileChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileChunkCompleted(Me, New UploadFileChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadTiffAsPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadTiffAsPDF(ByVal AuthenticationTicket As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileContent() As Byte) As System.Xml.XmlNode
            ' The whole file goes out in one request as base64. A 30,000-byte file becomes 40,000
            ' characters before the XML wrapping is added, so the message is about a third larger
            ' than the file.
            Dim results() As Object = Me.Invoke("UploadTiffAsPDF", New Object() {AuthenticationTicket, Path, FileContent})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadTiffAsPDFAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte)
            ' Forwards the ticket, path and content with no user state.
            Me.UploadTiffAsPDFAsync(AuthenticationTicket, Path, FileContent, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadTiffAsPDFAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal userState As Object)
            If (Me.UploadTiffAsPDFOperationCompleted Is Nothing) Then
                ' The completion delegate is stored on the first call and reused for every later
                ' UploadTiffAsPDFAsync.
                Me.UploadTiffAsPDFOperationCompleted = AddressOf Me.OnUploadTiffAsPDFOperationCompleted
            End If
            ' Only the reference to FileContent goes into the argument array. The bytes are
            ' encoded when the request is written.
            Me.InvokeAsync("UploadTiffAsPDF", New Object() {AuthenticationTicket, Path, FileContent}, Me.UploadTiffAsPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadTiffAsPDFOperationCompleted(ByVal arg As Object)
            ' The UploadTiffAsPDFCompleted handler receives the returned node, or the error raised
            ' during the upload.
            If (Not (Me.UploadTiffAsPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadTiffAsPDFCompleted(Me, New UploadTiffAsPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadTiffAsPDFWithHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadTiffAsPDFWithHandler(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String) As System.Xml.XmlNode
            ' Unlike UploadTiffAsPDF, this sends a handler string instead of the file bytes, so
            ' the request size does not depend on the file size.
            Dim results() As Object = Me.Invoke("UploadTiffAsPDFWithHandler", New Object() {AuthenticationTicket, Path, UploadHandler})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadTiffAsPDFWithHandlerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String)
            ' Calls the four-argument overload with Nothing as the state.
            Me.UploadTiffAsPDFWithHandlerAsync(AuthenticationTicket, Path, UploadHandler, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadTiffAsPDFWithHandlerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal userState As Object)
            If (Me.UploadTiffAsPDFWithHandlerOperationCompleted Is Nothing) Then
                ' Caches the callback so that concurrent calls through this client share one
                ' delegate.
                Me.UploadTiffAsPDFWithHandlerOperationCompleted = AddressOf Me.OnUploadTiffAsPDFWithHandlerOperationCompleted
            End If
            ' The path comes before the upload handler, mirroring the synchronous method's
            ' parameter order.
            Me.InvokeAsync("UploadTiffAsPDFWithHandler", New Object() {AuthenticationTicket, Path, UploadHandler}, Me.UploadTiffAsPDFWithHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadTiffAsPDFWithHandlerOperationCompleted(ByVal arg As Object)
            ' The event args wrap Results, Error, Cancelled and UserState unchanged.
            If (Not (Me.UploadTiffAsPDFWithHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadTiffAsPDFWithHandlerCompleted(Me, New UploadTiffAsPDFWithHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocumentWithHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocumentWithHandler(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String) As System.Xml.XmlNode
            ' Takes the same three arguments as UploadTiffAsPDFWithHandler, but with a different
            ' operation name. The name string alone decides which server method runs.
            Dim results() As Object = Me.Invoke("UploadDocumentWithHandler", New Object() {AuthenticationTicket, Path, UploadHandler})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandlerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String)
            ' Supplies a null state and forwards to the full overload.
            Me.UploadDocumentWithHandlerAsync(AuthenticationTicket, Path, UploadHandler, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandlerAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal userState As Object)
            If (Me.UploadDocumentWithHandlerOperationCompleted Is Nothing) Then
                ' Filled on first use, so the AddressOf here runs at most once per client unless
                ' the field is cleared.
                Me.UploadDocumentWithHandlerOperationCompleted = AddressOf Me.OnUploadDocumentWithHandlerOperationCompleted
            End If
            ' Uses the same name string and argument order as the synchronous
            ' UploadDocumentWithHandler.
            Me.InvokeAsync("UploadDocumentWithHandler", New Object() {AuthenticationTicket, Path, UploadHandler}, Me.UploadDocumentWithHandlerOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocumentWithHandlerOperationCompleted(ByVal arg As Object)
            ' The UploadDocumentWithHandlerCompleted event fires only when it has a subscriber.
            If (Not (Me.UploadDocumentWithHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDocumentWithHandlerCompleted(Me, New UploadDocumentWithHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocumentWithHandler1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocumentWithHandler1(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal VersionComments As String) As System.Xml.XmlNode
            ' The 1 suffix names a separate operation that appends a VersionComments string as the
            ' last argument. If the suffix were dropped from the string, Invoke would look up
            ' UploadDocumentWithHandler instead, whose three parameters do not match these four
            ' values.
            Dim results() As Object = Me.Invoke("UploadDocumentWithHandler1", New Object() {AuthenticationTicket, Path, UploadHandler, VersionComments})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandler1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal VersionComments As String)
            ' Forwards all four values and adds a null user state.
            Me.UploadDocumentWithHandler1Async(AuthenticationTicket, Path, UploadHandler, VersionComments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandler1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal VersionComments As String, ByVal userState As Object)
            If (Me.UploadDocumentWithHandler1OperationCompleted Is Nothing) Then
                ' Creates this operation's own callback, which is kept separate from the one for
                ' UploadDocumentWithHandler.
                Me.UploadDocumentWithHandler1OperationCompleted = AddressOf Me.OnUploadDocumentWithHandler1OperationCompleted
            End If
            ' VersionComments stays last in the array, after the upload handler, as in the
            ' synchronous signature.
            Me.InvokeAsync("UploadDocumentWithHandler1", New Object() {AuthenticationTicket, Path, UploadHandler, VersionComments}, Me.UploadDocumentWithHandler1OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocumentWithHandler1OperationCompleted(ByVal arg As Object)
            ' UploadDocumentWithHandler1Completed receives its own event args type, separate from
            ' the unsuffixed operation.
            If (Not (Me.UploadDocumentWithHandler1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDocumentWithHandler1Completed(Me, New UploadDocumentWithHandler1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocumentWithHandler2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocumentWithHandler2(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal VersionComments As String, ByVal MPVersionMajor As Short, ByVal MPVersionMinor As Short, ByVal MPVersionRevision As Short) As System.Xml.XmlNode
            ' The three Short values are boxed into the array and written as xs:short elements,
            ' each between -32768 and 32767. Converting an Integer such as 40000 to Short fails
            ' before any request is sent. Major, minor and revision must stay in that order.
            Dim results() As Object = Me.Invoke("UploadDocumentWithHandler2", New Object() {AuthenticationTicket, Path, UploadHandler, VersionComments, MPVersionMajor, MPVersionMinor, MPVersionRevision})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandler2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal VersionComments As String, ByVal MPVersionMajor As Short, ByVal MPVersionMinor As Short, ByVal MPVersionRevision As Short)
            ' Passes all seven values through and adds Nothing as the state.
            Me.UploadDocumentWithHandler2Async(AuthenticationTicket, Path, UploadHandler, VersionComments, MPVersionMajor, MPVersionMinor, MPVersionRevision, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandler2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal VersionComments As String, ByVal MPVersionMajor As Short, ByVal MPVersionMinor As Short, ByVal MPVersionRevision As Short, ByVal userState As Object)
            If (Me.UploadDocumentWithHandler2OperationCompleted Is Nothing) Then
                ' Stores the callback for the first asynchronous call so that later calls reuse
                ' it.
                Me.UploadDocumentWithHandler2OperationCompleted = AddressOf Me.OnUploadDocumentWithHandler2OperationCompleted
            End If
            ' The seven arguments must stay in exactly the synchronous order, because
            ' serialization uses UploadDocumentWithHandler2's metadata, found through this name
            ' string.
            Me.InvokeAsync("UploadDocumentWithHandler2", New Object() {AuthenticationTicket, Path, UploadHandler, VersionComments, MPVersionMajor, MPVersionMinor, MPVersionRevision}, Me.UploadDocumentWithHandler2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocumentWithHandler2OperationCompleted(ByVal arg As Object)
            ' Raises UploadDocumentWithHandler2Completed only when it has a handler. Otherwise the
            ' reply and any error are dropped.
            If (Not (Me.UploadDocumentWithHandler2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDocumentWithHandler2Completed(Me, New UploadDocumentWithHandler2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
