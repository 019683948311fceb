' Defines the data shapes that XmlSerializer maps to and from XML: request entries, list and tree
' items, and a family of reply types. Every reply derives from BaseResponse, so each one carries
' an integer ResponseCode and a ResponseMessage beside its own fields. No class runs any logic:
' each property reads or writes exactly one private backing field, so a value comes back out
' exactly as it was put in. Larger replies are built from the entry types, either as arrays of
' them or, in ProductTreeByTypeResponseData, as a recursive tree of TreeNodeOfGroupNode whose
' nodes hold GroupNode values.
Namespace RalletecTS

    ''' <summary>
    ''' Reply type that adds a Boolean success flag and an errorMessage text to the inherited
    ''' ResponseCode and ResponseMessage. Nothing here keeps these two status channels consistent,
    ''' so success can be True while ResponseCode is nonzero, and callers must decide which one to
    ''' trust. Its members match MerchantTransferFundsResponse exactly, but the two are separate XML
    ''' types, and XmlSerializer will not read one as the other.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class FundsTransferInterMerchantResponseData
        Inherits BaseResponse

        ''' <summary>
        ''' This is a value-type field, so it starts as False and is always serialized. A reply with
        ''' no success element therefore reads back as False, and that cannot be told apart from an
        ''' explicit failure.
        ''' </summary>
        Private successField As Boolean
        ''' <summary>
        ''' Stays Nothing unless it is set. A Nothing string is left out of the XML entirely rather
        ''' than written as an empty element.
        ''' </summary>
        Private errorMessageField As String

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor: it creates the object first and
        ''' then assigns each property it finds in the XML.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' No XmlElement attribute overrides the name, so the lower-case property name is the
        ''' element name. XML names are case-sensitive, so renaming this to Success would stop it
        ''' matching existing documents.
        ''' </summary>
        Public Property success() As Boolean
            Get
                Return Me.successField
            End Get
            Set(ByVal value As Boolean)
                Me.successField = value
            End Set
        End Property

        ''' <summary>
        ''' The same naming rule applies here: the element is errorMessage, spelled exactly as the
        ''' property is.
        ''' </summary>
        Public Property errorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set(ByVal value As String)
                Me.errorMessageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Common root of every reply. The XmlInclude entries tell XmlSerializer which subclasses may
    ''' appear where a BaseResponse is declared; it writes and reads an xsi:type marker to pick the
    ''' concrete class. Each BaseResponse subclass in this file is in the list. A new subclass left
    ''' off the list makes serialization through a BaseResponse-typed member fail with an
    ''' unexpected-type error. The order of the attribute entries has no effect.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductListResponseData)), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FundsTransferInterMerchantResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LoginResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ReconciliationResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GetMerchantDetailsResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MerchantBalanceResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VoucherOrderResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VoucherStockLevelsResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AirtimeVendorsResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CellCStatusCheckResponseData)), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GetProductResponseDataBundles)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductTypeListResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductTreeByTypeResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VodacomPinlessResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CellCPinlessResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ListGetProductResponseDataBundles)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MTNPinlessResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(_8TAPinlessResponseData)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MerchantTransferFundsResponse)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AirtimeVoucherCodesResponseData)), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class BaseResponse

        ''' <summary>
        ''' Integer that defaults to 0 and is always serialized, so a reply lacking this element
        ''' reads back as 0; any meaning given to 0 has to allow for that. When a subclass is
        ''' serialized, these base members are written before the subclass's own elements.
        ''' </summary>
        Private responseCodeField As Integer
        ''' <summary>
        ''' Free text carried beside the code; nothing here checks that it agrees with ResponseCode.
        ''' </summary>
        Private responseMessageField As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The property name, not the field name, becomes the element name ResponseCode, so the
        ''' backing field can be renamed without changing the XML.
        ''' </summary>
        Public Property ResponseCode() As Integer
            Get
                Return Me.responseCodeField
            End Get
            Set(ByVal value As Integer)
                Me.responseCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this does not touch ResponseCode, and setting ResponseCode does not touch this;
        ''' each must be assigned separately.
        ''' </summary>
        Public Property ResponseMessage() As String
            Get
                Return Me.responseMessageField
            End Get
            Set(ByVal value As String)
                Me.responseMessageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One key/value pair inside DeliveryOptions.DeliveryParams. Both parts are plain strings with
    ''' no checks: a key may be Nothing or empty, and nothing stops two entries in the same array
    ''' from sharing a key. Any lookup by key must therefore decide which occurrence wins.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class DeliveryParamEntry

        ''' <summary>
        ''' Because the class is marked Serializable, runtime formatters that store private fields
        ''' by name can also be used with it. Renaming a backing field like this one breaks data
        ''' saved that way, whereas XmlSerializer only sees the public properties.
        ''' </summary>
        Private paramKeyField As String
        Private paramValueField As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' DebuggerStepThrough on each class makes the debugger step over these one-line accessors
        ''' when stepping through the code that calls them.
        ''' </summary>
        Public Property ParamKey() As String
            Get
                Return Me.paramKeyField
            End Get
            Set(ByVal value As String)
                Me.paramKeyField = value
            End Set
        End Property

        ''' <summary>
        ''' The value is stored as text whatever it represents, so numeric or date parameters must
        ''' be formatted by whoever fills the entry.
        ''' </summary>
        Public Property ParamValue() As String
            Get
                Return Me.paramValueField
            End Get
            Set(ByVal value As String)
                Me.paramValueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries the settings for sending a message: a named adapter, sender and recipient names and
    ''' addresses, a subject, a template and extra parameters. The class only holds these values. It
    ''' does not fill the template from DeliveryParams and it does not validate any address, so any
    ''' substitution happens wherever this object is used.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")> _
    Public Class DeliveryOptions

        ''' <summary>
        ''' The adapter is selected by name, and the string is stored exactly as given, so its case
        ''' and spelling must match whatever reads it.
        ''' </summary>
        Private adapterNameField As String
        Private senderNameField As String
        ''' <summary>
        ''' Addresses are plain strings with no format check, so an empty or malformed address
        ''' passes through unchanged.
        ''' </summary>
        Private senderAddressField As String
        Private recipientNameField As String
        Private recipientAddressField As String
        Private subjectField As String
        ''' <summary>
        ''' Template text only; any placeholders in it are not resolved in this class.
        ''' </summary>
        Private messageTemplateField As String
        ''' <summary>
        ''' Array of parameter entries that stays Nothing until assigned. A Nothing array produces
        ''' no DeliveryParams element on output, and it stays Nothing after reading a document that
        ''' lacks one.
        ''' </summary>
        Private deliveryParamsField() As DeliveryParamEntry

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AdapterName() As String
            Get
                Return Me.adapterNameField
            End Get
            Set(ByVal value As String)
                Me.adapterNameField = value
            End Set
        End Property

        Public Property SenderName() As String
            Get
                Return Me.senderNameField
            End Get
            Set(ByVal value As String)
                Me.senderNameField = value
            End Set
        End Property

        Public Property SenderAddress() As String
            Get
                Return Me.senderAddressField
            End Get
            Set(ByVal value As String)
                Me.senderAddressField = value
            End Set
        End Property

        Public Property RecipientName() As String
            Get
                Return Me.recipientNameField
            End Get
            Set(ByVal value As String)
                Me.recipientNameField = value
            End Set
        End Property

        Public Property RecipientAddress() As String
            Get
                Return Me.recipientAddressField
            End Get
            Set(ByVal value As String)
                Me.recipientAddressField = value
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set(ByVal value As String)
                Me.subjectField = value
            End Set
        End Property

        Public Property MessageTemplate() As String
            Get
                Return Me.messageTemplateField
            End Get
            Set(ByVal value As String)
                Me.messageTemplateField = value
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=False makes XmlSerializer leave out Nothing entries of the array instead of
        ''' writing them as nil elements. The count read back can therefore be smaller than the
        ''' count written: three entries with one Nothing come back as two.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property DeliveryParams() As DeliveryParamEntry()
            Get
                Return Me.deliveryParamsField
            End Get
            Set(ByVal value As DeliveryParamEntry())
                Me.deliveryParamsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One line of a voucher request: a voucher code, a quantity and two integer identifiers.
    ''' Quantity and both identifiers default to 0 and accept any value, negatives included, because
    ''' no range check happens here. A line built without setting Quantity is therefore written with
    ''' Quantity 0.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class VoucherRequestEntry

        Private voucherCodeField As String
        ''' <summary>
        ''' Because Quantity is an Integer, a request line cannot leave it out; it is always
        ''' written, at 0 if it was never assigned.
        ''' </summary>
        Private quantityField As Integer
        ''' <summary>
        ''' The XML element names follow the property spelling, TMPVendorID and TMPVoucherTypeId,
        ''' including the differing ID and Id casing, which must be kept exactly.
        ''' </summary>
        Private tMPVendorIDField As Integer
        Private tMPVoucherTypeIdField As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The voucher code is compared as text by whatever reads it; case and surrounding spaces
        ''' are kept as given.
        ''' </summary>
        Public Property VoucherCode() As String
            Get
                Return Me.voucherCodeField
            End Get
            Set(ByVal value As String)
                Me.voucherCodeField = value
            End Set
        End Property

        Public Property Quantity() As Integer
            Get
                Return Me.quantityField
            End Get
            Set(ByVal value As Integer)
                Me.quantityField = value
            End Set
        End Property

        Public Property TMPVendorID() As Integer
            Get
                Return Me.tMPVendorIDField
            End Get
            Set(ByVal value As Integer)
                Me.tMPVendorIDField = value
            End Set
        End Property

        Public Property TMPVoucherTypeId() As Integer
            Get
                Return Me.tMPVoucherTypeIdField
            End Get
            Set(ByVal value As Integer)
                Me.tMPVoucherTypeIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Payload of one tree node: a group name plus a product name and code. Nothing ties the three
    ''' together, so a node may carry only a group name, only product details, or both, and readers
    ''' of the tree must decide which fields to look at.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class GroupNode

        Private groupNameField As String
        Private productNameField As String
        ''' <summary>
        ''' A string code, so leading zeros survive and codes compare as text, not as numbers.
        ''' </summary>
        Private productCodeField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property GroupName() As String
            Get
                Return Me.groupNameField
            End Get
            Set(ByVal value As String)
                Me.groupNameField = value
            End Set
        End Property

        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set(ByVal value As String)
                Me.productNameField = value
            End Set
        End Property

        Public Property ProductCode() As String
            Get
                Return Me.productCodeField
            End Get
            Set(ByVal value As String)
                Me.productCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Recursive tree node: Value holds this node's GroupNode, and Children holds the nodes beneath
    ''' it, each of the same type, to any depth. A leaf is a node whose Children is Nothing or
    ''' empty, and code walking the tree must handle both cases. XmlSerializer writes the tree by
    ''' recursing through Children, so the structure must be acyclic; a node that can reach itself
    ''' cannot be serialized.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class TreeNodeOfGroupNode

        ''' <summary>
        ''' Value is not required: a node with Nothing here is still serialized, together with its
        ''' Children.
        ''' </summary>
        Private valueField As GroupNode
        ''' <summary>
        ''' There is no XmlArrayItem attribute, so each child is written as a TreeNodeOfGroupNode
        ''' element inside a Children wrapper element.
        ''' </summary>
        Private childrenField() As TreeNodeOfGroupNode

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Value() As GroupNode
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As GroupNode)
                Me.valueField = value
            End Set
        End Property

        ''' <summary>
        ''' Deep trees are written and read recursively, one nested element level per tree level.
        ''' </summary>
        Public Property Children() As TreeNodeOfGroupNode()
            Get
                Return Me.childrenField
            End Get
            Set(ByVal value As TreeNodeOfGroupNode())
                Me.childrenField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A single product item holding a name and a code; ProductListResponseData holds an array of
    ''' these.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class ProductList

        Private productNameField As String
        ''' <summary>
        ''' Both members are strings, so an empty code and a Nothing code are different: the first
        ''' is written as an empty element, the second is omitted.
        ''' </summary>
        Private productCodeField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set(ByVal value As String)
                Me.productNameField = value
            End Set
        End Property

        Public Property ProductCode() As String
            Get
                Return Me.productCodeField
            End Get
            Set(ByVal value As String)
                Me.productCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One product type with a name and a code, used as an element of
    ''' ProductTypeListResponseData.ProductTypeList. Both are strings, so codes keep any leading
    ''' zeros and are compared as text.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")> _
    Public Class ProductTypeList

        Private productTypeNameField As String
        Private productTypeCodeField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ProductTypeName() As String
            Get
                Return Me.productTypeNameField
            End Get
            Set(ByVal value As String)
                Me.productTypeNameField = value
            End Set
        End Property

        Public Property ProductTypeCode() As String
            Get
                Return Me.productTypeCodeField
            End Get
            Set(ByVal value As String)
                Me.productTypeCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one airtime voucher: names, a description, two values, up to four instruction
    ''' lines and an airwindow text. FaceValue and AirtimeValue are strings, not numbers, so any
    ''' arithmetic or sorting needs an explicit parse that copes with text that does not parse.
    ''' Compared as text, "10" sorts before "9".
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class AirtimeVoucherCodeEntry

        Private voucherNameField As String
        Private vendorNameField As String
        Private descriptionField As String
        ''' <summary>
        ''' The value is kept as the text received, so a currency symbol or decimal separator in it
        ''' is preserved and not interpreted.
        ''' </summary>
        Private faceValueField As String
        Private airtimeValueField As String
        ''' <summary>
        ''' The four instruction lines are separate fixed fields, not an array, so there is room for
        ''' four at most. Unused lines stay Nothing and are omitted from the XML.
        ''' </summary>
        Private instruction01Field As String
        Private instruction02Field As String
        Private instruction03Field As String
        Private instruction04Field As String
        ''' <summary>
        ''' Stored as text with no format check.
        ''' </summary>
        Private airwindowField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property VoucherName() As String
            Get
                Return Me.voucherNameField
            End Get
            Set(ByVal value As String)
                Me.voucherNameField = value
            End Set
        End Property

        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set(ByVal value As String)
                Me.vendorNameField = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
            End Set
        End Property

        Public Property FaceValue() As String
            Get
                Return Me.faceValueField
            End Get
            Set(ByVal value As String)
                Me.faceValueField = value
            End Set
        End Property

        Public Property AirtimeValue() As String
            Get
                Return Me.airtimeValueField
            End Get
            Set(ByVal value As String)
                Me.airtimeValueField = value
            End Set
        End Property

        Public Property Instruction01() As String
            Get
                Return Me.instruction01Field
            End Get
            Set(ByVal value As String)
                Me.instruction01Field = value
            End Set
        End Property

        Public Property Instruction02() As String
            Get
                Return Me.instruction02Field
            End Get
            Set(ByVal value As String)
                Me.instruction02Field = value
            End Set
        End Property

        Public Property Instruction03() As String
            Get
                Return Me.instruction03Field
            End Get
            Set(ByVal value As String)
                Me.instruction03Field = value
            End Set
        End Property

        Public Property Instruction04() As String
            Get
                Return Me.instruction04Field
            End Get
            Set(ByVal value As String)
                Me.instruction04Field = value
            End Set
        End Property

        Public Property Airwindow() As String
            Get
                Return Me.airwindowField
            End Get
            Set(ByVal value As String)
                Me.airwindowField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One vendor in AirtimeVendorsResponseData, identified by a name and a serial string. Nothing
    ''' here checks that UniqueSerial is actually unique across the entries of a reply.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class AirtimeVendorEntry

        Private vendorNameField As String
        Private uniqueSerialField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property VendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set(ByVal value As String)
                Me.vendorNameField = value
            End Set
        End Property

        Public Property UniqueSerial() As String
            Get
                Return Me.uniqueSerialField
            End Get
            Set(ByVal value As String)
                Me.uniqueSerialField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Stock for one voucher code: an Integer count and a Decimal cost price. Both are value types
    ''' and always serialized, so an entry whose count was never set reports StockLevel 0, which
    ''' cannot be told apart from genuinely empty stock.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class StockLevelEntry

        Private voucherCodeField As String
        ''' <summary>
        ''' Any Integer is accepted, negative counts included, since the setter stores the value
        ''' without a check.
        ''' </summary>
        Private stockLevelField As Integer
        ''' <summary>
        ''' Decimal holds exact base-10 values, so a cost of 12.50 round-trips as 12.50 with no
        ''' binary rounding.
        ''' </summary>
        Private costPriceField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property VoucherCode() As String
            Get
                Return Me.voucherCodeField
            End Get
            Set(ByVal value As String)
                Me.voucherCodeField = value
            End Set
        End Property

        Public Property StockLevel() As Integer
            Get
                Return Me.stockLevelField
            End Get
            Set(ByVal value As Integer)
                Me.stockLevelField = value
            End Set
        End Property

        Public Property CostPrice() As Decimal
            Get
                Return Me.costPriceField
            End Get
            Set(ByVal value As Decimal)
                Me.costPriceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One issued voucher: its code, three further strings S1, S2 and S3, a pin, a check digit, an
    ''' expiry and the item cost. ExpiryDate is text, not a DateTime, so its format is whatever the
    ''' sender wrote, and comparing it with dates needs parsing first.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class VoucherResponseEntry

        Private voucherCodeField As String
        Private s1Field As String
        Private s2Field As String
        Private s3Field As String
        Private pinField As String
        ''' <summary>
        ''' CheckDigit is a string that is only carried here; nothing computes or verifies it.
        ''' </summary>
        Private checkDigitField As String
        Private expiryDateField As String
        ''' <summary>
        ''' The only numeric field in this entry. As a Decimal it defaults to 0 and is always
        ''' written, even for entries where no cost was set.
        ''' </summary>
        Private itemCostPriceField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' When several entries share a voucher code, each one is still a separate item; nothing
        ''' here merges or de-duplicates them.
        ''' </summary>
        Public Property VoucherCode() As String
            Get
                Return Me.voucherCodeField
            End Get
            Set(ByVal value As String)
                Me.voucherCodeField = value
            End Set
        End Property

        Public Property S1() As String
            Get
                Return Me.s1Field
            End Get
            Set(ByVal value As String)
                Me.s1Field = value
            End Set
        End Property

        Public Property S2() As String
            Get
                Return Me.s2Field
            End Get
            Set(ByVal value As String)
                Me.s2Field = value
            End Set
        End Property

        Public Property S3() As String
            Get
                Return Me.s3Field
            End Get
            Set(ByVal value As String)
                Me.s3Field = value
            End Set
        End Property

        Public Property Pin() As String
            Get
                Return Me.pinField
            End Get
            Set(ByVal value As String)
                Me.pinField = value
            End Set
        End Property

        Public Property CheckDigit() As String
            Get
                Return Me.checkDigitField
            End Get
            Set(ByVal value As String)
                Me.checkDigitField = value
            End Set
        End Property

        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set(ByVal value As String)
                Me.expiryDateField = value
            End Set
        End Property

        Public Property ItemCostPrice() As Decimal
            Get
                Return Me.itemCostPriceField
            End Get
            Set(ByVal value As Decimal)
                Me.itemCostPriceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Profile of one merchant store: account and store identifiers, a contact person with phone
    ''' and e-mail, registration numbers, and two four-line addresses with their codes. Every member
    ''' except Title is a string stored without validation, so no format is enforced here for phone
    ''' numbers, e-mail or ID numbers.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class MerchantDetailsEntry

        Private storeNameField As String
        Private merchantAccountField As String
        ''' <summary>
        ''' Unlike the other members, this is typed as Title. If Title is a value type it is always
        ''' written; if it is a reference type, Nothing leaves it out.
        ''' </summary>
        Private titleField As Title
        Private firstnameField As String
        Private lastNameField As String
        Private iDNumberField As String
        Private telephoneField As String
        Private facsimileField As String
        Private mobileField As String
        Private emailField As String
        Private vatRegNoField As String
        Private companyRegNoField As String
        Private storeCodeField As String
        ''' <summary>
        ''' Address01 to Address04 plus AddressCode form one address, and Postal01 to Postal04 plus
        ''' PostalCode form a second. They are separate fields, so copying one address into the
        ''' other has to be done field by field.
        ''' </summary>
        Private address01Field As String
        Private address02Field As String
        Private address03Field As String
        Private address04Field As String
        Private addressCodeField As String
        Private postal01Field As String
        Private postal02Field As String
        Private postal03Field As String
        Private postal04Field As String
        Private postalCodeField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property StoreName() As String
            Get
                Return Me.storeNameField
            End Get
            Set(ByVal value As String)
                Me.storeNameField = value
            End Set
        End Property

        Public Property MerchantAccount() As String
            Get
                Return Me.merchantAccountField
            End Get
            Set(ByVal value As String)
                Me.merchantAccountField = value
            End Set
        End Property

        ''' <summary>
        ''' The property and its type share the name Title; in the As clauses the bare word Title
        ''' refers to the type.
        ''' </summary>
        Public Property Title() As Title
            Get
                Return Me.titleField
            End Get
            Set(ByVal value As Title)
                Me.titleField = value
            End Set
        End Property

        Public Property Firstname() As String
            Get
                Return Me.firstnameField
            End Get
            Set(ByVal value As String)
                Me.firstnameField = value
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set(ByVal value As String)
                Me.lastNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as text, so leading zeros and any separators in the number are preserved exactly.
        ''' </summary>
        Public Property IDNumber() As String
            Get
                Return Me.iDNumberField
            End Get
            Set(ByVal value As String)
                Me.iDNumberField = value
            End Set
        End Property

        Public Property Telephone() As String
            Get
                Return Me.telephoneField
            End Get
            Set(ByVal value As String)
                Me.telephoneField = value
            End Set
        End Property

        Public Property Facsimile() As String
            Get
                Return Me.facsimileField
            End Get
            Set(ByVal value As String)
                Me.facsimileField = value
            End Set
        End Property

        Public Property Mobile() As String
            Get
                Return Me.mobileField
            End Get
            Set(ByVal value As String)
                Me.mobileField = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        Public Property VatRegNo() As String
            Get
                Return Me.vatRegNoField
            End Get
            Set(ByVal value As String)
                Me.vatRegNoField = value
            End Set
        End Property

        Public Property CompanyRegNo() As String
            Get
                Return Me.companyRegNoField
            End Get
            Set(ByVal value As String)
                Me.companyRegNoField = value
            End Set
        End Property

        Public Property StoreCode() As String
            Get
                Return Me.storeCodeField
            End Get
            Set(ByVal value As String)
                Me.storeCodeField = value
            End Set
        End Property

        Public Property Address01() As String
            Get
                Return Me.address01Field
            End Get
            Set(ByVal value As String)
                Me.address01Field = value
            End Set
        End Property

        Public Property Address02() As String
            Get
                Return Me.address02Field
            End Get
            Set(ByVal value As String)
                Me.address02Field = value
            End Set
        End Property

        Public Property Address03() As String
            Get
                Return Me.address03Field
            End Get
            Set(ByVal value As String)
                Me.address03Field = value
            End Set
        End Property

        Public Property Address04() As String
            Get
                Return Me.address04Field
            End Get
            Set(ByVal value As String)
                Me.address04Field = value
            End Set
        End Property

        Public Property AddressCode() As String
            Get
                Return Me.addressCodeField
            End Get
            Set(ByVal value As String)
                Me.addressCodeField = value
            End Set
        End Property

        Public Property Postal01() As String
            Get
                Return Me.postal01Field
            End Get
            Set(ByVal value As String)
                Me.postal01Field = value
            End Set
        End Property

        Public Property Postal02() As String
            Get
                Return Me.postal02Field
            End Get
            Set(ByVal value As String)
                Me.postal02Field = value
            End Set
        End Property

        Public Property Postal03() As String
            Get
                Return Me.postal03Field
            End Get
            Set(ByVal value As String)
                Me.postal03Field = value
            End Set
        End Property

        Public Property Postal04() As String
            Get
                Return Me.postal04Field
            End Get
            Set(ByVal value As String)
                Me.postal04Field = value
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set(ByVal value As String)
                Me.postalCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Has the same members as FundsTransferInterMerchantResponseData, success and errorMessage on
    ''' top of the base code and message, but it is a distinct class and XML type. Neither derives
    ''' from the other, so code that handles both must treat them separately.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class MerchantTransferFundsResponse
        Inherits BaseResponse

        ''' <summary>
        ''' Defaults to False and is always written, so an unset flag is sent as false.
        ''' </summary>
        Private successField As Boolean
        Private errorMessageField As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The lower-case name becomes the element name success, the same as in the other transfer
        ''' reply.
        ''' </summary>
        Public Property success() As Boolean
            Get
                Return Me.successField
            End Get
            Set(ByVal value As Boolean)
                Me.successField = value
            End Set
        End Property

        Public Property errorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set(ByVal value As String)
                Me.errorMessageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pinless reply type. Besides the base code and message it carries a separate TPResponseCode
    ''' and TPResponseMessage as strings, an order number, an MSISDN and three Decimal amounts. The
    ''' class name, underscore included, is the XML type name used in xsi:type, so renaming the
    ''' class breaks matching with existing documents. MTNPinlessResponseData,
    ''' CellCPinlessResponseData and VodacomPinlessResponseData have identical members but share no
    ''' code, so a change to this shape has to be repeated in each of them by hand.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")> _
    Public Class _8TAPinlessResponseData
        Inherits BaseResponse

        ''' <summary>
        ''' Kept as text even though the inherited ResponseCode is an Integer, so the two codes
        ''' cannot be compared directly without converting one of them.
        ''' </summary>
        Private tPResponseCodeField As String
        Private tPResponseMessageField As String
        Private orderNumberField As String
        Private mSISDNField As String
        ''' <summary>
        ''' The three amounts default to 0 and are always written. For example, a reply with only
        ''' ResponseCode set to 5 serializes ResponseCode 5, and TransactionAmount, MerchantFee and
        ''' MerchantBalance each as 0. The unset strings TPResponseCode, TPResponseMessage,
        ''' OrderNumber and MSISDN produce no elements at all.
        ''' </summary>
        Private transactionAmountField As Decimal
        Private merchantFeeField As Decimal
        ''' <summary>
        ''' Holds whatever balance the reply states; nothing here derives it from TransactionAmount
        ''' and MerchantFee.
        ''' </summary>
        Private merchantBalanceField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property TPResponseCode() As String
            Get
                Return Me.tPResponseCodeField
            End Get
            Set(ByVal value As String)
                Me.tPResponseCodeField = value
            End Set
        End Property

        Public Property TPResponseMessage() As String
            Get
                Return Me.tPResponseMessageField
            End Get
            Set(ByVal value As String)
                Me.tPResponseMessageField = value
            End Set
        End Property

        ''' <summary>
        ''' The order number is text, so its format and any leading zeros are kept as received.
        ''' </summary>
        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set(ByVal value As String)
                Me.orderNumberField = value
            End Set
        End Property

        ''' <summary>
        ''' MSISDN is a string, so leading zeros or a plus sign survive unchanged.
        ''' </summary>
        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set(ByVal value As String)
                Me.mSISDNField = value
            End Set
        End Property

        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set(ByVal value As Decimal)
                Me.transactionAmountField = value
            End Set
        End Property

        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantFeeField = value
            End Set
        End Property

        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pinless reply with the same shape as _8TAPinlessResponseData, and the same default-value and
    ''' naming rules apply. Its XML type name is MTNPinlessResponseData, which is what xsi:type must
    ''' say for XmlSerializer to choose this class.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")> _
    Public Class MTNPinlessResponseData
        Inherits BaseResponse

        ''' <summary>
        ''' A text code beside the inherited integer ResponseCode; the two are set independently of
        ''' each other.
        ''' </summary>
        Private tPResponseCodeField As String
        Private tPResponseMessageField As String
        Private orderNumberField As String
        Private mSISDNField As String
        ''' <summary>
        ''' Decimal amount: a missing element on input leaves it at 0, not at an empty or unknown
        ''' value.
        ''' </summary>
        Private transactionAmountField As Decimal
        Private merchantFeeField As Decimal
        Private merchantBalanceField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property TPResponseCode() As String
            Get
                Return Me.tPResponseCodeField
            End Get
            Set(ByVal value As String)
                Me.tPResponseCodeField = value
            End Set
        End Property

        Public Property TPResponseMessage() As String
            Get
                Return Me.tPResponseMessageField
            End Get
            Set(ByVal value As String)
                Me.tPResponseMessageField = value
            End Set
        End Property

        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set(ByVal value As String)
                Me.orderNumberField = value
            End Set
        End Property

        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set(ByVal value As String)
                Me.mSISDNField = value
            End Set
        End Property

        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set(ByVal value As Decimal)
                Me.transactionAmountField = value
            End Set
        End Property

        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantFeeField = value
            End Set
        End Property

        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Status reply holding a status string and description, an integer result and error code, and
    ''' an error description. CellCResults and CellCErrorCode are Integers that default to 0 and are
    ''' always written. A reply that omits them therefore reads back as 0 in both, the same as if 0
    ''' had been sent.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class CellCStatusCheckResponseData
        Inherits BaseResponse

        ''' <summary>
        ''' Status is free text, and no set of allowed values is enforced here.
        ''' </summary>
        Private rechargeStatusField As String
        Private rechargeDescriptionField As String
        Private cellCResultsField As Integer
        Private cellCErrorCodeField As Integer
        ''' <summary>
        ''' The description is independent of CellCErrorCode; nothing here looks one up from the
        ''' other.
        ''' </summary>
        Private cellCErrorDescriptionField As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property RechargeStatus() As String
            Get
                Return Me.rechargeStatusField
            End Get
            Set(ByVal value As String)
                Me.rechargeStatusField = value
            End Set
        End Property

        Public Property RechargeDescription() As String
            Get
                Return Me.rechargeDescriptionField
            End Get
            Set(ByVal value As String)
                Me.rechargeDescriptionField = value
            End Set
        End Property

        Public Property CellCResults() As Integer
            Get
                Return Me.cellCResultsField
            End Get
            Set(ByVal value As Integer)
                Me.cellCResultsField = value
            End Set
        End Property

        Public Property CellCErrorCode() As Integer
            Get
                Return Me.cellCErrorCodeField
            End Get
            Set(ByVal value As Integer)
                Me.cellCErrorCodeField = value
            End Set
        End Property

        Public Property CellCErrorDescription() As String
            Get
                Return Me.cellCErrorDescriptionField
            End Get
            Set(ByVal value As String)
                Me.cellCErrorDescriptionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pinless reply whose members are identical to the other pinless types. Only the class, and so
    ''' the XML type name, differs, and that name is what XmlSerializer uses to pick this class
    ''' through BaseResponse.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CellCPinlessResponseData
        Inherits BaseResponse

        Private tPResponseCodeField As String
        Private tPResponseMessageField As String
        Private orderNumberField As String
        Private mSISDNField As String
        ''' <summary>
        ''' TransactionAmount, MerchantFee and MerchantBalance are all Decimals, so they keep exact
        ''' cents but cannot be left out of the XML.
        ''' </summary>
        Private transactionAmountField As Decimal
        Private merchantFeeField As Decimal
        Private merchantBalanceField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property TPResponseCode() As String
            Get
                Return Me.tPResponseCodeField
            End Get
            Set(ByVal value As String)
                Me.tPResponseCodeField = value
            End Set
        End Property

        Public Property TPResponseMessage() As String
            Get
                Return Me.tPResponseMessageField
            End Get
            Set(ByVal value As String)
                Me.tPResponseMessageField = value
            End Set
        End Property

        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set(ByVal value As String)
                Me.orderNumberField = value
            End Set
        End Property

        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set(ByVal value As String)
                Me.mSISDNField = value
            End Set
        End Property

        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set(ByVal value As Decimal)
                Me.transactionAmountField = value
            End Set
        End Property

        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantFeeField = value
            End Set
        End Property

        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Another pinless reply of identical shape; the same rules on defaults, string codes and type
    ''' names apply as for CellCPinlessResponseData.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class VodacomPinlessResponseData
        Inherits BaseResponse

        Private tPResponseCodeField As String
        Private tPResponseMessageField As String
        Private orderNumberField As String
        ''' <summary>
        ''' Stored as text, so the number keeps its exact written form.
        ''' </summary>
        Private mSISDNField As String
        Private transactionAmountField As Decimal
        Private merchantFeeField As Decimal
        Private merchantBalanceField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property TPResponseCode() As String
            Get
                Return Me.tPResponseCodeField
            End Get
            Set(ByVal value As String)
                Me.tPResponseCodeField = value
            End Set
        End Property

        Public Property TPResponseMessage() As String
            Get
                Return Me.tPResponseMessageField
            End Get
            Set(ByVal value As String)
                Me.tPResponseMessageField = value
            End Set
        End Property

        Public Property OrderNumber() As String
            Get
                Return Me.orderNumberField
            End Get
            Set(ByVal value As String)
                Me.orderNumberField = value
            End Set
        End Property

        Public Property MSISDN() As String
            Get
                Return Me.mSISDNField
            End Get
            Set(ByVal value As String)
                Me.mSISDNField = value
            End Set
        End Property

        Public Property TransactionAmount() As Decimal
            Get
                Return Me.transactionAmountField
            End Get
            Set(ByVal value As Decimal)
                Me.transactionAmountField = value
            End Set
        End Property

        Public Property MerchantFee() As Decimal
            Get
                Return Me.merchantFeeField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantFeeField = value
            End Set
        End Property

        Public Property MerchantBalance() As Decimal
            Get
                Return Me.merchantBalanceField
            End Get
            Set(ByVal value As Decimal)
                Me.merchantBalanceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply carrying one product tree: groupTree is the root TreeNodeOfGroupNode, and groups and
    ''' products hang beneath it through Children. The property name starts lower-case, so the
    ''' element is groupTree exactly. A reply with no tree leaves it Nothing, which callers must
    ''' check before walking it.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ProductTreeByTypeResponseData
        Inherits BaseResponse

        Private groupTreeField As TreeNodeOfGroupNode

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property groupTree() As TreeNodeOfGroupNode
            Get
                Return Me.groupTreeField
            End Get
            Set(ByVal value As TreeNodeOfGroupNode)
                Me.groupTreeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply holding an array of ProductList items. The property ProductList has the same name as
    ''' its element type. With no XmlArrayItem attribute, the items are written as ProductList
    ''' elements inside a ProductList wrapper element. Because this array lacks IsNullable:=False, a
    ''' Nothing entry is written as a nil element rather than dropped.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class ProductListResponseData
        Inherits BaseResponse

        ''' <summary>
        ''' Stays Nothing until assigned, so loops over the reply's list need a Nothing check first.
        ''' </summary>
        Private productListField() As ProductList

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ProductList() As ProductList()
            Get
                Return Me.productListField
            End Get
            Set(ByVal value As ProductList())
                Me.productListField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply holding an array of ProductTypeList items, laid out like ProductListResponseData: the
    ''' wrapper and item elements are both named ProductTypeList. A reply that lists no types can
    ''' leave the array Nothing rather than empty.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ProductTypeListResponseData
        Inherits BaseResponse

        Private productTypeListField() As ProductTypeList

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The setter stores the array reference as given, so the reply and whoever built the array
        ''' share the same items.
        ''' </summary>
        Public Property ProductTypeList() As ProductTypeList()
            Get
                Return Me.productTypeListField
            End Get
            Set(ByVal value As ProductTypeList())
                Me.productTypeListField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one data or SMS bundle product with its short code, name, value and size. It
    ''' derives from BaseResponse, so as an item of ListGetProductResponseDataBundles each bundle
    ''' also carries its own ResponseCode, always written, and a ResponseMessage if one is set.
    ''' These are per item and separate from the list reply's own code.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class GetProductResponseDataBundles
        Inherits BaseResponse

        ''' <summary>
        ''' Free text; nothing here restricts it to a fixed set of values.
        ''' </summary>
        Private smsOrBundlePackageField As String
        Private productNameField As String
        Private tSSProductBundleShortCodeField As String
        Private tSSProductBundleNameField As String
        ''' <summary>
        ''' Value and size are Decimals that default to 0, so a bundle read without them reports 0
        ''' rather than unknown. A size of 0.5 is held exactly.
        ''' </summary>
        Private tSSProductBundleValueField As Decimal
        Private tSSProductBundleMegsField As Decimal

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property SmsOrBundlePackage() As String
            Get
                Return Me.smsOrBundlePackageField
            End Get
            Set(ByVal value As String)
                Me.smsOrBundlePackageField = value
            End Set
        End Property

        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set(ByVal value As String)
                Me.productNameField = value
            End Set
        End Property

        ''' <summary>
        ''' The short code is a string, so it is matched as text and keeps any leading zeros.
        ''' </summary>
        Public Property TSSProductBundleShortCode() As String
            Get
                Return Me.tSSProductBundleShortCodeField
            End Get
            Set(ByVal value As String)
                Me.tSSProductBundleShortCodeField = value
            End Set
        End Property

        Public Property TSSProductBundleName() As String
            Get
                Return Me.tSSProductBundleNameField
            End Get
            Set(ByVal value As String)
                Me.tSSProductBundleNameField = value
            End Set
        End Property

        Public Property TSSProductBundleValue() As Decimal
            Get
                Return Me.tSSProductBundleValueField
            End Get
            Set(ByVal value As Decimal)
                Me.tSSProductBundleValueField = value
            End Set
        End Property

        Public Property TSSProductBundleMegs() As Decimal
            Get
                Return Me.tSSProductBundleMegsField
            End Get
            Set(ByVal value As Decimal)
                Me.tSSProductBundleMegsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply holding an array of bundles. The array has no XmlArrayItem attribute, so its items are
    ''' written under the element name GetProductResponseDataBundles inside a ListOfDataBundles
    ''' wrapper.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")> _
    Public Class ListGetProductResponseDataBundles
        Inherits BaseResponse

        ''' <summary>
        ''' The items are full BaseResponse objects, so each one serializes its own ResponseCode
        ''' element, normally 0 unless set per item.
        ''' </summary>
        Private listOfDataBundlesField() As GetProductResponseDataBundles

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ListOfDataBundles() As GetProductResponseDataBundles()
            Get
                Return Me.listOfDataBundlesField
            End Get
            Set(ByVal value As GetProductResponseDataBundles())
                Me.listOfDataBundlesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply holding the list of airtime voucher descriptions. The array carries IsNullable:=False,
    ''' so Nothing entries are dropped on output, and the items appear as AirtimeVoucherCodeEntry
    ''' elements inside AirtimeVoucherCodes.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")> _
    Public Class AirtimeVoucherCodesResponseData
        Inherits BaseResponse

        Private airtimeVoucherCodesField() As AirtimeVoucherCodeEntry

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property AirtimeVoucherCodes() As AirtimeVoucherCodeEntry()
            Get
                ' Returns the stored array itself, so changing an item through it changes the
                ' reply.
                Return Me.airtimeVoucherCodesField
            End Get
            Set(ByVal value As AirtimeVoucherCodeEntry())
                Me.airtimeVoucherCodesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply holding the list of vendors, laid out the same way: AirtimeVendorEntry items inside an
    ''' AirtimeVendors wrapper, with Nothing entries dropped. The setter stores the array as given,
    ''' so callers that share the array see each other's changes.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class AirtimeVendorsResponseData
        Inherits BaseResponse

        ''' <summary>
        ''' Nothing until assigned; a reply with no vendors should be checked for Nothing before its
        ''' length is read.
        ''' </summary>
        Private airtimeVendorsField() As AirtimeVendorEntry

        Public Sub New()
            MyBase.New()
        End Sub

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property AirtimeVendors() As AirtimeVendorEntry()
            Get
                Return Me.airtimeVendorsField
            End Get
            Set(ByVal value As AirtimeVendorEntry())
                Me.airtimeVendorsField = value
            End Set
        End Property
    End Class

End Namespace
