Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pririvik
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddUserToDocumentSubscribersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the decoded reply values for the AddUserToDocumentSubscribers call. Result reads
        ''' only element 0, so any further elements are never looked at.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code inside this assembly can build these arguments. Code
        ''' outside the assembly can only receive an instance that has already been built.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be the first statement. The base class keeps the error, the cancel flag
            ' and the caller's token as Error, Cancelled and UserState, and
            ' RaiseExceptionIfNecessary checks them before Result is allowed to read anything.
            MyBase.New(exception, cancelled, userState)
            ' Stores the caller's array by reference with no check on its length. A Nothing or
            ' empty array is accepted here and only fails later, when Result indexes it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' If Error is set, this throws a TargetInvocationException that wraps it.
                ' Otherwise, if Cancelled is True, it throws an InvalidOperationException. Only a
                ' call that finished cleanly gets past this line.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the whole reply. For example, with results = {anXmlElement} this
                ' returns that element, because XmlElement derives from XmlNode. With results =
                ' {Nothing} it returns Nothing without throwing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddUserToFolderSubscribersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for AddUserToFolderSubscribers. It is the same array instance the
        ''' creator passed in, not a copy, so later writes to it change what Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go straight to the base class. results is kept here
        ''' so that Result can read it later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Runs before the field is assigned, as Visual Basic requires of a base constructor
            ' call. After it returns, Error, Cancelled and UserState are fixed for the life of
            ' this object.
            MyBase.New(exception, cancelled, userState)
            ' No copy is made and nothing is validated. results may legitimately be Nothing when
            ' an exception is supplied, because Result throws before it indexes the array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' This check comes before the index so that a failed call carrying results =
                ' Nothing reports its real error rather than a NullReferenceException. Handlers
                ' that want no exception must test e.Error and e.Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' CType passes Nothing through as Nothing. It throws InvalidCastException if
                ' element 0 holds anything that is not an XmlNode, since the cast is explicit
                ' whatever Option Strict says.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ArchiveDomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for ArchiveDomain. ArchiveDomainCompletedEventHandler, declared further
        ''' down, receives this type as its e argument, and a handler reaches the array only through
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, so only code in this assembly creates instances. results may be
        ''' Nothing when the operation failed or was cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is passed on untouched, so a handler can tell which of several overlapping
            ' ArchiveDomain calls has just finished.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given. Every later read of Result indexes this exact array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws a TargetInvocationException, with Error as its inner exception, when the
                ' call failed, and an InvalidOperationException when it was cancelled. Otherwise
                ' it returns normally and the cast below runs.
                Me.RaiseExceptionIfNecessary
                ' Example: with results = {} and neither an error nor a cancel, index 0 does not
                ' exist, so this line throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AssociateDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for AssociateDocument, read through Result at index 0 only.
        ''' AssociateDocumentCompletedEventHandler below takes this type as its e argument.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so the arguments can be built only from within the assembly. The four
        ''' parameters fill the base state and the reply array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base stores the exception, the cancel flag and the user state, and these drive
            ' the checks in RaiseExceptionIfNecessary. Without this call, Result could not refuse
            ' a failed reply.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment. If the caller reuses or changes this array after raising the
            ' event, Result sees those changes.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Guards the read below. When Error is not Nothing, the caller gets a
                ' TargetInvocationException wrapping that error instead of a result.
                Me.RaiseExceptionIfNecessary
                ' No value is cached, so every read of Result repeats the checks and the cast.
                ' Example: results = {node} gives node on each read.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AssociateFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for AssociateFolder, matched by AssociateFolderCompletedEventHandler
        ''' below. Only slot 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is set or cancelled is True, because Result throws
        ''' before it touches the array in those cases.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState on the base. A handler can read all three
            ' without triggering any exception.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as given, with no copy and no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' When Error is Nothing but Cancelled is True, this throws
                ' InvalidOperationException, so a cancelled call never yields a value.
                Me.RaiseExceptionIfNecessary
                ' The whole reply is element 0, cast to XmlNode. A non-node value there raises
                ' InvalidCastException, and Nothing is returned as Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AssociatedDocumentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for AssociatedDocuments. AssociatedDocumentsCompletedEventHandler below
        ''' receives this type, and handlers read the array through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so the arguments can be created only by code in this assembly. Subscribers
        ''' outside the assembly only ever receive them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to AsyncCompletedEventArgs,
            ' which exposes them as Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the same array reference. An empty array is accepted here and fails only when
            ' Result reads index 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' If Error is set, this throws TargetInvocationException; else, if Cancelled is
                ' True, it throws InvalidOperationException. It must stay before the index line.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlDocument} returns the document typed as XmlNode,
                ' because XmlDocument derives from XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AssociatedFoldersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for AssociatedFolders. AssociatedFoldersCompletedEventHandler below
        ''' takes this type, and only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base class; results is stored for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. The base state it sets is what lets Result throw instead of
            ' returning a value for a failed call.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Reading Result after a failure rethrows here, so a handler should test e.Error
                ' first if it wants to branch rather than catch.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as an XmlNode. Example: with results = {Nothing} and no error,
                ' the result is Nothing and no exception is raised.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AssociationTypesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for AssociationTypes. AssociationTypesCompletedEventHandler below
        ''' receives this type as e.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, called only from inside the assembly. userState lets a handler match
        ''' this completion to the call that started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the error, the cancel flag and the user state on the base for
            ' RaiseExceptionIfNecessary and for the handler to read directly.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made, so the invariant that element 0 exists is left to whoever
            ' builds the arguments.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException, wrapping Error, on a failed call and
                ' InvalidOperationException on a cancelled one, before any array access.
                Me.RaiseExceptionIfNecessary
                ' Index 0 only. Example: results = {} with no error throws
                ' IndexOutOfRangeException, and results = Nothing with no error throws
                ' NullReferenceException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuthenticateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for AuthenticateUser. AuthenticateUserCompletedEventHandler below takes
        ''' this type, and Result reads slot 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds instances. results may be Nothing on
        ''' failure or cancel.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            ' These values are fixed once it returns.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept, so outside changes to it show up through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' If Error is not Nothing, throws TargetInvocationException with Error inside;
                ' else, if Cancelled is True, throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing yields Nothing, and any non-XmlNode in slot 0 throws
                ' InvalidCastException. Every read of Result repeats this cast.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuthenticateUser1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for AuthenticateUser1. This is a separate type from the
        ''' AuthenticateUser arguments, even though its shape is identical.
        ''' AuthenticateUser1CompletedEventHandler below receives it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base class; results stays here for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Must come first. The base fields it fills decide whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no validation. An empty array fails only when Result is
            ' read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index, so a failed call whose results is Nothing surfaces its
                ' own error rather than a NullReferenceException.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element as an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AuthenticateUserViaWindowsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for AuthenticateUserViaWindows.
        ''' AuthenticateUserViaWindowsCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so instances are built only inside the assembly. userState is carried through to
        ''' tell overlapping calls apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState on the base, which RaiseExceptionIfNecessary
            ' consults.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given. Slot 0 is expected to hold the reply or Nothing.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException when Error is set and InvalidOperationException
                ' when Cancelled is True; otherwise it returns normally.
                Me.RaiseExceptionIfNecessary
                ' No value is cached; each read indexes and casts again. A non-node in slot 0
                ' gives InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateDocumentUsingTemplateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for CreateDocumentUsingTemplate.
        ''' CreateDocumentUsingTemplateCompletedEventHandler below receives this type as e.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is supplied, because Result throws before it
        ''' indexes in that case.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the error, the cancel flag and the user state up. A handler can read e.Error
            ' and e.Cancelled without any exception being raised.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' If the call failed or was cancelled, this throws, and the line below never runs.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to XmlNode. Example: results = {} with no error throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateDomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for CreateDomain. CreateDomainCompletedEventHandler below takes this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly creates these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be the first statement; it fixes Error, Cancelled and UserState for this
            ' instance.
            MyBase.New(exception, cancelled, userState)
            ' No length or content check is made here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException, wrapping Error, for a failure and
                ' InvalidOperationException for a cancel, before the array is touched.
                Me.RaiseExceptionIfNecessary
                ' CType returns Nothing for a Nothing slot and throws InvalidCastException for a
                ' non-XmlNode value.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFlowDefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for CreateFlowDef. CreateFlowDefCompletedEventHandler below receives
        ''' this type, and only slot 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState fill the base class, and results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the state that RaiseExceptionIfNecessary tests. Dropping this call would
            ' leave Result unable to report a failure.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment. Changes the creator makes to the array later are visible
            ' through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' A handler that reads Result without first testing e.Error will get a
                ' TargetInvocationException here when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node typed as XmlNode on every read.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFlowDef1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for CreateFlowDef1, a type distinct from the CreateFlowDef arguments.
        ''' CreateFlowDef1CompletedEventHandler below takes it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. results may be Nothing on failure or cancel.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException when Cancelled is True and Error is Nothing, so
                ' a cancelled call never yields a value.
                Me.RaiseExceptionIfNecessary
                ' Reads slot 0 only. With results = Nothing and no error, this throws
                ' NullReferenceException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFlowDef2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for CreateFlowDef2. CreateFlowDef2CompletedEventHandler below receives
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so the arguments can be built only inside the assembly. userState
        ''' passes through untouched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Must precede the field assignment. It sets Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done, so an empty array is accepted until Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled. A call that is both failed and cancelled
                ' therefore throws TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element, because XmlElement is an
                ' XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFlowDef3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for CreateFlowDef3. CreateFlowDef3CompletedEventHandler below takes this
        ''' type, and Result reads index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base fields set here decide whether Result throws or returns.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws before the read when the call failed or was cancelled; otherwise it does
                ' nothing.
                Me.RaiseExceptionIfNecessary
                ' CType passes Nothing through and throws InvalidCastException for non-node
                ' values.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for CreateFolder. CreateFolderCompletedEventHandler below receives this
        ''' type as e.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly constructs instances. results may be Nothing when
        ''' exception is set.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base class for the
            ' later checks.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' If Error is set, this throws TargetInvocationException with Error as its inner
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {} with no error or cancel throws IndexOutOfRangeException at
                ' index 0.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateFolder1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for CreateFolder1, separate from the CreateFolder arguments.
        ''' CreateFolder1CompletedEventHandler below takes it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It fixes the state that RaiseExceptionIfNecessary inspects.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, so later edits to the array show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index so that a failure is reported as the real error and not as
                ' an array exception.
                Me.RaiseExceptionIfNecessary
                ' No value is cached; every read repeats the checks and the cast.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateTicketforUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for CreateTicketforUser. CreateTicketforUserCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so code outside the assembly cannot create these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState, which a handler may read directly without any
            ' exception.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given, with no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call and
                ' TargetInvocationException for a failed one.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing} with no error returns Nothing rather than throwing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for DeleteDocument. DeleteDocumentCompletedEventHandler below takes this
        ''' type, and only slot 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState lets a handler match this completion to the call that
        ''' started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept, not a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers should check e.Error and e.Cancelled first if they want to avoid the
                ' exceptions raised here.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode. A value of any other type there gives
                ' InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteDocumentVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for DeleteDocumentVersion. DeleteDocumentVersionCompletedEventHandler
        ''' below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing on failure or cancel, since Result throws before indexing in
        ''' those cases.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It stores Error, Cancelled and UserState on the base.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no check on the length.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException when Error is set; otherwise, if Cancelled is
                ' True, InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node. results = Nothing with no error throws
                ' NullReferenceException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteDomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for DeleteDomain. DeleteDomainCompletedEventHandler below takes this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base class.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given. Later changes to the array are visible through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws before the array is read whenever the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' CType returns Nothing for a Nothing slot and throws InvalidCastException for
                ' non-node content.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for DeleteFolder. DeleteFolderCompletedEventHandler below receives this
        ''' type, and index 0 alone is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets the base state that decides whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' No copy is made and nothing is validated.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is tested before Cancelled, so a failed call always surfaces as
                ' TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DocumentAccessAllowedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for DocumentAccessAllowed. DocumentAccessAllowedCompletedEventHandler
        ''' below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create instances. results may be Nothing when
        ''' exception is set.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on the base.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' A handler reading Result after a failure gets a TargetInvocationException whose
                ' inner exception is Error.
                Me.RaiseExceptionIfNecessary
                ' The reply comes back as an XmlNode, not as a Boolean. Any interpretation of it
                ' is left to the caller.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DomainExistsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for DomainExists. DomainExistsCompletedEventHandler below receives this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend. userState passes through so that overlapping calls can be told apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It fixes the state tested by RaiseExceptionIfNecessary.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, with no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException when the call was cancelled and no error was
                ' recorded.
                Me.RaiseExceptionIfNecessary
                ' Like the DocumentAccessAllowed reply, this is returned as an XmlNode, so callers
                ' read any yes-or-no value from the node themselves.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EmptyRecycleBinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for EmptyRecycleBin. EmptyRecycleBinCompletedEventHandler below takes
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made, so an empty array fails only at Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index, so that a failed call carrying results = Nothing reports
                ' its own error.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element as an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FolderAccessAllowedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for FolderAccessAllowed. FolderAccessAllowedCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, used only within the assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState, which a handler can read without any exception.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as given, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Returned as an XmlNode. A non-node in slot 0 gives InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FolderExistsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for FolderExists. FolderExistsCompletedEventHandler below takes this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing on failure, because Result throws before touching it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It fixes the base state for the later checks.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment; later edits to the array show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers that branch on e.Error and e.Cancelled first avoid the exceptions
                ' raised here.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing} with no error returns Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FolderExists1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for FolderExists1, a type distinct from the FolderExists arguments.
        ''' FolderExists1CompletedEventHandler below receives it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly creates instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base class.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given, with no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled. Either one being set stops the read below.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode. An empty array with no error throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClassificationLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetClassificationLogs. GetClassificationLogsCompletedEventHandler
        ''' below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept, not a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' The whole reply sits in element 0 as one node; any further elements are ignored.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDeleteLogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetDeleteLog. GetDeleteLogCompletedEventHandler below receives this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so instances are created only inside the assembly. userState passes through
        ''' untouched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must precede the assignment. It sets the state RaiseExceptionIfNecessary reads.
            MyBase.New(exception, cancelled, userState)
            ' No length or content check is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException when Cancelled is True and Error is Nothing.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node on each read, because nothing is cached.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetDocument. GetDocumentCompletedEventHandler below takes this type,
        ''' and only slot 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is set or cancelled is True.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index so that a failure surfaces as the real error, not an array
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' CType passes Nothing through and throws InvalidCastException for a value that is
                ' not an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDocumentAbstractCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetDocumentAbstract. GetDocumentAbstractCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState, which the handler may inspect directly.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given, with no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDocumentCommentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetDocumentComments. GetDocumentCommentsCompletedEventHandler below
        ''' takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. The base state it sets governs whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' A handler that reads Result without checking e.Error will get the wrapped error
                ' thrown here.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to XmlNode; a Nothing slot yields Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDocumentTextOnlyContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetDocumentTextOnlyContent.
        ''' GetDocumentTextOnlyContentCompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState lets the handler tell overlapping calls apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked first, then Cancelled, and either one throws.
                Me.RaiseExceptionIfNecessary
                ' Any text content arrives wrapped in an XmlNode, not as a String. Callers extract
                ' it from the node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDocumentVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetDocumentVersion. GetDocumentVersionCompletedEventHandler below
        ''' takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly creates instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on the base.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws before the read whenever the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element as an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDocumentVersionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetDocumentVersions. GetDocumentVersionsCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing on failure, since Result throws first.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be the first statement. It fixes the state tested later.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference; later edits to the array show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Any list in the reply still arrives as a single XmlNode at index 0.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetDomain. GetDomainCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to the base class.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call when no error was
                ' recorded.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode. A non-node value throws InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDomainsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetDomains. GetDomainsCompletedEventHandler below receives this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly creates the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState, which the handler may read freely.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is stored.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before indexing so that results = Nothing on a failed call reports the real
                ' error.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node; results = {} with no error throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetFolder. GetFolderCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend. userState passes straight through to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It sets the base state that controls Result.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' No value is cached; each read indexes and casts again.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFolderCatalogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetFolderCatalog. GetFolderCatalogCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is set.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers should test e.Error and e.Cancelled first to avoid the exceptions
                ' thrown here.
                Me.RaiseExceptionIfNecessary
                ' CType returns Nothing for a Nothing slot.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFolderStatisticsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetFolderStatistics. GetFolderStatisticsCompletedEventHandler below
        ''' takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, reachable only from inside the assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled; both block the read.
                Me.RaiseExceptionIfNecessary
                ' Any counts or figures stay inside the returned XmlNode; nothing here converts
                ' them to numbers.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetISOLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetISOLogs. GetISOLogsCompletedEventHandler below receives this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It fixes the state RaiseExceptionIfNecessary reads.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error for a failed call.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element typed as XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMemberDomainsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetMemberDomains. GetMemberDomainsCompletedEventHandler below takes
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 only. results = Nothing with no error throws NullReferenceException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetParentFolderIDsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetParentFolderIDs. GetParentFolderIDsCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState lets a handler match the completion to its call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState on AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the read so that failures surface as their own exceptions.
                Me.RaiseExceptionIfNecessary
                ' Any IDs are returned inside one XmlNode, not as an array; callers parse them
                ' from the node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRecycleBinContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetRecycleBinContent. GetRecycleBinContentCompletedEventHandler
        ''' below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing on failure or cancel.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It fixes Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if slot 0 is not an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSoxLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetSoxLogs. GetSoxLogsCompletedEventHandler below receives this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so code outside the assembly cannot construct these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' A handler reading Result after a failure gets TargetInvocationException here.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSubFoldersCountCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetSubFoldersCount. GetSubFoldersCountCompletedEventHandler below
        ''' takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the base state that decides whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled; either one throws.
                Me.RaiseExceptionIfNecessary
                ' Any count comes back inside an XmlNode, not as an Integer; callers read it from
                ' the node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSubscribersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for GetSubscribers. GetSubscribersCompletedEventHandler below receives
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. results may be Nothing when exception is set.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancel and TargetInvocationException for
                ' an error.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node on every read.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetVersionTextOnlyContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for GetVersionTextOnlyContent.
        ''' GetVersionTextOnlyContentCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It sets Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before indexing so that a Nothing results array on failure does not mask
                ' the error.
                Me.RaiseExceptionIfNecessary
                ' Any text arrives wrapped in an XmlNode; a Nothing slot yields Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsLockPossibleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for IsLockPossible. IsLockPossibleCompletedEventHandler below receives
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on the base.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' The answer is returned as an XmlNode, not a Boolean. Callers read any yes-or-no
                ' value from the node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for Lock. LockCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState lets a handler tell overlapping Lock calls apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers should check e.Error before reading Result to avoid the exception
                ' thrown here.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element as an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogOutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for LogOut. LogOutCompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when the call failed or was cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It fixes the state RaiseExceptionIfNecessary tests.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode; a non-node value throws InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PublishDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for PublishDocument. PublishDocumentCompletedEventHandler below takes
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly creates instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing} with no error returns Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PurgeRecycleBinItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for PurgeRecycleBinItem. PurgeRecycleBinItemCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 only. results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for RegisterEmail. RegisterEmailCompletedEventHandler below takes this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly constructs the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It stores Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index so that the real error surfaces on failure.
                Me.RaiseExceptionIfNecessary
                ' No value is cached; every read of Result repeats the checks and the cast.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterEmail1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for RegisterEmail1, a type distinct from the RegisterEmail arguments.
        ''' RegisterEmail1CompletedEventHandler below receives it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend. userState passes through untouched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterEmail2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for RegisterEmail2. RegisterEmail2CompletedEventHandler below takes this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is set or cancelled is True.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets the base state that controls whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment; later edits to the array show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' CType passes Nothing through and throws InvalidCastException for non-node
                ' values.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveAssociationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for RemoveAssociation. RemoveAssociationCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, used only within the assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It stores Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers that check e.Error and e.Cancelled first avoid the exceptions thrown
                ' here.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveUserFromDocumentSubscribersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for RemoveUserFromDocumentSubscribers.
        ''' RemoveUserFromDocumentSubscribersCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to the base class.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode. results = {} with no error throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RemoveUserFromFolderSubscribersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for RemoveUserFromFolderSubscribers.
        ''' RemoveUserFromFolderSubscribersCompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly creates instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState on AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled; either one stops the read.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing} with no error returns Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RenewTicketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for RenewTicket. RenewTicketCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState lets a handler match the completion to its call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must come first. It fixes the state RaiseExceptionIfNecessary inspects.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Any ticket data stays inside the returned XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RestoreRecycleBinItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for RestoreRecycleBinItem. RestoreRecycleBinItemCompletedEventHandler
        ''' below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing on failure or cancel.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node on every read.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServerSideImportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for ServerSideImport. ServerSideImportCompletedEventHandler below takes
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on the base.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index so that a failed call reports its own error.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if slot 0 holds a non-XmlNode value.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetDocumentTextOnlyContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for SetDocumentTextOnlyContent.
        ''' SetDocumentTextOnlyContentCompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It sets the base state for the later checks.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetVersionTextOnlyContentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for SetVersionTextOnlyContent.
        ''' SetVersionTextOnlyContentCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, called only from inside the assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers should check e.Error first to avoid the exception thrown here.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode; a Nothing slot yields Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UnLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UnLock. UnLockCompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend. userState passes through untouched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element as an XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UnarchiveDomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UnarchiveDomain. UnarchiveDomainCompletedEventHandler below takes
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is set.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It fixes the state tested by RaiseExceptionIfNecessary.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' No value is cached; each read repeats the checks and the cast.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UnpublishDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UnpublishDocument. UnpublishDocumentCompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly creates instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Example: results = Nothing with no error throws NullReferenceException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateDomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UpdateDomain. UpdateDomainCompletedEventHandler below takes this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before indexing so that a failure surfaces as its own exception.
                Me.RaiseExceptionIfNecessary
                ' CType passes Nothing through and throws InvalidCastException for non-node
                ' values.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocumentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UploadDocument. UploadDocumentCompletedEventHandler below receives
        ''' this type, and only slot 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so code outside the assembly cannot construct these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It sets the base state controlling Result.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocument1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UploadDocument1, separate from the other UploadDocument argument
        ''' types. UploadDocument1CompletedEventHandler below takes it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. results may be Nothing on failure.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no validation.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 only. results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocument2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UploadDocument2. UploadDocument2CompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element typed as XmlNode.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocument3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UploadDocument3. UploadDocument3CompletedEventHandler below takes
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly builds instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It fixes Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Handlers should test e.Error and e.Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' CType returns Nothing for a Nothing slot.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocument4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UploadDocument4. UploadDocument4CompletedEventHandler below
        ''' receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState passes through to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' No length check is made.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' A non-node in slot 0 gives InvalidCastException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocumentWithHandlerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UploadDocumentWithHandler.
        ''' UploadDocumentWithHandlerCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing when exception is set or cancelled is True.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the base state that decides whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before the index so that the real error surfaces on failure.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {node} returns node on each read.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocumentWithHandler1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UploadDocumentWithHandler1.
        ''' UploadDocumentWithHandler1CompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only this assembly creates the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It sets Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' Reference assignment with no check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 cast to XmlNode. An empty array with no error throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocumentWithHandler2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UploadDocumentWithHandler2.
        ''' UploadDocumentWithHandler2CompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState go to the base; results stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' The same array instance is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing} with no error returns Nothing.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadDocumentWithHandler3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UploadDocumentWithHandler3.
        ''' UploadDocumentWithHandler3CompletedEventHandler below receives this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, reachable only inside the assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState on AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws InvalidOperationException for a cancelled call.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException for non-node content.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadNewDocumentWidthHandlerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for UploadNewDocumentWidthHandler.
        ''' UploadNewDocumentWidthHandlerCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results may be Nothing on failure or cancel.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must be first. It fixes the base state for the checks.
            MyBase.New(exception, cancelled, userState)
            ' No validation is done here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {anXmlElement} returns that element.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserExistsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for UserExists. UserExistsCompletedEventHandler below receives this
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend. userState lets a handler tell overlapping calls apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the error, the cancel flag and the user state to the base.
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Runs before indexing so that results = Nothing on a failed call reports the real
                ' error.
                Me.RaiseExceptionIfNecessary
                ' The answer is an XmlNode, not a Boolean; callers read any yes-or-no value from
                ' the node.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getApplicationParametersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array for getApplicationParameters.
        ''' getApplicationParametersCompletedEventHandler below takes this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly builds instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores Error, Cancelled and UserState on the base.
            MyBase.New(exception, cancelled, userState)
            ' The same array reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Throws TargetInvocationException for a failure and InvalidOperationException for
                ' a cancel.
                Me.RaiseExceptionIfNecessary
                ' Any parameters come back inside one XmlNode at index 0.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class isValidTicketCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values for isValidTicket. isValidTicketCompletedEventHandler below receives
        ''' this type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception, cancelled and userState feed the base; results is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This must run first. It sets the state RaiseExceptionIfNecessary checks.
            MyBase.New(exception, cancelled, userState)
            ' Stored as given, with no length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Xml.XmlNode
            Get
                ' Error is checked before Cancelled, so a failed call always throws
                ' TargetInvocationException here.
                Me.RaiseExceptionIfNecessary
                ' The reply is returned as an XmlNode. Example: results = {node} gives node, and
                ' results = {} with no error throws IndexOutOfRangeException.
                Return CType(Me.results(0),System.Xml.XmlNode)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ArchiveDomainCompletedEventHandler(ByVal sender As Object, ByVal e As ArchiveDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AssociateDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As AssociateDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AssociateFolderCompletedEventHandler(ByVal sender As Object, ByVal e As AssociateFolderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AssociatedDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As AssociatedDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AssociatedFoldersCompletedEventHandler(ByVal sender As Object, ByVal e As AssociatedFoldersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AssociatedFoldersAndDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As AssociatedFoldersAndDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AssociationTypesCompletedEventHandler(ByVal sender As Object, ByVal e As AssociationTypesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AuthenticateUserCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AuthenticateUser1CompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateUser1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AuthenticateUserViaWindowsCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateUserViaWindowsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ChangePasswordUsingSecretTextCompletedEventHandler(ByVal sender As Object, ByVal e As ChangePasswordUsingSecretTextCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ChangeUserPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As ChangeUserPasswordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ChangeUserStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ChangeUserStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ChangeUserTypeCompletedEventHandler(ByVal sender As Object, ByVal e As ChangeUserTypeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CompleteTaskCompletedEventHandler(ByVal sender As Object, ByVal e As CompleteTaskCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CopyCompletedEventHandler(ByVal sender As Object, ByVal e As CopyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateDocumentShortcutCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDocumentShortcutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateDocumentTypeDefCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDocumentTypeDefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateDocumentUsingTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDocumentUsingTemplateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateDomainCompletedEventHandler(ByVal sender As Object, ByVal e As CreateDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateFlowDefCompletedEventHandler(ByVal sender As Object, ByVal e As CreateFlowDefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateFlowDef1CompletedEventHandler(ByVal sender As Object, ByVal e As CreateFlowDef1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateFlowDef2CompletedEventHandler(ByVal sender As Object, ByVal e As CreateFlowDef2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateFlowDef3CompletedEventHandler(ByVal sender As Object, ByVal e As CreateFlowDef3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateFolderCompletedEventHandler(ByVal sender As Object, ByVal e As CreateFolderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateFolder1CompletedEventHandler(ByVal sender As Object, ByVal e As CreateFolder1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreatePropertySetDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As CreatePropertySetDefinitionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreatePropertySetDefinition1CompletedEventHandler(ByVal sender As Object, ByVal e As CreatePropertySetDefinition1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As CreateRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateTicketforUserCompletedEventHandler(ByVal sender As Object, ByVal e As CreateTicketforUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateURLCompletedEventHandler(ByVal sender As Object, ByVal e As CreateURLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateUploadHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As CreateUploadHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateUserCompletedEventHandler(ByVal sender As Object, ByVal e As CreateUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateUserGroupCompletedEventHandler(ByVal sender As Object, ByVal e As CreateUserGroupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CreateUserGroup1CompletedEventHandler(ByVal sender As Object, ByVal e As CreateUserGroup1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteDocumentCommentCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDocumentCommentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteDocumentVersionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDocumentVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteDomainCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteDownloadHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteDownloadHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteFolderCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteFolderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeletePropertySetDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertySetDefinitionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeletePropertySetFieldCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertySetFieldCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeletePropertySetFieldOptionCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertySetFieldOptionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeletePropertySetRowCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertySetRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeletePropertySetRowForUserCompletedEventHandler(ByVal sender As Object, ByVal e As DeletePropertySetRowForUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteUploadHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUploadHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteUserCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteUser1CompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUser1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DeleteUsergroupCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUsergroupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DocumentAccessAllowedCompletedEventHandler(ByVal sender As Object, ByVal e As DocumentAccessAllowedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DocumentExistsCompletedEventHandler(ByVal sender As Object, ByVal e As DocumentExistsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DocumentExists1CompletedEventHandler(ByVal sender As Object, ByVal e As DocumentExists1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DomainExistsCompletedEventHandler(ByVal sender As Object, ByVal e As DomainExistsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DownloadDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DownloadDocumentVersionCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadDocumentVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DownloadFileChunkCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadFileChunkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DownloadZipCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadZipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DownloadZipWithHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadZipWithHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmptyRecycleBinCompletedEventHandler(ByVal sender As Object, ByVal e As EmptyRecycleBinCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub FolderAccessAllowedCompletedEventHandler(ByVal sender As Object, ByVal e As FolderAccessAllowedCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub FolderExistsCompletedEventHandler(ByVal sender As Object, ByVal e As FolderExistsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub FolderExists1CompletedEventHandler(ByVal sender As Object, ByVal e As FolderExists1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ForgotPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As ForgotPasswordCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ForgotPasswordByUserNameCompletedEventHandler(ByVal sender As Object, ByVal e As ForgotPasswordByUserNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccessListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAccessListHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccessListHistoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAddInInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddInInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAddInPartCompletedEventHandler(ByVal sender As Object, ByVal e As GetAddInPartCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAllUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAllUsers1CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllUsers1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetAllUsers2CompletedEventHandler(ByVal sender As Object, ByVal e As GetAllUsers2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCheckedoutDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCheckedoutDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetClassificationLogsCompletedEventHandler(ByVal sender As Object, ByVal e As GetClassificationLogsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetCoWorkersCompletedEventHandler(ByVal sender As Object, ByVal e As GetCoWorkersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDeleteLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetDeleteLogCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentAbstractCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentAbstractCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentCommentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentCommentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentKeywordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentKeywordsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentReadLogHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentReadLogHistoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentTextOnlyContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentTextOnlyContentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentTypesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentVersionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentVersionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentViewLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentViewLogCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocuments1CompletedEventHandler(ByVal sender As Object, ByVal e As GetDocuments1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDocumentsByPageCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentsByPageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDomainCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDomainFlowsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainFlowsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDomainGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainGroupsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDomainMembersCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainMembersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDomainUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDomainsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDomainsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDownloadHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As GetDownloadHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDownloadHandlerByVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetDownloadHandlerByVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDownloadInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetDownloadInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDownloadInfoByVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetDownloadInfoByVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDownloadQueCompletedEventHandler(ByVal sender As Object, ByVal e As GetDownloadQueCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetDueTaskDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDueTaskDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFavoritesCompletedEventHandler(ByVal sender As Object, ByVal e As GetFavoritesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFlowDefCompletedEventHandler(ByVal sender As Object, ByVal e As GetFlowDefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolderCompletedEventHandler(ByVal sender As Object, ByVal e As GetFolderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolderCatalogCompletedEventHandler(ByVal sender As Object, ByVal e As GetFolderCatalogCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolderFlowsCompletedEventHandler(ByVal sender As Object, ByVal e As GetFolderFlowsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolderRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As GetFolderRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolderRulesCompletedEventHandler(ByVal sender As Object, ByVal e As GetFolderRulesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolderStatisticsCompletedEventHandler(ByVal sender As Object, ByVal e As GetFolderStatisticsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersCompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolders1CompletedEventHandler(ByVal sender As Object, ByVal e As GetFolders1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFolders2CompletedEventHandler(ByVal sender As Object, ByVal e As GetFolders2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersAndDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersAndDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersAndDocuments1CompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersAndDocuments1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersAndDocuments2CompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersAndDocuments2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersAndDocumentsByPageCompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersAndDocumentsByPageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersAndDocumentsByPage2CompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersAndDocumentsByPage2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetFoldersByPageCompletedEventHandler(ByVal sender As Object, ByVal e As GetFoldersByPageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetGlobalGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As GetGlobalGroupsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetGroupMembershipsOfUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetGroupMembershipsOfUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetISOLogsCompletedEventHandler(ByVal sender As Object, ByVal e As GetISOLogsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetLocalGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalGroupsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetLocalUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetManagersCompletedEventHandler(ByVal sender As Object, ByVal e As GetManagersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetMemberDomainsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMemberDomainsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetMyDocumentsAndFoldersCompletedEventHandler(ByVal sender As Object, ByVal e As GetMyDocumentsAndFoldersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetNextSearchPageCompletedEventHandler(ByVal sender As Object, ByVal e As GetNextSearchPageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As GetOwnerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetParentFolderIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetParentFolderIDsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPreviousSearchPageCompletedEventHandler(ByVal sender As Object, ByVal e As GetPreviousSearchPageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPropertySetDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertySetDefinitionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPropertySetDefinitionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertySetDefinitionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPropertySetDefinitions1CompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertySetDefinitions1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPropertySetFieldOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertySetFieldOptionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPropertySetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPropertySetsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetPublishingRequirementsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPublishingRequirementsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetRandDScheduleInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetRandDScheduleInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetRandDSchedulesCompletedEventHandler(ByVal sender As Object, ByVal e As GetRandDSchedulesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetRecentDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecentDocumentsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetRecycleBinContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecycleBinContentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSoxLogsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSoxLogsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSubFoldersCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubFoldersCountCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSubscribersCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscribersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetSubscriptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTagDefintionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTagDefintionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetTaskCompletedEventHandler(ByVal sender As Object, ByVal e As GetTaskCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserGroupCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserGroupCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserGroupMembersCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserGroupMembersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserViewLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserViewLogCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetUserViewLog1CompletedEventHandler(ByVal sender As Object, ByVal e As GetUserViewLog1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub GetVersionTextOnlyContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersionTextOnlyContentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub IsLockPossibleCompletedEventHandler(ByVal sender As Object, ByVal e As IsLockPossibleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LockCompletedEventHandler(ByVal sender As Object, ByVal e As LockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LogOutCompletedEventHandler(ByVal sender As Object, ByVal e As LogOutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub MaintenanceBeatCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub MoveCompletedEventHandler(ByVal sender As Object, ByVal e As MoveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub PublishDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As PublishDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub PurgeRecycleBinItemCompletedEventHandler(ByVal sender As Object, ByVal e As PurgeRecycleBinItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RegisterEmailCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RegisterEmail1CompletedEventHandler(ByVal sender As Object, ByVal e As RegisterEmail1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RegisterEmail2CompletedEventHandler(ByVal sender As Object, ByVal e As RegisterEmail2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveAssociationCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveAssociationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveDocumentCutoffDateCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveDocumentCutoffDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveDocumentRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveDocumentRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveExpirationDateCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveExpirationDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveFolderCutoffDateCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveFolderCutoffDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveFolderRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveFolderRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveFromFavoritesCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveFromFavoritesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveManagerFromDomainCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveManagerFromDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveUserFromDocumentSubscribersCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUserFromDocumentSubscribersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveUserFromDomainMembershipCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUserFromDomainMembershipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveUserFromFolderSubscribersCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUserFromFolderSubscribersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveUserGroupFromDomainMembershipCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUserGroupFromDomainMembershipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveUserTaskRedirectionCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUserTaskRedirectionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RemoveUsergroupMemberCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveUsergroupMemberCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RenewTicketCompletedEventHandler(ByVal sender As Object, ByVal e As RenewTicketCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub RestoreRecycleBinItemCompletedEventHandler(ByVal sender As Object, ByVal e As RestoreRecycleBinItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SearchCompletedEventHandler(ByVal sender As Object, ByVal e As SearchCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ServerInfoCompletedEventHandler(ByVal sender As Object, ByVal e As ServerInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ServerSideImportCompletedEventHandler(ByVal sender As Object, ByVal e As ServerSideImportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As SetAccessListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetClassificationLevelCompletedEventHandler(ByVal sender As Object, ByVal e As SetClassificationLevelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDocumentCompletionStatusCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentCompletionStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDocumentCutoffDateCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentCutoffDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDocumentImportanceCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentImportanceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDocumentRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDocumentRetentionCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentRetentionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetDocumentTextOnlyContentCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentTextOnlyContentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetExpirationDateCompletedEventHandler(ByVal sender As Object, ByVal e As SetExpirationDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetFolderCutoffDateCompletedEventHandler(ByVal sender As Object, ByVal e As SetFolderCutoffDateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetFolderRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As SetFolderRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetFolderRulesCompletedEventHandler(ByVal sender As Object, ByVal e As SetFolderRulesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As SetOwnerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetPropertySetLookupFieldParametersForMYSQLCompletedEventHandler(ByVal sender As Object, ByVal e As SetPropertySetLookupFieldParametersForMYSQLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetPropertySetLookupFieldParametersForORACLECompletedEventHandler(ByVal sender As Object, ByVal e As SetPropertySetLookupFieldParametersForORACLECompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetPropertySetLookupFieldParametersForSQLServerCompletedEventHandler(ByVal sender As Object, ByVal e As SetPropertySetLookupFieldParametersForSQLServerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetTaskApprovalStatusCompletedEventHandler(ByVal sender As Object, ByVal e As SetTaskApprovalStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetTaskCommentCompletedEventHandler(ByVal sender As Object, ByVal e As SetTaskCommentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetUserTaskRedirectionCompletedEventHandler(ByVal sender As Object, ByVal e As SetUserTaskRedirectionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SetVersionTextOnlyContentCompletedEventHandler(ByVal sender As Object, ByVal e As SetVersionTextOnlyContentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SubmitDocumentToFlowCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitDocumentToFlowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SubmitDocumentToFlow1CompletedEventHandler(ByVal sender As Object, ByVal e As SubmitDocumentToFlow1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UnLockCompletedEventHandler(ByVal sender As Object, ByVal e As UnLockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UnarchiveDomainCompletedEventHandler(ByVal sender As Object, ByVal e As UnarchiveDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UnpublishDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As UnpublishDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDocumentKeywordsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocumentKeywordsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDocumentPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocumentPropertiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDocumentProperties1CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocumentProperties1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDocumentProperties2CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocumentProperties2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDocumentTypeCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocumentTypeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDocumentTypeDefCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocumentTypeDefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateDomainCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateFolderPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFolderPropertiesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdatePropertySetDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePropertySetDefinitionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdatePropertySetDefinition1CompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePropertySetDefinition1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdatePropertySetRowCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePropertySetRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdatePropertySetRowForUserCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePropertySetRowForUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateRandDScheduleCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateRandDScheduleCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserEmailCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserEmailCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserGroupNameCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserGroupNameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserGroupName1CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserGroupName1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserPreferencesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserPreferencesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UpdateUserProfileCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUserProfileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocument1CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocument1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocument2CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocument2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocument3CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocument3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocument4CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocument4CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocumentWithHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentWithHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocumentWithHandler1CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentWithHandler1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocumentWithHandler2CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentWithHandler2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadDocumentWithHandler3CompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentWithHandler3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadFileChunkCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileChunkCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadNewDocumentWidthHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As UploadNewDocumentWidthHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadTiffAsPDFCompletedEventHandler(ByVal sender As Object, ByVal e As UploadTiffAsPDFCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UploadTiffAsPDFWithHandlerCompletedEventHandler(ByVal sender As Object, ByVal e As UploadTiffAsPDFWithHandlerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UserExistsCompletedEventHandler(ByVal sender As Object, ByVal e As UserExistsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub getApplicationParametersCompletedEventHandler(ByVal sender As Object, ByVal e As getApplicationParametersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub getTasksCompletedEventHandler(ByVal sender As Object, ByVal e As getTasksCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub isValidTicketCompletedEventHandler(ByVal sender As Object, ByVal e As isValidTicketCompletedEventArgs)
    
End Namespace
