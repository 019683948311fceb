' Edits freehand quotes for a customer picked from file or only typed in, then records, reopens,
' adjusts, removes, prints or transfers them. Each edit in the flxSales grid goes through
' FlxAfterEdit, which completes the line, and CalcTotals, which sums the lines into the total
' boxes. RecordQuote builds tblOrderDocQ and tblOrderDocQDT rows, writes them in one transaction
' and reloads them through LoadQuote, which locks the form. Adjust unlocks it, so the next record
' replaces the rows under the same number. The flags blnPosted, blnAdjusting and blnDontCalcTotals
' decide which controls are enabled, whether closing asks, and when totals are recomputed.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Settings.mEnums
Imports NorreLio.Obberen.Common.Tax

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSalesQuote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally, so it runs even when disposing the component list
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The cboField boxes map in order to the strField1 to strField12 columns of tblOrderDocQ, in
    ''' both LoadQuote and RecordQuote. ClearForm and SetEditing handle them as one group.
    ''' </summary>
    Friend WithEvents cboField11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblField12 As System.Windows.Forms.Label
    Friend WithEvents lblField11 As System.Windows.Forms.Label
    Friend WithEvents lblField10 As System.Windows.Forms.Label
    Friend WithEvents lblField9 As System.Windows.Forms.Label
    Friend WithEvents lblField8 As System.Windows.Forms.Label
    Friend WithEvents lblField7 As System.Windows.Forms.Label
    Friend WithEvents lblField6 As System.Windows.Forms.Label
    Friend WithEvents lblField5 As System.Windows.Forms.Label
    Friend WithEvents lblField4 As System.Windows.Forms.Label
    Friend WithEvents lblField3 As System.Windows.Forms.Label
    Friend WithEvents lblField2 As System.Windows.Forms.Label
    Friend WithEvents lblField1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblTerms As System.Windows.Forms.Label
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents cmdExchange As System.Windows.Forms.Button
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lblExchange As System.Windows.Forms.Label
    Friend WithEvents cboTerms As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shown only for a foreign-currency customer. RecordQuote takes its Visible state as
    ''' bitIsForeign and its value as the rate that turns quote amounts into home currency.
    ''' </summary>
    Friend WithEvents nudExchange As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblMarkMarg As System.Windows.Forms.Label
    ''' <summary>
    ''' Filled by CalcTotals and recorded as decTotalMarkup; nudTotalCost below is recorded as
    ''' decTotalCost.
    ''' </summary>
    Friend WithEvents nudTotalMarkup As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTotalCost As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtCustNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdCustLookup As System.Windows.Forms.Button
    ''' <summary>
    ''' Cleared by ClearForm and enabled by SetEditing only while editing with a customer number
    ''' set.
    ''' </summary>
    Friend WithEvents cboDelLocations As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOptional As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuOptional As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stsCompany As System.Windows.Forms.StatusStrip
    Friend WithEvents tslStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslCoName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents C1SpellChecker1 As C1.Win.C1SpellChecker.C1SpellChecker
    Friend WithEvents lblDocType As System.Windows.Forms.Label
    Friend WithEvents cmsInsertDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertRowAboveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A percent above zero makes RecordQuote add a separate discount line. nudDiscount and
    ''' nudDiscountVAT hold the resulting amount and its tax.
    ''' </summary>
    Friend WithEvents nudDiscountPerc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDiscount As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuTransferAR As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuSalesQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileTransferSQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileTransferSO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nudDiscountVAT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboStatusType As System.Windows.Forms.ComboBox
    Friend WithEvents btnLocation As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tsbHistory As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbSalesOrderHistory As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' infoProvider carries hints and errorProvider carries errors on txtCustomerInfo. ClearForm
    ''' and a customer pick clear both.
    ''' </summary>
    Friend WithEvents infoProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents errorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator

    Private Sub frmSales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '==================================================================================================================================
        'Purpose:   Close the sales quote form
        'Parameters: sender As Object - EventSender, e As System.Windows.Forms.FormClosingEventArgs - Form Closing Event arguments
        'Returns:   Nothing 
        'Notes:     None
        '==================================================================================================================================
        Try
            'Line updates pending
            If Not blnPosted Then
                ' Row 0 is the header. The question is asked once, at the first line that has a
                ' part, however many such lines there are.
                For i As Integer = 1 To flxSales.Rows.Count - 1
                    'Found a line that has a code.
                    If Len(CStr(flxSales(i, 1))) > 0 Then
                        'Prompt user to save or discard
                        If MessageBox.Show("Are you sure you want to discard this transaction?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                            ' Answering No cancels the close, so the form and its unrecorded lines
                            ' stay open.
                            e.Cancel = True
                            Exit Sub
                        End If
                        Exit For
                    End If
                Next
            End If
        Catch
            'We are probably changing centers.  This error is trapped.
            'The form is closing via a FileClose event and its already gone.
        End Try
    End Sub

#Region "Declarations"

    ''' <summary>
    ''' True while the quote on screen is recorded and not being adjusted: it is locked, and closing
    ''' or leaving it asks nothing.
    ''' </summary>
    Friend blnPosted As Boolean
    ''' <summary>
    ''' True from Adjust until the next record or clear. While it is set, RecordQuote deletes the
    ''' stored rows and reinserts them under the same number instead of taking a new number, and
    ''' Remove stays enabled.
    ''' </summary>
    Private blnAdjusting As Boolean
    ''' <summary>
    ''' The customer's tax code, price list, currency and exemptions (none for a customer typed in).
    ''' </summary>
    Private strTaxCode As String = ""
    ''' <summary>
    ''' Passed to ReadItemLine whenever a line's item is filled from inventory.
    ''' </summary>
    Private strCustomerPricelist As String = ""
    ''' <summary>
    ''' The currency of the picked customer, or the home currency after ClearForm; a loaded quote
    ''' sets it from its header. The exchange dialog, the price picker and the recorded strCurrency
    ''' all use it.
    ''' </summary>
    Private strCustCurrencyCode As String = ""
    ''' <summary>
    ''' Passed to NewLineTax for each new line. It is replaced, not merged, each time a customer is
    ''' read.
    ''' </summary>
    Private oCustomerExemptions As New clTaxExemptions
    ''' <summary>
    ''' The tax code a new line takes when the customer has none (tblTaxCodes.bitDefCustomers).
    ''' </summary>
    Private strDefaultTaxCode As String = ""

#End Region

#Region "Form"

    ''' <summary>
    ''' InitializeComponent must run before any control is touched. The lists and the first blank
    ''' quote are set up in Load, not here.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub frmSalesQuote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The steps run in order because ClearForm at the end calls CalcTotals, which reads
        ' oTaxCodes.
        Try
            ReplaceNamePlaceholders(Me)
            lblMarkMarg.Text = "Markup %:"
            tslCoName.Text = PL_CurrentCompanyName
            lblDepartment.Visible = PL_DepartmentsEnabled
            cboDepartment.Visible = PL_DepartmentsEnabled
            ' oTaxCodes reads tax codes through the shared connection cn. The tax columns, the tax
            ' picker and the totals all use it.
            oTaxCodes = New clTaxCodes(cn)
            ' LoadSalesLists fills the terms and department lists and returns the default customer
            ' tax code, which is kept for lines of a customer without a code.
            strDefaultTaxCode = LoadSalesLists(cboTerms, cboDepartment)
            LoadCodes(cboStatusType, "strStatusTypeCode", "tblStatusTypes")
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
        ' This call is outside the Try, so the form is cleared and numbered even when a list
        ' failed to load.
        ClearForm(True)
    End Sub

    ''' <summary>
    ''' Empties the form for a new freehand quote. Without Force, lines not yet recorded are only
    ''' thrown away when the user agrees; False means the user kept them.
    ''' </summary>
    Friend Function ClearForm(ByVal Force As Boolean) As Boolean
        ' Force skips the question. A recorded quote (blnPosted) is never asked about, since its
        ' lines are already stored.
        If Not Force And Not blnPosted Then
            ' A refused discard leaves every control as it was and returns False, which also stops
            ' Open in mnuFileOpen_Click.
            If Not DiscardLines(flxSales) Then Return False
        End If

        ' CalcTotals returns at once while this is set, so the resets below do not recompute
        ' totals one by one; the single recompute happens at the end.
        blnDontCalcTotals = True
        ' A count of 1 keeps only the header row and drops every line; a count of 2 then adds one
        ' empty line to type into.
        flxSales.Rows.Count = 1
        flxSales.Rows.Count = 2
        For Each txtBox As TextBox In New TextBox() {txtCustNumber, txtCustomerInfo, txtShipTo, txtReference, txtNotes, txtAddInfo}
            txtBox.Clear()
        Next
        errorProvider.Clear()
        infoProvider.Clear()
        cboDelLocations.Items.Clear()
        ' Both dates start at the session date, not the clock date.
        dtpDocDate.Value = dteSessionDate
        dtpReqDate.Value = dteSessionDate
        For Each cboList As ComboBox In New ComboBox() {cboTerms, cboSalesPerson, cboStatusType}
            cboList.SelectedIndex = -1
        Next
        ' Index 0 is the first department entry. RecordQuote writes no department while index 0 is
        ' selected.
        If cboDepartment.Items.Count > 0 Then cboDepartment.SelectedIndex = 0
        For Each cboField As ComboBox In New ComboBox() {cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
            cboField.Text = ""
        Next
        nudDiscountPerc.Value = 0
        nudDiscountVAT.Value = 0
        ' The rate is 1 and the exchange controls are hidden, so a new quote stays in home
        ' currency until a foreign customer is read.
        nudExchange.Value = 1
        strTaxCode = ""
        strCustomerPricelist = ""
        strCustCurrencyCode = PL_HomeCurrencyCode
        oCustomerExemptions = New clTaxExemptions
        ShowExchange(False)
        ' The flags are reset before SetEditing, which reads them to enable Record and disable
        ' Adjust, Remove and printing.
        blnPosted = False
        blnAdjusting = False
        blnDontCalcTotals = False

        tslStatus.Text = ""
        ' Take 0 only shows the next number. RecordQuote takes a fresh number inside its
        ' transaction rather than using this text.
        txtDocNumber.Text = GetNextDocNumber(0)
        SetEditing(True)
        ' Totals are computed once here, after blnDontCalcTotals is cleared.
        CalcTotals()
        Return True
    End Function

    ''' <summary>
    ''' Opens the form for entering (a new or adjusted quote) or locks it (a recorded one). The
    ''' customer box takes a customer typed in while no customer is picked (SetCustomer locks it).
    ''' </summary>
    Private Sub SetEditing(ByVal blnEdit As Boolean)
        flxSales.AllowEditing = blnEdit
        flxSales.AllowDelete = blnEdit
        ' Delivery locations belong to a picked customer, so the list stays disabled for a
        ' typed-in one.
        cboDelLocations.Enabled = blnEdit And Len(txtCustNumber.Text) > 0
        ' The customer text is editable only while editing and no customer number is set; a picked
        ' customer's text stays read-only.
        txtCustomerInfo.ReadOnly = Not blnEdit Or Len(txtCustNumber.Text) > 0
        For Each txtBox As TextBox In New TextBox() {txtShipTo, txtReference, txtNotes, txtAddInfo}
            txtBox.ReadOnly = Not blnEdit
        Next
        For Each ctl As Control In New Control() {dtpDocDate, dtpReqDate, cboSalesPerson, cboTerms, nudExchange, cmdExchange, cboStatusType, cmdCustLookup, _
                                                  cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
            ctl.Enabled = blnEdit
        Next
        ' The department list opens only when departments are enabled, matching the visibility set
        ' in Load.
        cboDepartment.Enabled = blnEdit And PL_DepartmentsEnabled
        btnRecord.Enabled = blnEdit
        mnuFileRecord.Enabled = blnEdit
        ' Adjust is offered only for a locked recorded quote. CalcTotals passes this button's
        ' state to ShowTotals, so SetEditing must run before CalcTotals.
        btnAdjust.Enabled = Not blnEdit And blnPosted
        mnuEditAdjust.Enabled = btnAdjust.Enabled
        ' Remove needs a stored quote: one that is recorded, or one reopened by Adjust.
        mnuFileRemove.Enabled = blnPosted Or blnAdjusting
        ' Copying history lines is only possible while editing.
        tsbHistory.Enabled = blnEdit
        ' Only a recorded quote prints: the report reads it from the database (uFillData).
        For Each mnuPrint As ToolStripItem In New ToolStripItem() {bmnuPrintMain, mnuFilePrint, mnuFilePreview, mnuFileEmail}
            mnuPrint.Enabled = blnPosted
        Next
    End Sub

    ''' <summary>
    ''' Hiding nudExchange also makes RecordQuote treat the quote as home currency, because it reads
    ''' nudExchange.Visible.
    ''' </summary>
    Private Sub ShowExchange(ByVal blnForeign As Boolean)
        For Each ctl As Control In New Control() {lblExchange, nudExchange, cmdExchange}
            ctl.Visible = blnForeign
        Next
    End Sub

#End Region

#Region "Customer"

    ''' <summary>
    ''' Reads the customer in txtCustNumber: its tax code, exemptions, price list and currency.
    ''' Unless LoadCombosButDontSet, the terms, department and exchange rate are set from it too (a
    ''' loaded quote keeps its own). A customer typed in has none of these.
    ''' </summary>
    Friend Sub RetrieveCustomerSettings(ByVal LoadCombosButDontSet As Boolean)
        ' Exemptions are reset first, so a blank customer or a failed read leaves none.
        oCustomerExemptions = New clTaxExemptions
        ' A typed-in customer stops here and keeps the tax code, price list and currency left by
        ' ClearForm or the loaded quote.
        If Len(txtCustNumber.Text) = 0 Then Exit Sub
        Try
            ' The shared connection is opened only if closed, and it is closed in Finally, so
            ' later calls find cn as they expect.
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' The customer number box holds strCustName, the key looked up in tblCustomers.
            Dim cmC As New SqlCommand("SELECT strTaxCode, strPricelist, strCurrency, strTerm, intDept FROM tblCustomers WHERE strCustName = @SQCustID", cn)
            cmC.Parameters.AddWithValue("@SQCustID", txtCustNumber.Text)
            Using drC As SqlDataReader = cmC.ExecuteReader
                If drC.Read Then
                    ' A NULL tax code becomes "", so FillLine falls back to strDefaultTaxCode.
                    strTaxCode = If(drC.IsDBNull(0), "", CStr(drC(0)))
                    strCustomerPricelist = CStr(drC(1))
                    strCustCurrencyCode = CStr(drC(2))
                    If Not LoadCombosButDontSet Then
                        ' FindStringExact gives -1 for a term not in the list, which leaves no
                        ' term selected.
                        cboTerms.SelectedIndex = cboTerms.FindStringExact(CStr(drC(3)))
                        ' A NULL department is passed to SelectDepartment as -1.
                        SelectDepartment(cboDepartment, If(drC.IsDBNull(4), -1, CInt(drC(4))))
                    End If
                End If
            End Using
            ' ReadExemptions runs its own query with the customer number as the key.
            oCustomerExemptions = ReadExemptions("SELECT strTaxName FROM tblCustomerEx WHERE strCustName = @SQKey", txtCustNumber.Text)
            ' The exchange controls show only when multicurrency is on and the currency differs
            ' from home. The comparison ignores case, so EUR and eur count as the same.
            ShowExchange(PL_MulticurrencyEnabled And StrComp(strCustCurrencyCode, PL_HomeCurrencyCode, CompareMethod.Text) <> 0)
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        ' This runs after the connection is closed and only for a fresh customer choice: the rate
        ' dialog opens at once. A loaded quote keeps its recorded rate.
        If Not LoadCombosButDontSet And nudExchange.Visible Then cmdExchange.PerformClick()
    End Sub

    Private Sub cmdCustLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustLookup.Click
        ' An empty result means the picker was cancelled, and nothing changes.
        Dim strPicked As String = PickCustomer(Me)
        If Len(strPicked) = 0 Then Exit Sub
        txtCustNumber.Text = strPicked
        errorProvider.Clear()
        infoProvider.Clear()
        ' SetCustomer(False) takes over from here with the new number.
        SetCustomer(False)
    End Sub

    Private Sub txtCustomerInfo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomerInfo.Enter
        ' A customer not on file is typed in: its name and address.
        If txtCustomerInfo.ReadOnly Then Exit Sub
        infoProvider.SetError(txtCustomerInfo, "Type the " & PL_NameCustomer & "'s name and address, or pick a " & PL_NameCustomer & " with the button above.")
    End Sub

    Private Sub txtCustomerInfo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomerInfo.Validated
        If txtCustomerInfo.ReadOnly Then Exit Sub
        infoProvider.SetError(txtCustomerInfo, "")
        ' Leaving the box empty shows an error; any text clears it.
        errorProvider.SetError(txtCustomerInfo, If(Len(Trim(txtCustomerInfo.Text)) = 0, "Enter the " & PL_NameCustomer & "'s name and address, or pick a " & PL_NameCustomer & ".", ""))
    End Sub

    Private Sub txtShipTo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShipTo.Enter
        ' An empty ship-to starts as the customer's address.
        If txtShipTo.ReadOnly Or Len(Trim(txtShipTo.Text)) > 0 Then Exit Sub
        ' Text is copied only into an empty, editable box, so an address already typed is never
        ' overwritten.
        txtShipTo.Text = txtCustomerInfo.Text
    End Sub

    Private Sub txtShipTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShipTo.TextChanged
        ' The map button needs an address to look up.
        btnLocation.Enabled = Len(Trim(txtShipTo.Text)) > 0
    End Sub

    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        ShowOnMap(txtShipTo.Text)
    End Sub

    Private Sub cmdExchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExchange.Click
        SetExchangeRate(Me, nudExchange, strCustCurrencyCode)
    End Sub

    Private Sub nudExchange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudExchange.Enter
        ' Selects the whole value text, so typing replaces the rate.
        nudExchange.Select(0, 1000)
    End Sub

#End Region

#Region "Lines"

    Private Sub flxSales_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.StartEdit
        ' Column 3 is the description, and its editor gets spell checking.
        If e.Col = 3 Then SpellCheckEditor(Me, flxSales, C1SpellChecker1)
    End Sub

    Private Sub flxSales_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.BeforeEdit
        ' No line can be edited until the customer is picked or typed in.
        If Len(txtCustNumber.Text) = 0 And Len(Trim(txtCustomerInfo.Text)) = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        ' Row 0 is the header row, so the column rules below apply only to lines.
        If e.Row = 0 Then Exit Sub

        Select Case e.Col
            Case 1, 2
                ' A recorded line (with its line number) keeps its item and location.
                e.Cancel = Len(CStr(flxSales(e.Row, 0))) > 0
            Case Else
                ' Every other column needs an item first.
                If Len(CStr(flxSales(e.Row, 1))) = 0 Then e.Cancel = True
        End Select
        If e.Cancel Then Exit Sub

        Select Case e.Col
            Case 7, 8, 12
                ' Markup, price and total change the price: only where the item allows it (a
                ' freehand line always does).
                e.Cancel = Not CBool(flxSales(e.Row, 15))
            Case 10
                ' Without tax setup, no tax code can be chosen.
                e.Cancel = oTaxCodes.TaxNotSetup
            Case 11
                ' The tax amount also needs a tax code.
                e.Cancel = oTaxCodes.TaxNotSetup Or Len(CStr(flxSales(e.Row, 10))) = 0
        End Select
    End Sub

    Private Sub flxSales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles flxSales.KeyDown
        ' Enter on a line's item opens the item picker, as the cell's button does.
        If e.KeyCode = Keys.Enter And flxSales.Selection.c1 = 1 And flxSales.Row > 0 Then
            e.SuppressKeyPress = True
            ' Commits the cell being typed in before the picker empties the row.
            flxSales.FinishEditing(True)
            flxSales_CellButtonClick(Nothing, New C1.Win.C1FlexGrid.RowColEventArgs(flxSales.Row, 1))
        End If
    End Sub

    Private Sub flxSales_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.CellButtonClick
        ' A locked quote ignores the cell buttons, and the customer and item checks below follow
        ' BeforeEdit's rules.
        If Not flxSales.AllowEditing Then Exit Sub
        If Len(txtCustNumber.Text) = 0 And Len(Trim(txtCustomerInfo.Text)) = 0 Then Exit Sub
        ' A line without a part allows only the item button.
        If e.Col <> 1 And Len(CStr(flxSales(e.Row, 1))) = 0 Then Exit Sub

        Try
            Select Case e.Col
                Case 1 ' Item
                    Using frmPicker As frmInvPicker = NewInvPicker("")
                        If frmPicker.ShowDialog(Me) = DialogResult.OK Then
                            flxSales.FinishEditing(True)
                            ' The whole row is emptied before the new part goes in, so nothing of
                            ' the previous item stays. FlxAfterEdit then fills the line from
                            ' column 1.
                            flxSales.Rows(e.Row).Clear(ClearFlags.Content)
                            flxSales(e.Row, 1) = frmPicker.strPickedPart
                            FlxAfterEdit(1, e.Row)
                        End If
                    End Using
                Case 8 ' Price from the item's price lists; a service has none.
                    If CInt(flxSales(e.Row, 14)) = PL_InvType.Service Then Exit Sub
                    Using frmPrices As New frmSalesPrice
                        If Not LoadPrices(Me, frmPrices, CStr(flxSales(e.Row, 1)), strCustCurrencyCode, nudExchange) Then Exit Sub
                        If frmPrices.ShowDialog(Me) = DialogResult.OK Then
                            ' The second column of the chosen price row holds the price, which is
                            ' read as a Decimal.
                            flxSales(e.Row, 8) = CDec(frmPrices.lvwPrices.SelectedItems(0).SubItems(1).Text)
                            FlxAfterEdit(8, e.Row)
                        End If
                    End Using
                Case 10 ' Tax code
                    Dim strPickedCode As String = PickTaxCode(Me, oTaxCodes)
                    If Len(strPickedCode) > 0 Then
                        flxSales(e.Row, 10) = strPickedCode
                        FlxAfterEdit(10, e.Row)
                    End If
                Case 11 ' Tax detail
                    ' Column 13 holds the line's clTaxLine object; a line without one has no
                    ' detail to edit.
                    If flxSales(e.Row, 13) Is Nothing Then Exit Sub
                    Dim TaxDetail As clTaxLine = CType(flxSales(e.Row, 13), clTaxLine)
                    ' The detail is edited against the line total in column 12. The tax cell and
                    ' the totals change only when the dialog confirms and the detail is valid.
                    If EditTaxDetail(Me, CDec(flxSales(e.Row, 12)), TaxDetail) AndAlso Not TaxDetail.LineNotValid Then
                        flxSales(e.Row, 11) = TaxDetail.ReturnTotalTax
                        CalcTotals()
                    End If
            End Select
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Completes a line after a cell was entered or changed: an item fills the line (from inventory,
    ''' or as a freehand line); a markup sets the price on the cost; quantity, price, discount, total
    ''' and tax work as on the sales screen (mSalesDocs.LineEdited); then the line's cost and markup.
    ''' </summary>
    Friend Sub FlxAfterEdit(ByVal Col As Integer, ByVal Row As Integer)
        ' Row 0, rows past the end, and lines without a part are ignored.
        If Row < 1 Or Row > flxSales.Rows.Count - 1 Then Exit Sub
        If Len(CStr(flxSales(Row, 1))) = 0 Then Exit Sub
        Try
            ' Grid columns: 0 line number, 1 part, 2 location, 3 description, 4 quantity, 5 unit,
            ' 6 unit cost, 7 markup %, 8 price, 9 discount %, 10 tax code, 11 tax, 12 total, 13
            ' tax object, 14 item type, 15 price may change, 16 line cost, 17 vendor, 18 to 23
            ' inventory fields, 24 to 35 line fields, 36 discount amount.
            Select Case Col
                Case 1
                    FillLine(Row)
                Case 7
                    ' A markup sets the price on the unit cost to 4 places and is then handled as
                    ' a price edit. For example, cost 10 and markup 25 give 10 × 1.25 = 12.5.
                    flxSales(Row, 8) = Math.Round(CDec(flxSales(Row, 6)) * (1 + CDec(flxSales(Row, 7)) / 100), 4)
                    LineEdited(flxSales, 8, Row, 8)
                Case Else
                    LineEdited(flxSales, Col, Row, 8)
            End Select
            ' The line's cost, and the markup of its price on the unit cost.
            Dim decCost As Decimal = CDec(flxSales(Row, 6))
            ' The line cost is quantity times unit cost to cents, for example 3 × 10 = 30.
            ' CalcTotals sums this column.
            flxSales(Row, 16) = Math.Round(CDec(flxSales(Row, 4)) * decCost, 2)
            ' The markup is recomputed from the resulting price: price 12.5 on cost 10 gives (12.5
            ' − 10) / 10 × 100 = 25. A zero cost gives 0 rather than a division by zero.
            flxSales(Row, 7) = If(decCost = 0, 0D, Math.Round((CDec(flxSales(Row, 8)) - decCost) / decCost * 100, 2))
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
        ' This runs after the Try, so it also runs when the edit failed.
        ValidateGridAddNewIfNeeded()
    End Sub

    ''' <summary>
    ''' Fills a new line for the part in column 1: from inventory where it is an item there, else a
    ''' freehand line whose description, unit, cost and price are typed in (its price may change).
    ''' </summary>
    Private Sub FillLine(ByVal Row As Integer)
        ' ReadItemLine returning False means the part is not an inventory item, so the line is
        ' rebuilt as a freehand line.
        If Not ReadItemLine(flxSales, Row, 8, strCustomerPricelist, nudExchange, "", 0D) Then
            Dim strPart As String = CStr(flxSales(Row, 1))
            ' The row is emptied but the typed part is kept. It then gets quantity 1, price and
            ' discount 0, item type 0 and a changeable price.
            flxSales.Rows(Row).Clear(ClearFlags.Content)
            flxSales(Row, 1) = strPart
            flxSales(Row, 2) = RSTLocation
            flxSales(Row, 4) = 1D
            flxSales(Row, 8) = 0D
            flxSales(Row, 9) = 0D
            flxSales(Row, 14) = 0
            flxSales(Row, 15) = True
        End If
        ' Both kinds of line start with a unit cost of 0 and an empty vendor.
        flxSales(Row, 6) = 0D
        flxSales(Row, 17) = ""
        ' The customer's own tax code wins; without one, the default code from Load is used,
        ' together with the customer's exemptions.
        NewLineTax(flxSales, Row, 8, If(Len(strTaxCode) > 0, strTaxCode, strDefaultTaxCode), oTaxCodes, oCustomerExemptions)
        ' Treated as a quantity edit, so the line's amounts are worked out from the new values.
        LineEdited(flxSales, 4, Row, 8)
    End Sub

    Private Sub InsertRowAboveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowAboveToolStripMenuItem.Click
        If Not flxSales.AllowEditing Or flxSales.Row < 1 Then Exit Sub
        ' Rows.Insert puts an empty row at the current index and pushes the current line down. The
        ' header row is excluded by the check above.
        flxSales.Rows.Insert(flxSales.Row)
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If Not flxSales.AllowDelete Or flxSales.Row < 1 Then Exit Sub
        flxSales.Rows.Remove(flxSales.Row)
        ' The last line gone, a blank one comes back.
        ValidateGridAddNewIfNeeded()
    End Sub

    Private Sub mnuOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptional.Click
        ' 24 is the first of the twelve line-field columns (24 to 35).
        EditLineFields(Me, flxSales, 24)
    End Sub

    Private Sub btnOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptional.Click
        mnuOptional.PerformClick()
    End Sub

    Private Sub tsbSalesOrderHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalesOrderHistory.Click
        ' FlxAfterEdit is passed in, so each copied line is completed as if it had been typed in;
        ' 8 is the price column.
        CopyHistoryLines(Me, frmPurchasesCopySO.TranType.SalesOrder, txtCustNumber.Text, flxSales, 8, oTaxCodes.TaxNotSetup, AddressOf FlxAfterEdit)
    End Sub

    ''' <summary>
    ''' The totals of the lines and of the discount (as the sales screen shows them), the cost of the
    ''' lines and the markup of the discounted subtotal on it.
    ''' </summary>
    Friend Sub CalcTotals()
        ' Returns at once while a clear or a load is changing many cells.
        If blnDontCalcTotals = True Then Exit Sub
        Try
            ' Column 12 is the line total. btnAdjust.Enabled, which is true only for a locked
            ' recorded quote, is passed along.
            ShowTotals(flxSales, 12, oTaxCodes.TaxNotSetup, btnAdjust.Enabled, nudDiscountPerc, nudSubTotal, nudDiscount, nudDiscountVAT, nudVAT, nudTotal)
            Dim decCost As Decimal = 0
            For iRow As Integer = 1 To flxSales.Rows.Count - 1
                ' Sums the line costs that FlxAfterEdit or LoadQuote put in column 16; an empty
                ' cell converts to 0.
                decCost += CDec(flxSales(iRow, 16))
            Next
            nudTotalCost.Value = decCost
            ' Markup of the subtotal plus nudDiscount over the cost: subtotal 200, discount 0 and
            ' cost 160 give (200 − 160) / 160 × 100 = 25. A zero cost gives 0.
            nudTotalMarkup.Value = If(decCost = 0, 0D, Math.Round((nudSubTotal.Value + nudDiscount.Value - decCost) / decCost * 100, 2))
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
            ' Any failure throws the screen away with ClearForm(True), without asking.
            ClearForm(True)
        End Try
    End Sub

#End Region

#Region "Documents"

    ''' <summary>
    ''' The number of the next freehand quote (tblLastIDs.lngQuSysNumber): QS and six digits. Take = 1
    ''' also takes it, within the record's transaction.
    ''' </summary>
    Friend Function GetNextDocNumber(ByVal Take As Integer, Optional ByVal tran As SqlTransaction = Nothing) As String
        ' NextDocNumber reads or takes lngQuSysNumber, and the result is padded to six digits: 42
        ' becomes QS000042.
        Return "QS" & Format(NextDocNumber("lngQuSysNumber", Take, tran), "000000")
    End Function

    ''' <summary>
    ''' The recorded quote's header and lines (tblOrderDocQ, tblOrderDocQDT by line number), as the
    ''' screen loads them and its printed form takes them.
    ''' </summary>
    Friend Function uFillData(ByVal DocNumber As String) As dsQuoteSystem
        Dim dsQuote As New dsQuoteSystem
        For Each strTable As String In New String() {"tblOrderDocQ", "tblOrderDocQDT"}
            ' The table name comes from the fixed list above, so only the document number needs a
            ' parameter. Lines come back in intLineNo order.
            Dim cmdFill As New SqlCommand("SELECT * FROM " & strTable & " WHERE strOrdDocID = @SQDocNumber" & If(strTable = "tblOrderDocQDT", " ORDER BY intLineNo", ""), cn)
            cmdFill.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            ' SqlDataAdapter.Fill opens a closed connection and closes it again, so cn needs no
            ' handling here.
            Call New SqlDataAdapter(cmdFill).Fill(dsQuote, strTable)
        Next
        Return dsQuote
    End Function

    ''' <summary>
    ''' Shows a recorded quote, locked until Adjust.
    ''' </summary>
    Friend Sub LoadQuote(ByVal DocNumber As String)
        Try
            ' Totals stay off while the grid fills and are computed once at the end.
            blnDontCalcTotals = True
            Dim dsQuote As dsQuoteSystem = uFillData(DocNumber)
            ' An unknown number is raised as an error, which the Catch below turns into a cleared
            ' form.
            If dsQuote.tblOrderDocQ.Count = 0 Then Throw New ApplicationException("Document " & DocNumber & " was not found.")
            Dim rowDoc As dsQuoteSystem.tblOrderDocQRow = dsQuote.tblOrderDocQ(0)
            ' bitIsForeign decides which stored amounts go to the grid: the F columns in the
            ' quote's currency, or the home-currency ones.
            Dim blnForeign As Boolean = rowDoc.bitIsForeign
            txtDocNumber.Text = rowDoc.strOrdDocID
            dtpDocDate.Value = rowDoc.dteJournalDate
            dtpReqDate.Value = rowDoc.dteRequired
            txtCustNumber.Text = If(rowDoc.IsstrCustNameNull, "", rowDoc.strCustName)
            txtCustomerInfo.Text = rowDoc.strSoldTo
            txtShipTo.Text = rowDoc.strShipTo
            txtReference.Text = rowDoc.strReference
            txtNotes.Text = rowDoc.strNotes
            cboSalesPerson.SelectedIndex = If(rowDoc.IsstrSalesNameNull, -1, cboSalesPerson.FindString(rowDoc.strSalesName))
            txtAddInfo.Text = rowDoc.strAddInfo
            strCustCurrencyCode = rowDoc.strCurrency
            ' The exchange controls follow the stored flag, not the customer's current currency.
            ShowExchange(blnForeign)
            nudExchange.Value = rowDoc.decExchange
            cboTerms.SelectedIndex = cboTerms.FindStringExact(rowDoc.strTerm)
            SelectDepartment(cboDepartment, If(rowDoc.IsintDeptNull, -1, rowDoc.intDept))
            Dim cboFields() As ComboBox = {cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
            For i As Integer = 0 To 11
                ' Each strFieldN column goes to cboFieldN, with N running from 1 to 12.
                cboFields(i).Text = CStr(rowDoc("strField" & CStr(i + 1)))
            Next
            nudDiscountPerc.Value = rowDoc.decDiscPerc
            cboStatusType.SelectedIndex = If(rowDoc.IsstrStatusTypeCodeNull, -1, cboStatusType.FindString(rowDoc.strStatusTypeCode))

            ' Amounts as entered, in the quote's currency.
            flxSales.Rows.Count = 1
            For Each rowLine As dsQuoteSystem.tblOrderDocQDTRow In dsQuote.tblOrderDocQDT
                ' The discount line that RecordQuote adds is not a grid line; the header's
                ' discount percent, set above, stands for it.
                If rowLine.bitDiscountTax Then Continue For
                Dim rMain As C1.Win.C1FlexGrid.Row = flxSales.Rows.Add
                ' A stored line number in column 0 marks the line as recorded, which locks its
                ' part and location in BeforeEdit.
                rMain(0) = rowLine.intLineNo
                rMain(1) = rowLine.strPartNumber
                rMain(2) = rowLine.strLocation
                rMain(3) = rowLine.strPartDesc
                rMain(4) = rowLine.decQty
                rMain(5) = rowLine.strUnit
                rMain(6) = rowLine.decCost
                rMain(7) = rowLine.decMarkUp
                rMain(8) = If(blnForeign, rowLine.decEaIncTaxF, rowLine.decPriceEaInc)
                rMain(9) = rowLine.decLineDiscPerc
                rMain(10) = rowLine.strTaxCode
                rMain(11) = If(blnForeign, rowLine.decLineTaxAmtF, rowLine.decLineTaxAmt)
                rMain(12) = If(blnForeign, rowLine.decTotIncTaxF, rowLine.decLineTotInc)
                ' The tax object is stored serialized and is turned back into the column 13 object
                ' here.
                If Not rowLine.IsimgTaxObjNull Then rMain(13) = TaxObjectDeserialize(rowLine.imgTaxObj)
                rMain(16) = rowLine.decTotalCost
                rMain(17) = If(rowLine.IsstrVendNameNull, "", rowLine.strVendName)
                For i As Integer = 0 To 5
                    rMain(18 + i) = CStr(rowLine("strInvField" & CStr(i + 1)))
                Next
                For i As Integer = 0 To 11
                    rMain(24 + i) = CStr(rowLine("strLineField" & CStr(i + 1)))
                Next
                rMain(36) = If(blnForeign, rowLine.decLineDiscAmtF, rowLine.decLineDiscAmt)
                ' The item type and whether its price may change, from inventory (a freehand line
                ' has no item: its price may change).
                ItemKind(rMain)
            Next
        Catch ex As Exception
            ' Totals are switched back on before the clear, so ClearForm can recompute them.
            blnDontCalcTotals = False
            ErrorDialog.Show(ex, Me)
            ClearForm(True)
            Exit Sub
        End Try
        blnDontCalcTotals = False
        ' The quote counts as recorded only after every line has loaded.
        blnPosted = True
        blnAdjusting = False
        ' True reads the customer's tax code, exemptions, price list and currency while keeping
        ' the stored terms, department and rate.
        RetrieveCustomerSettings(True)
        RetrieveCustomerLocations()
        ' SetEditing runs after the flags are set and before CalcTotals, which reads
        ' btnAdjust.Enabled.
        SetEditing(False)
        flxSales.AutoSizeRows()
        CalcTotals()
    End Sub

    ''' <summary>
    ''' A loaded line's item type and price-change flag from inventory.
    ''' </summary>
    Private Sub ItemKind(ByVal rMain As C1.Win.C1FlexGrid.Row)
        ' These are the values for a part not in tblInv: type 0 and a changeable price, matching
        ' what FillLine gives a freehand line.
        rMain(14) = 0
        rMain(15) = True
        ' There is no Catch, so a failed lookup ends LoadQuote through its own Catch after the
        ' connection has been closed.
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim cmdInv As New SqlCommand("SELECT intType, bitAllowPriceChg FROM tblInv WHERE strPartNumber = @SQPart", cn)
            cmdInv.Parameters.AddWithValue("@SQPart", CStr(rMain(1)))
            Using drInv As SqlDataReader = cmdInv.ExecuteReader
                If drInv.Read Then
                    rMain(14) = CInt(drInv(0))
                    rMain(15) = CBool(drInv(1))
                End If
            End Using
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        ' False means unrecorded lines are dropped only if the user agrees.
        ClearForm(False)
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        mnuFileNew.PerformClick()
    End Sub

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        ' The form is cleared, with the question, before the picker opens; refusing the discard
        ' stops Open.
        If Not ClearForm(False) Then Exit Sub
        Using frmPicker As New frmSalesDocPicker(frmSalesDocPicker.TypeToFind.FreehandQuotes)
            ' Cancelling the picker leaves the new empty quote on screen.
            If frmPicker.ShowDialog(Me) = DialogResult.OK Then LoadQuote(frmPicker.strPickedDocNumber)
        End Using
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mnuFileOpen.PerformClick()
    End Sub

    Private Sub mnuFileRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileRecord.Click
        Try
            ' Errors from RecordQuote, including a failed transaction, are shown here. Its False
            ' result, meaning there was nothing to record, is ignored.
            RecordQuote()
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub btnRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecord.Click
        mnuFileRecord.PerformClick()
    End Sub

    ''' <summary>
    ''' Records the quote: its header in tblOrderDocQ and its lines in tblOrderDocQDT in one
    ''' transaction, a new quote taking the next freehand quote number, an adjusted one keeping its
    ''' own. Amounts are kept as the sales screen keeps them: as entered and in the quote's currency
    ''' (the F columns), without tax and in home currency at its exchange rate; a discount's tax goes
    ''' on a last line of its own. The customer is the one picked (strCustName) or only the text
    ''' typed in (strSoldTo). False when there was nothing to record.
    ''' </summary>
    Friend Function RecordQuote() As Boolean
        ' Commits the cell being edited, so its value is recorded.
        flxSales.FinishEditing()
        ' LinesToRecord is told whether a customer is given; Nothing means there is nothing to
        ' record.
        Dim lstRows As List(Of Integer) = LinesToRecord(flxSales, Len(txtCustNumber.Text) > 0 Or Len(Trim(txtCustomerInfo.Text)) > 0)
        If lstRows Is Nothing Then Return False
        ' Totals are refreshed first, so the header amounts match the lines.
        CalcTotals()

        ' The quote is foreign exactly when the exchange controls are visible. Otherwise the rate
        ' is 1 and the home amounts equal the F amounts.
        Dim blnForeign As Boolean = nudExchange.Visible
        Dim decRate As Decimal = If(blnForeign, nudExchange.Value, 1D)
        ' An empty currency code falls back to the home currency.
        Dim strCurrency As String = If(Len(strCustCurrencyCode) > 0, strCustCurrencyCode, PL_HomeCurrencyCode)
        Dim dsQuote As New dsQuoteSystem
        ' BlankRow fills every non-null column, so the insert has a value for each column the
        ' screen does not set.
        Dim rowDoc As dsQuoteSystem.tblOrderDocQRow = CType(BlankRow(dsQuote.tblOrderDocQ), dsQuoteSystem.tblOrderDocQRow)
        rowDoc.dteSystemDate = Now
        rowDoc.dteJournalDate = dtpDocDate.Value.Date
        rowDoc.dteRequired = dtpReqDate.Value.Date
        ' The user name is cut to 20 characters.
        rowDoc.strUserName = Strings.Left(Environment.UserName, 20)
        ' strCustName stays NULL for a typed-in customer.
        If Len(txtCustNumber.Text) > 0 Then rowDoc.strCustName = txtCustNumber.Text
        rowDoc.strSoldTo = txtCustomerInfo.Text
        rowDoc.strShipTo = txtShipTo.Text
        rowDoc.strReference = txtReference.Text
        rowDoc.strNotes = txtNotes.Text
        If Len(cboSalesPerson.Text) > 0 Then rowDoc.strSalesName = cboSalesPerson.Text
        rowDoc.strAddInfo = txtAddInfo.Text
        rowDoc.strCurrency = strCurrency
        rowDoc.bitIsForeign = blnForeign
        rowDoc.decExchange = decRate
        rowDoc.strTerm = cboTerms.Text
        ' The first four characters of the department text are read as its number. Index 0 leaves
        ' intDept NULL.
        If cboDepartment.SelectedIndex > 0 Then rowDoc.intDept = CInt(Mid(cboDepartment.Text, 1, 4))
        Dim cboFields() As ComboBox = {cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
        For i As Integer = 0 To 11
            rowDoc("strField" & CStr(i + 1)) = cboFields(i).Text
        Next
        ' The totals in the quote's currency (F), in home currency and formatted.
        rowDoc.decSubTotalF = nudSubTotal.Value
        rowDoc.decVATF = nudVAT.Value
        rowDoc.decTotalF = nudTotal.Value
        rowDoc.decDiscAmtF = nudDiscount.Value
        ' Home amounts are the F amounts times the rate, rounded to cents: a subtotal of 100 at
        ' rate 1.25 records 125.00.
        rowDoc.decSubTotal = Math.Round(nudSubTotal.Value * decRate, 2)
        rowDoc.decVAT = Math.Round(nudVAT.Value * decRate, 2)
        rowDoc.decTotal = Math.Round(nudTotal.Value * decRate, 2)
        rowDoc.decDiscAmt = Math.Round(nudDiscount.Value * decRate, 2)
        ' The formatted texts are in the quote's currency, not the home currency.
        rowDoc.strSubFormated = oCurrencyFormat.FormatNumberToCurrency(nudSubTotal.Value, strCurrency)
        rowDoc.strVATFormatted = oCurrencyFormat.FormatNumberToCurrency(nudVAT.Value, strCurrency)
        rowDoc.strTotFormatted = oCurrencyFormat.FormatNumberToCurrency(nudTotal.Value, strCurrency)
        rowDoc.strDiscFormatted = oCurrencyFormat.FormatNumberToCurrency(nudDiscount.Value, strCurrency)
        rowDoc.decTotalCost = nudTotalCost.Value
        rowDoc.decTotalMarkup = nudTotalMarkup.Value
        rowDoc.decDiscPerc = nudDiscountPerc.Value
        If Len(cboStatusType.Text) > 0 Then rowDoc.strStatusTypeCode = cboStatusType.Text
        dsQuote.tblOrderDocQ.AddtblOrderDocQRow(rowDoc)

        For Each iRow As Integer In lstRows
            Dim rowLine As dsQuoteSystem.tblOrderDocQDTRow = CType(BlankRow(dsQuote.tblOrderDocQDT), dsQuoteSystem.tblOrderDocQDTRow)
            ' decSub and decTax start as the line's total and tax and are passed to LineTaxObject,
            ' which also supplies the stored tax object. The line's amounts below are built from
            ' them afterwards.
            Dim decAmount As Decimal = CDec(flxSales(iRow, 12))
            Dim decSub As Decimal = decAmount
            Dim decTax As Decimal = CDec(flxSales(iRow, 11))
            rowLine("imgTaxObj") = LineTaxObject(flxSales(iRow, 13), oTaxCodes.TaxNotSetup, decSub, decTax)
            ' Lines are numbered 1, 2, 3 in the order of lstRows, replacing any numbers they had.
            rowLine.intLineNo = dsQuote.tblOrderDocQDT.Count + 1
            rowLine.strPartNumber = CellText(iRow, 1)
            rowLine.strLocation = CellText(iRow, 2)
            rowLine.strPartDesc = CellText(iRow, 3)
            rowLine.decQty = CDec(flxSales(iRow, 4))
            rowLine.strUnit = CellText(iRow, 5)
            rowLine.decCost = CDec(flxSales(iRow, 6))
            rowLine.decMarkUp = CDec(flxSales(iRow, 7))
            rowLine.strTaxCode = CellText(iRow, 10)
            rowLine.decTotalCost = CDec(flxSales(iRow, 16))
            rowLine.strVendName = CellText(iRow, 17)
            For i As Integer = 0 To 5
                rowLine("strInvField" & CStr(i + 1)) = CellText(iRow, 18 + i)
            Next
            For i As Integer = 0 To 11
                rowLine("strLineField" & CStr(i + 1)) = CellText(iRow, 24 + i)
            Next
            rowLine.decLineDiscPerc = CDec(flxSales(iRow, 9))
            rowLine.decLineDiscAmtF = CDec(flxSales(iRow, 36))
            ' The discount amount in home currency is rounded to cents: 12.50 at rate 1.1 gives
            ' 13.75.
            rowLine.decLineDiscAmt = Math.Round(rowLine.decLineDiscAmtF * decRate, 2)
            ' The unit price without tax is decSub over the quantity, to 4 places: 100 over 3
            ' gives 33.3333. A zero quantity gives 0.
            SetLineAmounts(rowLine, If(rowLine.decQty = 0, 0D, Math.Round(decSub / rowLine.decQty, 4)), decSub, decTax, CDec(flxSales(iRow, 8)), decAmount, decRate, strCurrency, blnForeign)
            dsQuote.tblOrderDocQDT.AddtblOrderDocQDTRow(rowLine)
        Next
        ' A discount percent adds a line with bitDiscountTax set, numbered after the last line;
        ' LoadQuote skips this line.
        If nudDiscountPerc.Value > 0 Then
            Dim rowDisc As dsQuoteSystem.tblOrderDocQDTRow = CType(BlankRow(dsQuote.tblOrderDocQDT), dsQuoteSystem.tblOrderDocQDTRow)
            rowDisc.intLineNo = dsQuote.tblOrderDocQDT.Count + 1
            rowDisc.strPartDesc = "Discount"
            rowDisc.decQty = 1D
            rowDisc.bitDiscountTax = True
            ' The discount amount serves as both price and amount, with and without tax, and its
            ' tax is nudDiscountVAT.
            SetLineAmounts(rowDisc, nudDiscount.Value, nudDiscount.Value, nudDiscountVAT.Value, nudDiscount.Value, nudDiscount.Value, decRate, strCurrency, blnForeign)
            dsQuote.tblOrderDocQDT.AddtblOrderDocQDTRow(rowDisc)
        End If

        ' strDocNumber is captured by the transaction body below, which changes it for a new
        ' quote.
        Dim strDocNumber As String = txtDocNumber.Text
        InTransaction(Sub(trnDoc)
                          ' Adjusting deletes the stored rows first, so the same number can be
                          ' inserted again.
                          If blnAdjusting Then
                              DeleteDocument(trnDoc, strDocNumber, "tblOrderDocQDT", "tblOrderDocQ")
                          Else
                              ' A new quote takes its number inside the transaction, so the
                              ' recorded number may differ from the one shown before.
                              strDocNumber = GetNextDocNumber(1, trnDoc)
                          End If
                          ' The header goes in first; then each line is stamped with the same
                          ' number and inserted.
                          rowDoc.strOrdDocID = strDocNumber
                          InsertRow(trnDoc, rowDoc)
                          For Each rowLine As DataRow In dsQuote.tblOrderDocQDT.Rows
                              rowLine("strOrdDocID") = strDocNumber
                              InsertRow(trnDoc, rowLine)
                          Next
                      End Sub)
        tslStatus.Text = strDocNumber & " " & LCase(PL_NameRecord) & "ed."
        ' Reloading from the database shows the stored result and locks the form.
        LoadQuote(strDocNumber)
        Return True
    End Function

    ''' <summary>
    ''' A cell's text ("" when empty).
    ''' </summary>
    Private Function CellText(ByVal Row As Integer, ByVal Col As Integer) As String
        ' If(…, "") returns "" when CStr gives Nothing for an empty cell.
        Return If(CStr(flxSales(Row, Col)), "")
    End Function

    ''' <summary>
    ''' A new row of a table whose columns that take no NULL start empty: "", 0 or False (dates are
    ''' left to the caller).
    ''' </summary>
    Private Function BlankRow(ByVal tblData As DataTable) As DataRow
        Dim rowData As DataRow = tblData.NewRow
        For Each colData As DataColumn In tblData.Columns
            ' Columns that allow NULL are left as DBNull.
            If colData.AllowDBNull Then Continue For
            If colData.DataType Is GetType(String) Then
                rowData(colData) = ""
            ElseIf colData.DataType Is GetType(Boolean) Then
                rowData(colData) = False
            ElseIf colData.DataType IsNot GetType(Date) Then
                ' Any other non-null type apart from Date, such as Decimal or Integer, starts at
                ' 0.
                rowData(colData) = 0
            End If
        Next
        Return rowData
    End Function

    ''' <summary>
    ''' A line's amounts: unit price and amount without tax, tax, unit price and amount as entered, in
    ''' the quote's currency (the F columns) and in home currency at its exchange rate; and its sales
    ''' person.
    ''' </summary>
    Private Sub SetLineAmounts(ByVal rowLine As dsQuoteSystem.tblOrderDocQDTRow, ByVal PriceExc As Decimal, ByVal LineExc As Decimal, ByVal LineTax As Decimal, ByVal PriceInc As Decimal, ByVal LineInc As Decimal, _
                               ByVal decRate As Decimal, ByVal strCurrency As String, ByVal blnForeign As Boolean)
        rowLine.strCurrency = strCurrency
        rowLine.bitIsForeign = blnForeign
        rowLine.decPriceEaExcF = PriceExc
        rowLine.decLineTotExcF = LineExc
        rowLine.decLineTaxAmtF = LineTax
        rowLine.decEaIncTaxF = PriceInc
        rowLine.decTotIncTaxF = LineInc
        ' Unit prices keep 4 places and line amounts 2: a unit price of 2.5 at rate 1.2 gives
        ' 3.0000, and a line of 7.5 gives 9.00.
        rowLine.decPriceEaExc = Math.Round(PriceExc * decRate, 4)
        rowLine.decLineTotExc = Math.Round(LineExc * decRate, 2)
        rowLine.decLineTaxAmt = Math.Round(LineTax * decRate, 2)
        rowLine.decPriceEaInc = Math.Round(PriceInc * decRate, 4)
        rowLine.decLineTotInc = Math.Round(LineInc * decRate, 2)
        ' Each line gets the quote's sales person when one is picked.
        If Len(cboSalesPerson.Text) > 0 Then rowLine.strSalesName = cboSalesPerson.Text
    End Sub

    ''' <summary>
    ''' Inserts a row into the table of its name: its columns, in the table's order, as parameters.
    ''' </summary>
    Private Sub InsertRow(ByVal trnDoc As SqlTransaction, ByVal rowData As DataRow)
        Dim lstValues As New List(Of String)
        Dim cmdInsert As New SqlCommand("", cn, trnDoc)
        For Each colData As DataColumn In rowData.Table.Columns
            ' Parameter names are @SQ plus the column name, added in column order.
            lstValues.Add("@SQ" & colData.ColumnName)
            If colData.DataType Is GetType(Byte()) Then
                ' Byte arrays, such as the serialized tax object, get an explicit VarBinary type,
                ' so even a DBNull value is sent as binary.
                cmdInsert.Parameters.Add("@SQ" & colData.ColumnName, SqlDbType.VarBinary).Value = rowData(colData)
            Else
                cmdInsert.Parameters.AddWithValue("@SQ" & colData.ColumnName, rowData(colData))
            End If
        Next
        ' VALUES lists no column names, so the DataTable's columns must match the database table's
        ' columns in number and order.
        cmdInsert.CommandText = "INSERT INTO " & rowData.Table.TableName & " VALUES (" & Join(lstValues.ToArray, ",") & ")"
        cmdInsert.ExecuteNonQuery()
    End Sub

    Private Sub mnuEditAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditAdjust.Click
        ' A recorded quote opens for changes; it keeps its number.
        If Not blnPosted Then Exit Sub
        blnPosted = False
        blnAdjusting = True
        SetEditing(True)
        ' Adds a blank line to type into, since LoadQuote fills the grid with stored lines only.
        ValidateGridAddNewIfNeeded()
    End Sub

    Private Sub btnAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust.Click
        mnuEditAdjust.PerformClick()
    End Sub

    Private Sub mnuFileRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileRemove.Click
        If Not (blnPosted Or blnAdjusting) Then Exit Sub
        ' RemoveDocument is given both tables. The screen is cleared, without asking, only when it
        ' returns True.
        If RemoveDocument(Me, txtDocNumber.Text, "tblOrderDocQDT", "tblOrderDocQ") Then ClearForm(True)
    End Sub

    Private Sub mnuFileTransferSQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileTransferSQ.Click
        TransferQuote(frmSales.SalesType.Quote)
    End Sub

    Private Sub mnuFileTransferSO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileTransferSO.Click
        TransferQuote(frmSales.SalesType.SalesOrder)
    End Sub

    Private Sub mnuSalesQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesQuote.Click
        mnuFileTransferSQ.PerformClick()
    End Sub

    Private Sub mnuSalesOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesOrder.Click
        mnuFileTransferSO.PerformClick()
    End Sub

    ''' <summary>
    ''' Copies the quote (recorded first when it is not) into tblOrderDoc/tblOrderDocDT as a sales
    ''' quote or a sales order with the next number of that kind, and opens it in the sales screen.
    ''' The lines keep their amounts; the item's type and stock units come from inventory (a freehand
    ''' line has none: one stock unit per unit). Nothing when the quote was not recorded.
    ''' </summary>
    Friend Function TransferQuote(ByVal DocType As frmSales.SalesType) As frmSales
        Try
            ' An unrecorded quote is recorded first. Nothing to record, or an error while
            ' recording, ends the transfer before any sales screen opens.
            If Not blnPosted AndAlso Not RecordQuote() Then Return Nothing
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
            Return Nothing
        End Try
        ' The sales screen opens before the copy because it supplies the next number of its kind.
        Dim frmDoc As frmSales = MainForm.OpenSales(DocType)
        Dim strNewNumber As String = ""
        Try
            InTransaction(Sub(trnDoc)
                              ' The new number is taken inside the same transaction as the copy.
                              strNewNumber = frmDoc.GetNextDocNumber(1, trnDoc)
                              ' The header is copied by SQL from the stored quote, so it copies
                              ' what was recorded, not what is on screen; a NULL customer becomes
                              ' ''.
                              Dim cmdDoc As New SqlCommand("INSERT INTO tblOrderDoc SELECT @SQNewNumber, @SQDocType, GETDATE(), dteJournalDate, dteRequired, @SQUserName, ISNULL(strCustName, ''), strSoldTo, strShipTo, strReference, " & _
                                                           "decSubTotal, decVAT, decTotal, strNotes, 0, 0, 0, strSalesName, strAddInfo, strCurrency, bitIsForeign, decSubTotalF, decVATF, decTotalF, decExchange, strTerm, intDept, " & _
                                                           "strField1, strField2, strField3, strField4, strField5, strField6, strField7, strField8, strField9, strField10, strField11, strField12, strSubFormated, strVATFormatted, strTotFormatted, " & _
                                                           "dteJournalDate, dteJournalDate, decDiscPerc, decDiscAmt, decDiscAmtF, strDiscFormatted, NULL, strStatusTypeCode, 0, NULL FROM tblOrderDocQ WHERE strOrdDocID = @SQDocNumber", cn, trnDoc)
                              ' The LEFT JOIN keeps freehand lines: they get item type 0, one
                              ' stock unit per unit and their own unit, so quantity 3 gives stock
                              ' 3. An item selling 12 per stock unit gives 3 × 12 = 36.
                              Dim cmdLines As New SqlCommand("INSERT INTO tblOrderDocDT SELECT @SQNewNumber, Q.intLineNo, Q.strPartNumber, Q.strLocation, Q.strPartDesc, Q.decQty, Q.decQty, Q.strUnit, ISNULL(INV.intType, 0), " & _
                                                             "Q.decPriceEaExc, Q.decLineTotExc, Q.decLineTaxAmt, Q.decPriceEaInc, Q.decLineTotInc, Q.strTaxCode, Q.imgTaxObj, Q.strCurrency, Q.bitIsForeign, " & _
                                                             "Q.decPriceEaExcF, Q.decLineTotExcF, Q.decLineTaxAmtF, Q.decEaIncTaxF, Q.decTotIncTaxF, Q.strInvField1, Q.strInvField2, Q.strInvField3, Q.strInvField4, Q.strInvField5, Q.strInvField6, " & _
                                                             "Q.strLineField1, Q.strLineField2, Q.strLineField3, Q.strLineField4, Q.strLineField5, Q.strLineField6, Q.strLineField7, Q.strLineField8, Q.strLineField9, Q.strLineField10, Q.strLineField11, Q.strLineField12, " & _
                                                             "Q.decLineDiscPerc, Q.decLineDiscAmt, Q.decLineDiscAmtF, Q.bitDiscountTax, ISNULL(INV.decSellFromStock, 1), ISNULL(INV.strStockUnit, Q.strUnit), Q.decQty * ISNULL(INV.decSellFromStock, 1), Q.strSalesName " & _
                                                             "FROM tblOrderDocQDT Q LEFT JOIN tblInv INV ON Q.strPartNumber = INV.strPartNumber WHERE Q.strOrdDocID = @SQDocNumber", cn, trnDoc)
                              ' Both statements get the same four parameters, although the lines
                              ' statement uses only the new number and the source number.
                              For Each cmdCopy As SqlCommand In New SqlCommand() {cmdDoc, cmdLines}
                                  cmdCopy.Parameters.AddWithValue("@SQNewNumber", strNewNumber)
                                  ' A quote is type 2 and a sales order is type 1.
                                  cmdCopy.Parameters.AddWithValue("@SQDocType", If(DocType = frmSales.SalesType.Quote, 2, 1))
                                  cmdCopy.Parameters.AddWithValue("@SQUserName", Strings.Left(Environment.UserName, 20))
                                  cmdCopy.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
                                  cmdCopy.ExecuteNonQuery()
                              Next
                          End Sub)
        Catch ex As Exception
            ' A failed copy closes the sales screen that was just opened.
            frmDoc.Close()
            ErrorDialog.Show(ex, Me)
            Return Nothing
        End Try
        tslStatus.Text = txtDocNumber.Text & " transferred to " & strNewNumber & "."
        ' The new document is loaded into the sales screen already opened above.
        frmDoc.LoadDocument(strNewNumber)
        Return frmDoc
    End Function

    Private Sub mnuNavPreviousNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavPreviousNumber.Click
        NavigateByNumber("MAX", "<")
    End Sub

    Private Sub mnuNavNextNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavNextNumber.Click
        NavigateByNumber("MIN", ">")
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        mnuNavPreviousNumber.PerformClick()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNavNextNumber.PerformClick()
    End Sub

    ''' <summary>
    ''' The previous or next freehand quote by number, from a recorded one.
    ''' </summary>
    Private Sub NavigateByNumber(ByVal strAggregate As String, ByVal strCompare As String)
        ' Works only from a recorded quote; the MAX with < or MIN with > pair picks the nearest
        ' lower or higher number.
        If blnPosted = False Then Exit Sub
        OpenNeighbourDoc("tblOrderDocQ", "", strAggregate, strCompare, txtDocNumber.Text, Sub(strDocNumber)
                                                                                              ' ClearForm(True) skips the question, since the
                                                                                              ' quote being left is recorded.
                                                                                              ClearForm(True)
                                                                                              LoadQuote(strDocNumber)
                                                                                          End Sub)
    End Sub

    Private Sub txtNoCopies_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoCopies.Leave
        txtNoCopies.Text = CopiesText(txtNoCopies.Text)
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        mnuNavHome.PerformClick()
    End Sub

    Private Sub mnuNavHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavHome.Click
        ShowHome()
    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        Me.Close()
    End Sub

#End Region

#Region "Printing"

    ''' <summary>
    ''' Handles both the menu item and the button's drop-down item, as do Preview and Email below.
    ''' </summary>
    Private Sub mnuFilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePrint.Click, bmnuPrint.Click
        OutputDocument(PrintAction.Print)
    End Sub

    Private Sub mnuFilePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreview.Click, bmnuPreview.Click
        OutputDocument(PrintAction.Preview)
    End Sub

    Private Sub mnuFileEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileEmail.Click, bmnuEmail.Click
        OutputDocument(PrintAction.Email)
    End Sub

    ''' <summary>
    ''' The recorded quote (dsQuoteSystem) through the forms set's freehand quote template, in
    ''' txtNoCopies copies when printed, e-mailed to the invoice address of a customer picked.
    ''' </summary>
    Private Sub OutputDocument(ByVal Action As PrintAction)
        ' This guards every caller, since the output reads the stored rows through uFillData.
        If Not blnPosted Then Exit Sub
        Try
            ' Val reads the leading number of the copies text: "3" gives 3 and "" gives 0. "QS"
            ' selects the freehand quote template.
            PrintSalesDocument(Action, "QS", uFillData(txtDocNumber.Text), Me.Text & " " & txtDocNumber.Text, CInt(Val(txtNoCopies.Text)), txtCustNumber.Text, "tblOrderDocQ", txtDocNumber.Text)
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub mnuFileFormsSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileFormsSetup.Click
        ' The setup dialog is modal and is disposed once it closes.
        Using frmForms As New frmFormsSetup
            frmForms.ShowDialog(Me)
        End Using
    End Sub

#End Region

End Class

End Namespace
