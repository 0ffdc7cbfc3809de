' Client-side SOAP proxy that forwards calls to remote operations whose names cover document
' uploads, e-mail registration, server-side import, template-based creation and locking, and
' offers each operation in a blocking form and an event-based asynchronous form. The blocking form
' packs its arguments into an Object array in declared order, hands it with the operation's name
' to the inherited Invoke, and casts the first returned element to an XmlNode. The asynchronous
' form stores a callback delegate in a per-operation field on first use and passes the same array
' to InvokeAsync. Later, the callback turns the base class's completion data into an
' operation-specific event. Every operation takes the authentication ticket string as its first
' argument and passes it on unchanged. Asynchronous callers see results, errors and cancellation
' only through the raised event.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocumentWithHandler3", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocumentWithHandler3(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal xmlParameters As String) As System.Xml.XmlNode
            ' Invoke finds the SOAP metadata by this string, which must equal the name of the
            ' method carrying the SoapDocumentMethodAttribute above, so renaming the method
            ' without the string breaks the call at run time. The four array slots map by position
            ' onto the wrapped request elements: AuthenticationTicket goes in slot 0 and
            ' xmlParameters in slot 3. Reordering either side sends values under the wrong element
            ' names.
            Dim results() As Object = Me.Invoke("UploadDocumentWithHandler3", New Object() {AuthenticationTicket, Path, UploadHandler, xmlParameters})
            ' With a literal, wrapped response the single return value sits at index 0. CType
            ' passes Nothing through unchanged, and it throws InvalidCastException if the
            ' deserialized value is not an XmlNode, because Option Strict Off still checks the
            ' runtime type.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandler3Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal xmlParameters As String)
            ' Passes Nothing as userState, so the completed event's UserState is Nothing and
            ' handlers cannot tell apart overlapping calls made through this overload.
            Me.UploadDocumentWithHandler3Async(AuthenticationTicket, Path, UploadHandler, xmlParameters, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentWithHandler3Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal UploadHandler As String, ByVal xmlParameters As String, ByVal userState As Object)
            ' The callback delegate is created lazily and kept in this field, so later calls reuse
            ' one instance instead of building a new SendOrPostCallback each time. Callers that
            ' race here would each assign an equivalent delegate pointing at the same handler.
            If (Me.UploadDocumentWithHandler3OperationCompleted Is Nothing) Then
                Me.UploadDocumentWithHandler3OperationCompleted = AddressOf Me.OnUploadDocumentWithHandler3OperationCompleted
            End If
            ' InvokeAsync returns at once while the request is serialized and sent in the
            ' background. The stored delegate then runs with an InvokeCompletedEventArgs whether
            ' the call succeeded, failed or was cancelled.
            Me.InvokeAsync("UploadDocumentWithHandler3", New Object() {AuthenticationTicket, Path, UploadHandler, xmlParameters}, Me.UploadDocumentWithHandler3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion data typed as Object and repackages it for
        ''' subscribers of the matching Completed event.
        ''' </summary>
        Private Sub OnUploadDocumentWithHandler3OperationCompleted(ByVal arg As Object)
            ' UploadDocumentWithHandler3CompletedEvent is the backing field Visual Basic creates
            ' for the event. When nobody has subscribed it is Nothing, and the outcome, including
            ' any error, is dropped without being raised or thrown.
            If (Not (Me.UploadDocumentWithHandler3CompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync handing this callback an
                ' InvokeCompletedEventArgs; any other object would throw InvalidCastException
                ' here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied in that order into the typed
                ' event args. Server faults and transport failures arrive in Error rather than as
                ' an exception, so handlers should check Error and Cancelled before reading the
                ' result.
                RaiseEvent UploadDocumentWithHandler3Completed(Me, New UploadDocumentWithHandler3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadNewDocumentWidthHandler", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadNewDocumentWidthHandler(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal DocumentName As String, ByVal UploadHandler As String, ByVal xmlParameters As String) As System.Xml.XmlNode
            ' Five slots: ticket, FolderPath, DocumentName, UploadHandler, xmlParameters. Unlike
            ' UploadDocumentWithHandler3, which sends a single Path, this operation receives the
            ' folder and the document name as separate values in slots 1 and 2.
            Dim results() As Object = Me.Invoke("UploadNewDocumentWidthHandler", New Object() {AuthenticationTicket, FolderPath, DocumentName, UploadHandler, xmlParameters})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadNewDocumentWidthHandlerAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal DocumentName As String, ByVal UploadHandler As String, ByVal xmlParameters As String)
            ' Forwards all five payload values unchanged and supplies Nothing as the sixth,
            ' userState, argument.
            Me.UploadNewDocumentWidthHandlerAsync(AuthenticationTicket, FolderPath, DocumentName, UploadHandler, xmlParameters, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadNewDocumentWidthHandlerAsync(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal DocumentName As String, ByVal UploadHandler As String, ByVal xmlParameters As String, ByVal userState As Object)
            ' Each operation keeps its own delegate field, so a completion is routed to the
            ' handler that raises the matching event. Pointing this field at another operation's
            ' handler would raise the wrong event type with the wrong result.
            If (Me.UploadNewDocumentWidthHandlerOperationCompleted Is Nothing) Then
                Me.UploadNewDocumentWidthHandlerOperationCompleted = AddressOf Me.OnUploadNewDocumentWidthHandlerOperationCompleted
            End If
            ' InvokeAsync also resolves serialization rules through the method named by this
            ' string. That is why the asynchronous overloads need no SOAP attribute of their own,
            ' and why this string must stay identical to the one used by the blocking method.
            Me.InvokeAsync("UploadNewDocumentWidthHandler", New Object() {AuthenticationTicket, FolderPath, DocumentName, UploadHandler, xmlParameters}, Me.UploadNewDocumentWidthHandlerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes. Under the event-based pattern the base class
        ''' posts it through the synchronization context captured when InvokeAsync started, so a UI
        ''' caller receives the event on its own thread.
        ''' </summary>
        Private Sub OnUploadNewDocumentWidthHandlerOperationCompleted(ByVal arg As Object)
            ' Handlers should be attached to UploadNewDocumentWidthHandlerCompleted before the
            ' Async method is called. A request that completes before a handler is attached
            ' reaches this check with the field still Nothing and is lost.
            If (Not (Me.UploadNewDocumentWidthHandlerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is whatever object the caller gave the six-argument overload, letting
                ' one handler match several concurrent uploads to their requests.
                RaiseEvent UploadNewDocumentWidthHandlerCompleted(Me, New UploadNewDocumentWidthHandlerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocument", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocument(ByVal AuthenticationTicket As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileContent() As Byte) As System.Xml.XmlNode
            ' The base64Binary data type on FileContent makes the serializer write the bytes as
            ' Base64 text. For example, a 10-byte array becomes ceil(10 / 3) = 4 groups of 4
            ' characters, or 16 characters. The whole array is held in memory and in the request
            ' body, so the payload grows by about a third on the wire.
            Dim results() As Object = Me.Invoke("UploadDocument", New Object() {AuthenticationTicket, Path, FileContent})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte)
            ' Supplies Nothing for userState; the byte array reference is passed through to the
            ' five-argument overload as is.
            Me.UploadDocumentAsync(AuthenticationTicket, Path, FileContent, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocumentAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal userState As Object)
            ' The Async overloads carry no XmlElementAttribute on FileContent, yet the bytes are
            ' still Base64-encoded, because InvokeAsync takes its serialization rules from the
            ' blocking UploadDocument method found by name.
            If (Me.UploadDocumentOperationCompleted Is Nothing) Then
                Me.UploadDocumentOperationCompleted = AddressOf Me.OnUploadDocumentOperationCompleted
            End If
            ' The byte array is only referenced from the Object array, so changing its contents
            ' before the background send finishes can change what is uploaded.
            Me.InvokeAsync("UploadDocument", New Object() {AuthenticationTicket, Path, FileContent}, Me.UploadDocumentOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocumentOperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers: with no subscriber to
            ' UploadDocumentCompleted, the outcome of the upload is discarded.
            If (Not (Me.UploadDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UploadDocumentCompletedEventArgs receives the raw Results array; the XmlNode
                ' returned by the server is the first element of that array.
                RaiseEvent UploadDocumentCompleted(Me, New UploadDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocument1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocument1(ByVal AuthenticationTicket As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileContent() As Byte, ByVal VersionComment As String) As System.Xml.XmlNode
            ' Adds VersionComment after the file bytes, giving four slots: ticket 0, Path 1,
            ' FileContent 2, VersionComment 3.
            Dim results() As Object = Me.Invoke("UploadDocument1", New Object() {AuthenticationTicket, Path, FileContent, VersionComment})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocument1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal VersionComment As String)
            ' Passes VersionComment through untouched and leaves userState as Nothing.
            Me.UploadDocument1Async(AuthenticationTicket, Path, FileContent, VersionComment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocument1Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal VersionComment As String, ByVal userState As Object)
            ' A separate field from UploadDocumentOperationCompleted, so completions of
            ' UploadDocument and UploadDocument1 raise their own events even when both are pending
            ' at once.
            If (Me.UploadDocument1OperationCompleted Is Nothing) Then
                Me.UploadDocument1OperationCompleted = AddressOf Me.OnUploadDocument1OperationCompleted
            End If
            ' The array must keep the same four-slot order as the blocking UploadDocument1 call,
            ' since both are serialized against the same method definition.
            Me.InvokeAsync("UploadDocument1", New Object() {AuthenticationTicket, Path, FileContent, VersionComment}, Me.UploadDocument1OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocument1OperationCompleted(ByVal arg As Object)
            ' With no handler attached to UploadDocument1Completed, the result is discarded.
            If (Not (Me.UploadDocument1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is taken from the base class as is; a cancelled call still raises this
                ' event, with Cancelled set.
                RaiseEvent UploadDocument1Completed(Me, New UploadDocument1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocument2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocument2(ByVal AuthenticationTicket As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileContent() As Byte, ByVal Checkout As Boolean) As System.Xml.XmlNode
            ' Checkout is a Boolean boxed into the Object array at slot 3. The serializer writes
            ' it as the XML Schema boolean text true or false.
            Dim results() As Object = Me.Invoke("UploadDocument2", New Object() {AuthenticationTicket, Path, FileContent, Checkout})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocument2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal Checkout As Boolean)
            ' Keeps the caller's Checkout value and supplies Nothing for userState.
            Me.UploadDocument2Async(AuthenticationTicket, Path, FileContent, Checkout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocument2Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal Checkout As Boolean, ByVal userState As Object)
            ' Uses its own delegate field so that completions reach
            ' OnUploadDocument2OperationCompleted and not the handler of a sibling upload.
            If (Me.UploadDocument2OperationCompleted Is Nothing) Then
                Me.UploadDocument2OperationCompleted = AddressOf Me.OnUploadDocument2OperationCompleted
            End If
            ' Argument order here matches the blocking UploadDocument2 call: ticket, Path,
            ' FileContent, Checkout.
            Me.InvokeAsync("UploadDocument2", New Object() {AuthenticationTicket, Path, FileContent, Checkout}, Me.UploadDocument2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocument2OperationCompleted(ByVal arg As Object)
            ' Without subscribers to UploadDocument2Completed, the finished call produces no
            ' visible effect on the client.
            If (Not (Me.UploadDocument2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error holds any exception raised while sending or deserializing, so handlers
                ' must check it before using the result.
                RaiseEvent UploadDocument2Completed(Me, New UploadDocument2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocument3", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocument3(ByVal AuthenticationTicket As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileContent() As Byte, ByVal VersionComment As String, ByVal Checkout As Boolean) As System.Xml.XmlNode
            ' Combines the extra arguments of UploadDocument1 and UploadDocument2 into five slots:
            ' ticket 0, Path 1, FileContent 2, VersionComment 3, Checkout 4. Swapping
            ' VersionComment and Checkout would put a Boolean where a string element is expected.
            Dim results() As Object = Me.Invoke("UploadDocument3", New Object() {AuthenticationTicket, Path, FileContent, VersionComment, Checkout})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocument3Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal VersionComment As String, ByVal Checkout As Boolean)
            ' Supplies Nothing as the sixth, userState, argument after Checkout.
            Me.UploadDocument3Async(AuthenticationTicket, Path, FileContent, VersionComment, Checkout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocument3Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal VersionComment As String, ByVal Checkout As Boolean, ByVal userState As Object)
            ' Caches the delegate for OnUploadDocument3OperationCompleted the first time this
            ' overload runs with the field still Nothing.
            If (Me.UploadDocument3OperationCompleted Is Nothing) Then
                Me.UploadDocument3OperationCompleted = AddressOf Me.OnUploadDocument3OperationCompleted
            End If
            ' The five-element array mirrors the blocking UploadDocument3 call slot for slot.
            Me.InvokeAsync("UploadDocument3", New Object() {AuthenticationTicket, Path, FileContent, VersionComment, Checkout}, Me.UploadDocument3OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocument3OperationCompleted(ByVal arg As Object)
            ' The UploadDocument3CompletedEvent backing field is Nothing until a handler is
            ' attached, and the result is then discarded.
            If (Not (Me.UploadDocument3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UploadDocument3CompletedEventArgs is built from the four base values without
                ' inspecting them; an empty or failed result reaches handlers unchanged.
                RaiseEvent UploadDocument3Completed(Me, New UploadDocument3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDocument4", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDocument4(ByVal AuthenticationTicket As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileContent() As Byte, ByVal xmlParameters As String) As System.Xml.XmlNode
            ' xmlParameters is an ordinary string. The serializer escapes any markup in it as text
            ' instead of embedding it as child elements, so the server receives it as one string
            ' value.
            Dim results() As Object = Me.Invoke("UploadDocument4", New Object() {AuthenticationTicket, Path, FileContent, xmlParameters})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadDocument4Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal xmlParameters As String)
            ' Forwards FileContent and xmlParameters as given; userState becomes Nothing.
            Me.UploadDocument4Async(AuthenticationTicket, Path, FileContent, xmlParameters, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadDocument4Async(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal FileContent() As Byte, ByVal xmlParameters As String, ByVal userState As Object)
            ' Each upload variant keeps its own delegate field; this one routes completions to
            ' OnUploadDocument4OperationCompleted.
            If (Me.UploadDocument4OperationCompleted Is Nothing) Then
                Me.UploadDocument4OperationCompleted = AddressOf Me.OnUploadDocument4OperationCompleted
            End If
            ' Four slots: ticket, Path, FileContent, xmlParameters, in the order the blocking
            ' UploadDocument4 method declares them.
            Me.InvokeAsync("UploadDocument4", New Object() {AuthenticationTicket, Path, FileContent, xmlParameters}, Me.UploadDocument4OperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadDocument4OperationCompleted(ByVal arg As Object)
            ' Without a subscriber to UploadDocument4Completed, the outcome is dropped.
            If (Not (Me.UploadDocument4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a caller running several UploadDocument4 calls tell which one
                ' finished.
                RaiseEvent UploadDocument4Completed(Me, New UploadDocument4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterEmail(ByVal AuthenticationTicket As String, ByVal TargetPath As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String) As System.Xml.XmlNode
            ' Twelve slots; for example, SentDate is index 6 and AttachmentHandlers index 11.
            ' SentDate is a Date value boxed into the array and serialized as an XML Schema
            ' dateTime. The string arguments before and after it must keep their positions, or a
            ' subject would be sent as a header.
            Dim results() As Object = Me.Invoke("RegisterEmail", New Object() {AuthenticationTicket, TargetPath, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterEmailAsync(ByVal AuthenticationTicket As String, ByVal TargetPath As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String)
            ' Passes all twelve message values through and adds Nothing as userState.
            Me.RegisterEmailAsync(AuthenticationTicket, TargetPath, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterEmailAsync(ByVal AuthenticationTicket As String, ByVal TargetPath As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal userState As Object)
            ' Stores the callback for RegisterEmail the first time an asynchronous registration
            ' runs.
            If (Me.RegisterEmailOperationCompleted Is Nothing) Then
                Me.RegisterEmailOperationCompleted = AddressOf Me.OnRegisterEmailOperationCompleted
            End If
            ' The array is the same twelve-slot layout as the blocking RegisterEmail call, so both
            ' travel as identical requests.
            Me.InvokeAsync("RegisterEmail", New Object() {AuthenticationTicket, TargetPath, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers}, Me.RegisterEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterEmailOperationCompleted(ByVal arg As Object)
            ' With no subscriber to RegisterEmailCompleted, the result of the registration is
            ' lost.
            If (Not (Me.RegisterEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Server faults for the registration appear in Error, not as an exception thrown
                ' to the caller of RegisterEmailAsync.
                RaiseEvent RegisterEmailCompleted(Me, New RegisterEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterEmail1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterEmail1(ByVal AuthenticationTicket As String, ByVal TargetPath As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal keywords As String) As System.Xml.XmlNode
            ' Same layout as RegisterEmail plus keywords as a thirteenth slot at index 12. Because
            ' it comes last, the first twelve positions match RegisterEmail exactly.
            Dim results() As Object = Me.Invoke("RegisterEmail1", New Object() {AuthenticationTicket, TargetPath, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, keywords})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterEmail1Async(ByVal AuthenticationTicket As String, ByVal TargetPath As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal keywords As String)
            ' Forwards thirteen values and appends Nothing for userState as the fourteenth
            ' argument.
            Me.RegisterEmail1Async(AuthenticationTicket, TargetPath, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, keywords, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterEmail1Async(ByVal AuthenticationTicket As String, ByVal TargetPath As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal keywords As String, ByVal userState As Object)
            ' Separate from RegisterEmailOperationCompleted, so the two registration variants
            ' raise distinct events.
            If (Me.RegisterEmail1OperationCompleted Is Nothing) Then
                Me.RegisterEmail1OperationCompleted = AddressOf Me.OnRegisterEmail1OperationCompleted
            End If
            ' The thirteen-element array must keep keywords after AttachmentHandlers, matching the
            ' blocking RegisterEmail1 definition.
            Me.InvokeAsync("RegisterEmail1", New Object() {AuthenticationTicket, TargetPath, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, keywords}, Me.RegisterEmail1OperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterEmail1OperationCompleted(ByVal arg As Object)
            ' When RegisterEmail1Completed has no handlers, the finished call is discarded.
            If (Not (Me.RegisterEmail1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args keep Results as the base class supplied them, with the
                ' XmlNode at index 0.
                RaiseEvent RegisterEmail1Completed(Me, New RegisterEmail1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterEmail2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterEmail2(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal EmailName As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal keywords As String) As System.Xml.XmlNode
            ' Fourteen slots. FolderPath and EmailName at indexes 1 and 2 take the place of
            ' TargetPath, so every later value shifts by one: Senders is index 3, SentDate index 7
            ' and keywords index 13.
            Dim results() As Object = Me.Invoke("RegisterEmail2", New Object() {AuthenticationTicket, FolderPath, EmailName, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, keywords})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterEmail2Async(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal EmailName As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal keywords As String)
            ' Passes all fourteen values through and supplies Nothing for userState.
            Me.RegisterEmail2Async(AuthenticationTicket, FolderPath, EmailName, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, keywords, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterEmail2Async(ByVal AuthenticationTicket As String, ByVal FolderPath As String, ByVal EmailName As String, ByVal Senders As String, ByVal Recipients As String, ByVal CCAddress As String, ByVal BCCAddress As String, ByVal SentDate As Date, ByVal Subject As String, ByVal header As String, ByVal htmlBody As String, ByVal textBody As String, ByVal AttachmentHandlers As String, ByVal keywords As String, ByVal userState As Object)
            ' Keeps the RegisterEmail2 callback in its own field so its completion raises
            ' RegisterEmail2Completed.
            If (Me.RegisterEmail2OperationCompleted Is Nothing) Then
                Me.RegisterEmail2OperationCompleted = AddressOf Me.OnRegisterEmail2OperationCompleted
            End If
            ' Uses the shifted fourteen-slot order of the blocking RegisterEmail2 call, with
            ' EmailName directly after FolderPath.
            Me.InvokeAsync("RegisterEmail2", New Object() {AuthenticationTicket, FolderPath, EmailName, Senders, Recipients, CCAddress, BCCAddress, SentDate, Subject, header, htmlBody, textBody, AttachmentHandlers, keywords}, Me.RegisterEmail2OperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterEmail2OperationCompleted(ByVal arg As Object)
            ' Without subscribers to RegisterEmail2Completed, the outcome is dropped.
            If (Not (Me.RegisterEmail2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should read Cancelled and Error before the result, since a failed call
                ' carries no usable XmlNode.
                RaiseEvent RegisterEmail2Completed(Me, New RegisterEmail2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServerSideImport", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerSideImport(ByVal AuthenticationTicket As String, ByVal BaseServerSidePath As String, ByVal Items As String, ByVal TargetIRPath As String) As System.Xml.XmlNode
            ' Four string slots: ticket, BaseServerSidePath, Items, TargetIRPath. Items is sent as
            ' one string; any structure inside it is interpreted only by the server.
            Dim results() As Object = Me.Invoke("ServerSideImport", New Object() {AuthenticationTicket, BaseServerSidePath, Items, TargetIRPath})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ServerSideImportAsync(ByVal AuthenticationTicket As String, ByVal BaseServerSidePath As String, ByVal Items As String, ByVal TargetIRPath As String)
            ' Forwards the three path and item strings and leaves userState as Nothing.
            Me.ServerSideImportAsync(AuthenticationTicket, BaseServerSidePath, Items, TargetIRPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ServerSideImportAsync(ByVal AuthenticationTicket As String, ByVal BaseServerSidePath As String, ByVal Items As String, ByVal TargetIRPath As String, ByVal userState As Object)
            ' Stores the ServerSideImport callback on first asynchronous use.
            If (Me.ServerSideImportOperationCompleted Is Nothing) Then
                Me.ServerSideImportOperationCompleted = AddressOf Me.OnServerSideImportOperationCompleted
            End If
            ' The array order must match the blocking ServerSideImport call, because both are
            ' serialized against that method's parameter list.
            Me.InvokeAsync("ServerSideImport", New Object() {AuthenticationTicket, BaseServerSidePath, Items, TargetIRPath}, Me.ServerSideImportOperationCompleted, userState)
        End Sub
        
        Private Sub OnServerSideImportOperationCompleted(ByVal arg As Object)
            ' No handler on ServerSideImportCompleted means the import result is discarded on the
            ' client side.
            If (Not (Me.ServerSideImportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion data is handed over unchanged; this handler does not inspect
                ' Error or Cancelled itself.
                RaiseEvent ServerSideImportCompleted(Me, New ServerSideImportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateDocumentUsingTemplate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateDocumentUsingTemplate(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal TemplatePath As String, ByVal xmlContent As String) As System.Xml.XmlNode
            ' Four slots: ticket, Path, TemplatePath, xmlContent. Path and TemplatePath are both
            ' plain strings, so swapping them compiles without complaint and sends the values
            ' under each other's element names.
            Dim results() As Object = Me.Invoke("CreateDocumentUsingTemplate", New Object() {AuthenticationTicket, Path, TemplatePath, xmlContent})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateDocumentUsingTemplateAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal TemplatePath As String, ByVal xmlContent As String)
            ' Supplies Nothing for userState after xmlContent.
            Me.CreateDocumentUsingTemplateAsync(AuthenticationTicket, Path, TemplatePath, xmlContent, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateDocumentUsingTemplateAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal TemplatePath As String, ByVal xmlContent As String, ByVal userState As Object)
            ' Caches the delegate for OnCreateDocumentUsingTemplateOperationCompleted once and
            ' reuses it afterwards.
            If (Me.CreateDocumentUsingTemplateOperationCompleted Is Nothing) Then
                Me.CreateDocumentUsingTemplateOperationCompleted = AddressOf Me.OnCreateDocumentUsingTemplateOperationCompleted
            End If
            ' Same four-element array as the blocking CreateDocumentUsingTemplate call.
            Me.InvokeAsync("CreateDocumentUsingTemplate", New Object() {AuthenticationTicket, Path, TemplatePath, xmlContent}, Me.CreateDocumentUsingTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateDocumentUsingTemplateOperationCompleted(ByVal arg As Object)
            ' If nothing subscribes to CreateDocumentUsingTemplateCompleted, the created
            ' document's response node never reaches the client.
            If (Not (Me.CreateDocumentUsingTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the result, so one handler covers success,
                ' failure and cancellation.
                RaiseEvent CreateDocumentUsingTemplateCompleted(Me, New CreateDocumentUsingTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsLockPossible", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsLockPossible(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Despite the question-like name, the result is an XmlNode rather than a Boolean, so
            ' callers must read the answer from the node's content. A Nothing result does not by
            ' itself mean no.
            Dim results() As Object = Me.Invoke("IsLockPossible", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsLockPossibleAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            ' Two-argument form that supplies Nothing as userState.
            Me.IsLockPossibleAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsLockPossibleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' Stores the IsLockPossible callback the first time this overload runs.
            If (Me.IsLockPossibleOperationCompleted Is Nothing) Then
                Me.IsLockPossibleOperationCompleted = AddressOf Me.OnIsLockPossibleOperationCompleted
            End If
            ' Only two slots, ticket and Path, matching the blocking IsLockPossible call.
            Me.InvokeAsync("IsLockPossible", New Object() {AuthenticationTicket, Path}, Me.IsLockPossibleOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsLockPossibleOperationCompleted(ByVal arg As Object)
            ' With no subscriber to IsLockPossibleCompleted, the answer is discarded.
            If (Not (Me.IsLockPossibleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState returns whatever the caller passed, so the answer can be tied back to
                ' the Path that was asked about.
                RaiseEvent IsLockPossibleCompleted(Me, New IsLockPossibleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Lock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Lock(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Sends the same two-slot request shape as IsLockPossible under the operation name
            ' Lock. The outcome is again an XmlNode that the caller must interpret.
            Dim results() As Object = Me.Invoke("Lock", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LockAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            ' Supplies Nothing as userState, so handlers of the lock completion cannot tell
            ' overlapping calls apart by state.
            Me.LockAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LockAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' Caches the delegate for OnLockOperationCompleted on first use, following the same
            ' lazy pattern as the other operations.
            If (Me.LockOperationCompleted Is Nothing) Then
                Me.LockOperationCompleted = AddressOf Me.OnLockOperationCompleted
            End If
            ' The two-element array matches the blocking Lock call; completion goes through the
            ' cached delegate.
            Me.InvokeAsync("Lock", New Object() {AuthenticationTicket, Path}, Me.LockOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
