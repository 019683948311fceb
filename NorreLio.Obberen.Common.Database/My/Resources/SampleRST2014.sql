-- The sample company of the remote sales terminal (version 100062), with made-up master data and
-- a few documents. Running it again replaces the sample company.
IF DB_ID(N'palrsSample') IS NOT NULL DROP DATABASE [palrsSample]
GO
CREATE DATABASE [palrsSample]
GO
USE [palrsSample]
GO
CREATE TABLE [dbo].[tblVersion] (
    [intVersion] int NOT NULL,
    [intCreatedVersion] int NOT NULL,
    [intYear] int NOT NULL,
    [strSoftVersion] nvarchar(20) NOT NULL,
    [uID] uniqueidentifier NOT NULL
)
GO
CREATE TABLE [dbo].[tblSettings] (
    [strServer] nvarchar(100) NOT NULL,
    [strCalneroCo] nvarchar(100) NOT NULL,
    [strUser] nvarchar(255) NOT NULL,
    [strPassword] nvarchar(255) NOT NULL,
    [intPort] int NOT NULL,
    [intTerminalNo] int NOT NULL,
    [bitUseDefLocation] bit NOT NULL,
    [strLocation] nvarchar(10) NULL,
    [intProcessDocs] int NOT NULL
)
GO
CREATE TABLE [dbo].[tblLastIDs] (
    [lngSONumber] int NOT NULL,
    [lngQuoteNumber] int NOT NULL,
    [lngCRNumber] int NOT NULL,
    [lngQuSysNumber] int NOT NULL
)
GO
CREATE TABLE [dbo].[tblCustomers] (
    [strCustName] nvarchar(50) NOT NULL,
    [strStreet1] nvarchar(100) NOT NULL,
    [strStreet2] nvarchar(100) NOT NULL,
    [strCity] nvarchar(50) NOT NULL,
    [strProvince] nvarchar(50) NOT NULL,
    [strPostal] nvarchar(20) NOT NULL,
    [strPhone] nvarchar(50) NOT NULL,
    [strCellPhone] nvarchar(50) NOT NULL,
    [strFax] nvarchar(50) NOT NULL,
    [strEmail] nvarchar(50) NOT NULL,
    [strVAT] nvarchar(50) NOT NULL,
    [strCK] nvarchar(50) NOT NULL,
    [decBalDue] decimal(18,4) NOT NULL,
    [decYTDPurch] decimal(18,4) NOT NULL,
    [decOpenOrders] decimal(18,4) NOT NULL,
    [intDelMethod] int NOT NULL,
    [bitCreditCtrl] bit NOT NULL,
    [decCreditLimit] decimal(18,4) NOT NULL,
    [bitCreditHold] bit NOT NULL,
    [bitInactive] bit NOT NULL,
    [dteUpdated] datetime NOT NULL,
    [strContact] nvarchar(100) NOT NULL,
    [strField1] nvarchar(50) NOT NULL,
    [strField2] nvarchar(50) NOT NULL,
    [strField3] nvarchar(50) NOT NULL,
    [strField4] nvarchar(50) NOT NULL,
    [strField5] nvarchar(50) NOT NULL,
    [strField6] nvarchar(50) NOT NULL,
    [strTaxCode] nvarchar(2) NULL,
    [dteSince] datetime NOT NULL,
    [strNotes] nvarchar(4000) NOT NULL,
    [strPricelist] nvarchar(20) NOT NULL,
    [uID] uniqueidentifier NOT NULL,
    [decIntRate] decimal(18,4) NOT NULL,
    [strCustDesc] nvarchar(50) NOT NULL,
    [strCountry] nvarchar(50) NOT NULL,
    [strTerm] nvarchar(50) NOT NULL,
    [intDept] int NULL,
    [strCurrency] nvarchar(3) NOT NULL,
    [decBalDueF] decimal(18,4) NOT NULL,
    [decYTDPurchF] decimal(18,4) NOT NULL,
    [decOpenOrdersF] decimal(18,4) NOT NULL,
    [strField7] nvarchar(50) NOT NULL,
    [strField8] nvarchar(50) NOT NULL,
    [strField9] nvarchar(50) NOT NULL,
    [strField10] nvarchar(50) NOT NULL,
    [strField11] nvarchar(50) NOT NULL,
    [strField12] nvarchar(50) NOT NULL,
    [strEmailInv] nvarchar(50) NOT NULL,
    [strEmailStat] nvarchar(50) NOT NULL,
    [strCustCategory] nvarchar(50) NOT NULL,
    [strCountryCode] nvarchar(10) NULL,
    [strTenderType] nvarchar(50) NOT NULL,
    [decTradeDiscPerc] decimal(18,4) NOT NULL,
    [bitSync] bit NOT NULL,
    [dteCreated] datetime NOT NULL,
    [intExtra1] int NOT NULL,
    [intExtra2] int NOT NULL,
    [strExtra1] nvarchar(50) NULL,
    [strExtra2] nvarchar(50) NULL,
    [strExtra3] nvarchar(50) NULL,
    [intExtra3] int NOT NULL,
    [strExtra4] nvarchar(50) NOT NULL,
    [strExtra5] nvarchar(50) NOT NULL,
    [strExtra6] nvarchar(50) NULL,
    [bitExtra1] bit NOT NULL,
    [bitExtra2] bit NOT NULL,
    [bitExtra3] bit NOT NULL,
    [strExtra7] nvarchar(50) NOT NULL,
    [strRSTTerminalSync] nvarchar(10) NULL,
    [strExtra8] nvarchar(50) NULL,
    [strExtra9] nvarchar(50) NULL,
    [strExtra10] nvarchar(50) NOT NULL,
    [intExtra4] int NOT NULL,
    [intExtra5] int NOT NULL,
    CONSTRAINT [PK_tblCustomers] PRIMARY KEY ([strCustName])
)
GO
CREATE TABLE [dbo].[tblCustomerEx] (
    [strCustName] nvarchar(50) NOT NULL,
    [strTaxName] nvarchar(50) NOT NULL,
    CONSTRAINT [PK_tblCustomerEx] PRIMARY KEY ([strCustName], [strTaxName])
)
GO
CREATE TABLE [dbo].[tblCustomerLoc] (
    [strCustName] nvarchar(50) NOT NULL,
    [strLocName] nvarchar(50) NOT NULL,
    [strStreet1] nvarchar(100) NOT NULL,
    [strStreet2] nvarchar(100) NOT NULL,
    [strCity] nvarchar(50) NOT NULL,
    [strProvince] nvarchar(50) NOT NULL,
    [strPostal] nvarchar(20) NOT NULL,
    [strCountry] nvarchar(50) NOT NULL,
    [strDelRouteCode] nvarchar(20) NULL,
    [strCountryCode] nvarchar(10) NULL,
    [strExtra1] nvarchar(50) NULL,
    CONSTRAINT [PK_tblCustomerLoc] PRIMARY KEY ([strCustName], [strLocName])
)
GO
CREATE TABLE [dbo].[tblCustomerCat] (
    [strCustCategory] nvarchar(50) NOT NULL PRIMARY KEY,
    [bitInactive] bit NOT NULL
)
GO
CREATE TABLE [dbo].[tblCoOpts] (
    [bitUseCredit] bit NOT NULL,
    [decCreditAmt] decimal(18,4) NOT NULL,
    [decRecIntRate] decimal(18,4) NOT NULL,
    [bitMulticurrency] bit NOT NULL,
    [bitDepartments] bit NOT NULL,
    [bitCreditRequests] bit NOT NULL
)
GO
CREATE TABLE [dbo].[tblTaxCodes] (
    [strTaxCode] nvarchar(2) NOT NULL PRIMARY KEY,
    [strDescription] nvarchar(50) NOT NULL,
    [bitDefCustomers] bit NOT NULL,
    [intAllowedJournals] int NOT NULL
)
GO
CREATE TABLE [dbo].[tblTax] (
    [strTaxName] nvarchar(50) NOT NULL PRIMARY KEY,
    [strDescription] nvarchar(50) NOT NULL,
    [decRate] decimal(18,4) NOT NULL,
    [bitIncluded] bit NOT NULL
)
GO
CREATE TABLE [dbo].[tblTaxCodeDefs] (
    [strTaxCode] nvarchar(2) NOT NULL,
    [strTaxName] nvarchar(50) NOT NULL,
    [intStatus] tinyint NOT NULL,
    CONSTRAINT [PK_tblTaxCodeDefs] PRIMARY KEY ([strTaxCode], [strTaxName])
)
GO
CREATE TABLE [dbo].[tblTerms] (
    [strTerm] nvarchar(50) NOT NULL PRIMARY KEY,
    [intAllowedIn] int NOT NULL,
    [bitDefCustomers] bit NOT NULL
)
GO
CREATE TABLE [dbo].[tblCurrency] (
    [strCurrency] nvarchar(3) NOT NULL PRIMARY KEY,
    [strCurrName] nvarchar(50) NOT NULL,
    [bitHome] bit NOT NULL,
    [decExchange] decimal(18,4) NOT NULL
)
GO
CREATE TABLE [dbo].[tblDepartments] (
    [intDept] int NOT NULL PRIMARY KEY,
    [strDesc] nvarchar(50) NOT NULL,
    [bitInactive] bit NOT NULL
)
GO
CREATE TABLE [dbo].[tblDeliveryRoutes] (
    [strDelRouteCode] nvarchar(20) NOT NULL PRIMARY KEY,
    [strDescription] nvarchar(50) NOT NULL
)
GO
CREATE TABLE [dbo].[tblCNReasons] (
    [strCNReason] nvarchar(50) NOT NULL PRIMARY KEY,
    [strDescription] nvarchar(50) NOT NULL
)
GO
CREATE TABLE [dbo].[tblStatusTypes] (
    [strStatusTypeCode] nvarchar(50) NOT NULL PRIMARY KEY,
    [strDescription] nvarchar(50) NOT NULL
)
GO
CREATE TABLE [dbo].[tblPricelists] (
    [strPricelist] nvarchar(20) NOT NULL PRIMARY KEY
)
GO
CREATE TABLE [dbo].[tblInv] (
    [strPartNumber] nvarchar(20) NOT NULL PRIMARY KEY,
    [strDesc] nvarchar(500) NOT NULL,
    [strBarCode] nvarchar(50) NOT NULL,
    [intType] tinyint NOT NULL,
    [strSellUnit] nvarchar(15) NOT NULL,
    [strStockUnit] nvarchar(15) NOT NULL,
    [decSellFromStock] decimal(18,4) NOT NULL,
    [decSumAvail] decimal(18,4) NOT NULL,
    [bitAllowPriceChg] bit NOT NULL,
    [bitInactive] bit NOT NULL,
    [strField1] nvarchar(50) NOT NULL,
    [strField2] nvarchar(50) NOT NULL,
    [strField3] nvarchar(50) NOT NULL,
    [strField4] nvarchar(50) NOT NULL,
    [strField5] nvarchar(50) NOT NULL,
    [strField6] nvarchar(50) NOT NULL
)
GO
CREATE TABLE [dbo].[tblInvPrice] (
    [strPartNumber] nvarchar(20) NOT NULL,
    [strPricelist] nvarchar(20) NOT NULL,
    [decSelling] decimal(18,4) NOT NULL,
    CONSTRAINT [PK_tblInvPrice] PRIMARY KEY ([strPartNumber], [strPricelist])
)
GO
CREATE TABLE [dbo].[tblInvEx] (
    [strPartNumber] nvarchar(20) NOT NULL,
    [strTaxName] nvarchar(50) NOT NULL,
    CONSTRAINT [PK_tblInvEx] PRIMARY KEY ([strPartNumber], [strTaxName])
)
GO
CREATE TABLE [dbo].[tblInvLoc] (
    [strLocName] nvarchar(10) NULL
)
GO
CREATE TABLE [dbo].[tblOrderDoc] (
    [strOrdDocID] nvarchar(50) NOT NULL,
    [intDocType] tinyint NOT NULL,
    [dteSystemDate] datetime NOT NULL,
    [dteJournalDate] datetime NOT NULL,
    [dteRequired] datetime NOT NULL,
    [strUserName] nvarchar(20) NOT NULL,
    [strCustName] nvarchar(50) NOT NULL,
    [strSoldTo] nvarchar(500) NOT NULL,
    [strShipTo] nvarchar(500) NOT NULL,
    [strReference] nvarchar(50) NOT NULL,
    [decSubTotal] decimal(18,4) NOT NULL,
    [decVAT] decimal(18,4) NOT NULL,
    [decTotal] decimal(18,4) NOT NULL,
    [strNotes] nvarchar(500) NOT NULL,
    [bitPrinted] bit NOT NULL,
    [bitEmailed] bit NOT NULL,
    [bitCleared] bit NOT NULL,
    [strSalesName] nvarchar(50) NULL,
    [strAddInfo] nvarchar(50) NOT NULL,
    [strCurrency] nvarchar(3) NOT NULL,
    [bitIsForeign] bit NOT NULL,
    [decSubTotalF] decimal(18,4) NOT NULL,
    [decVATF] decimal(18,4) NOT NULL,
    [decTotalF] decimal(18,4) NOT NULL,
    [decExchange] decimal(18,4) NOT NULL,
    [strTerm] nvarchar(50) NOT NULL,
    [intDept] int NULL,
    [strField1] nvarchar(50) NOT NULL,
    [strField2] nvarchar(50) NOT NULL,
    [strField3] nvarchar(50) NOT NULL,
    [strField4] nvarchar(50) NOT NULL,
    [strField5] nvarchar(50) NOT NULL,
    [strField6] nvarchar(50) NOT NULL,
    [strField7] nvarchar(50) NOT NULL,
    [strField8] nvarchar(50) NOT NULL,
    [strField9] nvarchar(50) NOT NULL,
    [strField10] nvarchar(50) NOT NULL,
    [strField11] nvarchar(50) NOT NULL,
    [strField12] nvarchar(50) NOT NULL,
    [strSubFormated] nvarchar(50) NOT NULL,
    [strVATFormatted] nvarchar(50) NOT NULL,
    [strTotFormatted] nvarchar(50) NOT NULL,
    [dteField13] datetime NOT NULL,
    [dteField14] datetime NOT NULL,
    [decDiscPerc] decimal(18,4) NULL,
    [decDiscAmt] decimal(18,4) NULL,
    [decDiscAmtF] decimal(18,4) NULL,
    [strDiscFormatted] nvarchar(max) NULL,
    [strExtra1] nvarchar(50) NULL,
    [strStatusTypeCode] nvarchar(50) NULL,
    [bitBookmark] bit NOT NULL,
    [strCNReason] nvarchar(50) NULL,
    CONSTRAINT [PK_tblOrderDoc] PRIMARY KEY ([strOrdDocID])
)
GO
CREATE TABLE [dbo].[tblOrderDocDT] (
    [strOrdDocID] nvarchar(50) NOT NULL,
    [intLineNo] int NOT NULL,
    [strPartNumber] nvarchar(20) NOT NULL,
    [strLocation] nvarchar(10) NOT NULL,
    [strPartDesc] nvarchar(500) NOT NULL,
    [decQty] decimal(18,4) NOT NULL,
    [decQtyRemaining] decimal(18,4) NOT NULL,
    [strUnit] nvarchar(15) NOT NULL,
    [intType] tinyint NOT NULL,
    [decPriceEaExc] decimal(18,4) NOT NULL,
    [decLineTotExc] decimal(18,4) NOT NULL,
    [decLineTaxAmt] decimal(18,4) NOT NULL,
    [decPriceEaInc] decimal(18,4) NOT NULL,
    [decLineTotInc] decimal(18,4) NOT NULL,
    [strTaxCode] nvarchar(2) NOT NULL,
    [imgTaxObj] varbinary(max) NULL,
    [strCurrency] nvarchar(3) NOT NULL,
    [bitIsForeign] bit NOT NULL,
    [decPriceEaExcF] decimal(18,4) NOT NULL,
    [decLineTotExcF] decimal(18,4) NOT NULL,
    [decLineTaxAmtF] decimal(18,4) NOT NULL,
    [decEaIncTaxF] decimal(18,4) NOT NULL,
    [decTotIncTaxF] decimal(18,4) NOT NULL,
    [strInvField1] nvarchar(50) NOT NULL,
    [strInvField2] nvarchar(50) NOT NULL,
    [strInvField3] nvarchar(50) NOT NULL,
    [strInvField4] nvarchar(50) NOT NULL,
    [strInvField5] nvarchar(50) NOT NULL,
    [strInvField6] nvarchar(50) NOT NULL,
    [strLineField1] nvarchar(50) NOT NULL,
    [strLineField2] nvarchar(50) NOT NULL,
    [strLineField3] nvarchar(50) NOT NULL,
    [strLineField4] nvarchar(50) NOT NULL,
    [strLineField5] nvarchar(50) NOT NULL,
    [strLineField6] nvarchar(50) NOT NULL,
    [strLineField7] nvarchar(50) NOT NULL,
    [strLineField8] nvarchar(50) NOT NULL,
    [strLineField9] nvarchar(50) NOT NULL,
    [strLineField10] nvarchar(50) NOT NULL,
    [strLineField11] nvarchar(50) NOT NULL,
    [strLineField12] nvarchar(50) NOT NULL,
    [decLineDiscPerc] decimal(18,4) NULL,
    [decLineDiscAmt] decimal(18,4) NULL,
    [decLineDiscAmtF] decimal(18,4) NULL,
    [bitDiscountTax] bit NOT NULL,
    [decStockQty] decimal(18,4) NOT NULL,
    [strStockUnit] nvarchar(15) NOT NULL,
    [decStockQtyRemain] decimal(18,4) NOT NULL,
    [strSalesName] nvarchar(50) NULL,
    CONSTRAINT [PK_tblOrderDocDT] PRIMARY KEY ([strOrdDocID], [intLineNo])
)
GO
CREATE TABLE [dbo].[tblOrderDocQ] (
    [strOrdDocID] nvarchar(50) NOT NULL,
    [dteSystemDate] datetime NOT NULL,
    [dteJournalDate] datetime NOT NULL,
    [dteRequired] datetime NOT NULL,
    [strUserName] nvarchar(20) NOT NULL,
    [strSoldTo] nvarchar(500) NOT NULL,
    [strShipTo] nvarchar(500) NOT NULL,
    [strReference] nvarchar(50) NOT NULL,
    [decSubTotal] decimal(18,4) NOT NULL,
    [decVAT] decimal(18,4) NOT NULL,
    [decTotal] decimal(18,4) NOT NULL,
    [strNotes] nvarchar(500) NOT NULL,
    [bitPrinted] bit NOT NULL,
    [bitEmailed] bit NOT NULL,
    [bitCleared] bit NOT NULL,
    [strSalesName] nvarchar(50) NULL,
    [strAddInfo] nvarchar(50) NOT NULL,
    [strCurrency] nvarchar(3) NOT NULL,
    [bitIsForeign] bit NOT NULL,
    [decSubTotalF] decimal(18,4) NOT NULL,
    [decVATF] decimal(18,4) NOT NULL,
    [decTotalF] decimal(18,4) NOT NULL,
    [decExchange] decimal(18,4) NOT NULL,
    [strTerm] nvarchar(50) NOT NULL,
    [intDept] int NULL,
    [strField1] nvarchar(50) NOT NULL,
    [strField2] nvarchar(50) NOT NULL,
    [strField3] nvarchar(50) NOT NULL,
    [strField4] nvarchar(50) NOT NULL,
    [strField5] nvarchar(50) NOT NULL,
    [strField6] nvarchar(50) NOT NULL,
    [strField7] nvarchar(50) NOT NULL,
    [strField8] nvarchar(50) NOT NULL,
    [strField9] nvarchar(50) NOT NULL,
    [strField10] nvarchar(50) NOT NULL,
    [strField11] nvarchar(50) NOT NULL,
    [strField12] nvarchar(50) NOT NULL,
    [strSubFormated] nvarchar(50) NOT NULL,
    [strVATFormatted] nvarchar(50) NOT NULL,
    [strTotFormatted] nvarchar(50) NOT NULL,
    [decTotalCost] decimal(18,4) NOT NULL,
    [decTotalMarkup] decimal(18,4) NOT NULL,
    [strCustName] nvarchar(50) NULL,
    [decDiscPerc] decimal(18,4) NOT NULL,
    [decDiscAmt] decimal(18,4) NOT NULL,
    [decDiscAmtF] decimal(18,4) NOT NULL,
    [strDiscFormatted] nvarchar(max) NOT NULL,
    [strStatusTypeCode] nvarchar(max) NULL,
    CONSTRAINT [PK_tblOrderDocQ] PRIMARY KEY ([strOrdDocID])
)
GO
CREATE TABLE [dbo].[tblOrderDocQDT] (
    [strOrdDocID] nvarchar(50) NOT NULL,
    [intLineNo] int NOT NULL,
    [strPartNumber] nvarchar(20) NOT NULL,
    [strLocation] nvarchar(10) NOT NULL,
    [strPartDesc] nvarchar(500) NOT NULL,
    [decQty] decimal(18,4) NOT NULL,
    [strUnit] nvarchar(15) NOT NULL,
    [decCost] decimal(18,4) NOT NULL,
    [decMarkUp] decimal(18,4) NOT NULL,
    [decPriceEaExc] decimal(18,4) NOT NULL,
    [decLineTotExc] decimal(18,4) NOT NULL,
    [decLineTaxAmt] decimal(18,4) NOT NULL,
    [decPriceEaInc] decimal(18,4) NOT NULL,
    [decLineTotInc] decimal(18,4) NOT NULL,
    [strTaxCode] nvarchar(2) NOT NULL,
    [imgTaxObj] varbinary(max) NULL,
    [strCurrency] nvarchar(3) NOT NULL,
    [bitIsForeign] bit NOT NULL,
    [decPriceEaExcF] decimal(18,4) NOT NULL,
    [decLineTotExcF] decimal(18,4) NOT NULL,
    [decLineTaxAmtF] decimal(18,4) NOT NULL,
    [decEaIncTaxF] decimal(18,4) NOT NULL,
    [decTotIncTaxF] decimal(18,4) NOT NULL,
    [decTotalCost] decimal(18,4) NOT NULL,
    [strInvField1] nvarchar(50) NOT NULL,
    [strInvField2] nvarchar(50) NOT NULL,
    [strInvField3] nvarchar(50) NOT NULL,
    [strInvField4] nvarchar(50) NOT NULL,
    [strInvField5] nvarchar(50) NOT NULL,
    [strInvField6] nvarchar(50) NOT NULL,
    [strLineField1] nvarchar(50) NOT NULL,
    [strLineField2] nvarchar(50) NOT NULL,
    [strLineField3] nvarchar(50) NOT NULL,
    [strLineField4] nvarchar(50) NOT NULL,
    [strLineField5] nvarchar(50) NOT NULL,
    [strLineField6] nvarchar(50) NOT NULL,
    [strLineField7] nvarchar(50) NOT NULL,
    [strLineField8] nvarchar(50) NOT NULL,
    [strLineField9] nvarchar(50) NOT NULL,
    [strLineField10] nvarchar(50) NOT NULL,
    [strLineField11] nvarchar(50) NOT NULL,
    [strLineField12] nvarchar(50) NOT NULL,
    [decLineDiscPerc] decimal(18,4) NOT NULL,
    [decLineDiscAmt] decimal(18,4) NOT NULL,
    [decLineDiscAmtF] decimal(18,4) NOT NULL,
    [strVendName] nvarchar(max) NULL,
    [bitDiscountTax] bit NOT NULL,
    [strSalesName] nvarchar(50) NULL,
    CONSTRAINT [PK_tblOrderDocQDT] PRIMARY KEY ([strOrdDocID], [intLineNo])
)
GO
CREATE TABLE [dbo].[tblForms] (
    [strPO] nvarchar(255) NOT NULL,
    [strPI] nvarchar(255) NOT NULL,
    [strQU] nvarchar(255) NOT NULL,
    [strSO] nvarchar(255) NOT NULL,
    [strIN] nvarchar(255) NOT NULL,
    [strDN] nvarchar(255) NOT NULL,
    [strST] nvarchar(255) NOT NULL,
    [strRC] nvarchar(255) NOT NULL,
    [strRM] nvarchar(255) NOT NULL,
    [strRMsg] nvarchar(max) NOT NULL,
    [strPMsg] nvarchar(max) NOT NULL,
    [strCopy] nvarchar(255) NOT NULL,
    [strDup] nvarchar(255) NOT NULL,
    [strCarbon] nvarchar(255) NOT NULL,
    [strOther] nvarchar(255) NOT NULL,
    [strPOS] nvarchar(255) NOT NULL,
    [strRQ] nvarchar(255) NOT NULL,
    [bitGlobal] bit NOT NULL,
    [strMachine] nvarchar(255) NULL,
    [strSTBBF] nvarchar(255) NOT NULL,
    [strQS] nvarchar(255) NOT NULL,
    [strSTSLS] nvarchar(255) NOT NULL,
    [strGR] nvarchar(255) NOT NULL,
    [strLBL] nvarchar(255) NOT NULL,
    [strTK] nvarchar(255) NOT NULL,
    [strSP] nvarchar(255) NOT NULL,
    [strSH] nvarchar(255) NOT NULL,
    [strMS] nvarchar(255) NOT NULL,
    [strSHLBL] nvarchar(255) NOT NULL,
    [strMSLBL] nvarchar(255) NOT NULL,
    [strColFrm1] nvarchar(255) NOT NULL,
    [strColFrm2] nvarchar(255) NOT NULL,
    [strColFrm3] nvarchar(255) NOT NULL,
    [strQS2] nvarchar(255) NOT NULL,
    [strQS3] nvarchar(255) NOT NULL,
    [strQS4] nvarchar(255) NOT NULL,
    [strQS5] nvarchar(255) NOT NULL,
    [strCR] nvarchar(255) NOT NULL,
    [strInvPL] nvarchar(255) NOT NULL,
    [strRMApproved] nvarchar(255) NOT NULL,
    [strRMsgSO] nvarchar(max) NOT NULL,
    [strRMsgSQ] nvarchar(max) NOT NULL,
    [strRMsgFQ] nvarchar(max) NOT NULL,
    [strRMsgCN] nvarchar(max) NOT NULL,
    [strRMsgCR] nvarchar(max) NOT NULL,
    [strRMsgRC] nvarchar(max) NOT NULL,
    [strRMsgCL] nvarchar(max) NOT NULL,
    [strRMsgPL] nvarchar(max) NOT NULL,
    [strRMsgST] nvarchar(max) NOT NULL,
    [strPMsgPO] nvarchar(max) NOT NULL,
    [strPMsgPQ] nvarchar(max) NOT NULL,
    [strPMsgDN] nvarchar(max) NOT NULL,
    [strPMsgPY] nvarchar(max) NOT NULL,
    [strPMsgPYA] nvarchar(max) NOT NULL,
    [strWHMsgGRV] nvarchar(max) NOT NULL,
    [strWHMsgSP] nvarchar(max) NOT NULL,
    [strWHMsgPS] nvarchar(max) NOT NULL,
    [strWHMsgMF] nvarchar(max) NOT NULL,
    [strWHMsgBL] nvarchar(max) NOT NULL,
    [bitShowTotalsOnDocTK] bit NOT NULL,
    [bitShowTotalsOnDocSP] bit NOT NULL,
    [strRFQ] nvarchar(255) NOT NULL,
    [strInvADJ] nvarchar(255) NOT NULL,
    [strInvTRF] nvarchar(255) NOT NULL,
    [strVoucher] nvarchar(255) NOT NULL,
    [strDA] nvarchar(255) NOT NULL,
    [strRecMsgDA] nvarchar(max) NOT NULL,
    [strRecMsgOverDueInvoices] nvarchar(max) NOT NULL,
    [strOSOS] nvarchar(255) NOT NULL,
    [strRecMsgOSOS] nvarchar(max) NOT NULL,
    [strHPCS] nvarchar(255) NOT NULL
)
GO
CREATE TABLE [dbo].[tblFormsP] (
    [strPO] nvarchar(255) NOT NULL,
    [strPI] nvarchar(255) NOT NULL,
    [strQU] nvarchar(255) NOT NULL,
    [strSO] nvarchar(255) NOT NULL,
    [strIN] nvarchar(255) NOT NULL,
    [strDN] nvarchar(255) NOT NULL,
    [strST] nvarchar(255) NOT NULL,
    [strRC] nvarchar(255) NOT NULL,
    [strRM] nvarchar(255) NOT NULL,
    [strCopy] nvarchar(255) NOT NULL,
    [strDup] nvarchar(255) NOT NULL,
    [strCarbon] nvarchar(255) NOT NULL,
    [strOther] nvarchar(255) NOT NULL,
    [strPOS] nvarchar(255) NOT NULL,
    [strRQ] nvarchar(255) NOT NULL,
    [strMachine] nvarchar(255) NOT NULL,
    [strSTBBF] nvarchar(255) NOT NULL,
    [strQS] nvarchar(255) NOT NULL,
    [strSTSLS] nvarchar(255) NOT NULL,
    [strGR] nvarchar(255) NOT NULL,
    [strLBL] nvarchar(255) NOT NULL,
    [strTK] nvarchar(255) NOT NULL,
    [strSP] nvarchar(255) NOT NULL,
    [strSH] nvarchar(255) NOT NULL,
    [strMS] nvarchar(255) NOT NULL,
    [strSHLBL] nvarchar(255) NOT NULL,
    [strMSLBL] nvarchar(255) NOT NULL,
    [strColFrm1] nvarchar(255) NOT NULL,
    [strColFrm2] nvarchar(255) NOT NULL,
    [strColFrm3] nvarchar(255) NOT NULL,
    [strQS2] nvarchar(255) NOT NULL,
    [strQS3] nvarchar(255) NOT NULL,
    [strQS4] nvarchar(255) NOT NULL,
    [strQS5] nvarchar(255) NOT NULL,
    [strCR] nvarchar(255) NOT NULL,
    [strInvPL] nvarchar(255) NOT NULL,
    [strRMApproved] nvarchar(255) NOT NULL,
    [strRFQ] nvarchar(255) NOT NULL,
    [strInvADJ] nvarchar(255) NOT NULL,
    [strInvTRF] nvarchar(255) NOT NULL,
    [strVoucher] nvarchar(255) NOT NULL,
    [strDA] nvarchar(255) NOT NULL,
    [strOSOS] nvarchar(255) NOT NULL,
    [strHPCS] nvarchar(255) NOT NULL
)
GO
CREATE TABLE [dbo].[tblOptFields] (
    [strRec1] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec2] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec3] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec4] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec5] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec6] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay1] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay2] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay3] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay4] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay5] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay6] nvarchar(50) NOT NULL DEFAULT N'',
    [strOther1] nvarchar(50) NOT NULL DEFAULT N'',
    [strOther2] nvarchar(50) NOT NULL DEFAULT N'',
    [strOther3] nvarchar(50) NOT NULL DEFAULT N'',
    [strOther4] nvarchar(50) NOT NULL DEFAULT N'',
    [strOther5] nvarchar(50) NOT NULL DEFAULT N'',
    [strOther6] nvarchar(50) NOT NULL DEFAULT N'',
    [strInv1] nvarchar(50) NOT NULL DEFAULT N'',
    [strInv2] nvarchar(50) NOT NULL DEFAULT N'',
    [strInv3] nvarchar(50) NOT NULL DEFAULT N'',
    [strInv4] nvarchar(50) NOT NULL DEFAULT N'',
    [strInv5] nvarchar(50) NOT NULL DEFAULT N'',
    [strInv6] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec7] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec8] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec9] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec10] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec11] nvarchar(50) NOT NULL DEFAULT N'',
    [strRec12] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay7] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay8] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay9] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay10] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay11] nvarchar(50) NOT NULL DEFAULT N'',
    [strPay12] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine1] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine2] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine3] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine4] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine5] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine6] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine7] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine8] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine9] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine10] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine11] nvarchar(50) NOT NULL DEFAULT N'',
    [strRecLine12] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine1] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine2] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine3] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine4] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine5] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine6] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine7] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine8] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine9] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine10] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine11] nvarchar(50) NOT NULL DEFAULT N'',
    [strPayLine12] nvarchar(50) NOT NULL DEFAULT N''
)
GO
CREATE TABLE [dbo].[tblVendors] (
    [strVendName] nvarchar(50) NOT NULL PRIMARY KEY,
    [strVendDesc] nvarchar(50) NOT NULL,
    [strContact] nvarchar(100) NOT NULL,
    [strStreet1] nvarchar(100) NOT NULL,
    [strStreet2] nvarchar(100) NOT NULL,
    [strCity] nvarchar(50) NOT NULL,
    [strProvince] nvarchar(50) NOT NULL,
    [strPostal] nvarchar(20) NOT NULL,
    [strPhone] nvarchar(50) NOT NULL,
    [strCellPhone] nvarchar(50) NOT NULL,
    [strFax] nvarchar(50) NOT NULL,
    [strField1] nvarchar(50) NOT NULL, [strField2] nvarchar(50) NOT NULL, [strField3] nvarchar(50) NOT NULL,
    [strField4] nvarchar(50) NOT NULL, [strField5] nvarchar(50) NOT NULL, [strField6] nvarchar(50) NOT NULL,
    [strField7] nvarchar(50) NOT NULL, [strField8] nvarchar(50) NOT NULL, [strField9] nvarchar(50) NOT NULL,
    [strField10] nvarchar(50) NOT NULL, [strField11] nvarchar(50) NOT NULL, [strField12] nvarchar(50) NOT NULL,
    [bitInactive] bit NOT NULL
)
GO
INSERT INTO [dbo].[tblVersion] VALUES (100062, 100062, 2014, N'1.0', NEWID())
GO
INSERT INTO [dbo].[tblLastIDs] VALUES (2, 1, 0, 0)
GO
INSERT INTO [dbo].[tblCoOpts] VALUES (1, 5000.0000, 2.0000, 1, 1, 1)
GO
INSERT INTO [dbo].[tblOptFields] ([strRec1], [strRec2], [strPay1], [strInv1], [strInv2], [strRecLine1], [strRecLine2]) VALUES (N'Sales Area', N'Account Manager', N'Buyer', N'Supplier', N'Shelf', N'Serial Number', N'Colour')
GO
INSERT INTO [dbo].[tblCurrency] VALUES
    (N'USD', N'US Dollar', 1, 1.0000),
    (N'EUR', N'Euro', 0, 1.1000),
    (N'GBP', N'Pound Sterling', 0, 1.2500)
GO
INSERT INTO [dbo].[tblTerms] VALUES
    (N'Net 30 Days', 0, 1),
    (N'Net 60 Days', 2, 0),
    (N'Cash on Delivery', 0, 0),
    (N'Supplier Terms', 1, 0)
GO
INSERT INTO [dbo].[tblCustomerCat] VALUES
    (N'Retail', 0),
    (N'Trade', 0),
    (N'Former Category', 1)
GO
INSERT INTO [dbo].[tblDepartments] VALUES
    (1001, N'Head Office', 0),
    (2001, N'Branch North', 0),
    (3001, N'Closed Branch', 1)
GO
INSERT INTO [dbo].[tblDeliveryRoutes] VALUES
    (N'R1', N'Town Centre'),
    (N'R2', N'Industrial Estate')
GO
INSERT INTO [dbo].[tblCNReasons] VALUES
    (N'Damaged', N'Goods damaged in transit'),
    (N'Returned', N'Goods returned unused'),
    (N'Price', N'Price correction')
GO
INSERT INTO [dbo].[tblStatusTypes] VALUES
    (N'OPEN', N'Open'),
    (N'HOLD', N'On hold')
GO
INSERT INTO [dbo].[tblPricelists] VALUES
    (N'REGULAR'),
    (N'TRADE'),
    (N'PREFERRED')
GO
INSERT INTO [dbo].[tblTax] VALUES
    (N'VAT', N'Value Added Tax', 15.0000, 0),
    (N'LEVY', N'Environmental Levy', 2.0000, 0)
GO
INSERT INTO [dbo].[tblTaxCodes] VALUES
    (N'S', N'Standard Rate', 1, 0),
    (N'L', N'Standard Rate and Levy', 0, 1),
    (N'Z', N'Zero Rated', 0, 0),
    (N'E', N'Exempt', 0, 0),
    (N'P', N'Purchases Only', 0, 2)
GO
INSERT INTO [dbo].[tblTaxCodeDefs] VALUES
    (N'S', N'VAT', 0),
    (N'L', N'VAT', 0),
    (N'L', N'LEVY', 0),
    (N'Z', N'VAT', 1),
    (N'E', N'VAT', 2),
    (N'P', N'VAT', 0)
GO
INSERT INTO [dbo].[tblCustomers] VALUES
    (N'C001', N'1 Sample Street', N'Unit 4', N'Exampleton', N'Region One', N'1001', N'555-0101', N'555-0111', N'555-0121', N'orders@brightside.example', N'VAT-1001', N'', 1250.0000, 8400.0000, 65.5500, 0, 1, 5000.0000, 0, 0, GETDATE(), N'Pat Sample', N'North', N'A. Manager', N'', N'', N'', N'', N'S', '2012-02-01 00:00:00.000', N'Prefers morning deliveries.', N'REGULAR', NEWID(), 2.0000, N'Brightside Hardware', N'Sampleland', N'Net 30 Days', 1001, N'USD', 0, 0, 0, N'', N'', N'', N'', N'', N'', N'invoices@brightside.example', N'accounts@brightside.example', N'Retail', NULL, N'On Account', 0, 1, GETDATE(), 0, 0, NULL, NULL, NULL, 0, N'DEFAULT', N'', NULL, 1, 1, 1, N'', NULL, NULL, NULL, N'', 0, 0),
    (N'C002', N'22 Demo Avenue', N'', N'Testford', N'Region Two', N'2002', N'555-0102', N'', N'', N'hello@hilltopcafe.example', N'', N'', 310.5000, 2100.0000, 46.0000, 1, 0, 0, 0, 0, GETDATE(), N'Sam Example', N'South', N'B. Manager', N'', N'', N'', N'', N'S', '2013-06-15 00:00:00.000', N'', N'PREFERRED', NEWID(), 0, N'Hilltop Cafe', N'Sampleland', N'Cash on Delivery', 2001, N'USD', 0, 0, 0, N'', N'', N'', N'', N'', N'', N'', N'', N'Trade', NULL, N'On Account', 0, 1, GETDATE(), 0, 0, NULL, NULL, NULL, 0, N'DEFAULT', N'', NULL, 1, 1, 1, N'', NULL, NULL, NULL, N'', 0, 0),
    (N'C003', N'5 Placeholder Lane', N'', N'Mockburg', N'Region Three', N'3003', N'555-0103', N'', N'', N'info@riverbend.example', N'EU-3003', N'', 0, 0, 0, 0, 1, 2500.0000, 0, 0, GETDATE(), N'Alex Demo', N'Export', N'A. Manager', N'', N'', N'', N'', N'Z', '2013-09-01 00:00:00.000', N'Invoices in euro.', N'TRADE', NEWID(), 0, N'Riverbend Farm Supplies', N'Otherland', N'Net 60 Days', NULL, N'EUR', 880.0000, 4200.0000, 0, N'', N'', N'', N'', N'', N'', N'', N'', N'Trade', NULL, N'On Account', 0, 1, GETDATE(), 0, 0, NULL, NULL, NULL, 0, N'DEFAULT', N'', NULL, 1, 1, 1, N'', NULL, NULL, NULL, N'', 0, 0),
    (N'C004', N'9 Former Road', N'', N'Exampleton', N'Region One', N'1009', N'555-0104', N'', N'', N'', N'', N'', 0, 0, 0, 0, 0, 0, 0, 1, GETDATE(), N'', N'', N'', N'', N'', N'', N'', N'S', '2011-01-10 00:00:00.000', N'No longer trading.', N'REGULAR', NEWID(), 0, N'Old Mill Traders', N'Sampleland', N'Net 30 Days', NULL, N'USD', 0, 0, 0, N'', N'', N'', N'', N'', N'', N'', N'', N'Former Category', NULL, N'On Account', 0, 1, GETDATE(), 0, 0, NULL, NULL, NULL, 0, N'DEFAULT', N'', NULL, 1, 1, 1, N'', NULL, NULL, NULL, N'', 0, 0),
    (N'CASH', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 1, 0, 0, 0, 0, GETDATE(), N'', N'', N'', N'', N'', N'', N'', N'S', '2011-01-01 00:00:00.000', N'Walk-in customers.', N'REGULAR', NEWID(), 0, N'Cash Sales', N'Sampleland', N'Cash on Delivery', NULL, N'USD', 0, 0, 0, N'', N'', N'', N'', N'', N'', N'', N'', N'Retail', NULL, N'On Account', 0, 1, GETDATE(), 0, 0, NULL, NULL, NULL, 0, N'DEFAULT', N'', NULL, 1, 1, 1, N'', NULL, NULL, NULL, N'', 0, 0)
GO
INSERT INTO [dbo].[tblCustomerEx] VALUES
    (N'C003', N'LEVY')
GO
INSERT INTO [dbo].[tblCustomerLoc] VALUES
    (N'C001', N'Shop', N'1 Sample Street', N'Unit 4', N'Exampleton', N'Region One', N'1001', N'Sampleland', NULL, NULL, NULL),
    (N'C001', N'Warehouse', N'40 Depot Road', N'', N'Exampleton', N'Region One', N'1002', N'Sampleland', N'R2', NULL, NULL)
GO
INSERT INTO [dbo].[tblInv] VALUES
    (N'HAM-001', N'Claw Hammer 450g', N'2000000000011', 1, N'Each', N'Each', 1.0000, 24.0000, 1, 0, N'Toolmakers Ltd', N'A1', N'', N'', N'', N''),
    (N'NAIL-050', N'Wire Nails 50mm (box of 500)', N'2000000000028', 1, N'Box', N'Box', 1.0000, 60.0000, 0, 0, N'Fixings Ltd', N'A2', N'', N'', N'', N''),
    (N'SCR-010', N'Wood Screws 4x40 (pack of 100)', N'2000000000035', 1, N'Pack', N'Pack', 1.0000, 45.0000, 0, 0, N'Fixings Ltd', N'A2', N'', N'', N'', N''),
    (N'PAINT-W5', N'White Wall Paint 5 Litre', N'2000000000042', 1, N'Tin', N'Tin', 1.0000, 18.0000, 1, 0, N'Colour Works', N'B1', N'', N'', N'', N''),
    (N'BRUSH-50', N'Paint Brush 50mm', N'2000000000059', 1, N'Each', N'Each', 1.0000, 40.0000, 1, 0, N'Colour Works', N'B2', N'', N'', N'', N''),
    (N'TAPE-05', N'Measuring Tape 5m', N'2000000000066', 1, N'Each', N'Each', 1.0000, 15.0000, 1, 0, N'Toolmakers Ltd', N'A3', N'', N'', N'', N''),
    (N'GLUE-250', N'Wood Glue 250ml', N'2000000000073', 1, N'Bottle', N'Carton', 0.0833, 3.5000, 1, 0, N'Fixings Ltd', N'C1', N'', N'', N'', N''),
    (N'SAND-120', N'Sandpaper Grit 120 (sheet)', N'2000000000080', 1, N'Sheet', N'Sheet', 1.0000, 200.0000, 1, 0, N'Colour Works', N'C2', N'', N'', N'', N''),
    (N'LADDER-6', N'Step Ladder 6 Tread', N'2000000000097', 1, N'Each', N'Each', 1.0000, 0.0000, 1, 0, N'Toolmakers Ltd', N'D1', N'', N'', N'', N''),
    (N'DRILL-OLD', N'Corded Drill (discontinued)', N'2000000000103', 1, N'Each', N'Each', 1.0000, 2.0000, 1, 1, N'Toolmakers Ltd', N'D2', N'', N'', N'', N''),
    (N'SVC-DEL', N'Delivery Charge', N'', 4, N'Each', N'Each', 1.0000, 0.0000, 1, 0, N'', N'', N'', N'', N'', N''),
    (N'SVC-LAB', N'Labour per Hour', N'', 4, N'Hour', N'Hour', 1.0000, 0.0000, 1, 0, N'', N'', N'', N'', N'', N''),
    (N'SVC-KEY', N'Key Cutting', N'', 4, N'Each', N'Each', 1.0000, 0.0000, 0, 0, N'', N'', N'', N'', N'', N'')
GO
INSERT INTO [dbo].[tblInvPrice] VALUES
    (N'HAM-001', N'REGULAR', 12.5000), (N'HAM-001', N'TRADE', 10.9500), (N'HAM-001', N'PREFERRED', 11.5000),
    (N'NAIL-050', N'REGULAR', 8.0000), (N'NAIL-050', N'TRADE', 6.5000), (N'NAIL-050', N'PREFERRED', 7.2500),
    (N'SCR-010', N'REGULAR', 5.5000), (N'SCR-010', N'TRADE', 4.4000), (N'SCR-010', N'PREFERRED', 4.9500),
    (N'PAINT-W5', N'REGULAR', 32.0000), (N'PAINT-W5', N'TRADE', 27.0000), (N'PAINT-W5', N'PREFERRED', 29.5000),
    (N'BRUSH-50', N'REGULAR', 4.2500), (N'BRUSH-50', N'TRADE', 3.4000),
    (N'TAPE-05', N'REGULAR', 9.9900), (N'TAPE-05', N'TRADE', 8.2500),
    (N'GLUE-250', N'REGULAR', 6.7500), (N'GLUE-250', N'TRADE', 5.5000),
    (N'SAND-120', N'REGULAR', 0.8000), (N'SAND-120', N'TRADE', 0.6000),
    (N'LADDER-6', N'REGULAR', 79.0000), (N'LADDER-6', N'TRADE', 68.0000),
    (N'DRILL-OLD', N'REGULAR', 45.0000),
    (N'SVC-DEL', N'REGULAR', 15.0000),
    (N'SVC-LAB', N'REGULAR', 35.0000), (N'SVC-LAB', N'TRADE', 30.0000),
    (N'SVC-KEY', N'REGULAR', 3.5000)
GO
INSERT INTO [dbo].[tblInvEx] VALUES
    (N'SVC-LAB', N'LEVY'),
    (N'SVC-DEL', N'LEVY')
GO
INSERT INTO [dbo].[tblInvLoc] VALUES
    (N'MAIN')
GO
INSERT INTO [dbo].[tblVendors] VALUES
    (N'V001', N'Toolmakers Ltd', N'Chris Vendor', N'3 Supply Street', N'', N'Exampleton', N'Region One', N'1003', N'555-0201', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0),
    (N'V002', N'Fixings Ltd', N'Jo Vendor', N'8 Bolt Road', N'', N'Testford', N'Region Two', N'2008', N'555-0202', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0)
GO
INSERT INTO [dbo].[tblOrderDoc] VALUES
    (N'SO000001', 1, GETDATE(), GETDATE(), GETDATE(), N'sample', N'C001', N'Brightside Hardware
1 Sample Street
Unit 4
Exampleton', N'Warehouse
40 Depot Road
Exampleton', N'PO 4471', 57.0000, 8.5500, 65.5500, N'', 0, 0, 0, NULL, N'', N'USD', 0, 57.0000, 8.5500, 65.5500, 1.0000, N'Net 30 Days', 1001, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', GETDATE(), GETDATE(), 0, 0, 0, N'', NULL, NULL, 0, NULL),
    (N'SO000002', 1, GETDATE(), GETDATE(), GETDATE(), N'sample', N'C002', N'Hilltop Cafe
22 Demo Avenue
Testford', N'Hilltop Cafe
22 Demo Avenue
Testford', N'', 40.0000, 6.0000, 46.0000, N'Deliver after 10am.', 0, 0, 0, NULL, N'', N'USD', 0, 40.0000, 6.0000, 46.0000, 1.0000, N'Cash on Delivery', 2001, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', GETDATE(), GETDATE(), 0, 0, 0, N'', NULL, NULL, 1, NULL),
    (N'QU000001', 2, GETDATE(), GETDATE(), GETDATE(), N'sample', N'C001', N'Brightside Hardware
1 Sample Street
Unit 4
Exampleton', N'Shop
1 Sample Street
Exampleton', N'Shop refit', 158.0000, 23.7000, 181.7000, N'Valid for 30 days.', 0, 0, 0, NULL, N'', N'USD', 0, 158.0000, 23.7000, 181.7000, 1.0000, N'Net 30 Days', 1001, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', GETDATE(), GETDATE(), 0, 0, 0, N'', NULL, NULL, 0, NULL)
GO
INSERT INTO [dbo].[tblOrderDocDT] VALUES
    (N'SO000001', 1, N'HAM-001', N'MAIN', N'Claw Hammer 450g', 2, 2, N'Each', 1, 12.5000, 25.0000, 3.7500, 12.5000, 25.0000, N'S', NULL, N'USD', 0, 12.5000, 25.0000, 3.7500, 12.5000, 25.0000, N'Toolmakers Ltd', N'A1', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Each', 2, NULL),
    (N'SO000001', 2, N'NAIL-050', N'MAIN', N'Wire Nails 50mm (box of 500)', 4, 4, N'Box', 1, 8.0000, 32.0000, 4.8000, 8.0000, 32.0000, N'S', NULL, N'USD', 0, 8.0000, 32.0000, 4.8000, 8.0000, 32.0000, N'Fixings Ltd', N'A2', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Box', 4, NULL),
    (N'SO000002', 1, N'PAINT-W5', N'MAIN', N'White Wall Paint 5 Litre', 1, 1, N'Tin', 1, 29.5000, 29.5000, 4.4250, 29.5000, 29.5000, N'S', NULL, N'USD', 0, 29.5000, 29.5000, 4.4250, 29.5000, 29.5000, N'Colour Works', N'B1', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Tin', 1, NULL),
    (N'SO000002', 2, N'BRUSH-50', N'MAIN', N'Paint Brush 50mm', 3, 3, N'Each', 1, 3.5000, 10.5000, 1.5750, 3.5000, 10.5000, N'S', NULL, N'USD', 0, 3.5000, 10.5000, 1.5750, 3.5000, 10.5000, N'Colour Works', N'B2', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Each', 3, NULL),
    (N'QU000001', 1, N'LADDER-6', N'MAIN', N'Step Ladder 6 Tread', 1, 1, N'Each', 1, 79.0000, 79.0000, 11.8500, 79.0000, 79.0000, N'S', NULL, N'USD', 0, 79.0000, 79.0000, 11.8500, 79.0000, 79.0000, N'Toolmakers Ltd', N'D1', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Each', 1, NULL),
    (N'QU000001', 2, N'SVC-LAB', N'MAIN', N'Labour per Hour', 2, 2, N'Hour', 4, 35.0000, 70.0000, 10.5000, 35.0000, 70.0000, N'S', NULL, N'USD', 0, 35.0000, 70.0000, 10.5000, 35.0000, 70.0000, N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Hour', 2, NULL),
    (N'QU000001', 3, N'SAND-120', N'MAIN', N'Sandpaper Grit 120 (sheet)', 10, 10, N'Sheet', 1, 0.9000, 9.0000, 1.3500, 0.9000, 9.0000, N'S', NULL, N'USD', 0, 0.9000, 9.0000, 1.3500, 0.9000, 9.0000, N'Colour Works', N'C2', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, 0, 1, N'Sheet', 10, NULL)
GO
