' Holds the XML message classes exchanged with a web service in the TSS.CLIRetail/ namespace, plus
' one completed-event argument class per asynchronous call. Each response class extends
' BaseResponse and exposes only public read/write properties over private backing fields, so
' XmlSerializer can fill one from a reply body and write it back out. Each event-args class
' receives the raw object array from an asynchronous call, along with any error, the cancel flag
' and the caller's state object. Its Result property first lets the base class throw for a failed
' or cancelled call, and only then casts the first array slot to the expected response type. No
' class here validates, computes or cross-checks values; callers get exactly what the service
' returned.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RalletecWS
    
    ''' <summary>
    ''' Status-check reply carrying the recharge state as text next to integer result and error
    ''' fields. XmlType puts the type in the TSS.CLIRetail/ namespace, so renaming that namespace
    ''' string breaks matching against the service contract. DebuggerStepThrough makes the debugger
    ''' step over these accessors, and DesignerCategory("code") stops designers from opening the
    ''' class as a component.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class CellCStatusCheckResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' The fields hold the state and the properties only pass it through. XmlSerializer reads
        ''' and writes the public properties, not these private fields, so an added field with no
        ''' property never reaches the XML.
        ''' </summary>
        Private rechargeStatusField As String
        
        Private rechargeDescriptionField As String
        
        ''' <summary>
        ''' Integer fields default to 0 when the element is absent from the reply, so a missing
        ''' value and a real 0 cannot be told apart here.
        ''' </summary>
        Private cellCResultsField As Integer
        
        ''' <summary>
        ''' Both error fields are copied straight from the reply and are not checked against the
        ''' inherited BaseResponse members; a caller has to decide which source to trust.
        ''' </summary>
        Private cellCErrorCodeField As Integer
        
        Private cellCErrorDescriptionField As String
        
        ''' <summary>
        ''' Accessors of this plain shape appear throughout the file: Get returns the field and Set
        ''' stores it with no check. A null string is therefore kept as is, and XmlSerializer leaves
        ''' out the element for a property that holds Nothing.
        ''' </summary>
        Public Property RechargeStatus() As String
            Get
                Return Me.rechargeStatusField
            End Get
            Set
                Me.rechargeStatusField = value
            End Set
        End Property
        
        Public Property RechargeDescription() As String
            Get
                Return Me.rechargeDescriptionField
            End Get
            Set
                Me.rechargeDescriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because the property has an Integer type, a non-numeric value in the reply's element
        ''' makes deserialization fail instead of storing a default.
        ''' </summary>
        Public Property CellCResults() As Integer
            Get
                Return Me.cellCResultsField
            End Get
            Set
                Me.cellCResultsField = value
            End Set
        End Property
        
        Public Property CellCErrorCode() As Integer
            Get
                Return Me.cellCErrorCodeField
            End Get
            Set
                Me.cellCErrorCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing description gives no element on output; on input an empty element gives an
        ''' empty string, not Nothing.
        ''' </summary>
        Public Property CellCErrorDescription() As String
            Get
                Return Me.cellCErrorDescriptionField
            End Get
            Set
                Me.cellCErrorDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to a pinless recharge: the order reference, the subscriber number as sent, and three
    ''' monetary amounts. Its fields match the similar recharge type below one for one, but the two
    ''' classes are unrelated in code and must be changed separately.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class CellCPinlessRechargeResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' The order number is kept as text, so leading zeros or letters in the service's reference
        ''' survive the round trip.
        ''' </summary>
        Private orderNumberField As String
        
        Private mSISDNField As String
        
        ''' <summary>
        ''' Decimal keeps amounts such as 12.50 exact; a Double here would bring binary rounding
        ''' into fee and balance sums.
        ''' </summary>
        Private transactionAmountField As Decimal
        
        Private merchantFeeField As Decimal
        
        ''' <summary>
        ''' The balance is whatever the service reported after this order; nothing here subtracts
        ''' the amount or fee from an earlier balance.
        ''' </summary>
        Private merchantBalanceField As Decimal
        
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MSISDN is stored as a string with no format check; the element name on the wire is the
        ''' property name exactly as written.
        ''' </summary>
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
        
        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set
                Me.merchantFeeField = value
            End Set
        End Property
        
        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same member set and accessors as the recharge reply above, yet a separate XML type, so
    ''' XmlSerializer cannot use one in place of the other even with identical content.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VodacomPinlessRechargeResponseData
        Inherits BaseResponse
        
        Private orderNumberField As String
        
        Private mSISDNField As String
        
        ''' <summary>
        ''' A reply that leaves out the amount still deserializes; the field then reads 0 and the
        ''' caller cannot tell that from a zero-value transaction.
        ''' </summary>
        Private transactionAmountField As Decimal
        
        Private merchantFeeField As Decimal
        
        Private merchantBalanceField As Decimal
        
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
        
        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set
                Me.merchantFeeField = value
            End Set
        End Property
        
        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Validate replies hold only the number and the amount, with no order number or balance, since
    ''' validation here yields no order. The next two classes carry the same two members in
    ''' different XML types.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MTNPinlessValidateResponseData
        Inherits BaseResponse
        
        Private mSISDNField As String
        
        Private transactionAmountField As Decimal
        
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The amount is what the service echoes back; no code here compares it with the amount the
        ''' caller asked for.
        ''' </summary>
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Without a TypeName in XmlType, the XML type name is the class name exactly as written,
    ''' underscore included, so renaming the class changes the contract name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class _8TAPinlessValidateResponseData
        Inherits BaseResponse
        
        Private mSISDNField As String
        
        Private transactionAmountField As Decimal
        
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Third validate reply with the same two members; it is deliberately a distinct type so each
    ''' call keeps its own reply class.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VodacomPinlessValidateResponseData
        Inherits BaseResponse
        
        Private mSISDNField As String
        
        Private transactionAmountField As Decimal
        
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a list of voucher code entries. On the wire the array sits inside an element named
    ''' after the property, with one child per entry.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class AirtimeVoucherCodesResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' When the reply has no wrapper element, this field stays Nothing; an empty wrapper yields
        ''' a zero-length array. Callers should check for both before looping.
        ''' </summary>
        Private airtimeVoucherCodesField() As AirtimeVoucherCodeEntry
        
        ''' <summary>
        ''' IsNullable false means entries that are Nothing are skipped on output instead of being
        ''' written as nil elements, so an array of 3 with one Nothing slot serializes as 2 items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property AirtimeVoucherCodes() As AirtimeVoucherCodeEntry()
            Get
                Return Me.airtimeVoucherCodesField
            End Get
            Set
                Me.airtimeVoucherCodesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same wrapper pattern as the voucher code list, holding vendor entries instead.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class AirtimeVendorsResponseData
        Inherits BaseResponse
        
        Private airtimeVendorsField() As AirtimeVendorEntry
        
        ''' <summary>
        ''' As with the other arrays, null entries are dropped on output; a round trip of {a,
        ''' Nothing, b} comes back as a 2-element array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property AirtimeVendors() As AirtimeVendorEntry()
            Get
                Return Me.airtimeVendorsField
            End Get
            Set
                Me.airtimeVendorsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Stock level list reply; apart from the inherited members it carries only the array, so an
    ''' empty or missing list is the only sign that there is no stock data.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VoucherStockLevelsResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' The entry type is not checked here; each child element is read into a StockLevelEntry by
        ''' XmlSerializer.
        ''' </summary>
        Private stockLevelsField() As StockLevelEntry
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property StockLevels() As StockLevelEntry()
            Get
                Return Me.stockLevelsField
            End Get
            Set
                Me.stockLevelsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Voucher order reply, also the result type of the with-delivery and resend event args further
    ''' down, so a change here affects all three calls.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VoucherOrderResponseData
        Inherits BaseResponse
        
        Private orderNumberField As String
        
        ''' <summary>
        ''' OrderAmount and NewBalance are independent values from the reply; nothing checks that
        ''' the balance went down by the order amount.
        ''' </summary>
        Private orderAmountField As Decimal
        
        Private newBalanceField As Decimal
        
        ''' <summary>
        ''' The issued vouchers; the array length is not tied to any count field, so callers should
        ''' rely on its Length and allow for Nothing.
        ''' </summary>
        Private voucherEntriesField() As VoucherResponseEntry
        
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        Public Property OrderAmount() As Decimal
            Get
                Return Me.orderAmountField
            End Get
            Set
                Me.orderAmountField = value
            End Set
        End Property
        
        Public Property NewBalance() As Decimal
            Get
                Return Me.newBalanceField
            End Get
            Set
                Me.newBalanceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null vouchers are left out when the reply is written back out, so the serialized count
        ''' can be lower than the array's Length.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property VoucherEntries() As VoucherResponseEntry()
            Get
                Return Me.voucherEntriesField
            End Get
            Set
                Me.voucherEntriesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Balance-only reply; if the element is missing, MerchantBalance reads 0, which looks just
    ''' like a real zero balance.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MerchantBalanceResponseData
        Inherits BaseResponse
        
        Private merchantBalanceField As Decimal
        
        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a single nested details object rather than flat fields, so the whole details block is
    ''' one child element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class GetMerchantDetailsResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Stays Nothing when the reply has no details element; code that reads members through
        ''' MerchantDetails must check for that first.
        ''' </summary>
        Private merchantDetailsField As MerchantDetailsEntry
        
        Public Property MerchantDetails() As MerchantDetailsEntry
            Get
                Return Me.merchantDetailsField
            End Get
            Set
                Me.merchantDetailsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Totals reply with separate counts and amounts for orders and reversals, plus a net figure.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class ReconciliationResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Quantities are Integer while amounts are Decimal; a quantity over Int32.MaxValue in the
        ''' reply fails deserialization instead of wrapping.
        ''' </summary>
        Private ordersQuantityField As Integer
        
        Private ordersAmountField As Decimal
        
        Private reversalsQuantityField As Integer
        
        Private reversalsAmountField As Decimal
        
        ''' <summary>
        ''' NetEffect is stored as received and is not derived from the other four values; with
        ''' orders 100.00 and reversals 20.00 it holds whatever the service sent, not a computed
        ''' 80.00.
        ''' </summary>
        Private netEffectField As Decimal
        
        Public Property OrdersQuantity() As Integer
            Get
                Return Me.ordersQuantityField
            End Get
            Set
                Me.ordersQuantityField = value
            End Set
        End Property
        
        Public Property OrdersAmount() As Decimal
            Get
                Return Me.ordersAmountField
            End Get
            Set
                Me.ordersAmountField = value
            End Set
        End Property
        
        Public Property ReversalsQuantity() As Integer
            Get
                Return Me.reversalsQuantityField
            End Get
            Set
                Me.reversalsQuantityField = value
            End Set
        End Property
        
        Public Property ReversalsAmount() As Decimal
            Get
                Return Me.reversalsAmountField
            End Get
            Set
                Me.reversalsAmountField = value
            End Set
        End Property
        
        Public Property NetEffect() As Decimal
            Get
                Return Me.netEffectField
            End Get
            Set
                Me.netEffectField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event arguments for the completed login call. As in every event-args class below, the
    ''' constructor is Friend, so only code in this assembly, namely the proxy raising the event,
    ''' can create one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw result array from the asynchronous call; only slot 0 is read. The array passed
        ''' in is kept by reference, not copied.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, cancelled flag and state object go to AsyncCompletedEventArgs, which
        ''' exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As LoginResponseData
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled, so the
                ' cast below runs only for a completed call.
                Me.RaiseExceptionIfNecessary
                ' A slot holding Nothing returns Nothing, a slot of another type throws
                ' InvalidCastException, and a Nothing or empty array throws before any cast.
                Return CType(Me.results(0),LoginResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Logout completes with only the shared base reply, so callers see just the inherited
    ''' BaseResponse members.
    ''' </summary>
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
        
        ''' <summary>
        ''' Result is typed as BaseResponse; if slot 0 holds a derived reply type, the cast still
        ''' succeeds and the caller can downcast.
        ''' </summary>
        Public ReadOnly Property Result() As BaseResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),BaseResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the reconciliation call; Result gives the totals reply declared
    ''' above.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As ReconciliationResponseData
            Get
                ' Reading Result on a failed call throws, so handlers should check Error or
                ' Cancelled first when they want to log without a try block.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReconciliationResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the merchant details lookup; Result can be non-Nothing while its
    ''' MerchantDetails is still Nothing.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As GetMerchantDetailsResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GetMerchantDetailsResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The details update answers with only the base reply, so success has to be judged from the
    ''' inherited BaseResponse members.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As BaseResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),BaseResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the balance query; Result gives the balance-only reply.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As MerchantBalanceResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MerchantBalanceResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for a voucher order; the same cast to the order reply appears in the
    ''' next two classes.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As VoucherOrderResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VoucherOrderResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivery orders share the plain order reply type, so handlers for both calls can use one
    ''' routine that takes the order reply.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As VoucherOrderResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VoucherOrderResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A resend also completes with the order reply; nothing here marks whether the vouchers in it
    ''' are new or repeated.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As VoucherOrderResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VoucherOrderResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' A reversal completes with only the base reply, with no order amount or new balance; callers
    ''' needing a balance must query it separately.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As BaseResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),BaseResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the stock level query; Result may hold a reply whose StockLevels is
    ''' Nothing.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As VoucherStockLevelsResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VoucherStockLevelsResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the vendor list; the vendor array inside Result can be Nothing or
    ''' empty.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As AirtimeVendorsResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AirtimeVendorsResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the voucher code list, following the same check-then-cast pattern
    ''' as the rest.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As AirtimeVoucherCodesResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AirtimeVoucherCodesResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for one validate call; the Result type must match the reply class, or
    ''' the cast in the getter throws InvalidCastException.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As VodacomPinlessValidateResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VodacomPinlessValidateResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The class name differs in letter case from the reply type it casts to; VB identifiers ignore
    ''' case, but the two are distinct classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _8taPinlessValidateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result returns the validate reply with the underscore-prefixed name declared earlier in
        ''' this file.
        ''' </summary>
        Public ReadOnly Property Result() As _8TAPinlessValidateResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),_8TAPinlessValidateResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for another validate call, casting slot 0 to its own validate reply
    ''' type.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As MTNPinlessValidateResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MTNPinlessValidateResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for a recharge call; the push variant further down casts to the same
    ''' reply type.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As VodacomPinlessRechargeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VodacomPinlessRechargeResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the other recharge reply type, which holds the same members but is
    ''' a separate class.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As CellCPinlessRechargeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CellCPinlessRechargeResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completes the status check; the class name refers to a recharge but the cast is to the
    ''' status-check reply, not the recharge reply.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As CellCStatusCheckResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CellCStatusCheckResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The push recharge reuses the recharge reply type, so handlers written for the plain recharge
    ''' can accept its Result unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VodacomPinlessRechargePushCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VodacomPinlessRechargeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),VodacomPinlessRechargeResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result casts to a recharge reply class that the shown response classes do not include; its
    ''' members are not visible here.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As _8TAPinlessRechargeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),_8TAPinlessRechargeResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for a recharge whose reply type is also used by the bundle recharge
    ''' below.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As MTNPinlessRechargeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MTNPinlessRechargeResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The bundle recharge shares the plain recharge reply, so a bundle reply carries no
    ''' bundle-specific fields through this Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MTNPinlessBundleRechargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MTNPinlessRechargeResponseData
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MTNPinlessRechargeResponseData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the per-product bundle lookup; the result is a list type, not a
    ''' BaseResponse subclass from this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProductResponseDataBundlesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast is to ListGetProductResponseDataBundles; if slot 0 holds Nothing, Result is
        ''' Nothing rather than an empty list.
        ''' </summary>
        Public ReadOnly Property Result() As ListGetProductResponseDataBundles
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ListGetProductResponseDataBundles)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The all-bundles lookup returns the same list type as the per-product lookup, so both can
    ''' share one result handler.
    ''' </summary>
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
        
        Public ReadOnly Property Result() As ListGetProductResponseDataBundles
            Get
                ' Same order as every Result above: the failure or cancel check first, then the
                ' cast, so an error never appears as a bad cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ListGetProductResponseDataBundles)
            End Get
        End Property
    End Class
End Namespace
