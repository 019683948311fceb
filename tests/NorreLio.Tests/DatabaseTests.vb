Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Database
Imports System.Windows.Forms
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports NorreLio.ObberenRemoteSalesTerminal
Imports Xunit

''' <summary>
''' The terminal's company database through clDBOpts, as the start uses it, on the SQL Server stand-in.
''' </summary>
Public Class DatabaseTests

    ' Each table's columns in the order the program's positional INSERTs and reads need.
    Private Shared ReadOnly strTables() As String = {
        "tblVersion intVersion intCreatedVersion intYear strSoftVersion uID",
        "tblSettings strServer strCalneroCo strUser strPassword intPort intTerminalNo bitUseDefLocation strLocation intProcessDocs",
        "tblLastIDs lngSONumber lngQuoteNumber lngCRNumber lngQuSysNumber",
        "tblCustomers strCustName strStreet1 strStreet2 strCity strProvince strPostal strPhone strCellPhone strFax strEmail strVAT strCK decBalDue decYTDPurch decOpenOrders intDelMethod bitCreditCtrl decCreditLimit bitCreditHold bitInactive dteUpdated strContact strField1 strField2 strField3 strField4 strField5 strField6 strTaxCode dteSince strNotes strPricelist uID decIntRate strCustDesc strCountry strTerm intDept strCurrency decBalDueF decYTDPurchF decOpenOrdersF strField7 strField8 strField9 strField10 strField11 strField12 strEmailInv strEmailStat strCustCategory strCountryCode strTenderType decTradeDiscPerc bitSync dteCreated intExtra1 intExtra2 strExtra1 strExtra2 strExtra3 intExtra3 strExtra4 strExtra5 strExtra6 bitExtra1 bitExtra2 bitExtra3 strExtra7 strRSTTerminalSync strExtra8 strExtra9 strExtra10 intExtra4 intExtra5",
        "tblCustomerEx strCustName strTaxName",
        "tblCustomerLoc strCustName strLocName strStreet1 strStreet2 strCity strProvince strPostal strCountry strDelRouteCode strCountryCode strExtra1",
        "tblCustomerCat strCustCategory bitInactive",
        "tblCoOpts bitUseCredit decCreditAmt decRecIntRate bitMulticurrency bitDepartments bitCreditRequests",
        "tblTaxCodes strTaxCode strDescription bitDefCustomers intAllowedJournals",
        "tblTax strTaxName strDescription decRate bitIncluded",
        "tblTaxCodeDefs strTaxCode strTaxName intStatus",
        "tblTerms strTerm intAllowedIn bitDefCustomers",
        "tblCurrency strCurrency strCurrName bitHome decExchange",
        "tblDepartments intDept strDesc bitInactive",
        "tblPricelists strPricelist",
        "tblInv strPartNumber strDesc strBarCode intType strSellUnit strStockUnit decSellFromStock decSumAvail bitAllowPriceChg bitInactive strField1 strField2 strField3 strField4 strField5 strField6",
        "tblInvEx strPartNumber strTaxName",
        "tblInvLoc strLocName",
        "tblInvPrice strPartNumber strPricelist decSelling",
        "tblOrderDoc strOrdDocID intDocType dteSystemDate dteJournalDate dteRequired strUserName strCustName strSoldTo strShipTo strReference decSubTotal decVAT decTotal strNotes bitPrinted bitEmailed bitCleared strSalesName strAddInfo strCurrency bitIsForeign decSubTotalF decVATF decTotalF decExchange strTerm intDept strField1 strField2 strField3 strField4 strField5 strField6 strField7 strField8 strField9 strField10 strField11 strField12 strSubFormated strVATFormatted strTotFormatted dteField13 dteField14 decDiscPerc decDiscAmt decDiscAmtF strDiscFormatted strExtra1 strStatusTypeCode bitBookmark strCNReason",
        "tblOrderDocDT strOrdDocID intLineNo strPartNumber strLocation strPartDesc decQty decQtyRemaining strUnit intType decPriceEaExc decLineTotExc decLineTaxAmt decPriceEaInc decLineTotInc strTaxCode imgTaxObj strCurrency bitIsForeign decPriceEaExcF decLineTotExcF decLineTaxAmtF decEaIncTaxF decTotIncTaxF strInvField1 strInvField2 strInvField3 strInvField4 strInvField5 strInvField6 strLineField1 strLineField2 strLineField3 strLineField4 strLineField5 strLineField6 strLineField7 strLineField8 strLineField9 strLineField10 strLineField11 strLineField12 decLineDiscPerc decLineDiscAmt decLineDiscAmtF bitDiscountTax decStockQty strStockUnit decStockQtyRemain strSalesName",
        "tblOrderDocQ strOrdDocID dteSystemDate dteJournalDate dteRequired strUserName strSoldTo strShipTo strReference decSubTotal decVAT decTotal strNotes bitPrinted bitEmailed bitCleared strSalesName strAddInfo strCurrency bitIsForeign decSubTotalF decVATF decTotalF decExchange strTerm intDept strField1 strField2 strField3 strField4 strField5 strField6 strField7 strField8 strField9 strField10 strField11 strField12 strSubFormated strVATFormatted strTotFormatted decTotalCost decTotalMarkup strCustName decDiscPerc decDiscAmt decDiscAmtF strDiscFormatted strStatusTypeCode",
        "tblOrderDocQDT strOrdDocID intLineNo strPartNumber strLocation strPartDesc decQty strUnit decCost decMarkUp decPriceEaExc decLineTotExc decLineTaxAmt decPriceEaInc decLineTotInc strTaxCode imgTaxObj strCurrency bitIsForeign decPriceEaExcF decLineTotExcF decLineTaxAmtF decEaIncTaxF decTotIncTaxF decTotalCost strInvField1 strInvField2 strInvField3 strInvField4 strInvField5 strInvField6 strLineField1 strLineField2 strLineField3 strLineField4 strLineField5 strLineField6 strLineField7 strLineField8 strLineField9 strLineField10 strLineField11 strLineField12 decLineDiscPerc decLineDiscAmt decLineDiscAmtF strVendName bitDiscountTax strSalesName",
        "tblForms strPO strPI strQU strSO strIN strDN strST strRC strRM strRMsg strPMsg strCopy strDup strCarbon strOther strPOS strRQ bitGlobal strMachine strSTBBF strQS strSTSLS strGR strLBL strTK strSP strSH strMS strSHLBL strMSLBL strColFrm1 strColFrm2 strColFrm3 strQS2 strQS3 strQS4 strQS5 strCR strInvPL strRMApproved strRMsgSO strRMsgSQ strRMsgFQ strRMsgCN strRMsgCR strRMsgRC strRMsgCL strRMsgPL strRMsgST strPMsgPO strPMsgPQ strPMsgDN strPMsgPY strPMsgPYA strWHMsgGRV strWHMsgSP strWHMsgPS strWHMsgMF strWHMsgBL bitShowTotalsOnDocTK bitShowTotalsOnDocSP strRFQ strInvADJ strInvTRF strVoucher strDA strRecMsgDA strRecMsgOverDueInvoices strOSOS strRecMsgOSOS strHPCS",
        "tblFormsP strPO strPI strQU strSO strIN strDN strST strRC strRM strCopy strDup strCarbon strOther strPOS strRQ strMachine strSTBBF strQS strSTSLS strGR strLBL strTK strSP strSH strMS strSHLBL strMSLBL strColFrm1 strColFrm2 strColFrm3 strQS2 strQS3 strQS4 strQS5 strCR strInvPL strRMApproved strRFQ strInvADJ strInvTRF strVoucher strDA strOSOS strHPCS",
        "tblOptFields strRec1 strRec2 strRec3 strRec4 strRec5 strRec6 strPay1 strPay2 strPay3 strPay4 strPay5 strPay6 strOther1 strOther2 strOther3 strOther4 strOther5 strOther6 strInv1 strInv2 strInv3 strInv4 strInv5 strInv6 strRec7 strRec8 strRec9 strRec10 strRec11 strRec12 strPay7 strPay8 strPay9 strPay10 strPay11 strPay12 strRecLine1 strRecLine2 strRecLine3 strRecLine4 strRecLine5 strRecLine6 strRecLine7 strRecLine8 strRecLine9 strRecLine10 strRecLine11 strRecLine12 strPayLine1 strPayLine2 strPayLine3 strPayLine4 strPayLine5 strPayLine6 strPayLine7 strPayLine8 strPayLine9 strPayLine10 strPayLine11 strPayLine12",
        "tblVendors strVendName strVendDesc strContact strStreet1 strStreet2 strCity strProvince strPostal strPhone strCellPhone strFax strField1 strField2 strField3 strField4 strField5 strField6 strField7 strField8 strField9 strField10 strField11 strField12 bitInactive"}

    ''' <summary>
    ''' Creates company TestCo through NewDB. It then checks the version, every table's column names
    ''' in strTables' order, and that the start's company list shows TestCo but not a database
    ''' created outside the program.
    ''' </summary>
    <Fact>
    Public Sub NewCompanyIsListedWithEveryTableAtTheCurrentVersion()
        Using cn As SqlConnection = OpenConnection()
            Dim oDB As New clDBOpts(cn, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014)
            oDB.NewDB("TestCo")
            ' The query names no database, so it reads the new company, where NewDB leaves cn.
            Assert.Equal(clDBOpts.DatabaseVersionRST, CInt(New SqlCommand("SELECT intVersion FROM tblVersion", cn).ExecuteScalar()))
            For Each strTable As String In strTables
                ' The first word is the table and the rest are its columns. For example,
                ' "tblCustomerEx strCustName strTaxName" checks that table tblCustomerEx has
                ' exactly strCustName then strTaxName.
                Dim strColumns() As String = strTable.Split(" "c)
                ' SELECT * returns the columns in their declared order, and the reader's field
                ' names are there even when the table holds no rows.
                Using dr As SqlDataReader = New SqlCommand("SELECT * FROM " & strColumns(0), cn).ExecuteReader()
                    ' The lists are compared as one space-joined string, so a missing, extra or
                    ' misplaced column fails alike, and the failure shows both whole lists.
                    Assert.Equal(String.Join(" ", strColumns, 1, strColumns.Length - 1), String.Join(" ", Enumerable.Range(0, dr.FieldCount).Select(Function(i) dr.GetName(i))))
                End Using
            Next

            ' The start's company list shows it with its version, and no database without the prefix.
            cn.ChangeDatabase("master")
            ' Dropped first so the CREATE below does not fail on a database left by an earlier
            ' run. otherdb lacks the company prefix and must not appear in the list.
            Call New SqlCommand("IF DB_ID(N'otherdb') IS NOT NULL DROP DATABASE [otherdb]", cn).ExecuteNonQuery()
            Call New SqlCommand("CREATE DATABASE [otherdb]", cn).ExecuteNonQuery()
            ' Set before FillCompanyList, so the list is filled while the program's current
            ' connection string is master's.
            PL_CurrentConnectionString = MasterConnectionString()
            Using frmCo As New frmSplashCo
                mStartup.FillCompanyList(frmCo)
                Dim lstCompanies = frmCo.lvwCos.Items.Cast(Of ListViewItem)().ToList()
                ' Single fails when TestCo is missing or listed twice. The second column holds the
                ' version as text, 100062.
                Assert.Equal("100062", lstCompanies.Single(Function(lvwItem) lvwItem.Text = "TestCo").SubItems(1).Text)
                ' Contains rather than equality, so any item whose text includes otherdb fails.
                Assert.DoesNotContain(lstCompanies, Function(lvwItem) lvwItem.Text.Contains("otherdb"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SampleCompanyHasCustomersAndItems()
        Using cn As SqlConnection = OpenConnection()
            ' RestoreSampleDB2014 builds the sample company on cn, and the counts below run on the
            ' database cn is then on. Each count must find at least one row.
            Call New clDBOpts(cn, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014).RestoreSampleDB2014()
            Assert.True(CInt(New SqlCommand("SELECT COUNT(*) FROM tblCustomers WHERE bitInactive = 0", cn).ExecuteScalar()) > 0)
            ' An item counts only when it is active, has intType 1 and has more than zero in
            ' decSumAvail.
            Assert.True(CInt(New SqlCommand("SELECT COUNT(*) FROM tblInv WHERE bitInactive = 0 AND intType = 1 AND decSumAvail > 0", cn).ExecuteScalar()) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub OlderCompanyIsUpgradedWhenTheStartOpensIt()
        ' The stored version is set back to 100001, below DatabaseVersionRST, so opening the
        ' company brings up frmDataUpgrade.
        OpenTestCompany("OldCo")
        Scalar("UPDATE tblVersion SET intVersion = 100001")
        ' The Using spans both OpenCompany calls, so the timer answers the upgrade dialog that
        ' each call opens modally.
        Using oAnswers As New DialogAnswers
            ' << Back leaves the company as it was.
            oAnswers.Answer(Of frmDataUpgrade)(Sub(frmUp) frmUp.Cancel_Button.PerformClick())
            ' OpenCompany is given the database name palrsOldCo, while OpenTestCompany took OldCo.
            Assert.False(mStartup.OpenCompany("palrsOldCo"))
            Assert.Equal(100001, CInt(Scalar("SELECT intVersion FROM tblVersion")))

            ' Replaces the Cancel answer, since one answer is kept per form type. The dialog shows
            ' the stored version before the upgrade.
            oAnswers.Answer(Of frmDataUpgrade)(Sub(frmUp)
                                                   Assert.Equal("100001", frmUp.lblDBCurrent.Text)
                                                   frmUp.OK_Button.PerformClick()
                                               End Sub)
            Assert.True(mStartup.OpenCompany("palrsOldCo"))
        End Using
        ' Confirming the dialog moved the stored version from 100001 to the program's current one.
        Assert.Equal(clDBOpts.DatabaseVersionRST, CInt(Scalar("SELECT intVersion FROM tblVersion")))
    End Sub

End Class
