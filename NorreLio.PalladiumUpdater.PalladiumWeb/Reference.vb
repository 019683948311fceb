' Defines the client-side shapes for an XML web service: two XML-serializable data classes that
' carry registration and update replies, one AsyncCompletedEventArgs subclass for each
' asynchronous call with a typed result, and the delegates that handlers of those completion
' events must match. Values read from the service's XML replies become clRegister, clUpdate,
' String or DataSet objects. Each one is placed in the results array of the matching completion
' args, and that class's Result property unwraps element zero. Every Result getter first checks
' that the call ended without error or cancellation, so Result is only meaningful after a
' successful completion. No state is shared between the classes, and each args object keeps only
' the array it was given.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization



''' <summary>
''' Ties the type to the service's XML namespace, which XmlSerializer uses when it reads and writes
''' this type's elements. Serializable also permits runtime binary serialization. This is the reply
''' shape for the register, manual register, activate, reactivate, deactivate, password-change and
''' previous-release register calls whose completion args are declared below.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://updates-service.example/")>  _
Public Class clRegister
    
    ''' <summary>
    ''' Backing fields start at their defaults (False or Nothing). XmlSerializer works through the
    ''' public properties below, so an element missing from a reply leaves its field at that
    ''' default.
    ''' </summary>
    Private successField As Boolean
    
    Private companyNameField As String
    
    Private passwordField As String
    
    Private errorMessageField As String
    
    Private activationCodeField As String
    
    ''' <summary>
    ''' A missing Success element deserializes as False, so an absent flag and an explicit failure
    ''' look the same to callers.
    ''' </summary>
    Public Property Success() As Boolean
        Get
            Return Me.successField
        End Get
        Set
            Me.successField = value
        End Set
    End Property
    
    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held as a plain string and passed through unchanged; this class does no transformation or
    ''' checking on it.
    ''' </summary>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stays Nothing when the reply has no ErrorMessage element, so test for Nothing before using
    ''' the text.
    ''' </summary>
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            Me.errorMessageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This class applies no format checks to the code; whatever text arrives is stored as-is.
    ''' </summary>
    Public Property ActivationCode() As String
        Get
            Return Me.activationCodeField
        End Get
        Set
            Me.activationCodeField = value
        End Set
    End Property
End Class

''' <summary>
''' Reply shape for both update-check completion args below. It uses the same namespace binding as
''' clRegister, so both types resolve against the same XML schema.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://updates-service.example/")>  _
Public Class clUpdate
    
    ''' <summary>
    ''' Defaults to False when the element is absent, which reads the same as the service reporting
    ''' no update.
    ''' </summary>
    Private updateAvailableField As Boolean
    
    ''' <summary>
    ''' Major, Minor, Build and DBVersion are plain Int32 values. Absent elements leave zero, so a
    ''' reply with no version numbers reads as 0.0.0 with DBVersion 0.
    ''' </summary>
    Private majorField As Integer
    
    Private minorField As Integer
    
    Private buildField As Integer
    
    Private dBVersionField As Integer
    
    ''' <summary>
    ''' Independent of Major, Minor and Build. Setting one does not change the others, so the string
    ''' and the numbers can disagree if a reply sends them that way.
    ''' </summary>
    Private buildStringField As String
    
    ''' <summary>
    ''' Date is a value type, so a missing element leaves Date's default value here, not Nothing.
    ''' Compare against that default rather than testing for Nothing.
    ''' </summary>
    Private datePublishedField As Date
    
    ''' <summary>
    ''' False unless the reply sets it, so a reply without this element never allows automatic
    ''' updating.
    ''' </summary>
    Private canAutoUpdateField As Boolean
    
    ''' <summary>
    ''' Stored as text with no validation. Any path or address check belongs to the code that
    ''' consumes it.
    ''' </summary>
    Private fileLocationField As String
    
    Private notesField As String
    
    ''' <summary>
    ''' The array is held by reference, and the getter returns that same array, so a caller who
    ''' edits its bytes changes this object's contents.
    ''' </summary>
    Private versionHistoryField() As Byte
    
    Public Property UpdateAvailable() As Boolean
        Get
            Return Me.updateAvailableField
        End Get
        Set
            Me.updateAvailableField = value
        End Set
    End Property
    
    Public Property Major() As Integer
        Get
            Return Me.majorField
        End Get
        Set
            Me.majorField = value
        End Set
    End Property
    
    Public Property Minor() As Integer
        Get
            Return Me.minorField
        End Get
        Set
            Me.minorField = value
        End Set
    End Property
    
    Public Property Build() As Integer
        Get
            Return Me.buildField
        End Get
        Set
            Me.buildField = value
        End Set
    End Property
    
    Public Property DBVersion() As Integer
        Get
            Return Me.dBVersionField
        End Get
        Set
            Me.dBVersionField = value
        End Set
    End Property
    
    Public Property BuildString() As String
        Get
            Return Me.buildStringField
        End Get
        Set
            Me.buildStringField = value
        End Set
    End Property
    
    Public Property DatePublished() As Date
        Get
            Return Me.datePublishedField
        End Get
        Set
            Me.datePublishedField = value
        End Set
    End Property
    
    Public Property CanAutoUpdate() As Boolean
        Get
            Return Me.canAutoUpdateField
        End Get
        Set
            Me.canAutoUpdateField = value
        End Set
    End Property
    
    Public Property FileLocation() As String
        Get
            Return Me.fileLocationField
        End Get
        Set
            Me.fileLocationField = value
        End Set
    End Property
    
    Public Property Notes() As String
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' base64Binary sends the byte array as base64 text inside a single element. Every 3 bytes
    ''' become 4 characters, so a 300-byte history travels as 400 characters and is decoded back to
    ''' 300 bytes on read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property VersionHistory() As Byte()
        Get
            Return Me.versionHistoryField
        End Get
        Set
            Me.versionHistoryField = value
        End Set
    End Property
End Class

''' <summary>
''' Completion args for the asynchronous hash call; Result gives the String the service returned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ComputeHashCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Receives the call's return values in order. Result reads only element 0 as the single return
    ''' value. The array is kept by reference, not copied.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build these args. exception, cancelled and
    ''' userState go to the base class, which exposes them as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Throws before any result is read: a TargetInvocationException wrapping Error if the
            ' call failed, or InvalidOperationException if it was cancelled.
            Me.RaiseExceptionIfNecessary
            ' CType of a Nothing element yields Nothing, an element of another type throws
            ' InvalidCastException, and an empty results array throws IndexOutOfRangeException.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completion args for the install-key call. Its String result is unwrapped exactly like the hash
''' result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReturnIndividualInstallKeyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            ' Throws on error or cancellation first, so handlers that have already checked e.Error
            ' can read Result directly.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Result is a clRegister. A call can complete with Error = Nothing while the returned object still
''' reports Success = False, so inspect Success and ErrorMessage too.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RegisterCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A reply with no body element gives Nothing here rather than an empty clRegister, so check
    ''' for Nothing before reading Success.
    ''' </summary>
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Same clRegister result and failure checks as RegisterCompletedEventArgs, but for the manual
''' registration call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RegisterManualCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Completion args for the activate-only call. It returns a clRegister, so ActivationCode and
''' Success are read from Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ActivateOnlyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Manual counterpart of ActivateOnlyCompletedEventArgs, with the same clRegister result and the
''' same exception-before-result rule.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ActivateOnlyManualCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Reactivation completion args. Result unwraps a clRegister from results(0) after the error and
''' cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ReActivationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Deactivation completion args, also carrying a clRegister. A Success of False on a completed call
''' is a service-level refusal, not a transport error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DeActivationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Completion args for the activation-password change. The outcome arrives as a clRegister whose
''' Password field holds whatever the reply sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ChangeActPasswordCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Result is a DataSet. CType here is a reference conversion, so the handler gets the very DataSet
''' instance stored in results rather than a copy.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FindDealersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' Accountant lookup counterpart of FindDealersCompletedEventArgs, also returning a DataSet from
''' element 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FindAccountantsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' DataSet completion args for the FindDealers2012 call. Their structure matches
''' FindDealersCompletedEventArgs, but they are a separate type, so handlers for one call cannot
''' accept the other's args.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FindDealers2012CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' DataSet completion args for FindAccountants2012, kept as their own type for the same reason as
''' FindDealers2012CompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class FindAccountants2012CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' Result is a clUpdate. Check its UpdateAvailable flag before trusting the version fields, which
''' read as zero when the reply omits them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdatesCheckCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clUpdate
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clUpdate)
        End Get
    End Property
End Class

''' <summary>
''' Update-check args for the UpdatesCheck2014 call. They return the same clUpdate type as
''' UpdatesCheckCompletedEventArgs, so one routine can process either result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdatesCheck2014CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clUpdate
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clUpdate)
        End Get
    End Property
End Class

''' <summary>
''' Completion args for registering with a previous release, returning a clRegister checked the same
''' way as the other registration results.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RegisterUsingPrevReleaseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As clRegister
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),clRegister)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for the hash call. The sender is typed Object, so handlers must cast it to
''' reach the raising object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ComputeHashCompletedEventHandler(ByVal sender As Object, ByVal e As ComputeHashCompletedEventArgs)

''' <summary>
''' This call has no typed result, so its handler receives the base AsyncCompletedEventArgs and can
''' only inspect Error, Cancelled and UserState.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ErrorReportCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Like ErrorReportCompletedEventHandler, this carries no Result. Success can only be inferred from
''' Error being Nothing and Cancelled being False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ErrorReport2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ReturnIndividualInstallKeyCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnIndividualInstallKeyCompletedEventArgs)

''' <summary>
''' Handlers for the registration calls each take their own args type, so a method written for one
''' cannot be attached to another's event without a matching signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub RegisterCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub RegisterManualCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterManualCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ActivateOnlyCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateOnlyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ActivateOnlyManualCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateOnlyManualCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ReActivationCompletedEventHandler(ByVal sender As Object, ByVal e As ReActivationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub DeActivationCompletedEventHandler(ByVal sender As Object, ByVal e As DeActivationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub ChangeActPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As ChangeActPasswordCompletedEventArgs)

''' <summary>
''' Lookup handlers receive args whose Result is a DataSet. Reading Result inside the handler
''' rethrows any call failure as described for the args classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub FindDealersCompletedEventHandler(ByVal sender As Object, ByVal e As FindDealersCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub FindAccountantsCompletedEventHandler(ByVal sender As Object, ByVal e As FindAccountantsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub FindDealers2012CompletedEventHandler(ByVal sender As Object, ByVal e As FindDealers2012CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub FindAccountants2012CompletedEventHandler(ByVal sender As Object, ByVal e As FindAccountants2012CompletedEventArgs)

''' <summary>
''' Update-check handler. Read e.Result only after checking e.Error and e.Cancelled, or be ready to
''' catch the exceptions the getter throws.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub UpdatesCheckCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatesCheckCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub UpdatesCheck2014CompletedEventHandler(ByVal sender As Object, ByVal e As UpdatesCheck2014CompletedEventArgs)

''' <summary>
''' Handler for registering with a previous release, taking the matching args whose Result is a
''' clRegister.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Delegate Sub RegisterUsingPrevReleaseCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUsingPrevReleaseCompletedEventArgs)
