' Enforces the editing rules of the sales grid, routes keys to lookup dialogs, recomputes document
' totals and steps between a customer's saved documents. BeforeEdit decides which cells may open.
' KeyDown and KeyDownEdit turn Enter or Tab in the part and description columns into calls to
' CellButtonClick, which runs the part, price, tax code and tax amount pickers, sends results
' through FlxAfterEdit and always ends with ValidateGridAddNewIfNeeded. The form-level flags
' blnGridEntered and blnGridInvExists are set around those calls and read inside CellButtonClick.
' The previous and next handlers look up the neighbouring document number in tblOrderDoc, then
' reload the form through ClearForm and LoadDocument.
#Region "Imports"

Imports NorreLio.Obberen.Common.Reporting
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Tax
Imports NorreLio.Obberen.Common.Tax.modTxFunctions
Imports NorreLio.Obberen.Common.Settings.mEnums
Imports NorreLio.Obberen.Common.Settings.mSysVariables
Imports NorreLio.Obberen.Common.Settings.mUserVariables
Imports NorreLio.Obberen.Common.Reporting.mReporting
Imports Palladium.LocalDatabase
Imports C1.Win.C1FlexGrid
Imports NorreLio.Obberen.Transactions

#End Region

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSales
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Grid Events"

    ''' <summary>
    ''' The spell checker is attached only when editing starts in column 3, the same column that
    ''' blnBlockEditDescription can lock in BeforeEdit.
    ''' </summary>
    Private Sub flxSales_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.StartEdit

        ' Check if SpellChecking is enabled for the grid, if so then turn on Spell Checking for the Grid
        If e.Col = 3 Then
            SpellCheckEditor(Me, flxSales, C1SpellChecker1)
        End If

    End Sub

    Private Sub flxSales_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.BeforeEdit

        ' This check comes first, so with no customer number every cell, including the header row,
        ' is refused.
        If Len(txtCustNumber.Text) = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        'Executes when the user has chosen a Header
        If e.Row = 0 Then
            Exit Sub
        End If


        'Check if Part number exists, if it does, dont allow to change to Description (Disabling the combo box) 
        If e.Col = 1 Or e.Col = 2 Then
            If Len(CStr(flxSales(e.Row, 0))) > 0 Then
                e.Cancel = True
                Exit Sub
            End If
        Else
            If Len(CStr(flxSales(e.Row, 1))) = 0 Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        'Warehouse Check
        If e.Col = 6 Or e.Col = 10 Then 'price or Total
            ' Price (6) and total (10) stay editable only while column 13 is true for that row.
            If CBool(flxSales(e.Row, 13)) = False Then 'bitWarehouseEntry
                e.Cancel = True
                Exit Sub
            End If
        End If

        Select Case e.Col
            Case 3
                If blnBlockEditDescription = True Then
                    e.Cancel = True
                    Exit Sub
                End If
            Case 5
                If blnBlockEditUnits = True Then
                    e.Cancel = True
                    Exit Sub
                End If
            Case 8
                'Prevent editing when tax codes are disabled
                If oTaxCodes.TaxNotSetup Then
                    e.Cancel = True
                    Exit Sub
                End If
            Case 9
                ' A tax amount can only be edited after a tax code is in column 8.
                If oTaxCodes.TaxNotSetup Or Len(CStr(flxSales(e.Row, 8))) = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
        End Select

    End Sub

    Private Sub flxSales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles flxSales.KeyDown

        Try
            ' Enter in column 1 opens the part picker at once by calling CellButtonClick directly.
            ' This path is skipped when the selection includes row 1. blnGridEntered is held true
            ' only for the duration of that call.
            If flxSales.Selection.c1 = 1 And Not flxSales.Selection.ContainsRow(1) Then

                If e.KeyCode = Keys.Enter Then
                    blnGridEntered = True
                    e.SuppressKeyPress = True
                    flxSales.FinishEditing(True)
                    Dim args As New C1.Win.C1FlexGrid.RowColEventArgs(flxSales.Selection.r1, flxSales.Selection.c1)
                    flxSales_CellButtonClick(Nothing, args)
                    blnGridEntered = False
                    Exit Sub
                End If

            ElseIf flxSales.Selection.c1 = 4 And (ReferenceProcessDocs = PL_Processing.YesWithAutoPopulate Or ReferenceProcessDocs = PL_Processing.YesButAllowPartsAndDescriptionOnLine) Then

                If e.KeyCode = Keys.Enter Then

                    blnGridEntered = True
                    ' CellButtonClick reads this flag: if the target row already has a part, it
                    ' clears the flag and skips the picker, so the picker only pops up on an empty
                    ' row.
                    blnGridInvExists = True
                    Dim lngSelectRow As Long = 0
                    flxSales.FinishEditing(True)

                    ' On the last row a new row may be appended first, and the new last index is
                    ' selected. For example, with Rows.Count 5 and Row 4, an appended row makes
                    ' the count 6, so row 5 is selected.
                    If flxSales.Row = flxSales.Rows.Count - 1 Then
                        ValidateGridAddNewIfNeeded()
                        lngSelectRow = (flxSales.Rows.Count) - 1 ' set the row index of selected row
                        flxSales.Select(CInt(lngSelectRow), 1, True)
                    Else
                        lngSelectRow = flxSales.Row + 1 ' set the row index of selected row
                        flxSales.Select(CInt(lngSelectRow), 1, True)
                    End If

                    If ReferenceProcessDocs = PL_Processing.YesButAllowPartsAndDescriptionOnLine Then

                        Dim args As New C1.Win.C1FlexGrid.RowColEventArgs(CInt(lngSelectRow), 1)
                        ' The search text is emptied so the picker opens unfiltered for the new
                        ' line.
                        strAutoSearch = ""
                        flxSales_CellButtonClick(Nothing, args)

                    End If
                    blnGridEntered = False

                End If
            End If

        Catch
        End Try

    End Sub

    Private Sub flxSales_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles flxSales.KeyDownEdit

        Try
            ' This runs while the cell editor is open, so the key is seen before the edit is
            ' committed.
            Select Case flxSales.Selection.c1
                Case 1 'Part
                    ' In part-inserts-only mode, Enter just raises blnGridEntered and leaves it
                    ' set. In the other modes, Tab is swallowed and replaced by an Enter, so Tab
                    ' commits the cell the same way Enter does.
                    If ReferenceProcessDocs = PL_Processing.YesButWillAllowPartInsertsOnly Then
                        If e.KeyCode = Keys.Enter Then
                            blnGridEntered = True
                        End If
                    Else
                        If e.KeyCode = Keys.Tab Then
                            e.Handled = True
                            SendKeys.Send("{ENTER}")
                        End If
                    End If

                Case 4 'Desc
                    ' In parts-and-description mode the description column follows the same Enter
                    ' and Tab handling as the part column.
                    If ReferenceProcessDocs = PL_Processing.YesButAllowPartsAndDescriptionOnLine Then
                        If e.KeyCode = Keys.Enter Then
                            blnGridEntered = True
                        ElseIf e.KeyCode = Keys.Tab Then
                            e.Handled = True
                            SendKeys.Send("{ENTER}")
                        End If
                    End If

                Case 2

                Case 3

            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This is reached both from grid cell buttons and from KeyDown with a null sender. Nothing
    ''' happens until a customer number is present.
    ''' </summary>
    Private Sub flxSales_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.CellButtonClick

        If Len(txtCustNumber.Text) = 0 Then
            Exit Sub
        End If

        Dim frmPicker As frmInvPicker = Nothing
        Dim frmPrices As frmSalesPrice = Nothing
        Dim TaxLine As clTaxLine
        Dim strPickedCode As String
        Dim TaxDetail As clTaxLine

        Try
            If e.Col = 1 Then ' Part Number

                If ReferenceProcessDocs = PL_Processing.YesButWillAllowPartInsertsOnly Or ReferenceProcessDocs = PL_Processing.YesButAllowPartsAndDescriptionOnLine Then
                    ' This completes the handshake with the KeyDown description path. A filled
                    ' part cell plus a set blnGridInvExists means the move landed on an existing
                    ' line, so the flag is reset and no picker is shown.
                    If Len(flxSales(e.Row, e.Col)) > 0 And blnGridInvExists = True Then
                        blnGridInvExists = False
                        Exit Sub
                    End If
                End If

                ' The picker is seeded with strAutoSearch, which is cleared once a part is
                ' accepted.
                frmPicker = NewInvPicker(strAutoSearch)

                If frmPicker.ShowDialog(Me) = DialogResult.OK Then
                    strAutoSearch = ""
                    flxSales.FinishEditing(True)
                    ' The whole row is emptied before the new part and description are written, so
                    ' values from an earlier part cannot carry over. FlxAfterEdit then fills the
                    ' line while blnGridEntered is true.
                    flxSales.Rows(e.Row).Clear(ClearFlags.Content)
                    flxSales(e.Row, e.Col) = frmPicker.strPickedPart
                    flxSales(e.Row, 2) = frmPicker.strPickedPartDesc
                    blnGridEntered = True
                    FlxAfterEdit(e.Col, e.Row)
                    frmPicker.Dispose()
                    blnGridEntered = False
                    blnGridInvExists = False
                End If

            ElseIf e.Col = 6 Then   ' Price
                If Len(CStr(flxSales(e.Row, 1))) = 0 Then
                    Exit Sub
                End If

                ' Rows whose column 12 holds the Service inventory type get no price list.
                If CInt(flxSales(e.Row, 12)) = PL_InvType.Service Then
                    Exit Sub
                End If

                frmPrices = New frmSalesPrice
                ' Exit Sub still runs Finally, so ValidateGridAddNewIfNeeded is still called.
                If Not LoadPrices(Me, frmPrices, CStr(flxSales(e.Row, 1)), strCustCurrencyCode, nudExchange) Then
                    Exit Sub
                End If

                If frmPrices.ShowDialog(Me) = DialogResult.OK Then
                    ' The chosen price is read from the second sub-item of the first selected list
                    ' entry.
                    flxSales(e.Row, 6) = CDec(frmPrices.lvwPrices.SelectedItems(0).SubItems(1).Text)
                    FlxAfterEdit(6, e.Row)
                End If

            ElseIf e.Col = 8 Then   'TaxCode
                strPickedCode = PickTaxCode(Me, oTaxCodes)

                If Len(strPickedCode) > 0 Then
                    flxSales(e.Row, 8) = strPickedCode
                    ' Column 11 holds the row's clTaxLine object. The new code is applied to it,
                    ' and column 9 is refreshed only when the line reports itself valid.
                    TaxLine = CType(flxSales(e.Row, 11), clTaxLine)
                    TaxLine.InputTaxCode = strPickedCode
                    If Not TaxLine.LineNotValid Then
                        flxSales(e.Row, 9) = TaxLine.ReturnTotalTax
                    End If
                End If

            ElseIf e.Col = 9 Then   'Tax Amount

                TaxDetail = CType(flxSales(e.Row, 11), clTaxLine)
                ' EditTaxDetail receives the line total from column 10, and the tax amount is
                ' updated only when the edit returns true and the line is valid.
                If EditTaxDetail(Me, CDec(flxSales(e.Row, 10)), TaxDetail) Then
                    If Not TaxDetail.LineNotValid Then
                        flxSales(e.Row, 9) = TaxDetail.ReturnTotalTax
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any error in these lookups wipes the row's contents and puts the selection back on
            ' its part cell.
            flxSales.Rows(e.Row).Clear(ClearFlags.Content)
            flxSales.Select(e.Row, 1, True)
        Finally
            ' This runs on every exit path, including the early Exit Sub statements.
            ValidateGridAddNewIfNeeded()
        End Try
    End Sub

#End Region

#Region "CalcTotals"

    Friend Sub CalcTotals()

        ' Callers set blnDontCalcTotals to skip recalculation, for example while filling many
        ' rows.
        If blnDontCalcTotals = True Then
            Exit Sub
        End If

        Try
            ' ShowTotals sums from column 10, the line total column, and writes the results into
            ' the numeric boxes.
            ShowTotals(flxSales, 10, oTaxCodes.TaxNotSetup, btnAdjust.Enabled, nudDiscountPerc, nudSubTotal, nudDiscount, nudDiscountVAT, nudVAT, nudTotal)

            ' The credit-note reason box is shown when the total turns negative while it is
            ' hidden. When it is visible and the document number starts with neither "CN" nor
            ' "CR", it is hidden and its selection is reset to -1.
            If nudTotal.Value < 0 And cboCNReason.Visible = False Then
                cboCNReason.Enabled = True
                cboCNReason.Visible = True
                lblCNReason.Visible = True
            ElseIf txtDocNumber.Text.StartsWith("CN") = False And txtDocNumber.Text.StartsWith("CR") = False And cboCNReason.Visible = True Then
                cboCNReason.Enabled = False
                cboCNReason.Visible = False
                lblCNReason.Visible = False
                cboCNReason.SelectedIndex = -1
            End If

        Catch ex As Exception
            ' A failure while totalling reports the error and then forces a full form clear.
            ErrorDialog.Show(ex, Me)
            ClearForm(True)
        End Try
    End Sub

#End Region

#Region "Buttons and menu's"

    Private Sub txtNotes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNotes.KeyDown
        ' Enter is discarded in the notes box, so pressing it has no effect there.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click

        ' If ClearForm(False) returns False, the current document stays and no picker opens.
        If Not ClearForm(False) Then
            Exit Sub
        End If
        Dim SalesDocPkr As frmSalesDocPicker

        ' The picker is limited to the form's transaction type. Any other type leaves without
        ' showing a dialog.
        Select Case TransactionType
            Case SalesType.Quote
                SalesDocPkr = New frmSalesDocPicker(frmSalesDocPicker.TypeToFind.Quotes)
            Case SalesType.SalesOrder
                SalesDocPkr = New frmSalesDocPicker(frmSalesDocPicker.TypeToFind.SalesOrders)
            Case SalesType.CreditRequest
                SalesDocPkr = New frmSalesDocPicker(frmSalesDocPicker.TypeToFind.CreditRequest)
            Case Else
                Exit Sub
        End Select

        If SalesDocPkr.ShowDialog(Me) = DialogResult.OK Then
            LoadDocument(SalesDocPkr.strPickedDocNumber)
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' The button shares the menu's logic by triggering its click.
        mnuFileOpen.PerformClick()
    End Sub

    Private Sub mnuNavPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavPrevious.Click
        ' Navigation only works from a posted document.
        If blnPosted = False Then
            Exit Sub
        End If
        Dim cmd As SqlClient.SqlCommand
        Dim strDocNumber As String
        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
            End If

            Select Case TransactionType
                Case SalesType.SalesOrder
                    ' The query takes the largest document ID below the current one for the same
                    ' customer and uncleared rows. IDs are compared as text, so "SO10" sorts
                    ' before "SO9". Sales orders exclude IDs starting with "CR", credit requests
                    ' require that prefix, both use intDocType 1, and quotes use intDocType 2.
                    cmd = New SqlClient.SqlCommand("SELECT MAX(strOrdDocID) FROM tblOrderDoc WHERE strCustName = @SQCustomer AND strOrdDocID < @SQDocNumber AND strOrdDocID NOT LIKE 'CR%' AND intDocType = 1 and bitCleared = 0", cn)
                    cmd.Parameters.AddWithValue("@SQCustomer", txtCustNumber.Text)
                    cmd.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                    ' With no match, ExecuteScalar returns DBNull, and converting it to String
                    ' throws. The Catch then shows the message, and because ClearForm comes after
                    ' this line, the current document is left intact.
                    strDocNumber = cmd.ExecuteScalar
                    ClearForm(True)
                    LoadDocument(strDocNumber)
                Case SalesType.Quote
                    cmd = New SqlClient.SqlCommand("SELECT MAX(strOrdDocID) FROM tblOrderDoc WHERE strCustName = @SQCustomer AND strOrdDocID < @SQDocNumber AND intDocType = 2 and bitCleared = 0", cn)
                    cmd.Parameters.AddWithValue("@SQCustomer", txtCustNumber.Text)
                    cmd.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                    strDocNumber = cmd.ExecuteScalar
                    ClearForm(True)
                    LoadDocument(strDocNumber)
                Case SalesType.CreditRequest
                    cmd = New SqlClient.SqlCommand("SELECT MAX(strOrdDocID) FROM tblOrderDoc WHERE strCustName = @SQCustomer AND strOrdDocID < @SQDocNumber AND strOrdDocID LIKE 'CR%' AND intDocType = 1 and bitCleared = 0", cn)
                    cmd.Parameters.AddWithValue("@SQCustomer", txtCustNumber.Text)
                    cmd.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                    strDocNumber = cmd.ExecuteScalar
                    ClearForm(True)
                    LoadDocument(strDocNumber)
            End Select
            ' Customer settings are reloaded for the newly loaded document.
            RetrieveCustomerSettings(True)
        Catch
            ' Every failure in this block, not only an empty result, shows this same message.
            MessageBox.Show("No further documents found for this " & PL_NameCustomer & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Try
                ' The connection is closed whether or not the load succeeded, and any close error
                ' is ignored.
                If cn.State <> ConnectionState.Closed Then
                    cn.Close()
                End If
            Catch
            End Try
        End Try


    End Sub

    Private Sub mnuNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavNext.Click
        ' This mirrors the previous-document handler, except that it uses MIN with "greater than"
        ' to find the next ID in text order.
        If blnPosted = False Then
            Exit Sub
        End If
        Dim cmd As SqlClient.SqlCommand
        Dim strDocNumber As String
        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
            End If

            Select Case TransactionType
                Case SalesType.SalesOrder
                    cmd = New SqlClient.SqlCommand("SELECT MIN(strOrdDocID) FROM tblOrderDoc WHERE strCustName = @SQCustomer AND strOrdDocID > @SQDocNumber AND strOrdDocID NOT LIKE 'CR%' AND intDocType = 1 and bitCleared = 0", cn)
                    cmd.Parameters.AddWithValue("@SQCustomer", txtCustNumber.Text)
                    cmd.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                    ' As in the previous handler, a missing next document throws before the form
                    ' is cleared, so the current document stays on screen.
                    strDocNumber = cmd.ExecuteScalar
                    ClearForm(True)
                    LoadDocument(strDocNumber)
                Case SalesType.Quote
                    cmd = New SqlClient.SqlCommand("SELECT MIN(strOrdDocID) FROM tblOrderDoc WHERE strCustName = @SQCustomer AND strOrdDocID > @SQDocNumber AND intDocType = 2 and bitCleared = 0", cn)
                    cmd.Parameters.AddWithValue("@SQCustomer", txtCustNumber.Text)
                    cmd.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                    strDocNumber = cmd.ExecuteScalar
                    ClearForm(True)
                    LoadDocument(strDocNumber)
                Case SalesType.CreditRequest
                    cmd = New SqlClient.SqlCommand("SELECT MIN(strOrdDocID) FROM tblOrderDoc WHERE strCustName = @SQCustomer AND strOrdDocID > @SQDocNumber AND strOrdDocID LIKE 'CR%' AND intDocType = 1 and bitCleared = 0", cn)
                    cmd.Parameters.AddWithValue("@SQCustomer", txtCustNumber.Text)
                    cmd.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                    strDocNumber = cmd.ExecuteScalar
                    ClearForm(True)
                    LoadDocument(strDocNumber)
            End Select
            RetrieveCustomerSettings(True)
        Catch
            MessageBox.Show("No further documents found for this " & PL_NameCustomer & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then
                    cn.Close()
                End If
            Catch
            End Try
        End Try
    End Sub

#End Region

End Class

End Namespace
