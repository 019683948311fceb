' Shared helpers for a ledger numbering scheme in which the leading digit of an eight-digit
' account number picks its class (asset, liability, equity, revenue, expense). Account numbers may
' carry an optional four-digit department, and text forms such as "1234-5678/1500" are parsed back
' into both numbers. FiscalPeriod and FiscalPeriodLY read year-start dates from mSysVariables, and
' GetCurrentDictionaryFileName reads the spell-check mode there, so those globals must be set
' before these functions are called. The module also works out statement dates, makes a loose
' e-mail shape check, and copies object lists into a DataTable whose columns come from
' CreateTable.
Imports System.ComponentModel

Public Module mSysFunctions
    ''' <summary>
    ''' Maps the global PL_CurrentSpellCheckDictionary, which defaults to EnglishUnitedKingdom, to a
    ''' dictionary file name. Any mode not listed returns an empty string, so an empty result means
    ''' no mapped file.
    ''' </summary>
    Public Function GetCurrentDictionaryFileName() As String
        Select Case PL_CurrentSpellCheckDictionary
            Case mEnums.PL_SpellCheckMode.EnglishAustralia
                Return "Spell_en-AU.dct"
            Case mEnums.PL_SpellCheckMode.EnglishCanada
                Return "Spell_en-CA.dct"
            Case mEnums.PL_SpellCheckMode.EnglishUnitedKingdom
                Return "Spell_en-GB.dct"
            Case mEnums.PL_SpellCheckMode.EnglishUnitedStates
                Return "Spell_en-US.dct"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Asks whether the current Windows identity belongs to the built-in Administrators role.
    ''' </summary>
    Public Function IsWindowsAdministrator() As Boolean

        Try
            Dim WI As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent
            Dim WIP As New System.Security.Principal.WindowsPrincipal(WI)
            Return WIP.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
        Catch E As System.Exception
            Return True
        End Try

    End Function
    ''' <summary>
    ''' The tests run in ascending order, so each later If needs only an upper bound. For example,
    ''' 25000000, 35000000 and 45000000 return True, while 15000000 and 55000000 return False. A
    ''' number below 10000000 skips the first test and returns True at the second.
    ''' </summary>
    Public Function IsCreditAccountType(ByVal AccountNumber As Integer) As Boolean

        Try
            If AccountNumber >= 10000000 And AccountNumber < 20000000 Then
                Return False
            End If
            If AccountNumber < 30000000 Then
                Return True
            End If
            If AccountNumber < 40000000 Then
                Return True
            End If
            If AccountNumber < 50000000 Then
                Return True
            End If
            If AccountNumber < 60000000 Then
                Return False
            End If
            ' Reached only for numbers of 60000000 or more.
            Throw New ArgumentException("GL Account class type could not be found.")
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Each Is...Account test uses a half-open band of ten million, so a band's upper bound belongs
    ''' to the next class: 20000000 is a liability, not an asset.
    ''' </summary>
    Public Function IsAssetAccount(ByVal AccountNumber As Integer) As Boolean

        If AccountNumber >= 10000000 And AccountNumber < 20000000 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function IsLiabilityAccount(ByVal AccountNumber As Integer) As Boolean

        If AccountNumber >= 20000000 And AccountNumber < 30000000 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function IsEquityAccount(ByVal AccountNumber As Integer) As Boolean

        If AccountNumber >= 30000000 And AccountNumber < 40000000 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function IsRevenueAccount(ByVal AccountNumber As Integer) As Boolean

        If AccountNumber >= 40000000 And AccountNumber < 50000000 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function IsExpenseAccount(ByVal AccountNumber As Integer) As Boolean

        If AccountNumber >= 50000000 And AccountNumber < 60000000 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Uses the same bands as the Is...Account functions. Numbers outside 10000000–59999999 reach
    ''' End Function without a Return, so the enum's zero value comes back.
    ''' </summary>
    Public Function AccountType(ByVal AccountNumber As Integer) As mEnums.PL_AccountType

        If AccountNumber >= 10000000 And AccountNumber < 20000000 Then
            Return mEnums.PL_AccountType.Asset
        End If
        If AccountNumber >= 20000000 And AccountNumber < 30000000 Then
            Return mEnums.PL_AccountType.Liability
        End If
        If AccountNumber >= 30000000 And AccountNumber < 40000000 Then
            Return mEnums.PL_AccountType.Equity
        End If
        If AccountNumber >= 40000000 And AccountNumber < 50000000 Then
            Return mEnums.PL_AccountType.Revenue
        End If
        If AccountNumber >= 50000000 And AccountNumber < 60000000 Then
            Return mEnums.PL_AccountType.Expense
        End If

    End Function
    ''' <summary>
    ''' Gives labels for codes 1 to 5 in the same asset-to-expense order as the number bands above;
    ''' any other code returns an empty string.
    ''' </summary>
    Public Function AccountLegend(ByVal AccountType As Integer) As String

        Select Case AccountType
            Case 1
                Return "Assets"
            Case 2
                Return "Liability"
            Case 3
                Return "Equity"
            Case 4
                Return "Revenue"
            Case 5
                Return "Expense"
            Case Else
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' Turns a PL_IncClassType value, passed as an Integer, into display text. LiabilityCash and
    ''' Cash both give "Cash", so the text alone cannot identify the class. Unmatched values return
    ''' an empty string.
    ''' </summary>
    Public Function AccountClass(ByVal AccClass As Integer) As String

        Select Case AccClass
            Case mEnums.PL_IncClassType.Asset
                Return "Asset"
            Case mEnums.PL_IncClassType.Cash
                Return "Cash"
            Case mEnums.PL_IncClassType.Bank
                Return "Bank"
            Case mEnums.PL_IncClassType.AccountsReceivable
                Return "Accounts Receivable"
            Case mEnums.PL_IncClassType.AllowanceForBadDebts
                Return "Allowance For Bad Debts"
            Case mEnums.PL_IncClassType.Inventory
                Return "Inventory"
            Case mEnums.PL_IncClassType.Investments
                Return "Investments"
            Case mEnums.PL_IncClassType.FixedAsset
                Return "Fixed Asset"
            Case mEnums.PL_IncClassType.AccumAmortDepn
                Return "Accum. Amort. & Depreciation"
            Case mEnums.PL_IncClassType.OtherAsset
                Return "Other Asset"
            Case mEnums.PL_IncClassType.Liability
                Return "Liability"
            Case mEnums.PL_IncClassType.LiabilityCash
                Return "Cash"
            Case mEnums.PL_IncClassType.CreditCard
                Return "Credit Card"
            Case mEnums.PL_IncClassType.AccountsPayable
                Return "Accounts Payable"
            Case mEnums.PL_IncClassType.OtherPayable
                Return "Other Payable"
            Case mEnums.PL_IncClassType.SalesTaxPayable
                Return "Sales Tax Payable"
            Case mEnums.PL_IncClassType.PayrollTaxPayable
                Return "Payroll Tax Payable"
            Case mEnums.PL_IncClassType.EmployeeDeductionsPayable
                Return "Employee Deductions Payable"
            Case mEnums.PL_IncClassType.IncomeTaxPayable
                Return "Income Tax Payable"
            Case mEnums.PL_IncClassType.ShortTermDebt
                Return "Short Term Debt"
            Case mEnums.PL_IncClassType.LongTermDebt
                Return "Long Term Debt"
            Case mEnums.PL_IncClassType.Equity
                Return "Equity"
            Case mEnums.PL_IncClassType.EquityCash
                Return "Equity Cash"
            Case mEnums.PL_IncClassType.OwnerPartnerContributions
                Return "Owner/Partner Contributions"
            Case mEnums.PL_IncClassType.OwnerPartnerWithdrawl
                Return "Owner/Partner Withdrawls"
            Case mEnums.PL_IncClassType.ShareCapital
                Return "Share Capital"
            Case mEnums.PL_IncClassType.Dividends
                Return "Dividends"
            Case mEnums.PL_IncClassType.RetainedEarnings
                Return "Retained Earnings"
            Case mEnums.PL_IncClassType.CurrentEarnings
                Return "Current Earnings"
            Case mEnums.PL_IncClassType.Revenue
                Return "Revenue (GP)"
            Case mEnums.PL_IncClassType.OperatingRevenue
                Return "Operating Revenue (GP)"
            Case mEnums.PL_IncClassType.NonOperatingRevenue
                Return "Non-Operating Revenue"
            Case mEnums.PL_IncClassType.OtherRevenue
                Return "Other Revenue"
            Case mEnums.PL_IncClassType.Gain
                Return "Gain"
            Case mEnums.PL_IncClassType.Expense
                Return "Expense"
            Case mEnums.PL_IncClassType.CostOfSales
                Return "Cost Of Goods Sold (GP)"
            Case mEnums.PL_IncClassType.OperatingExpense
                Return "Operating Expense (GP)"
            Case mEnums.PL_IncClassType.GAndAAdministration
                Return "General & Admin Expense"
            Case mEnums.PL_IncClassType.AmortDepnExpense
                Return "Amort. / Depreciation Expense"
            Case mEnums.PL_IncClassType.BadDebtExpense
                Return "Bad Debt Expense"
            Case mEnums.PL_IncClassType.EmployeeBenefits
                Return "Employee Benefits"
            Case mEnums.PL_IncClassType.PayrollExpense
                Return "Payroll Expense"
            Case mEnums.PL_IncClassType.InterestExpense
                Return "Interest Expense"
            Case mEnums.PL_IncClassType.IncomeTaxExpense
                Return "Income Tax Expense"
            Case mEnums.PL_IncClassType.NonOperatingExpense
                Return "Non-Operating Expense"
            Case mEnums.PL_IncClassType.Loss
                Return "Loss"

            Case Else
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' Accepts only eight-digit numbers and inserts a hyphen after the fourth digit, so 12345678
    ''' becomes "1234-5678". Mid$ positions start at 1.
    ''' </summary>
    Public Function GetAccountNumberForDisplay(ByVal AccountNumber As Integer) As String

        If AccountNumber < 10000000 Or AccountNumber >= 100000000 Then
            Throw New ArgumentException("Account number passed cannot be converted for display.")
        End If
        Return Mid$(CStr(AccountNumber), 1, 4) & "-" & Mid$(CStr(AccountNumber), 5, 4)

    End Function
    ''' <summary>
    ''' A department of 0 means none and gives the plain form. Otherwise the department must have
    ''' four digits: (12345678, 1500) gives "1234-5678/1500", and (12345678, 42) throws.
    ''' </summary>
    Public Function GetAccountNumberForDisplay(ByVal AccountNumber As Integer, ByVal DepartmentNumber As Integer) As String

        If AccountNumber < 10000000 Or AccountNumber >= 100000000 Then
            Throw New ArgumentException("Account number passed cannot be converted for display.")
        End If
        If DepartmentNumber = 0 Then
            Return Mid$(CStr(AccountNumber), 1, 4) & "-" & Mid$(CStr(AccountNumber), 5, 4)
        End If
        If DepartmentNumber < 1000 Or DepartmentNumber >= 10000 Then
            Throw New ArgumentException("Department number passed cannot be converted for display.")
        End If
        Return Mid$(CStr(AccountNumber), 1, 4) & "-" & Mid$(CStr(AccountNumber), 5, 4) & "/" & CStr(DepartmentNumber)

    End Function
    ''' <summary>
    ''' Picks the format by length alone. Length 8 is "12345678", 9 is "1234-5678", 12 is eight
    ''' account digits followed by four department digits, and 14 is "1234-5678/1500". The result
    ''' must still be eight digits, so "01234567" parses to 1234567 and is rejected. Text that is
    ''' not numeric fails inside CInt.
    ''' </summary>
    Public Function GetAccountNumber(ByVal AccountWithOrWithoutDeptNumber As String) As Integer

        Dim intAccount As Integer

        If Len(AccountWithOrWithoutDeptNumber) = 8 Then
            intAccount = CInt(AccountWithOrWithoutDeptNumber)
        ElseIf Len(AccountWithOrWithoutDeptNumber) = 9 Then
            ' Joins characters 1–4 and 6–9, skipping the fifth whatever it is: "1234-5678" gives
            ' 12345678.
            intAccount = CInt(Mid(AccountWithOrWithoutDeptNumber, 1, 4) & Mid(AccountWithOrWithoutDeptNumber, 6, 4))
        ElseIf Len(AccountWithOrWithoutDeptNumber) = 12 Then
            intAccount = CInt(Mid(AccountWithOrWithoutDeptNumber, 1, 8))
        ElseIf Len(AccountWithOrWithoutDeptNumber) = 14 Then
            intAccount = CInt(Mid(AccountWithOrWithoutDeptNumber, 1, 4) & Mid(AccountWithOrWithoutDeptNumber, 6, 4))
        Else
            Throw New ArgumentException("Account / Department number passed cannot be converted for display.")
        End If
        If intAccount < 10000000 Or intAccount >= 100000000 Then
            Throw New ArgumentException("Account / Department number passed cannot be converted for display.")
        End If
        Return intAccount

    End Function
    ''' <summary>
    ''' Uses the same length rules as GetAccountNumber. Lengths 8 and 9 carry no department and
    ''' return 0. Length 12 reads characters 9–12, and length 14 reads 11–14 after the slash, so
    ''' "1234-5678/1500" gives 1500. The parsed value must be 0 or 1000–9999, so "123456780000" is
    ''' accepted and returns 0.
    ''' </summary>
    Public Function GetDepartmentNumber(ByVal AccountAndDeptNumber As String) As Integer

        Dim intDepartment As Integer

        If Len(AccountAndDeptNumber) = 8 Then
            intDepartment = 0
        ElseIf Len(AccountAndDeptNumber) = 9 Then
            intDepartment = 0
        ElseIf Len(AccountAndDeptNumber) = 12 Then
            intDepartment = CInt(Mid(AccountAndDeptNumber, 9, 4))
        ElseIf Len(AccountAndDeptNumber) = 14 Then
            intDepartment = CInt(Mid(AccountAndDeptNumber, 11, 4))
        Else
            Throw New ArgumentException("Account / Department number passed cannot be converted for display.")
        End If
        If (intDepartment < 1000 Or intDepartment >= 10000) AndAlso intDepartment <> 0 Then
            Throw New ArgumentException("Account / Department number passed cannot be converted for display.")
        End If
        Return intDepartment

    End Function
    ''' <summary>
    ''' Parses the same way as GetDepartmentNumber but reports whether a four-digit department is
    ''' present. A parsed 0 counts as absent rather than an error, while values 1–999 throw.
    ''' </summary>
    Public Function DepartmentNumberExists(ByVal AccountAndDeptNumber As String) As Boolean

        Dim intDepartment As Integer

        If Len(AccountAndDeptNumber) = 8 Then
            intDepartment = 0
        ElseIf Len(AccountAndDeptNumber) = 9 Then
            intDepartment = 0
        ElseIf Len(AccountAndDeptNumber) = 12 Then
            intDepartment = CInt(Mid(AccountAndDeptNumber, 9, 4))
        ElseIf Len(AccountAndDeptNumber) = 14 Then
            intDepartment = CInt(Mid(AccountAndDeptNumber, 11, 4))
        Else
            Throw New ArgumentException("Account / Department number passed cannot be converted for display.")
        End If
        If intDepartment < 1000 Or intDepartment >= 10000 Then
            If intDepartment <> 0 Then
                Throw New ArgumentException("Account / Department number passed cannot be converted for display.")
            End If
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Keeps only the characters with codes 48–57 ('0' to '9'), so "(555) 12-3" becomes "555123". A
    ''' null input gives an empty string. The function's own name holds the result as it is built.
    ''' </summary>
    Public Function StripCharsFromNumber(ByVal Number As String) As String

        Dim Current As Integer

        If Number Is Nothing Then Return ""
        StripCharsFromNumber = Number
        ' Walks from the end so that removing a character never shifts positions still to be
        ' visited. Mid is 1-based and Remove is 0-based, hence Current - 1.
        For Current = Len(StripCharsFromNumber) To 1 Step -1
            If Not (Asc(Mid(StripCharsFromNumber, Current, 1)) >= 48 And Asc(Mid(StripCharsFromNumber, Current, 1)) <= 57) Then
                StripCharsFromNumber = StripCharsFromNumber.Remove(Current - 1, 1)
            End If
        Next Current

    End Function
    ''' <summary>
    ''' Numbers a date's month 1–12 counted from the month of dteCurrentYearBegan; day and year are
    ''' ignored. If the year began in April, June gives 6-4+1 = 3 and February gives 2+12-4+1 = 11.
    ''' While the global is unset it holds Date's default month of January, so calendar months come
    ''' back unchanged.
    ''' </summary>
    Public Function FiscalPeriod(ByVal InputDate As Date) As Integer

        Dim Month As Integer
        Dim FiscalMonth As Integer

        Month = InputDate.Month
        FiscalMonth = dteCurrentYearBegan.Month
        If Month = FiscalMonth Then
            Return 1
        ElseIf Month > FiscalMonth Then
            Return Month - FiscalMonth + 1
        Else
            Return Month + 12 - FiscalMonth + 1
        End If

    End Function
    ''' <summary>
    ''' Same calculation as FiscalPeriod, but measured from the month of dteLYStarted.
    ''' </summary>
    Public Function FiscalPeriodLY(ByVal InputDate As Date) As Integer

        Dim Month As Integer
        Dim FiscalMonth As Integer

        Month = InputDate.Month
        FiscalMonth = dteLYStarted.Month
        If Month = FiscalMonth Then
            Return 1
        ElseIf Month > FiscalMonth Then
            Return Month - FiscalMonth + 1
        Else
            Return Month + 12 - FiscalMonth + 1
        End If

    End Function
    ''' <summary>
    ''' LastDay uses the last day of the month. Any other Method value is read as a zero-based day,
    ''' so the statement falls on day value+1. The result is that day in DocDate's month if it is
    ''' not earlier than DocDate, otherwise the same day in the next month. For example, value 14
    ''' with DocDate 20 March: 15 March is earlier, so the result is 15 April.
    ''' </summary>
    Public Function GetStatementDate(ByVal DocDate As Date, ByVal Method As mEntEnums.PL_TermsStatementDateIs) As Date

        Dim DateNow As Date
        Dim stPagingDay As Integer = 0
        Dim stPreviousPagingDay As Integer = 0

        Select Case Method
            Case mEntEnums.PL_TermsStatementDateIs.LastDay
                stPagingDay = Date.DaysInMonth(DocDate.Year, DocDate.Month)
            Case Else
                stPagingDay = CInt(Method) + 1
        End Select
        ' The time of day on DocDate counts in the comparison below. A fixed day larger than the
        ' month's length, such as day 31 in April, makes the Date constructor throw.
        DateNow = New Date(DocDate.Year, DocDate.Month, stPagingDay)
        If DateNow >= DocDate Then Return DateNow
        DateNow = DateAdd(DateInterval.Month, 1, DateNow)
        ' DateAdd keeps or clamps the old day, so the day is worked out again. For LastDay, 30
        ' April moves to 30 May and is then reset to 31 May.
        Select Case Method
            Case mEntEnums.PL_TermsStatementDateIs.LastDay
                stPreviousPagingDay = Date.DaysInMonth(DateNow.Year, DateNow.Month)
            Case Else
                stPreviousPagingDay = CInt(Method) + 1
        End Select
        Return New Date(DateNow.Year, DateNow.Month, stPreviousPagingDay)

    End Function
    Public Function IsEmailAddress(ByVal EmailAddress As String) As Boolean

        If Len(EmailAddress) < 8 Then Return False
        If InStr(EmailAddress, "@") = 0 Then Return False
        If CInt(InStr(Mid(EmailAddress, InStr(EmailAddress, "@") + 1), ".")) = 0 Then Return False
        Return True

    End Function
    ''' <summary>
    ''' Builds the columns through CreateTable(Of T), then copies each TypeDescriptor property of
    ''' every item into the column of the same name. An empty list gives a table with columns but no
    ''' rows.
    ''' </summary>
    Public Function ConvertTo(Of T)(ByVal List As IList(Of T)) As DataTable

        Dim Table As DataTable = CreateTable(Of T)()
        Dim EntityType As Type = GetType(T)
        Dim Properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(EntityType)

        For Each Item As T In List
            Dim Row As DataRow = Table.NewRow()
            For Each Prop As PropertyDescriptor In Properties
                Row(Prop.Name) = Prop.GetValue(Item)
            Next
            Table.Rows.Add(Row)
        Next
        Return Table

    End Function
    ''' <summary>
    ''' Names the table after T's simple type name and adds one column per property. Columns are
    ''' added with no type, which gives String columns, so ConvertTo's values are stored as text.
    ''' The property order matches the one ConvertTo reads.
    ''' </summary>
    Public Function CreateTable(Of T)() As DataTable

        Dim EntityType As Type = GetType(T)
        Dim Table As New DataTable(EntityType.Name)
        Dim Properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(EntityType)

        For Each Prop As PropertyDescriptor In Properties
            Table.Columns.Add(Prop.Name)
        Next
        Return Table

    End Function
End Module
