' Carries the outcome of asynchronous web service calls to completion handlers, with one
' event-argument class per operation, each deriving from AsyncCompletedEventArgs. Each class
' receives the raw results array along with any error, the cancellation flag and the caller's user
' state, and keeps the array privately. Reading Result first lets the base class throw if the call
' failed or was cancelled, then casts the first array element to the operation's response type.
' Four of the electricity classes share one response type and differ only by name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RalletecWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ElectricityStartTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the operation's return values as untyped objects. Only element 0 is ever read, so
        ''' the array must have at least one element when Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these arguments. The exception,
        ''' cancelled flag and user state go to the base class, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored as given, so later changes to the caller's array show
            ' through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ElectricityStartTransactionResponseData
            Get
                ' Throws TargetInvocationException wrapping Error when Error is set, or
                ' InvalidOperationException when Cancelled is True. A handler should check Error
                ' and Cancelled before reading Result, or catch these exceptions.
                Me.RaiseExceptionIfNecessary
                ' Casting element 0 yields Nothing when the element is Nothing and throws
                ' InvalidCastException when it holds another type. An empty array throws
                ' IndexOutOfRangeException, and a Nothing array throws NullReferenceException.
                Return CType(Me.results(0),ElectricityStartTransactionResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ElectricityPrevendCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot contract as the other result arrays: element 0 must hold the response.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ElectricityVendResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Prevend returns the same response type as vend, confirm and reprint, so the
                ' event-argument class, not the result type, tells these operations apart.
                Return CType(Me.results(0),ElectricityVendResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ElectricityVendCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Construction mirrors the other classes: state goes to the base class and the results
        ''' array is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ElectricityVendResponseData
            Get
                ' The guard runs on every read of Result, so a failed or cancelled call throws
                ' each time the property is read, not just the first time.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ElectricityVendResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ElectricityVendConfirmCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ElectricityVendResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Confirm shares the vend response type, so handlers can process both through one
                ' routine that takes ElectricityVendResponseData.
                Return CType(Me.results(0),ElectricityVendResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ElectricityReprintCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ElectricityVendResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Reprint also returns the vend response type, so reprinted data arrives in the
                ' same shape as the original vend.
                Return CType(Me.results(0),ElectricityVendResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MuncipalityValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The municipality classes follow the same pattern and differ only in the response type
        ''' their Result casts to.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MunicipalityValidateResponseData
            Get
                ' Reading Result after a failed validate throws instead of returning Nothing, so
                ' Nothing from Result means the call succeeded but element 0 was empty.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MunicipalityValidateResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MuncipalityConfirmCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MunicipalityConfirmResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts to the confirm-specific response type. Unlike the electricity confirm,
                ' this does not reuse the validate response type.
                Return CType(Me.results(0),MunicipalityConfirmResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MuncipalityReprintByRecipetNoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the results for the reprint-by-receipt operation. Element 0 must hold a
            ' MunicipalityReprintResponseData or be Nothing for Result to succeed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MunicipalityReprintResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MunicipalityReprintResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMunicipalityListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MunicipalityListResponseData
            Get
                ' Reading Result after cancellation throws InvalidOperationException even if the
                ' results array was filled in.
                Me.RaiseExceptionIfNecessary
                ' Returns the list response as one object. Any collection inside it is reached
                ' through that type, not through further elements of this array.
                Return CType(Me.results(0),MunicipalityListResponseData)
            End Get
        End Property
    End Class
    
End Namespace
