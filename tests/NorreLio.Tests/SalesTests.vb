Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Tax
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports Xunit

''' <summary>
''' Sales orders, quotes and their tax on the sample company, through frmSales as frmMain opens it.
''' </summary>
Public Class SalesTests

    <Fact>
    Public Sub OrderRecordsItsLinesTotalsAndTaxUnderTheNextNumber()
        Using frm As frmSales = OpenSales(frmSales.SalesType.SalesOrder, "C001")
            ' At 12.50, 8 and 15 each excluding tax, the three lines make 25 + 32 + 15 = 72. A 15%
            ' tax on each line (3.75 + 4.80 + 2.25) gives 10.80, so the total is 82.80.
            AddLine(frm, 1, "HAM-001", 2)
            AddLine(frm, 2, "NAIL-050", 4)
            AddLine(frm, 3, "SVC-DEL", 1)
            Assert.True(frm.RecordDocument())
            Assert.Equal("SO000003", frm.txtDocNumber.Text)
            ' A recorded document leaves the Record button disabled.
            Assert.False(frm.btnRecord.Enabled)
            Assert.Equal(82.8D, frm.nudTotal.Value)
            Using dr As SqlDataReader = Query("SELECT intDocType, strCustName, decSubTotal, decVAT, decTotal FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'")
                Assert.True(dr.Read())
                Assert.Equal("1 C001 72.0000 10.8000 82.8000", String.Join(" ", dr(0), dr(1), dr(2), dr(3), dr(4)))
            End Using
            Using dr As SqlDataReader = Query("SELECT strPartNumber, decQty, decLineTotExc, decLineTaxAmt, intType FROM tblOrderDocDT WHERE strOrdDocID = 'SO000003' ORDER BY intLineNo")
                Dim lstLines As New List(Of String)
                Do While dr.Read()
                    lstLines.Add(String.Join(" ", dr(0), dr(1), dr(2), dr(3), dr(4)))
                Loop
                ' intType is 1 for both stock items and 4 for SVC-DEL.
                Assert.Equal({"HAM-001 2.0000 25.0000 3.7500 1", "NAIL-050 4.0000 32.0000 4.8000 1", "SVC-DEL 1.0000 15.0000 2.2500 4"}, lstLines)
            End Using
            ' tblLastIDs keeps the last number used, not the next one: recording SO000003 leaves
            ' 3.
            Assert.Equal(3, CInt(Query("SELECT lngSONumber FROM tblLastIDs", True)))
        End Using
    End Sub

    <Fact>
    Public Sub RecordedQuoteConvertsIntoAnOrder()
        ' No customer is set here. The order takes C001 from the converted quote, as the stored
        ' row shows.
        Using frm As frmSales = OpenSales(frmSales.SalesType.SalesOrder, "")
            ' Converting opens a modal picker, which blocks PerformClick until it closes. For that
            ' reason the picking runs inside Answering, where PickFromList selects QU000001 and
            ' presses OK.
            Answering(Sub() frm.mnuFileConvert.PerformClick(), Sub(dlg) PickFromList(dlg, "QU000001"))
            Assert.Equal("SO000003", frm.txtDocNumber.Text)
            Assert.True(frm.RecordDocument())
            Using dr As SqlDataReader = Query("SELECT intDocType, strCustName, decTotal FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'")
                Assert.True(dr.Read())
                Assert.Equal("1 C001 181.7000", String.Join(" ", dr(0), dr(1), dr(2)))
            End Using
            ' All three of the quote's parts must be among the order's lines. The count does not
            ' rule out further lines.
            Assert.Equal(3, CInt(Query("SELECT COUNT(*) FROM tblOrderDocDT WHERE strOrdDocID = 'SO000003' AND strPartNumber IN ('LADDER-6', 'SVC-LAB', 'SAND-120')", True)))
        End Using
    End Sub

    <Fact>
    Public Sub PreviousDocumentIsTheCustomersEarlierOrderNeverACreditRequest()
        Using frm As frmSales = OpenSales(frmSales.SalesType.SalesOrder, "C001")
            ' A credit request of the customer (CR000001) shares the orders' document type.
            Using frmCr As frmSales = OpenSales(frmSales.SalesType.CreditRequest, "C001", False)
                AddLine(frmCr, 1, "TAPE-05", 1)
                Assert.True(frmCr.RecordDocument())
                Assert.Equal("CR000001", frmCr.txtDocNumber.Text)
            End Using
            AddLine(frm, 1, "TAPE-05", 1)
            Assert.True(frm.RecordDocument())
            ' Previous moves back from the new SO000003, past CR000001, to SO000001, whose first
            ' line is HAM-001 and whose total is 65.55.
            frm.mnuNavPrevious.PerformClick()
            Assert.Equal("SO000001", frm.txtDocNumber.Text)
            Assert.Equal("HAM-001", CStr(frm.flxSales(1, 1)))
            Assert.Equal(65.55D, frm.nudTotal.Value)
            ' With no earlier order, a message box is shown and the form stays on SO000001.
            Assert.Equal({"MessageBoxForm"}, Answering(Sub() frm.mnuNavPrevious.PerformClick()))
            Assert.Equal("SO000001", frm.txtDocNumber.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ForeignCustomersOpenQuotesAreInItsCurrency()
        Using frm As frmSales = OpenSales(frmSales.SalesType.Quote, "C003")
            AddLine(frm, 1, "TAPE-05", 1)
            Assert.True(frm.RecordDocument())
            ' RetrieveCustomerSettings(True) reloads C003's figures, and its open quotes must
            ' equal this quote's total formatted in EUR.
            frm.RetrieveCustomerSettings(True)
            Assert.Equal(oCurrencyFormat.FormatNumberToCurrency(frm.nudTotal.Value, "EUR"), frm.txtStatsOpenQuotes.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LineOfAnUnknownItemIsRefused()
        Using frm As frmSales = OpenSales(frmSales.SalesType.SalesOrder, "C001")
            frm.flxSales(1, 1) = "NO-SUCH-ITEM"
            ' An unknown part makes FlxAfterEdit show a message box and empty the cell, so the
            ' line is left without an item.
            Assert.Equal({"MessageBoxForm"}, Answering(Sub() frm.FlxAfterEdit(1, 1)))
            Assert.Equal(0, Len(CStr(frm.flxSales(1, 1))))
            ' Recording must then fail, with Answering closing any dialog the refusal opens, and
            ' no SO000003 row may be written.
            Answering(Sub() Assert.False(frm.RecordDocument()))
            Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'", True)))
        End Using
    End Sub

    <Fact>
    Public Sub TaxComesOutOfIncludedPricesAndSkipsExemptions()
        OpenSampleCompany()
        ' With VAT marked as included, the 115 line amount splits into 100 excluding tax and 15
        ' tax. That is the same 15% rate as in the order tests.
        Query("UPDATE tblTax SET bitIncluded = 1 WHERE strTaxName = 'VAT'", True)
        Dim oCustomerEx As New clTaxExemptions
        ' Because the customer is exempt from LEVY, code L adds only its VAT.
        oCustomerEx.Add("LEVY")
        Dim oLine As New clTaxLine(New clTaxCodes(cn), oCustomerEx, New clTaxExemptions)
        oLine.InputTaxCode = "L"
        oLine.InputLineAmount = 115D
        Assert.Equal(15D, oLine.ReturnTotalTax())
        Assert.Equal(100D, oLine.ReturnSubTotal())
        ' The code's definitions by name: LEVY, then VAT.
        Assert.True(oLine.DetailLine(0).SourceIsExempt)
        ' A line read back from its serialized form still checks its input code: the unknown code
        ' XX makes it not valid.
        Dim oStored As clTaxLine = TaxObjectDeserialize(TaxObjectSerialize(oLine))
        oStored.InputTaxCode = "XX"
        Assert.True(oStored.LineNotValid)
    End Sub

    ''' <summary>
    ''' The sample company, fresh, opened as the start opens a company, with this terminal's settings.
    ''' </summary>
    Private Shared Sub OpenSampleCompany()
        OpenTestCompany(Nothing)
        ' Inserts a terminal settings row with blank server, company, user and password and port
        ' 1433. Scalar runs the insert and its result is ignored. LoadSession must then succeed.
        Scalar("INSERT INTO tblSettings VALUES ('', '', '', '', 1433, 1, 1, NULL, 0)")
        Assert.True(mStartup.LoadSession())
    End Sub

    ''' <summary>
    ''' A new document from frmMain's Sales menu, for a customer (none when empty), on a fresh sample
    ''' company unless FreshCompany is False.
    ''' </summary>
    Friend Shared Function OpenSales(ByVal DocType As frmSales.SalesType, ByVal Customer As String, Optional ByVal FreshCompany As Boolean = True) As frmSales
        If FreshCompany Then OpenSampleCompany()
        Dim frm As frmSales
        ' frmMain only opens the document and is disposed at once. The returned form belongs to
        ' the caller, which disposes it in its Using.
        Using frmHome As New frmMain
            frm = frmHome.OpenSales(DocType)
        End Using
        ' An empty Customer leaves the form without one, as the conversion test needs.
        If Len(Customer) > 0 Then
            frm.txtCustNumber.Text = Customer
            frm.SetCustomer()
        End If
        Return frm
    End Function

    ''' <summary>
    ''' An item typed into a line, then its quantity.
    ''' </summary>
    Friend Shared Sub AddLine(ByVal frm As frmSales, ByVal Row As Integer, ByVal Part As String, ByVal Qty As Decimal)
        ' Types the part first and then the quantity, each followed by the grid's after-edit step,
        ' with the column given before the row.
        frm.flxSales(Row, 1) = Part
        frm.FlxAfterEdit(1, Row)
        frm.flxSales(Row, 4) = Qty
        frm.FlxAfterEdit(4, Row)
    End Sub

    Private Shared Function Query(ByVal SQL As String, Optional ByVal Scalar As Boolean = False) As Object
        ' Works on the shared cn. A scalar query closes cn at once. A reader is opened with
        ' CloseConnection, so disposing the reader closes cn. Each reader must therefore be
        ' disposed before the next Query, as the Using blocks do.
        If cn.State <> ConnectionState.Open Then cn.Open()
        If Scalar Then
            Dim objValue As Object = New SqlCommand(SQL, cn).ExecuteScalar()
            cn.Close()
            Return objValue
        End If
        Return New SqlCommand(SQL, cn).ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>
    ''' Runs Work and answers each dialog it opens: Answer may act on it, else it is closed with Yes
    ''' (OK where it has only OK). Gives the dialogs' class names.
    ''' </summary>
    Private Shared Function Answering(ByVal Work As Action, Optional ByVal Answer As Action(Of Form) = Nothing) As String()
        Dim lstShown As New List(Of String)
        ' A Windows Forms timer ticks on this thread's message loop. A modal dialog keeps that
        ' loop running while Work waits in ShowDialog, so the handler can answer dialogs that Work
        ' opens.
        Using tmrAnswer As New Timer With {.Interval = 50}
            AddHandler tmrAnswer.Tick, Sub()
                                           For Each dlg As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                               ' Each dialog is recorded as its hash code and then
                                               ' its type name. The hash stops a dialog that is
                                               ' still closing from being answered again on a later
                                               ' tick.
                                               If dlg.Modal And dlg.Visible And Not lstShown.Contains(dlg.GetHashCode().ToString()) Then
                                                   lstShown.Add(dlg.GetHashCode().ToString())
                                                   lstShown.Add(dlg.GetType().Name)
                                                   If Answer IsNot Nothing Then Answer(dlg)
                                                   ' If Answer did not close the dialog, setting
                                                   ' DialogResult on the modal form closes it with Yes.
                                                   If dlg.Visible Then dlg.DialogResult = DialogResult.Yes
                                               End If
                                           Next
                                       End Sub
            tmrAnswer.Start()
            Work()
        End Using
        ' Only the odd entries, the type names, are returned, in the order the dialogs appeared.
        ' One message box gives {hash, MessageBoxForm} and so {MessageBoxForm}. No dialog gives an
        ' empty array.
        Return lstShown.Where(Function(s, i) i Mod 2 = 1).ToArray()
    End Function

    ''' <summary>
    ''' Chooses the list entry of that text on a picker and clicks its OK.
    ''' </summary>
    Private Shared Sub PickFromList(ByVal dlg As Form, ByVal Text As String)
        ' Only ListViews placed directly on the dialog are searched. FindItemWithText returns the
        ' first item whose text begins with Text. If no item matches, it returns Nothing and the
        ' Selected assignment throws.
        For Each lvw As ListView In dlg.Controls.OfType(Of ListView)()
            lvw.FindItemWithText(Text).Selected = True
        Next
        CType(dlg.AcceptButton, Button).PerformClick()
    End Sub

End Class
