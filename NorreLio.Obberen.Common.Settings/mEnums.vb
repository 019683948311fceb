''' <summary>
''' The settings' enumerations that the programs share. Values that are stored in the database
''' (PL_Processing, PL_InvType, PL_PurchSalesModeType) keep their numbers.
''' </summary>
Public Module mEnums

    Public Enum PL_SpellCheckMode
        None = 0
        Hunspell = 1
        EnglishAustralia = 2
        EnglishCanada = 3
        EnglishUnitedKingdom = 4
        EnglishUnitedStates = 5
    End Enum

    ''' <summary>
    ''' The leading digit of an account number (AccountType, AccountLegend).
    ''' </summary>
    Public Enum PL_AccountType
        Asset = 1
        Liability = 2
        Equity = 3
        Revenue = 4
        Expense = 5
    End Enum

    Public Enum PL_IncClassType
        Asset
        Cash
        Bank
        AccountsReceivable
        AllowanceForBadDebts
        Inventory
        Investments
        FixedAsset
        AccumAmortDepn
        OtherAsset
        Liability
        LiabilityCash
        CreditCard
        AccountsPayable
        OtherPayable
        SalesTaxPayable
        PayrollTaxPayable
        EmployeeDeductionsPayable
        IncomeTaxPayable
        ShortTermDebt
        LongTermDebt
        Equity
        EquityCash
        OwnerPartnerContributions
        OwnerPartnerWithdrawl
        ShareCapital
        Dividends
        RetainedEarnings
        CurrentEarnings
        Revenue
        OperatingRevenue
        NonOperatingRevenue
        OtherRevenue
        Gain
        Expense
        CostOfSales
        OperatingExpense
        GAndAAdministration
        AmortDepnExpense
        BadDebtExpense
        EmployeeBenefits
        PayrollExpense
        InterestExpense
        IncomeTaxExpense
        NonOperatingExpense
        Loss
    End Enum

    Public Enum PL_LedgerConsolidationMode
        None = 0
    End Enum

    ''' <summary>
    ''' How documents are processed: the terminal's settings (tblSettings.intProcessDocs) hold the
    ''' first four; the reference-processing values follow them.
    ''' </summary>
    Public Enum PL_Processing
        Normal = 0
        QuickWrap = 1
        QuickPark = 2
        QuickPlus = 3
        YesWithAutoPopulate = 4
        YesButAllowPartsAndDescriptionOnLine = 5
        YesButWillAllowPartInsertsOnly = 6
    End Enum

    Public Enum PL_CreditNoteReasonReq
        No = 0
    End Enum

    Public Enum PL_DelMethod
        None = 0
    End Enum

    ''' <summary>
    ''' What the sales line picker offers (clUserSet.SalesEntryMode).
    ''' </summary>
    Public Enum PL_PurchSalesModeType
        StockControl = 0
        AdvancedServiceJobs = 1
        Journal = 2
        AllCombined = 3
    End Enum

    ''' <summary>
    ''' tblInv.intType of a service; a stock item is 1 (frmInvAdvSearch).
    ''' </summary>
    Public Enum PL_InvType
        Service = 4
    End Enum

End Module
