' Defines the data types that XmlSerializer maps to and from XML messages. BaseResponse carries a
' result code and message. Response types extend it with results for each operation, and plain
' entry types are nested inside those responses or built for requests. Every type is only private
' fields behind pass-through properties, with no logic, validation or conversion. So the wire
' format is fixed by the public property names and their exact casing, the type names, the
' declaration order, and the one XML namespace shared by all types. On reading, the serializer
' creates each object and fills each property from the element with the same name. Integer and
' Decimal members read as 0 when their element is absent, and String and array members read as
' Nothing.
Option Strict On
Option Explicit On


Namespace RalletecWS
    
    ''' <summary>
    ''' Each XmlInclude names a type that derives from BaseResponse, so the serializer knows it in
    ''' advance. Suppose a member typed as BaseResponse holds a LoginResponseData: the element is
    ''' written with an xsi:type attribute and read back as that subclass instead of failing. A new
    ''' subclass left off this list cannot be serialized through a BaseResponse-typed slot. The
    ''' XmlType namespace here, repeated on every type below, must match the incoming elements
    ''' exactly or they will not bind.
    ''' </summary>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(ElectricityStartTransactionResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ElectricityVendResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MunicipalityValidateResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MunicipalityReprintResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MunicipalityListResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VodacomPinlessValidateResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AirtimeVendorsResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AirtimeVoucherCodesResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MunicipalityConfirmResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LoginResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReconciliationResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GetMerchantDetailsResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MerchantBalanceResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VoucherOrderResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VoucherStockLevelsResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(_8TAPinlessValidateResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MTNPinlessValidateResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VodacomPinlessRechargeResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CellCPinlessRechargeResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CellCStatusCheckResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(_8TAPinlessRechargeResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MTNPinlessRechargeResponseData)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ListGetProductResponseDataBundles)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GetProductResponseDataBundles)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class BaseResponse
        
        ''' <summary>
        ''' Integer, so a missing ResponseCode element and an explicit 0 both read as 0, and this
        ''' field alone cannot tell them apart. A value outside the Int32 range makes the read of
        ''' the whole response throw, not just this member.
        ''' </summary>
        Private responseCodeField As Integer
        
        ''' <summary>
        ''' Nothing when the element is absent, not an empty string, so check for Nothing before
        ''' calling string methods on ResponseMessage.
        ''' </summary>
        Private responseMessageField As String
        
        '''<remarks/>
        Public Property ResponseCode() As Integer
            Get
                Return Me.responseCodeField
            End Get
            Set
                ' Stores the value unchecked, and every setter in this file does the same. Any
                ' range, format or required-field rule must be applied by the code that fills or
                ' reads these objects.
                Me.responseCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ResponseMessage() As String
            Get
                Return Me.responseMessageField
            End Get
            Set
                Me.responseMessageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class DeliveryOptions
        
        ''' <summary>
        ''' Carries sender and recipient name/address pairs, a subject, a message template and extra
        ''' key/value parameters. All members except DeliveryParams are plain strings with no format
        ''' check, so an address is kept as whatever text was set.
        ''' </summary>
        Private adapterNameField As String
        
        Private senderNameField As String
        
        Private senderAddressField As String
        
        Private recipientNameField As String
        
        Private recipientAddressField As String
        
        Private subjectField As String
        
        ''' <summary>
        ''' The template text is held verbatim. No placeholder in it is replaced or checked against
        ''' DeliveryParams within this class.
        ''' </summary>
        Private messageTemplateField As String
        
        ''' <summary>
        ''' An array, not a dictionary, so duplicate ParamKey values and their order are kept
        ''' exactly as supplied. Because the property is marked IsNullable:=false, Nothing slots are
        ''' skipped when writing rather than emitted as nil elements. A Nothing array writes no
        ''' DeliveryParams element, while an empty array writes an empty wrapper element.
        ''' </summary>
        Private deliveryParamsField() As DeliveryParamEntry
        
        '''<remarks/>
        Public Property AdapterName() As String
            Get
                Return Me.adapterNameField
            End Get
            Set
                Me.adapterNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SenderName() As String
            Get
                Return Me.senderNameField
            End Get
            Set
                Me.senderNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SenderAddress() As String
            Get
                Return Me.senderAddressField
            End Get
            Set
                Me.senderAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RecipientName() As String
            Get
                Return Me.recipientNameField
            End Get
            Set
                Me.recipientNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RecipientAddress() As String
            Get
                Return Me.recipientAddressField
            End Get
            Set
                Me.recipientAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MessageTemplate() As String
            Get
                Return Me.messageTemplateField
            End Get
            Set
                Me.messageTemplateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property DeliveryParams() As DeliveryParamEntry()
            Get
                ' Returns the stored array itself, so changing an element after assigning the
                ' array also changes what is later serialized.
                Return Me.deliveryParamsField
            End Get
            Set
                Me.deliveryParamsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class DeliveryParamEntry
        
        ''' <summary>
        ''' One key/value pair inside DeliveryOptions.DeliveryParams. Either half may be Nothing,
        ''' and a Nothing string is left out of the written entry instead of appearing as an empty
        ''' element.
        ''' </summary>
        Private paramKeyField As String
        
        Private paramValueField As String
        
        '''<remarks/>
        Public Property ParamKey() As String
            Get
                Return Me.paramKeyField
            End Get
            Set
                Me.paramKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ParamValue() As String
            Get
                Return Me.paramValueField
            End Get
            Set
                Me.paramValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VoucherRequestEntry
        
        ''' <summary>
        ''' Pairs a voucher code with a requested count. The code is free text, and nothing here
        ''' checks it against the codes reported in StockLevelEntry or VoucherResponseEntry.
        ''' </summary>
        Private voucherCodeField As String
        
        ''' <summary>
        ''' No range check, so a Quantity of 0 or -3 is written exactly as set, and a Quantity that
        ''' was never set goes out as 0.
        ''' </summary>
        Private quantityField As Integer
        
        '''<remarks/>
        Public Property VoucherCode() As String
            Get
                Return Me.voucherCodeField
            End Get
            Set
                Me.voucherCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Quantity() As Integer
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MuncipalityList
        
        ''' <summary>
        ''' One name/value item of MunicipalityListResponseData. The array there has no XmlArrayItem
        ''' attribute, so each item element takes this class's type name, and renaming the class
        ''' changes the element names the list expects.
        ''' </summary>
        Private municipalityNameField As String
        
        ''' <summary>
        ''' Kept as text even when it looks numeric, so a value such as 007 keeps its leading zeros.
        ''' </summary>
        Private municipalityValueField As String
        
        '''<remarks/>
        Public Property MunicipalityName() As String
            Get
                Return Me.municipalityNameField
            End Get
            Set
                Me.municipalityNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MunicipalityValue() As String
            Get
                Return Me.municipalityValueField
            End Get
            Set
                Me.municipalityValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MunicipalRequestResponse
        
        ''' <summary>
        ''' Shared payload exposed through mResponse by the validate, reprint and confirm
        ''' municipality responses. Every member is a String, including amounts, fees and date/time
        ''' values, so nothing is parsed on receipt. A value such as 150.00 stays the text "150.00",
        ''' and any arithmetic needs an explicit parse that takes culture into account.
        ''' </summary>
        Private accountNoField As String
        
        Private acknowledgementTypeField As String
        
        Private messageIdField As String
        
        ''' <summary>
        ''' Text, not Decimal, so a malformed amount never breaks deserialization here. The problem
        ''' only appears when a caller parses AmountPaid or PaymentFees.
        ''' </summary>
        Private amountPaidField As String
        
        Private paymentFeesField As String
        
        ''' <summary>
        ''' Raw text with no date format enforced, so comparing or sorting ResponseDateTime and
        ''' ReceiptDateAndTime needs parsing with the service's format first.
        ''' </summary>
        Private responseDateTimeField As String
        
        ''' <summary>
        ''' The resultCode property starts with a lower-case letter, and that casing is part of the
        ''' element name. XML names are case-sensitive, so a property named ResultCode would stop
        ''' binding to the incoming element. This string is separate from the Integer ResponseCode
        ''' that the wrapping response inherits.
        ''' </summary>
        Private resultCodeField As String
        
        Private transactionStatusField As String
        
        ''' <summary>
        ''' The property spelling RecieptNumber is the exact element name matched on the wire.
        ''' Changing its spelling would leave the value Nothing on every read.
        ''' </summary>
        Private recieptNumberField As String
        
        Private municipalAccountNumberField As String
        
        Private receiptDateAndTimeField As String
        
        '''<remarks/>
        Public Property AccountNo() As String
            Get
                Return Me.accountNoField
            End Get
            Set
                Me.accountNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AcknowledgementType() As String
            Get
                Return Me.acknowledgementTypeField
            End Get
            Set
                Me.acknowledgementTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MessageId() As String
            Get
                Return Me.messageIdField
            End Get
            Set
                Me.messageIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AmountPaid() As String
            Get
                Return Me.amountPaidField
            End Get
            Set
                Me.amountPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PaymentFees() As String
            Get
                Return Me.paymentFeesField
            End Get
            Set
                Me.paymentFeesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ResponseDateTime() As String
            Get
                Return Me.responseDateTimeField
            End Get
            Set
                Me.responseDateTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property resultCode() As String
            Get
                ' Returns whatever text the service sent, which is not necessarily numeric,
                ' because no conversion happens in this getter.
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionStatus() As String
            Get
                Return Me.transactionStatusField
            End Get
            Set
                Me.transactionStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RecieptNumber() As String
            Get
                Return Me.recieptNumberField
            End Get
            Set
                Me.recieptNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MunicipalAccountNumber() As String
            Get
                Return Me.municipalAccountNumberField
            End Get
            Set
                Me.municipalAccountNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReceiptDateAndTime() As String
            Get
                Return Me.receiptDateAndTimeField
            End Get
            Set
                Me.receiptDateAndTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class CustomerEntry
        
        ''' <summary>
        ''' One name/value line of ElectricityVendResponseData.CustomerEntries. The results arrive
        ''' as a list instead of fixed members, so a particular value is found by matching
        ''' CustomerEntryName, and two entries may share a name.
        ''' </summary>
        Private customerEntryNameField As String
        
        Private customerEntryValueField As String
        
        '''<remarks/>
        Public Property CustomerEntryName() As String
            Get
                Return Me.customerEntryNameField
            End Get
            Set
                Me.customerEntryNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CustomerEntryValue() As String
            Get
                Return Me.customerEntryValueField
            End Get
            Set
                Me.customerEntryValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VendorProductEntry
        
        ''' <summary>
        ''' One name/value line of ElectricityStartTransactionResponseData.VendorProducts. Like
        ''' CustomerEntry, it holds both halves as strings, and nothing makes names unique.
        ''' </summary>
        Private vendorProductNameField As String
        
        Private vendorProductValueField As String
        
        '''<remarks/>
        Public Property VendorProductName() As String
            Get
                Return Me.vendorProductNameField
            End Get
            Set
                Me.vendorProductNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorProductValue() As String
            Get
                Return Me.vendorProductValueField
            End Get
            Set
                Me.vendorProductValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class AirtimeVoucherCodeEntry
        
        ''' <summary>
        ''' Describes one voucher product with names, a description, two value fields, four numbered
        ''' instruction lines and Airwindow, all held as strings.
        ''' </summary>
        Private voucherNameField As String
        
        Private vendorNameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' FaceValue and AirtimeValue are text, so comparing "50" with "100" as strings puts "100"
        ''' first. Numeric comparison needs a parse.
        ''' </summary>
        Private faceValueField As String
        
        Private airtimeValueField As String
        
        ''' <summary>
        ''' The instruction lines are four separate members, not an array, so each is its own
        ''' element in declaration order, and a fifth line would need a new property.
        ''' </summary>
        Private instruction01Field As String
        
        Private instruction02Field As String
        
        Private instruction03Field As String
        
        Private instruction04Field As String
        
        Private airwindowField As String
        
        '''<remarks/>
        Public Property VoucherName() As String
            Get
                Return Me.voucherNameField
            End Get
            Set
                Me.voucherNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FaceValue() As String
            Get
                Return Me.faceValueField
            End Get
            Set
                Me.faceValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AirtimeValue() As String
            Get
                Return Me.airtimeValueField
            End Get
            Set
                Me.airtimeValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Instruction01() As String
            Get
                Return Me.instruction01Field
            End Get
            Set
                Me.instruction01Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Instruction02() As String
            Get
                Return Me.instruction02Field
            End Get
            Set
                Me.instruction02Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Instruction03() As String
            Get
                Return Me.instruction03Field
            End Get
            Set
                Me.instruction03Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Instruction04() As String
            Get
                Return Me.instruction04Field
            End Get
            Set
                Me.instruction04Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Airwindow() As String
            Get
                Return Me.airwindowField
            End Get
            Set
                Me.airwindowField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class AirtimeVendorEntry
        
        ''' <summary>
        ''' A vendor name paired with UniqueSerial. Nothing in this class or its list enforces that
        ''' UniqueSerial is unique across entries.
        ''' </summary>
        Private vendorNameField As String
        
        Private uniqueSerialField As String
        
        '''<remarks/>
        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UniqueSerial() As String
            Get
                Return Me.uniqueSerialField
            End Get
            Set
                Me.uniqueSerialField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class StockLevelEntry
        
        ''' <summary>
        ''' Stock for one voucher code, with StockLevel as an Integer count and CostPrice as a
        ''' Decimal.
        ''' </summary>
        Private voucherCodeField As String
        
        ''' <summary>
        ''' A missing element reads as 0, the same as an explicit zero stock, and a count beyond the
        ''' Int32 range makes the whole read throw.
        ''' </summary>
        Private stockLevelField As Integer
        
        ''' <summary>
        ''' Parsed with XmlConvert's culture-invariant rules, so 12.50 reads as 12.50 on any machine
        ''' culture, while 12,50 fails the read.
        ''' </summary>
        Private costPriceField As Decimal
        
        '''<remarks/>
        Public Property VoucherCode() As String
            Get
                Return Me.voucherCodeField
            End Get
            Set
                Me.voucherCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StockLevel() As Integer
            Get
                Return Me.stockLevelField
            End Get
            Set
                Me.stockLevelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CostPrice() As Decimal
            Get
                Return Me.costPriceField
            End Get
            Set
                Me.costPriceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class VoucherResponseEntry
        
        ''' <summary>
        ''' One issued voucher, identified by VoucherCode. S1, S2, S3, Pin, CheckDigit and
        ''' ExpiryDate all arrive as strings and are held without parsing, so digits with leading
        ''' zeros keep them.
        ''' </summary>
        Private voucherCodeField As String
        
        Private s1Field As String
        
        Private s2Field As String
        
        Private s3Field As String
        
        Private pinField As String
        
        ''' <summary>
        ''' CheckDigit is stored as received. No check digit is computed or compared anywhere in
        ''' this class.
        ''' </summary>
        Private checkDigitField As String
        
        ''' <summary>
        ''' Text, so testing whether a voucher has expired needs a parse using the format the
        ''' service sends.
        ''' </summary>
        Private expiryDateField As String
        
        '''<remarks/>
        Public Property VoucherCode() As String
            Get
                Return Me.voucherCodeField
            End Get
            Set
                Me.voucherCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property S1() As String
            Get
                Return Me.s1Field
            End Get
            Set
                Me.s1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property S2() As String
            Get
                Return Me.s2Field
            End Get
            Set
                Me.s2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property S3() As String
            Get
                Return Me.s3Field
            End Get
            Set
                Me.s3Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Pin() As String
            Get
                Return Me.pinField
            End Get
            Set
                Me.pinField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CheckDigit() As String
            Get
                Return Me.checkDigitField
            End Get
            Set
                Me.checkDigitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class LoginResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Adds session and merchant identifiers to BaseResponse. The serializer writes the
        ''' inherited ResponseCode and ResponseMessage before these members. SessionID and
        ''' MerchantID are Integers, so an absent element reads as 0 rather than Nothing.
        ''' </summary>
        Private sessionIDField As Integer
        
        Private merchantIDField As Integer
        
        Private merchantTypeField As MerchantType
        
        ''' <summary>
        ''' SessionVar, SessionKey and SessionKeyCheck are independent strings. This class neither
        ''' derives one from another nor checks them against each other.
        ''' </summary>
        Private sessionVarField As String
        
        Private sessionKeyField As String
        
        Private sessionKeyCheckField As String
        
        '''<remarks/>
        Public Property SessionID() As Integer
            Get
                Return Me.sessionIDField
            End Get
            Set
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
                Me.merchantTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SessionVar() As String
            Get
                Return Me.sessionVarField
            End Get
            Set
                Me.sessionVarField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SessionKey() As String
            Get
                Return Me.sessionKeyField
            End Get
            Set
                Me.sessionKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SessionKeyCheck() As String
            Get
                Return Me.sessionKeyCheckField
            End Get
            Set
                Me.sessionKeyCheckField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MerchantDetailsEntry
        
        ''' <summary>
        ''' Flat record of a merchant's store, contact, registration, street address and postal
        ''' address details. All members except Title are strings.
        ''' </summary>
        Private storeNameField As String
        
        Private merchantAccountField As String
        
        Private titleField As Title
        
        Private firstnameField As String
        
        Private lastNameField As String
        
        ''' <summary>
        ''' Held as a string, so an ID number starting with 0 keeps that digit, which an Integer
        ''' would drop.
        ''' </summary>
        Private iDNumberField As String
        
        ''' <summary>
        ''' Phone, fax and mobile numbers are strings, so leading zeros, a leading + and spaces
        ''' survive unchanged.
        ''' </summary>
        Private telephoneField As String
        
        Private facsimileField As String
        
        Private mobileField As String
        
        Private emailField As String
        
        Private vatRegNoField As String
        
        Private companyRegNoField As String
        
        Private storeCodeField As String
        
        ''' <summary>
        ''' Address01 to Address04 are written in declaration order and followed by AddressCode.
        ''' Reordering these declarations reorders the written elements.
        ''' </summary>
        Private address01Field As String
        
        Private address02Field As String
        
        Private address03Field As String
        
        Private address04Field As String
        
        Private addressCodeField As String
        
        ''' <summary>
        ''' The postal address mirrors the street address with four numbered lines and a PostalCode,
        ''' and either block can be partly filled because each line is optional text.
        ''' </summary>
        Private postal01Field As String
        
        Private postal02Field As String
        
        Private postal03Field As String
        
        Private postal04Field As String
        
        Private postalCodeField As String
        
        '''<remarks/>
        Public Property StoreName() As String
            Get
                Return Me.storeNameField
            End Get
            Set
                Me.storeNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantAccount() As String
            Get
                Return Me.merchantAccountField
            End Get
            Set
                Me.merchantAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Title() As Title
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Firstname() As String
            Get
                Return Me.firstnameField
            End Get
            Set
                Me.firstnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDNumber() As String
            Get
                Return Me.iDNumberField
            End Get
            Set
                Me.iDNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telephone() As String
            Get
                Return Me.telephoneField
            End Get
            Set
                Me.telephoneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Facsimile() As String
            Get
                Return Me.facsimileField
            End Get
            Set
                Me.facsimileField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Mobile() As String
            Get
                Return Me.mobileField
            End Get
            Set
                Me.mobileField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VatRegNo() As String
            Get
                Return Me.vatRegNoField
            End Get
            Set
                Me.vatRegNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompanyRegNo() As String
            Get
                Return Me.companyRegNoField
            End Get
            Set
                Me.companyRegNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StoreCode() As String
            Get
                Return Me.storeCodeField
            End Get
            Set
                Me.storeCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address01() As String
            Get
                Return Me.address01Field
            End Get
            Set
                Me.address01Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address02() As String
            Get
                Return Me.address02Field
            End Get
            Set
                Me.address02Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address03() As String
            Get
                Return Me.address03Field
            End Get
            Set
                Me.address03Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Address04() As String
            Get
                Return Me.address04Field
            End Get
            Set
                Me.address04Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set
                Me.addressCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Postal01() As String
            Get
                Return Me.postal01Field
            End Get
            Set
                Me.postal01Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Postal02() As String
            Get
                Return Me.postal02Field
            End Get
            Set
                Me.postal02Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Postal03() As String
            Get
                Return Me.postal03Field
            End Get
            Set
                Me.postal03Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Postal04() As String
            Get
                Return Me.postal04Field
            End Get
            Set
                Me.postal04Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MunicipalityListResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' This array has no XmlArrayItem attribute, so a Nothing item is written as a nil element
        ''' rather than skipped, unlike the arrays marked IsNullable:=false. A missing wrapper
        ''' element leaves the property Nothing.
        ''' </summary>
        Private muncipalityListField() As MuncipalityList
        
        ''' <summary>
        ''' muncipalityList and transactionReference keep lower-case initials, unlike
        ''' TransactionReference in the sibling municipality responses. Each type must keep its own
        ''' casing for its elements to bind.
        ''' </summary>
        Private transactionReferenceField As String
        
        '''<remarks/>
        Public Property muncipalityList() As MuncipalityList()
            Get
                ' Returns the stored array instance. An empty array and Nothing are different
                ' results, so callers should test for both.
                Return Me.muncipalityListField
            End Get
            Set
                Me.muncipalityListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property transactionReference() As String
            Get
                Return Me.transactionReferenceField
            End Get
            Set
                Me.transactionReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MunicipalityReprintResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Nothing when the service omits the element, so check mResponse before reading its
        ''' members.
        ''' </summary>
        Private mResponseField As MunicipalRequestResponse
        
        Private transactionReferenceField As String
        
        '''<remarks/>
        Public Property mResponse() As MunicipalRequestResponse
            Get
                Return Me.mResponseField
            End Get
            Set
                Me.mResponseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionReference() As String
            Get
                Return Me.transactionReferenceField
            End Get
            Set
                Me.transactionReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MunicipalityConfirmResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Adds Decimal money members beside the string-only mResponse. MerchantBalance,
        ''' MerchantFee and TransactionAmount are parsed numbers here, while the amounts inside
        ''' mResponse stay text, so the same figure may exist in both forms.
        ''' </summary>
        Private orderNumberField As String
        
        ''' <summary>
        ''' Decimal keeps exact cents: 100.10 minus 0.10 gives exactly 100.00. An absent element
        ''' reads as 0, the same as a zero balance.
        ''' </summary>
        Private merchantBalanceField As Decimal
        
        Private merchantFeeField As Decimal
        
        Private transactionAmountField As Decimal
        
        ''' <summary>
        ''' The shared municipal payload, with Nothing when the element is absent, just as in the
        ''' reprint and validate responses.
        ''' </summary>
        Private mResponseField As MunicipalRequestResponse
        
        Private transactionReferenceField As String
        
        '''<remarks/>
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set
                Me.merchantBalanceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set
                Me.merchantFeeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property mResponse() As MunicipalRequestResponse
            Get
                Return Me.mResponseField
            End Get
            Set
                Me.mResponseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionReference() As String
            Get
                Return Me.transactionReferenceField
            End Get
            Set
                Me.transactionReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MunicipalityValidateResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Same members as MunicipalityReprintResponseData but a separate type, so it has its own
        ''' XmlInclude entry on BaseResponse and its own XML type name.
        ''' </summary>
        Private mResponseField As MunicipalRequestResponse
        
        Private transactionReferenceField As String
        
        '''<remarks/>
        Public Property mResponse() As MunicipalRequestResponse
            Get
                Return Me.mResponseField
            End Get
            Set
                Me.mResponseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionReference() As String
            Get
                Return Me.transactionReferenceField
            End Get
            Set
                Me.transactionReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class ElectricityVendResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' ReferenceNum is text, and CustomerEntries holds the variable result lines.
        ''' IsNullable:=false on that array means Nothing entries are skipped when writing.
        ''' </summary>
        Private referenceNumField As String
        
        Private customerEntriesField() As CustomerEntry
        
        '''<remarks/>
        Public Property ReferenceNum() As String
            Get
                Return Me.referenceNumField
            End Get
            Set
                Me.referenceNumField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property CustomerEntries() As CustomerEntry()
            Get
                Return Me.customerEntriesField
            End Get
            Set
                ' The array reference is stored as given, so later changes to its elements show
                ' through this property.
                Me.customerEntriesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class ElectricityStartTransactionResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Pairs a ReferenceNum with the VendorProducts list. That list follows the same null-item
        ''' rule as CustomerEntries, and a missing wrapper leaves it Nothing.
        ''' </summary>
        Private referenceNumField As String
        
        Private vendorProductsField() As VendorProductEntry
        
        '''<remarks/>
        Public Property ReferenceNum() As String
            Get
                Return Me.referenceNumField
            End Get
            Set
                Me.referenceNumField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property VendorProducts() As VendorProductEntry()
            Get
                Return Me.vendorProductsField
            End Get
            Set
                Me.vendorProductsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class GetProductResponseDataBundles
        Inherits BaseResponse
        
        ''' <summary>
        ''' Inherits BaseResponse, so each bundle, including every element of
        ''' ListGetProductResponseDataBundles.ListOfDataBundles, carries its own ResponseCode and
        ''' ResponseMessage besides those of the list.
        ''' </summary>
        Private smsOrBundlePackageField As SmsOrBundle
        
        Private productNameField As String
        
        Private tSSProductBundleShortCodeField As String
        
        Private tSSProductBundleNameField As String
        
        ''' <summary>
        ''' TSSProductBundleValue and TSSProductBundleMegs are Decimal, so a fractional value such
        ''' as 1.5 is kept exactly. An absent element reads as 0.
        ''' </summary>
        Private tSSProductBundleValueField As Decimal
        
        Private tSSProductBundleMegsField As Decimal
        
        '''<remarks/>
        Public Property SmsOrBundlePackage() As SmsOrBundle
            Get
                Return Me.smsOrBundlePackageField
            End Get
            Set
                Me.smsOrBundlePackageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TSSProductBundleShortCode() As String
            Get
                Return Me.tSSProductBundleShortCodeField
            End Get
            Set
                Me.tSSProductBundleShortCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TSSProductBundleName() As String
            Get
                Return Me.tSSProductBundleNameField
            End Get
            Set
                Me.tSSProductBundleNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TSSProductBundleValue() As Decimal
            Get
                Return Me.tSSProductBundleValueField
            End Get
            Set
                Me.tSSProductBundleValueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TSSProductBundleMegs() As Decimal
            Get
                Return Me.tSSProductBundleMegsField
            End Get
            Set
                Me.tSSProductBundleMegsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class ListGetProductResponseDataBundles
        Inherits BaseResponse
        
        ''' <summary>
        ''' No XmlArrayItem attribute, so each item element is named after the
        ''' GetProductResponseDataBundles type, and a Nothing item is written as a nil element. The
        ''' list and its items each carry a ResponseCode.
        ''' </summary>
        Private listOfDataBundlesField() As GetProductResponseDataBundles
        
        '''<remarks/>
        Public Property ListOfDataBundles() As GetProductResponseDataBundles()
            Get
                Return Me.listOfDataBundlesField
            End Get
            Set
                Me.listOfDataBundlesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class MTNPinlessRechargeResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' TPStatusCode and TPResponseCode are Integer codes held alongside the inherited
        ''' ResponseCode. Nothing here reconciles them, so they can disagree, and each reads as 0
        ''' when its element is missing.
        ''' </summary>
        Private tPStatusCodeField As Integer
        
        Private tPResponseCodeField As Integer
        
        ''' <summary>
        ''' Free text that accompanies the TP codes, and Nothing when absent.
        ''' </summary>
        Private tPResponseDescriptionField As String
        
        Private orderNumberField As String
        
        ''' <summary>
        ''' MSISDN is a string, so a number such as 0821234567 keeps its leading 0, which an Integer
        ''' would drop.
        ''' </summary>
        Private mSISDNField As String
        
        ''' <summary>
        ''' The money members are Decimal and parsed with culture-invariant rules, so 25.00 reads
        ''' the same on every machine, and an absent element reads as 0.
        ''' </summary>
        Private transactionAmountField As Decimal
        
        Private merchantFeeField As Decimal
        
        Private merchantBalanceField As Decimal
        
        '''<remarks/>
        Public Property TPStatusCode() As Integer
            Get
                Return Me.tPStatusCodeField
            End Get
            Set
                Me.tPStatusCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TPResponseCode() As Integer
            Get
                Return Me.tPResponseCodeField
            End Get
            Set
                Me.tPResponseCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TPResponseDescription() As String
            Get
                Return Me.tPResponseDescriptionField
            End Get
            Set
                Me.tPResponseDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set
                Me.merchantFeeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Class _8TAPinlessRechargeResponseData
        Inherits BaseResponse
        
        ''' <summary>
        ''' Same order number, MSISDN and money members as the preceding recharge response, but
        ''' without the TP code members. XmlSerializer matches elements by name and ignores unknown
        ''' ones, so TP elements arriving in this type are dropped.
        ''' </summary>
        Private orderNumberField As String
        
        Private mSISDNField As String
        
        Private transactionAmountField As Decimal
        
        Private merchantFeeField As Decimal
        
        ''' <summary>
        ''' Decimal, so a missing MerchantBalance element and a true zero balance both read as 0.
        ''' </summary>
        Private merchantBalanceField As Decimal
        
        '''<remarks/>
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set
                Me.orderNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set
                Me.mSISDNField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set
                Me.transactionAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set
                Me.merchantFeeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class
End Namespace
