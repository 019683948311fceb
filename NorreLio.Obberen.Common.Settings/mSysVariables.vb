''' <summary>
''' Holds process-wide state that other modules read. It covers current and last fiscal year dates
''' (FiscalPeriod reads dteCurrentYearBegan and FiscalPeriodLY reads dteLYStarted), allowed and
''' session dates, and the spell-check mode used by GetCurrentDictionaryFileName. It also keeps
''' company names, connection string, user settings, journal consolidation mode, and Boolean flags
''' for payables and receivables documents. No date is set here, so each holds Date's default until
''' assigned.
''' </summary>
Public Module mSysVariables

    Public dteCurrentYearBegan As Date

    Public dteEarliestAllowed As Date
    Public dteMaximumAllowed As Date

    Public dteCurrentYearEnds As Date
    Public dteLYStarted As Date
    Public dteLYEnded As Date
    Public dteSessionDate As Date

    Public blnInvAdjDisallowed As Boolean

    Public PL_CurrentSpellCheckDictionary As mEnums.PL_SpellCheckMode = mEnums.PL_SpellCheckMode.EnglishUnitedKingdom
    Public PL_InstallKey As String = ""

    Public PL_CurrentCompanyName As String
    Public PL_RegisteredCompanyName As String

    Public PL_CompanyDBGUID As Object
    Public Const PL_DemoTransCount As Integer = 250

    Public PL_UserSettings As clUserSet

    Public PL_JournalConsolidation As mEnums.PL_LedgerConsolidationMode

    Public PL_VPNModeOn As Boolean
    Public PL_LogoAPOrders As Boolean
    Public PL_LogoAPQuotes As Boolean
    Public PL_LogoAPBulkRFQs As Boolean
    Public PL_LogoAPPayments As Boolean
    Public PL_LogoARInvoices As Boolean
    Public PL_LogoAROrders As Boolean
    Public PL_LogoARQuotes As Boolean
    Public PL_LogoARFreehandQuotes As Boolean
    Public PL_LogoARReceipts As Boolean
    Public PL_LogoARCollectionLetters As Boolean
    Public PL_LogoARCustomerStatements As Boolean
    Public PL_LogoARSalesStatements As Boolean

    Public PL_LogoAPPaymentApprovals As Boolean

    Public PL_CurrentConnectionString As String

End Module
