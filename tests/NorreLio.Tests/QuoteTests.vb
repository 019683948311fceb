Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports Xunit

''' <summary>
''' Freehand quotes on the sample company, through frmSalesQuote as frmMain opens it.
''' </summary>
Public Class QuoteTests

    <Fact>
    Public Sub FreehandQuoteRecordsItsTypedCustomerAndLinesUnderItsNumber()
        ' RecordedQuote restores the sample company before every test, so the quote number
        ' QS000001 and a quote counter of 1 hold whichever test runs first.
        Using frm As frmSalesQuote = RecordedQuote()
            Assert.Equal("QS000001", frm.txtDocNumber.Text)
            Assert.True(frm.blnPosted)
            Assert.Equal("1", CStr(Scalar("SELECT lngQuSysNumber FROM tblLastIDs")))
            ' A freehand quote stores no customer account, so strCustName is null (True), while
            ' strSoldTo keeps the typed block and its first vbCrLf-separated line is the name.
            ' Totals: 20 + 2 × 12.50 = 45 excluding tax, 15% tax gives 6.75 and so 51.75, and the
            ' cost is 15 + 2 × 10 = 35.
            Assert.Equal("True Walk-in Buyer 45.0000 6.7500 51.7500 35.0000", String.Join(" ", IsDBNull(Scalar("SELECT strCustName FROM tblOrderDocQ WHERE strOrdDocID = 'QS000001'")), _
                         Split(CStr(Scalar("SELECT strSoldTo FROM tblOrderDocQ WHERE strOrdDocID = 'QS000001'")), vbCrLf)(0), _
                         Scalar("SELECT decSubTotal FROM tblOrderDocQ WHERE strOrdDocID = 'QS000001'"), Scalar("SELECT decVAT FROM tblOrderDocQ WHERE strOrdDocID = 'QS000001'"), _
                         Scalar("SELECT decTotal FROM tblOrderDocQ WHERE strOrdDocID = 'QS000001'"), Scalar("SELECT decTotalCost FROM tblOrderDocQ WHERE strOrdDocID = 'QS000001'")))
            ' The HAM-001 description comes from the item, not from typing, and each line's tax is
            ' 15% of its excluding total (20 gives 3, 25 gives 3.75).
            Assert.Equal({"1 FREIGHT Freight to site 20.0000 15.0000 3.0000", "2 HAM-001 Claw Hammer 450g 25.0000 20.0000 3.7500"}, Lines("SELECT intLineNo, strPartNumber, strPartDesc, decLineTotExc, decTotalCost, decLineTaxAmt FROM tblOrderDocQDT WHERE strOrdDocID = 'QS000001' ORDER BY intLineNo"))
        End Using
    End Sub

    <Fact>
    Public Sub TransferToSalesOrderCopiesTheLinesAndTotals()
        Using frm As frmSalesQuote = RecordedQuote()
            Using frmOrder As frmSales = frm.TransferQuote(frmSales.SalesType.SalesOrder)
                Assert.Equal("SO000003", frmOrder.txtDocNumber.Text)
                Assert.Equal(51.75D, frmOrder.nudTotal.Value)
                Assert.Equal("HAM-001", CStr(frmOrder.flxSales(2, 1)))
                ' The blank customer name leaves two spaces after document type 1, because an
                ' empty or null value joins as nothing.
                Assert.Equal("1  45.0000 6.7500 51.7500", String.Join(" ", Scalar("SELECT intDocType FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'"), Scalar("SELECT strCustName FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'"), _
                             Scalar("SELECT decSubTotal FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'"), Scalar("SELECT decVAT FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'"), Scalar("SELECT decTotal FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'")))
                ' One column list, with the table and document filled in, makes both reads line up
                ' value by value, so any line copied with a different quantity, price or tax fails
                ' the comparison.
                Dim strLine As String = "SELECT intLineNo, strPartNumber, decQty, decPriceEaInc, decLineTotExc, decLineTaxAmt, decLineTotInc FROM {0} WHERE strOrdDocID = '{1}' ORDER BY intLineNo"
                Assert.Equal(Lines(String.Format(strLine, "tblOrderDocQDT", "QS000001")), Lines(String.Format(strLine, "tblOrderDocDT", "SO000003")))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A freehand quote for a customer typed in, with a typed line (cost 15, price 20) and an
    ''' inventory line (two at 12.50, cost 10), recorded.
    ''' </summary>
    Private Shared Function RecordedQuote() As frmSalesQuote
        OpenTestCompany(Nothing)
        Dim frm As frmSalesQuote = MainForm.OpenFreehandQuote()
        frm.txtCustomerInfo.Text = "Walk-in Buyer" & vbCrLf & "12 Any Road"
        ' Column 1 takes the part, 3 the description, 6 the cost and 8 the price. FREIGHT has all
        ' of them typed. HAM-001 has only its quantity (column 4), cost and price typed, and its
        ' description comes from the item.
        Edit(frm, 1, 1, "FREIGHT")
        Edit(frm, 1, 3, "Freight to site")
        Edit(frm, 1, 2, "MAIN")
        Edit(frm, 1, 6, 15D)
        Edit(frm, 1, 8, 20D)
        Edit(frm, 2, 1, "HAM-001")
        Edit(frm, 2, 2, "MAIN")
        Edit(frm, 2, 4, 2D)
        Edit(frm, 2, 6, 10D)
        Edit(frm, 2, 8, 12.5D)
        ' Markup is checked before recording: (45 − 35) / 35 = 0.2857, shown as 28.57.
        Assert.Equal(28.57D, frm.nudTotalMarkup.Value)
        Assert.True(frm.RecordQuote())
        Return frm
    End Function

    ''' <summary>
    ''' A cell typed into, as the grid's AfterEdit hands it on.
    ''' </summary>
    Private Shared Sub Edit(ByVal frm As frmSalesQuote, ByVal Row As Integer, ByVal Col As Integer, ByVal Value As Object)
        ' FlxAfterEdit takes the column first and the row second, the reverse of the grid's
        ' indexer, and runs the reaction the form has to a typed cell.
        frm.flxSales(Row, Col) = Value
        frm.FlxAfterEdit(Col, Row)
    End Sub

    Private Shared Function Lines(ByVal Sql As String) As String()
        Dim lstLines As New List(Of String)
        ' Uses a connection of its own on the open company, closed before returning. Each row
        ' becomes one space-joined string, and money columns print with four decimals, as the
        ' expected texts show.
        Using cnCompany As New SqlConnection(PL_CurrentConnectionString)
            cnCompany.Open()
            Using dr As SqlDataReader = New SqlCommand(Sql, cnCompany).ExecuteReader()
                Do While dr.Read()
                    Dim objValues(dr.FieldCount - 1) As Object
                    dr.GetValues(objValues)
                    lstLines.Add(String.Join(" ", objValues))
                Loop
            End Using
        End Using
        Return lstLines.ToArray()
    End Function

End Class
