''' <summary>
''' The enumerations of the enterprise features the terminal shares.
''' </summary>
Public Module mEntEnums

    ''' <summary>
    ''' The day of the month a statement is dated: LastDay, or the day whose value plus one is the
    ''' day of the month (GetStatementDate).
    ''' </summary>
    Public Enum PL_TermsStatementDateIs
        LastDay = -1
    End Enum

    ''' <summary>
    ''' The kind of document a bookmark or a history line points to (frmPurchasesCopySO).
    ''' </summary>
    Public Enum PL_BookmarkType
        SalesOrder = 1
        SalesQuote = 2
    End Enum

End Module
