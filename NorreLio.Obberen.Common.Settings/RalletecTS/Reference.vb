' Describes the XML shape of several service replies and the argument objects given to completion
' handlers of asynchronous service calls. Each response class extends BaseResponse and keeps its
' values in private fields behind plain get/set properties, which XmlSerializer reads and writes
' by property name inside the namespace set by XmlTypeAttribute. Each CompletedEventArgs class
' receives the raw results array, error, cancel flag and user state through a Friend constructor.
' Its Result property first lets AsyncCompletedEventArgs throw for a failed or cancelled call,
' then casts the first array slot to the reply type. A handler should therefore check Error and
' Cancelled before reading Result, or be ready to catch what Result throws. Option Strict forbids
' implicit narrowing and late binding, which is why every Result getter converts the Object slot
' with an explicit CType.
Option Strict On
Option Explicit On


Namespace RalletecTS
    
    ''' <summary>
    ''' Reply that adds an array of StockLevelEntry items to the fields inherited from BaseResponse.
    ''' SerializableAttribute also lets runtime serialization copy the private field, separately
    ''' from the XML path used by XmlSerializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VoucherStockLevelsResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Starts as Nothing and stays so until the setter or a deserializer assigns it, so callers
        ''' must test for Nothing before looping over it.
        ''' </summary>
        Private stockLevelsField() As StockLevelEntry
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property StockLevels() As StockLevelEntry()
            Get
                ' Returns the stored array instance itself, not a copy, so a caller that edits an
                ' element changes what this object holds.
                Return Me.stockLevelsField
            End Get
            Set
                ' Stores whatever reference is passed, including Nothing, with no length or
                ' content check; the array is then shared with the caller that supplied it.
                Me.stockLevelsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VoucherOrderResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Order identifier kept as text exactly as received; it is Nothing when the reply carried
        ''' no such element.
        ''' </summary>
        Private orderNumberField As String
        
        ''' <summary>
        ''' Decimal, so an absent element leaves it at 0 and a missing amount cannot be told apart
        ''' from a real zero amount.
        ''' </summary>
        Private orderAmountField As Decimal
        
        ''' <summary>
        ''' Same default rule as the order amount: it reads 0 until a value is set, so a zero here
        ''' does not by itself prove the balance was reported.
        ''' </summary>
        Private newBalanceField As Decimal
        
        ''' <summary>
        ''' Array of VoucherResponseEntry items. Like the stock-level array it is Nothing until
        ''' assigned, and the XmlArrayItem rule on the property controls how each entry is written.
        ''' </summary>
        Private voucherEntriesField() As VoucherResponseEntry
        
        '''<remarks/>
        Public Property OrderNumber() As String
            Get
                ' Plain read of the stored string; no trimming or format check is done here.
                Return Me.orderNumberField
            End Get
            Set
                ' Any string, including Nothing or an empty one, is accepted unchanged.
                Me.orderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderAmount() As Decimal
            Get
                Return Me.orderAmountField
            End Get
            Set
                ' Accepts any Decimal value, negative or zero included; no range is enforced on
                ' the amount.
                Me.orderAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NewBalance() As Decimal
            Get
                Return Me.newBalanceField
            End Get
            Set
                ' No link is kept between this value and the order amount; each is set on its own,
                ' so one changing never updates the other.
                Me.newBalanceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property VoucherEntries() As VoucherResponseEntry()
            Get
                ' Hands back the same array reference held by the field, so the entries are shared
                ' with the caller.
                Return Me.voucherEntriesField
            End Get
            Set
                ' Replaces the whole array reference; there is no merge with entries already held.
                Me.voucherEntriesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MerchantBalanceResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Single Decimal balance that defaults to 0 when not set or not present in the XML.
        ''' </summary>
        Private merchantBalanceField As Decimal
        
        '''<remarks/>
        Public Property MerchantBalance() As Decimal
            Get
                ' Direct read of the stored Decimal; no rounding or scaling is applied.
                Return Me.merchantBalanceField
            End Get
            Set
                ' Stores the value as given, so any scale carried by the Decimal, for example
                ' 12.50 versus 12.5, is kept.
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetMerchantDetailsResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Holds one MerchantDetailsEntry object rather than an array. It stays Nothing when the
        ''' reply had no details element, so code reading its members must check it first.
        ''' </summary>
        Private merchantDetailsField As MerchantDetailsEntry
        
        '''<remarks/>
        Public Property MerchantDetails() As MerchantDetailsEntry
            Get
                ' Returns the shared object reference, so changes made through it are visible to
                ' every holder of this reply.
                Return Me.merchantDetailsField
            End Get
            Set
                Me.merchantDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ReconciliationResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Order count as Integer, so it is limited to Int32 range and defaults to 0 when absent.
        ''' </summary>
        Private ordersQuantityField As Integer
        
        ''' <summary>
        ''' Order total as Decimal. It is held apart from the count, so nothing here checks that the
        ''' two agree.
        ''' </summary>
        Private ordersAmountField As Decimal
        
        ''' <summary>
        ''' Reversal count. Like the order count it is Integer and reads 0 when the element is
        ''' missing.
        ''' </summary>
        Private reversalsQuantityField As Integer
        
        ''' <summary>
        ''' Reversal total. Quantity and amount are independent fields, so a count of 0 does not
        ''' force this to 0.
        ''' </summary>
        Private reversalsAmountField As Decimal
        
        ''' <summary>
        ''' Stored as received; this class computes nothing from the other four fields, so any
        ''' relation between them rests with the service.
        ''' </summary>
        Private netEffectField As Decimal
        
        '''<remarks/>
        Public Property OrdersQuantity() As Integer
            Get
                Return Me.ordersQuantityField
            End Get
            Set
                ' Any Int32 is accepted, negative values included.
                Me.ordersQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrdersAmount() As Decimal
            Get
                Return Me.ordersAmountField
            End Get
            Set
                ' Assigning here does not touch the quantity field; the two are set one at a time.
                Me.ordersAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReversalsQuantity() As Integer
            Get
                Return Me.reversalsQuantityField
            End Get
            Set
                Me.reversalsQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReversalsAmount() As Decimal
            Get
                Return Me.reversalsAmountField
            End Get
            Set
                ' No cross-check against the reversals quantity is made when this is set.
                Me.reversalsAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NetEffect() As Decimal
            Get
                ' Returns the stored figure as is; nothing is derived from the order and reversal
                ' totals on read.
                Return Me.netEffectField
            End Get
            Set
                Me.netEffectField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LoginResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Session number returned at login, held as Integer and 0 until set.
        ''' </summary>
        Private sessionIDField As Integer
        
        ''' <summary>
        ''' Merchant number as Integer. An absent element leaves 0, which callers cannot tell apart
        ''' from a real value of 0.
        ''' </summary>
        Private merchantIDField As Integer
        
        ''' <summary>
        ''' Enum value. XmlSerializer matches the XML text against the members of MerchantType, so a
        ''' name the enum does not define makes deserialization fail.
        ''' </summary>
        Private merchantTypeField As MerchantType
        
        ''' <summary>
        ''' Text value kept exactly as received; nothing here checks or parses it.
        ''' </summary>
        Private sessionVarField As String
        
        ''' <summary>
        ''' Held as a plain string with no format check. It stays in memory for as long as this
        ''' object does.
        ''' </summary>
        Private sessionKeyField As String
        
        ''' <summary>
        ''' Stored as a separate string. Nothing in this class compares it with the key field above.
        ''' </summary>
        Private sessionKeyCheckField As String
        
        ''' <summary>
        ''' Major part of a database version pair. Any comparison with the minor part is up to the
        ''' caller.
        ''' </summary>
        Private dBVersionMajorField As Integer
        
        ''' <summary>
        ''' Minor part of the same pair, also 0 when absent.
        ''' </summary>
        Private dBVersionMinorField As Integer
        
        ''' <summary>
        ''' Date kept as text, so no date parsing or culture rules apply here; any conversion
        ''' happens in the caller.
        ''' </summary>
        Private dBVersionDateField As String
        
        ''' <summary>
        ''' Integer counter for vendor data. This class only stores it and does not compare it with
        ''' anything.
        ''' </summary>
        Private vendorsVersionField As Integer
        
        ''' <summary>
        ''' Counter for voucher-type data, stored without use here.
        ''' </summary>
        Private voucherTypesVersionField As Integer
        
        ''' <summary>
        ''' Counter for warehouse detail data, stored without use here.
        ''' </summary>
        Private warehouseDetailVersionField As Integer
        
        '''<remarks/>
        Public Property SessionID() As Integer
            Get
                Return Me.sessionIDField
            End Get
            Set
                ' Accepts any Int32; nothing stops 0 or a negative value.
                Me.sessionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantID() As Integer
            Get
                Return Me.merchantIDField
            End Get
            Set
                Me.merchantIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantType() As MerchantType
            Get
                Return Me.merchantTypeField
            End Get
            Set
                ' Any value of the enum type can be assigned, including numeric values that match
                ' no named member, because VB does not check enum ranges on assignment.
                Me.merchantTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SessionVar() As String
            Get
                Return Me.sessionVarField
            End Get
            Set
                ' Stores the text reference as given; no copy or check is made.
                Me.sessionVarField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SessionKey() As String
            Get
                Return Me.sessionKeyField
            End Get
            Set
                ' Replaced as a whole on assignment; earlier values are not kept.
                Me.sessionKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SessionKeyCheck() As String
            Get
                Return Me.sessionKeyCheckField
            End Get
            Set
                ' Set on its own, so it can fall out of step with the session key unless the
                ' caller sets both.
                Me.sessionKeyCheckField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBVersionMajor() As Integer
            Get
                Return Me.dBVersionMajorField
            End Get
            Set
                ' Plain store of the major number with no bounds check.
                Me.dBVersionMajorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBVersionMinor() As Integer
            Get
                Return Me.dBVersionMinorField
            End Get
            Set
                Me.dBVersionMinorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBVersionDate() As String
            Get
                Return Me.dBVersionDateField
            End Get
            Set
                ' Any text, well-formed or not, is stored unchanged.
                Me.dBVersionDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorsVersion() As Integer
            Get
                Return Me.vendorsVersionField
            End Get
            Set
                Me.vendorsVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VoucherTypesVersion() As Integer
            Get
                Return Me.voucherTypesVersionField
            End Get
            Set
                ' Overwrites the previous counter without any ordering check, so a lower number
                ' can replace a higher one.
                Me.voucherTypesVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property WarehouseDetailVersion() As Integer
            Get
                Return Me.warehouseDetailVersionField
            End Get
            Set
                Me.warehouseDetailVersionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FundsTransferInterMerchantCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of the call as Object values. Only slot 0 is read by Result, so the array
        ''' must hold at least one element when a successful outcome is reported.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build these arguments. The base class
        ''' keeps the error, cancel flag and user state, and the results array is stored by
        ''' reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FundsTransferInterMerchantResponseData
            Get
                ' Throws a TargetInvocationException wrapping Error when an error was recorded,
                ' otherwise an InvalidOperationException when the call was cancelled, so the cast
                ' below runs only for a completed call.
                Me.RaiseExceptionIfNecessary
                ' CType on a reference type throws InvalidCastException if slot 0 holds some other
                ' type. A Nothing slot is returned as Nothing.
                Return CType(Me.results(0),FundsTransferInterMerchantResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same pattern as the other arguments: the base class keeps the outcome flags and this
        ''' class keeps only the results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As LoginResponseData
            Get
                ' Stops reads after a failed or cancelled login, so the handler never sees a
                ' half-filled reply through this property.
                Me.RaiseExceptionIfNecessary
                ' The login reply is cast out of slot 0. With Nothing results or an empty array,
                ' the index itself throws before any cast.
                Return CType(Me.results(0),LoginResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As BaseResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Logout exposes only the BaseResponse fields; no extra reply data is read from
                ' the slot.
                Return CType(Me.results(0),BaseResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReconciliationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReconciliationResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Reconciliation totals come back through the same single-slot cast; other slots
                ' in the array, if any, are ignored.
                Return CType(Me.results(0),ReconciliationResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMerchantDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetMerchantDetailsResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the details reply object; its MerchantDetails member may still be
                ' Nothing and must be checked separately.
                Return CType(Me.results(0),GetMerchantDetailsResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMerchantBalanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Decimal
            Get
                ' Must stay before the conversion, because on failure slot 0 may hold nothing
                ' useful.
                Me.RaiseExceptionIfNecessary
                ' Decimal is a value type, so CType converts the boxed value. A Nothing slot
                ' becomes 0 instead of throwing, which hides a missing balance behind a zero.
                Return CType(Me.results(0),Decimal)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateMerchantDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As BaseResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The update call returns only BaseResponse, so success or failure detail lives in
                ' the inherited fields.
                Return CType(Me.results(0),BaseResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MerchantBalanceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MerchantBalanceResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the GetMerchantBalance arguments, this one returns a full reply object
                ' with the balance inside it, not a bare Decimal.
                Return CType(Me.results(0),MerchantBalanceResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VoucherOrderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VoucherOrderResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' The plain order call returns a VoucherOrderResponseData; its VoucherEntries
                ' array can be Nothing.
                Return CType(Me.results(0),VoucherOrderResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VoucherOrderWithDeliveryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VoucherOrderResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Uses the same reply type as the plain order call, so handlers for both can share
                ' their parsing code.
                Return CType(Me.results(0),VoucherOrderResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VoucherOrderResendCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VoucherOrderResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' A resend also yields VoucherOrderResponseData, so the same order number, amounts
                ' and entries can be read here.
                Return CType(Me.results(0),VoucherOrderResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VoucherOrderReversalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As BaseResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The reversal result carries only BaseResponse fields; no order data comes back
                ' through this property.
                Return CType(Me.results(0),BaseResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VoucherStockLevelsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VoucherStockLevelsResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stock-levels reply; its StockLevels array may still be Nothing on a
                ' reply with no entries.
                Return CType(Me.results(0),VoucherStockLevelsResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AirtimeVendorsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AirtimeVendorsResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to AirtimeVendorsResponseData; a reply of another type throws
                ' InvalidCastException here.
                Return CType(Me.results(0),AirtimeVendorsResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AirtimeVoucherCodesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AirtimeVoucherCodesResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Same single-slot cast, here to AirtimeVoucherCodesResponseData.
                Return CType(Me.results(0),AirtimeVoucherCodesResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllDataBundlesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ListGetProductResponseDataBundles
            Get
                Me.RaiseExceptionIfNecessary
                ' The bundle list type is read from slot 0 with no further checking of its
                ' contents.
                Return CType(Me.results(0),ListGetProductResponseDataBundles)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProductTypeListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ProductTypeListResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the product-type list reply as a whole object; no filtering is done
                ' here.
                Return CType(Me.results(0),ProductTypeListResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProductListByTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ProductListResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' The product list for a type is cast from slot 0; an empty list and a Nothing
                ' slot are different cases for the caller.
                Return CType(Me.results(0),ProductListResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProductTreeByTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ProductTreeByTypeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Tree reply cast from slot 0; walking the tree is left to the caller.
                Return CType(Me.results(0),ProductTreeByTypeResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VodacomPinlessValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VodacomPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' The validate call yields the same reply type as the matching recharge call
                ' below, so one handler can read both.
                Return CType(Me.results(0),VodacomPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VodacomPinlessRechargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VodacomPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Shares its reply type with the validate call above; only the event that was
                ' raised tells the two apart.
                Return CType(Me.results(0),VodacomPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CellCPinlessRechargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CellCPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Recharge reply cast from slot 0, with the same failure and cancel checks as
                ' every other Result.
                Return CType(Me.results(0),CellCPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CellCPinlessRechargeStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CellCStatusCheckResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' The status check returns its own reply type, distinct from the recharge reply
                ' above.
                Return CType(Me.results(0),CellCStatusCheckResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MTNPinlessValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MTNPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Validate and recharge for this service share MTNPinlessResponseData, as in the
                ' other pinless pairs.
                Return CType(Me.results(0),MTNPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MTNPinlessRechargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MTNPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Same cast and reply type as the matching validate arguments.
                Return CType(Me.results(0),MTNPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _8TAPinlessValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As _8TAPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' The class name starts with an underscore because VB identifiers cannot begin
                ' with a digit; the cast works as in the other classes.
                Return CType(Me.results(0),_8TAPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _8TAPinlessRechargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As _8TAPinlessResponseData
            Get
                Me.RaiseExceptionIfNecessary
                ' Shares _8TAPinlessResponseData with the validate arguments above.
                Return CType(Me.results(0),_8TAPinlessResponseData)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MerchantCreditAllocationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As MerchantTransferFundsResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns a MerchantTransferFundsResponse, which differs from the naming used by
                ' the other reply types.
                Return CType(Me.results(0),MerchantTransferFundsResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MerchantTransferFundsUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Must run first; on a failed call slot 0 would otherwise be converted to a
                ' misleading value.
                Me.RaiseExceptionIfNecessary
                ' Boolean is a value type, so CType converts the boxed slot. A Nothing slot
                ' becomes False, which reads the same as a real False result.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
