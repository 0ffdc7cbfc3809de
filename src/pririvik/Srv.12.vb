' Client-side SOAP proxy calls for two document-schedule operations on a web service. Each
' operation sends an authentication ticket and a document path (plus an integer id when setting)
' and returns the response as an XmlNode. The Async variants reuse one lazily created callback
' delegate per operation and pass a caller token through. For the set operation, that callback
' raises a completion event only when a handler is attached.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetDocumentRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetDocumentRandDSchedule(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RDDefId As Integer) As System.Xml.XmlNode
            ' Invoke sends the arguments as wrapped literal elements in this exact order and
            ' blocks until the reply arrives, so the array order must match the parameter list.
            Dim results() As Object = Me.Invoke("SetDocumentRandDSchedule", New Object() {AuthenticationTicket, Path, RDDefId})
            ' The operation's return value is the first result element; a SOAP fault is thrown by
            ' Invoke before this cast runs.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SetDocumentRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RDDefId As Integer)
            ' Passing Nothing means the completion arguments carry no caller token.
            Me.SetDocumentRandDScheduleAsync(AuthenticationTicket, Path, RDDefId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SetDocumentRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal RDDefId As Integer, ByVal userState As Object)
            ' The delegate is built on the first async call and reused by every later one.
            If (Me.SetDocumentRandDScheduleOperationCompleted Is Nothing) Then
                Me.SetDocumentRandDScheduleOperationCompleted = AddressOf Me.OnSetDocumentRandDScheduleOperationCompleted
            End If
            ' The userState comes back in the completion arguments, letting a caller tell
            ' overlapping requests apart.
            Me.InvokeAsync("SetDocumentRandDSchedule", New Object() {AuthenticationTicket, Path, RDDefId}, Me.SetDocumentRandDScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetDocumentRandDScheduleOperationCompleted(ByVal arg As Object)
            ' Building the event arguments is skipped when no handler is subscribed.
            If (Not (Me.SetDocumentRandDScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed to the event arguments
                ' unchanged, so handlers should check Error and Cancelled before reading the
                ' result.
                RaiseEvent SetDocumentRandDScheduleCompleted(Me, New SetDocumentRandDScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RemoveDocumentRandDSchedule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveDocumentRandDSchedule(ByVal AuthenticationTicket As String, ByVal Path As String) As System.Xml.XmlNode
            ' Same blocking call as the set operation, but with only the ticket and path.
            Dim results() As Object = Me.Invoke("RemoveDocumentRandDSchedule", New Object() {AuthenticationTicket, Path})
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RemoveDocumentRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String)
            Me.RemoveDocumentRandDScheduleAsync(AuthenticationTicket, Path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RemoveDocumentRandDScheduleAsync(ByVal AuthenticationTicket As String, ByVal Path As String, ByVal userState As Object)
            ' Lazily creates this operation's callback once, as the set operation does.
            If (Me.RemoveDocumentRandDScheduleOperationCompleted Is Nothing) Then
                Me.RemoveDocumentRandDScheduleOperationCompleted = AddressOf Me.OnRemoveDocumentRandDScheduleOperationCompleted
            End If
            Me.InvokeAsync("RemoveDocumentRandDSchedule", New Object() {AuthenticationTicket, Path}, Me.RemoveDocumentRandDScheduleOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
