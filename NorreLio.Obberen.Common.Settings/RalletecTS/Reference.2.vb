Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RalletecTS
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")>  _
    Public Enum MerchantType
        
        '''<remarks/>
        MERCHANT_UNKNOWN
        
        '''<remarks/>
        MERCHANT_CUSTOMER
        
        '''<remarks/>
        MERCHANT_REGISTERED
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")>  _
    Public Enum StockLevelType
        
        '''<remarks/>
        PoolStockLevel
        
        '''<remarks/>
        FlaggedStockLevel
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")>  _
    Public Enum Title
        
        '''<remarks/>
        TITLE_UNKNOWN
        
        '''<remarks/>
        TITLE_MR
        
        '''<remarks/>
        TITLE_MRS
        
        '''<remarks/>
        TITLE_MISS
        
        '''<remarks/>
        TITLE_DR
        
        '''<remarks/>
        TITLE_REV
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetMerchantBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetMerchantBalanceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetMerchantDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMerchantDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetProductListByTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductListByTypeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetProductTreeByTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductTreeByTypeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetProductTypeListCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductTypeListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MTNPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As MTNPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MTNPinlessValidateCompletedEventHandler(ByVal sender As Object, ByVal e As MTNPinlessValidateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MerchantBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As MerchantBalanceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MerchantCreditAllocationCompletedEventHandler(ByVal sender As Object, ByVal e As MerchantCreditAllocationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MerchantTransferFundsUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As MerchantTransferFundsUpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReconciliationCompletedEventHandler(ByVal sender As Object, ByVal e As ReconciliationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UpdateMerchantDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMerchantDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VodacomPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As VodacomPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VodacomPinlessValidateCompletedEventHandler(ByVal sender As Object, ByVal e As VodacomPinlessValidateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderResendCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderResendCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderReversalCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderReversalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderWithDeliveryCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderWithDeliveryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherStockLevelsCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherStockLevelsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub _8TAPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As _8TAPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub _8TAPinlessValidateCompletedEventHandler(ByVal sender As Object, ByVal e As _8TAPinlessValidateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub FundsTransferInterMerchantCompletedEventHandler(ByVal sender As Object, ByVal e As FundsTransferInterMerchantCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub AirtimeVendorsCompletedEventHandler(ByVal sender As Object, ByVal e As AirtimeVendorsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub AirtimeVoucherCodesCompletedEventHandler(ByVal sender As Object, ByVal e As AirtimeVoucherCodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetAllDataBundlesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllDataBundlesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CellCPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As CellCPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CellCPinlessRechargeStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CellCPinlessRechargeStatusCompletedEventArgs)
    
End Namespace

Namespace RalletecWS
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")>  _
    Public Enum MerchantType
        
        '''<remarks/>
        MERCHANT_UNKNOWN
        
        '''<remarks/>
        MERCHANT_CUSTOMER
        
        '''<remarks/>
        MERCHANT_REGISTERED
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060")>  _
    Public Enum SmsOrBundle
        
        '''<remarks/>
        SMS
        
        '''<remarks/>
        Data
        
        '''<remarks/>
        Other
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Enum StockLevelType
        
        '''<remarks/>
        PoolStockLevel
        
        '''<remarks/>
        FlaggedStockLevel
    End Enum
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="TSS.CLIRetail/")>  _
    Public Enum Title
        
        '''<remarks/>
        TITLE_UNKNOWN
        
        '''<remarks/>
        TITLE_MR
        
        '''<remarks/>
        TITLE_MRS
        
        '''<remarks/>
        TITLE_MISS
        
        '''<remarks/>
        TITLE_DR
        
        '''<remarks/>
        TITLE_REV
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub AirtimeVendorsCompletedEventHandler(ByVal sender As Object, ByVal e As AirtimeVendorsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub AirtimeVoucherCodesCompletedEventHandler(ByVal sender As Object, ByVal e As AirtimeVoucherCodesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CellCPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As CellCPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CellCPinlessRechargeStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CellCPinlessRechargeStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ElectricityPrevendCompletedEventHandler(ByVal sender As Object, ByVal e As ElectricityPrevendCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ElectricityReprintCompletedEventHandler(ByVal sender As Object, ByVal e As ElectricityReprintCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ElectricityStartTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As ElectricityStartTransactionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ElectricityVendCompletedEventHandler(ByVal sender As Object, ByVal e As ElectricityVendCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ElectricityVendConfirmCompletedEventHandler(ByVal sender As Object, ByVal e As ElectricityVendConfirmCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetAllDataBundlesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllDataBundlesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetMerchantDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMerchantDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetMunicipalityListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMunicipalityListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetProductResponseDataBundlesCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductResponseDataBundlesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MTNPinlessBundleRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As MTNPinlessBundleRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MTNPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As MTNPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MTNPinlessValidateCompletedEventHandler(ByVal sender As Object, ByVal e As MTNPinlessValidateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MerchantBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As MerchantBalanceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MuncipalityConfirmCompletedEventHandler(ByVal sender As Object, ByVal e As MuncipalityConfirmCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MuncipalityReprintByRecipetNoCompletedEventHandler(ByVal sender As Object, ByVal e As MuncipalityReprintByRecipetNoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub MuncipalityValidateCompletedEventHandler(ByVal sender As Object, ByVal e As MuncipalityValidateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReconciliationCompletedEventHandler(ByVal sender As Object, ByVal e As ReconciliationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UpdateMerchantDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMerchantDetailsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VodacomPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As VodacomPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VodacomPinlessRechargePushCompletedEventHandler(ByVal sender As Object, ByVal e As VodacomPinlessRechargePushCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VodacomPinlessValidateCompletedEventHandler(ByVal sender As Object, ByVal e As VodacomPinlessValidateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderResendCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderResendCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderReversalCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderReversalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherOrderWithDeliveryCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherOrderWithDeliveryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VoucherStockLevelsCompletedEventHandler(ByVal sender As Object, ByVal e As VoucherStockLevelsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub _8TAPinlessRechargeCompletedEventHandler(ByVal sender As Object, ByVal e As _8TAPinlessRechargeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub _8taPinlessValidateCompletedEventHandler(ByVal sender As Object, ByVal e As _8taPinlessValidateCompletedEventArgs)
    
End Namespace
