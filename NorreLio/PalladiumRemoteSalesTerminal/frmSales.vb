Imports NorreLio.Obberen.Common
Imports NorreLio.Obberen.Common.Settings
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid

Namespace PalladiumRemoteSalesTerminal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSales
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs and releases the window handle even
        ' if disposing a component throws.
        Try
            ' components is Nothing when the designer has no non-control components to track, so
            ' it is checked first. Managed objects are released only when disposing is True; on
            ' the finalizer path they may already be gone.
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
    ''' These controls are Friend WithEvents, so Handles clauses elsewhere in this partial class
    ''' bind to whatever instance the field holds; assigning a new control to a field moves those
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnConvert As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDocNumber As System.Windows.Forms.TextBox
    Friend WithEvents dtpDocDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The grid columns as the code here uses them: 0 line number, 1 part, 2 and 3 the texts sent
    ''' as Location and PartDesc, 4 quantity, 5 unit, 6 price, 7 discount percent, 8 tax code, 9 tax
    ''' amount, 10 line total, 11 the clTaxLine object, 12 inventory type, 13 price-change flag, 14
    ''' quantity ordered, 16 to 33 the optional fields, 34 discount amount, 37 stock quantity, 38
    ''' stock unit, 39 stock per unit. Row 0 is the header.
    ''' </summary>
    Friend WithEvents flxSales As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtpReqDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAdjust As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtShipTo As System.Windows.Forms.TextBox
    Friend WithEvents lblShipTo As System.Windows.Forms.Label
    Friend WithEvents txtCustomerInfo As System.Windows.Forms.TextBox
    Friend WithEvents cboDelLocations As System.Windows.Forms.ComboBox
    Friend WithEvents lblCust As System.Windows.Forms.Label
    Friend WithEvents txtCustNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdCustLookup As System.Windows.Forms.Button
    Friend WithEvents btnRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNavigate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bmnuPrintMain As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents bmnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bmnuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bmnuEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEditAdjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileConvert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtNoCopies As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents mnuNavPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNavNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileFormsSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNavPreviousNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNavNextNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNavHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAddInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSalesPerson As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpgItems As System.Windows.Forms.TabPage
    Friend WithEvents tpgOptions As System.Windows.Forms.TabPage
    Friend WithEvents cboField12 As System.Windows.Forms.ComboBox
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
    Friend WithEvents nudExchange As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOptional As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuOptional As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stsCompany As System.Windows.Forms.StatusStrip
    Friend WithEvents tslStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslCoName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpField13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblField14 As System.Windows.Forms.Label
    Friend WithEvents lblField13 As System.Windows.Forms.Label
    Friend WithEvents dtpField14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblDocType As System.Windows.Forms.Label
    Friend WithEvents tsbMain As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbInventory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbServices As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbJournal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAllCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C1SpellChecker1 As C1.Win.C1SpellChecker.C1SpellChecker
    Friend WithEvents cmsInsertDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertRowAboveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCNReason As System.Windows.Forms.Label
    Friend WithEvents cboCNReason As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboStatusType As System.Windows.Forms.ComboBox
    Friend WithEvents tlpTotals As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nudDiscountVAT As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDiscountPerc As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTotalAmt As System.Windows.Forms.Label
    Friend WithEvents nudTotal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudDiscount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudSubTotal As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVAT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkBookmark As System.Windows.Forms.CheckBox
    Friend WithEvents tsbHistory As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbSalesOrderHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssHistory As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBookmarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLocation As System.Windows.Forms.Button
    ''' <summary>
    ''' The field is named ToolTip, so inside this class the bare name means this field, not the
    ''' type; the type has to be written fully qualified, as it is here.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tsbSalesQuoteHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtStatsAccBalance As System.Windows.Forms.TextBox
    Friend WithEvents txtStatsOpenOrders As System.Windows.Forms.TextBox
    Friend WithEvents txtStatsOpenQuotes As System.Windows.Forms.TextBox
    Friend WithEvents btnStatsOpenOrders As System.Windows.Forms.Button
    Friend WithEvents btnStatsOpenQuotes As System.Windows.Forms.Button
    Friend WithEvents btnStatsCreditAvailable As System.Windows.Forms.Button
    Friend WithEvents txtStatsCreditAvailable As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblStatsCreditAvailable As System.Windows.Forms.Label
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents lblRef As System.Windows.Forms.Label

#Region "Declarations"

    ''' <summary>
    ''' The values are set explicitly, and any conversion to or from Integer depends on them. Add
    ''' new kinds at the end rather than renumbering.
    ''' </summary>
    Friend Enum SalesType
        Quote = 0
        SalesOrder = 1
        ''' <summary>
        ''' Invoice, CreditNote and GoodsReturnNote have no case of their own here.
        ''' GetNextDocNumber, the Load caption and OutputDocument send them through their Case Else
        ''' branches as a sales order, and mnuFileOpen offers them no picker.
        ''' </summary>
        Invoice = 2
        CreditNote = 3
        GoodsReturnNote = 4
        CreditRequest = 5
    End Enum

    ''' <summary>
    ''' An enum field starts at zero, so until it is assigned this is Quote. It is Friend so code
    ''' outside the form can choose the document kind.
    ''' </summary>
    Friend TransactionType As SalesType

    ''' <summary>
    ''' Starts False until it is set. Being Friend, it can be set from outside the form.
    ''' </summary>
    Friend blnUseCreditLimit As Boolean
    ''' <summary>
    ''' This Decimal and the Long counters below all start at zero until they are assigned.
    ''' </summary>
    Private decCreditLimitAmount As Decimal
    ''' <summary>
    ''' GetNextDocNumber stores the number it gets in the counter of the form's type, so each call
    ''' changes only one of these three.
    ''' </summary>
    Private lngNextQuoteNumber As Long
    Private lngNextSONumber As Long
    Private lngNextCRNumber As Long

    'Quote Auto Generate Settings
    Private strAutoQu As String
    ''' <summary>
    ''' This belongs with the quote setting above. Both strings are Nothing until assigned, so
    ''' calling a String method on them before that throws.
    ''' </summary>
    Private strAutoSO As String

    ''' <summary>
    ''' Passed to NewInvPicker as the picker's starting search text. It is emptied after a part is
    ''' picked and before Enter in the description column opens the picker.
    ''' </summary>
    Private strAutoSearch As String
    Private strExistingQuoteNumber As String

    Private strCellNumber As String
    ''' <summary>
    ''' True between Adjust and the next record or clear. RecordDocument then deletes the stored
    ''' document and writes it again under the same number instead of taking a new one. ClearForm
    ''' and LoadDocument set it back to False.
    ''' </summary>
    Private blnAdjusting As Boolean
    ''' <summary>
    ''' Set from the customer's strPricelist and handed to ReadItemLine, so a new line is priced
    ''' from this customer's list.
    ''' </summary>
    Private strCustomerPricelist As String

    'To stop recalculating the totals while loading a transaction
    Private blnDontCalcTotals As Boolean

    ''' <summary>
    ''' These Friend flags start False and can be changed from outside the form.
    ''' </summary>
    Friend blnBlockEditDescription As Boolean
    Friend blnBlockEditUnits As Boolean
    Friend blnPosted As Boolean

    ''' <summary>
    ''' Until assigned, these hold the enum's zero value, which need not be one of its named
    ''' members.
    ''' </summary>
    Private ReferenceProcessDocs As Settings.mEnums.PL_Processing
    Private ReferenceCNReasonRequired As Settings.mEnums.PL_CreditNoteReasonReq

    Private blnQuoteToSo As Boolean

    ''' <summary>
    ''' Copied from PL_CreditRequestActive when the form loads.
    ''' </summary>
    Friend blnCreditRequestActive As Boolean

    'Delivery Location
    Private intDeliveryMethod As Settings.mEnums.PL_DelMethod
    ''' <summary>
    ''' Taken from the customer row's first column and emptied by ClearForm.
    ''' </summary>
    Private strCustomerName As String
    Private intReqDays As Integer
    ''' <summary>
    ''' Empty when the customer row holds NULL; FillLineFromInventory then falls back to
    ''' strDefaultTaxCode for new lines.
    ''' </summary>
    Private strTaxCode As String
    ''' <summary>
    ''' ClearForm resets this to the home currency. It is compared with the home code without regard
    ''' to case to decide whether balances, quote totals and the exchange rate use the foreign
    ''' columns.
    ''' </summary>
    Private strCustCurrencyCode As String
    ''' <summary>
    ''' Both objects are Nothing until they are created or assigned, so their members cannot be used
    ''' before then.
    ''' </summary>
    Private oCustomerExemptions As Tax.clTaxExemptions
    ''' <summary>
    ''' Built once in frmSales_Load. Its TaxNotSetup flag decides whether tax columns can be edited,
    ''' whether SetCustomer and LoadDocument rebuild line tax, and whether a new row needs a tax
    ''' code first.
    ''' </summary>
    Private oTaxCodes As Tax.clTaxCodes
    Private strCustVATID As String
    Private strInvLocation As String

    Private blnGridEntered As Boolean

    Private blnGridInvExists As Boolean
    Friend blnSalesFreehandQuotes As Boolean
    ''' <summary>
    ''' This is Nothing until it is set from outside the form.
    ''' </summary>
    Friend strSalesFQDocNumber As String

    Private blnDiscountLine As Boolean

    'Credit Limit
    Private blnCreditHold As Boolean

    Private blnLockToSessionDate As Boolean

#End Region

    ''' <summary>
    ''' True while a recorded document has been synchronized (tblOrderDoc.bitCleared): it can no
    ''' longer be adjusted or removed.
    ''' </summary>
    Private blnDocCleared As Boolean
    ''' <summary>
    ''' The tax code a new line takes when the customer has none (tblTaxCodes.bitDefCustomers).
    ''' </summary>
    Private strDefaultTaxCode As String = ""

#Region "Form"

    ''' <summary>
    ''' TransactionType is set here, before the form is shown, because frmSales_Load reads it to
    ''' choose the caption, the convert button and the number prefix.
    ''' </summary>
    Friend Sub New(ByVal DocType As SalesType)
        ' This call is required by the designer.
        InitializeComponent()
        TransactionType = DocType
    End Sub

    ''' <summary>
    ''' Prepares the form once: names, processing mode, prefixes, captions, visibility, tax codes
    ''' and the lookup lists. It then leaves a fresh, empty document.
    ''' </summary>
    Private Sub frmSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReplaceNamePlaceholders(Me)
            ' This mode decides how Enter and Tab act in the part and description columns of the
            ' grid.
            ReferenceProcessDocs = RSTProcessDocs
            blnCreditRequestActive = PL_CreditRequestActive
            ' These prefixes are what GetNextDocNumber puts in front of quote and order numbers;
            ' credit requests use a literal CR there. The navigation queries tell credit requests
            ' apart by that same CR prefix.
            strAutoQu = "QU"
            strAutoSO = "SO"
            tslCoName.Text = PL_CurrentCompanyName

            ' Setting lblDocType.Text raises lblDocType_TextChanged, which turns this label into
            ' the window caption; every type other than the two named ones is captioned as a sales
            ' order.
            Select Case TransactionType
                Case SalesType.Quote
                    lblDocType.Text = "SALES QUOTE"
                Case SalesType.CreditRequest
                    lblDocType.Text = "CREDIT REQUEST"
                Case Else
                    lblDocType.Text = "SALES ORDER"
            End Select
            ' Only an order takes a quote in (LoadDocumentForConversion).
            btnConvert.Visible = (TransactionType = SalesType.SalesOrder)
            mnuFileConvert.Visible = btnConvert.Visible
            lblDepartment.Visible = PL_DepartmentsEnabled
            cboDepartment.Visible = PL_DepartmentsEnabled
            ShowEntryMode()

            ' oTaxCodes must exist before ClearForm runs below, because ClearForm ends in
            ' CalcTotals, which reads its TaxNotSetup flag.
            oTaxCodes = New Tax.clTaxCodes(cn)
            oCustomerExemptions = New Tax.clTaxExemptions
            ' LoadSalesLists fills the terms and department lists and returns the default tax
            ' code; FillLineFromInventory uses that code when the customer has none.
            strDefaultTaxCode = LoadSalesLists(cboTerms, cboDepartment)
            LoadCodes(cboStatusType, "strStatusTypeCode", "tblStatusTypes")
            LoadCodes(cboCNReason, "strCNReason", "tblCNReasons")
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
        ' This call sits outside the Try, so it runs even when loading failed. Force is True, so
        ' no discard prompt appears on a form that has nothing in it yet.
        ClearForm(True)
    End Sub

    Private Sub lblDocType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDocType.TextChanged
        ' The caption follows the document type: "SALES QUOTE" gives "Sales Quote".
        Me.Text = StrConv(lblDocType.Text, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Empties the form for a new document of its type. Without Force, lines not yet recorded are
    ''' only thrown away when the user agrees; False means the user kept them.
    ''' </summary>
    Friend Function ClearForm(ByVal Force As Boolean) As Boolean
        ' A document loaded from the database (blnPosted True) is cleared without asking. During
        ' Adjust blnPosted is False, so the user is asked before changed lines are thrown away.
        If Not Force And Not blnPosted Then
            If Not DiscardLines(flxSales) Then Return False
        End If

        ' This holds CalcTotals off while the controls are reset. The single CalcTotals at the end
        ' then works on the finished starting values.
        blnDontCalcTotals = True
        ' Count 1 keeps only the header row and drops every line. Count 2 then adds one new, empty
        ' line for entry, so nothing of the previous document's first line remains.
        flxSales.Rows.Count = 1
        flxSales.Rows.Count = 2
        txtCustNumber.Clear()
        txtCustomerInfo.Clear()
        txtShipTo.Clear()
        txtReference.Clear()
        txtNotes.Clear()
        txtAddInfo.Clear()
        ' With the list emptied, SetEditing leaves cboDelLocations disabled until a customer's
        ' locations are loaded.
        cboDelLocations.Items.Clear()
        dtpDocDate.Value = dteSessionDate
        dtpReqDate.Value = dteSessionDate
        dtpField13.Value = dteSessionDate
        dtpField14.Value = dteSessionDate
        cboTerms.SelectedIndex = -1
        ' Index 0 is the choice RecordDocument treats as no department, because it stores one only
        ' when SelectedIndex is above 0.
        If cboDepartment.Items.Count > 0 Then cboDepartment.SelectedIndex = 0
        cboSalesPerson.SelectedIndex = -1
        cboStatusType.SelectedIndex = -1
        cboCNReason.SelectedIndex = -1
        For Each cboField As ComboBox In New ComboBox() {cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
            cboField.Text = ""
        Next
        chkBookmark.Checked = False
        nudDiscountPerc.Value = 0
        nudDiscountVAT.Value = 0
        ' A rate of 1 matches the home currency that strCustCurrencyCode is reset to below.
        nudExchange.Value = 1
        txtStatsAccBalance.Clear()
        txtStatsOpenOrders.Clear()
        txtStatsOpenQuotes.Clear()
        txtStatsCreditAvailable.Clear()
        strCustomerName = ""
        strTaxCode = ""
        strCustomerPricelist = ""
        strCustCurrencyCode = PL_HomeCurrencyCode
        oCustomerExemptions = New Tax.clTaxExemptions
        ' Hiding the rate makes RecordDocument treat the document as home currency, since it reads
        ' nudExchange.Visible as the foreign flag.
        ShowExchange(False)
        blnPosted = False
        blnAdjusting = False
        blnDocCleared = False
        blnDontCalcTotals = False

        tslStatus.Text = ""
        ' Take 0 only reads the next number for display. RecordDocument takes a number again with
        ' Take 1 and records under what it gets, and LoadDocument then shows that number.
        txtDocNumber.Text = GetNextDocNumber(0)
        ' This has to come after the flags are reset, because SetEditing reads blnPosted,
        ' blnAdjusting and blnDocCleared to enable Adjust, Remove and printing.
        SetEditing(True)
        ' SetEditing(True) never enables the customer lookup, it only disables it when locking, so
        ' a new document turns it back on here.
        cmdCustLookup.Enabled = True
        ' This runs now that blnDontCalcTotals is False again, so the totals and the credit-reason
        ' combo match the empty grid.
        CalcTotals()
        Return True
    End Function

    ''' <summary>
    ''' Opens the form for entering (a new or adjusted document) or locks it (a recorded one).
    ''' </summary>
    Private Sub SetEditing(ByVal blnEdit As Boolean)
        ' AllowEditing and AllowDelete are also the checks the insert and delete menu items make
        ' before changing rows.
        flxSales.AllowEditing = blnEdit
        flxSales.AllowDelete = blnEdit
        ' The delivery list is enabled only when it has entries. After ClearForm it is empty, so
        ' the list stays off until a customer is chosen.
        cboDelLocations.Enabled = blnEdit And cboDelLocations.Items.Count > 0
        For Each txtBox As TextBox In New TextBox() {txtShipTo, txtReference, txtNotes, txtAddInfo}
            txtBox.ReadOnly = Not blnEdit
        Next
        For Each ctl As Control In New Control() {dtpDocDate, dtpReqDate, cboSalesPerson, cboTerms, nudExchange, cmdExchange, cboStatusType, cboCNReason, chkBookmark, _
                                                  cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12, dtpField13, dtpField14}
            ctl.Enabled = blnEdit
        Next
        cboDepartment.Enabled = blnEdit And PL_DepartmentsEnabled
        ' Locking disables the lookup, but unlocking leaves it as it is. A document opened with
        ' Adjust therefore keeps its recorded customer, and only ClearForm enables the lookup
        ' again.
        If Not blnEdit Then cmdCustLookup.Enabled = False
        btnRecord.Enabled = blnEdit
        mnuFileRecord.Enabled = blnEdit
        ' Adjust is offered only on a locked document that is recorded and not synchronized. For
        ' example, a loaded document with bitCleared set gives blnEdit False, blnPosted True and
        ' blnDocCleared True, so Adjust is disabled.
        btnAdjust.Enabled = Not blnEdit And blnPosted And Not blnDocCleared
        mnuEditAdjust.Enabled = btnAdjust.Enabled
        ' Remove stays available through Adjust (blnAdjusting) so a document being changed can
        ' still be deleted, but never once it has been synchronized.
        mnuFileRemove.Enabled = (blnPosted Or blnAdjusting) And Not blnDocCleared
        ' Copying lines from history is allowed only while lines can be edited.
        tsbHistory.Enabled = blnEdit
        ' Only a recorded document prints: the report reads it from the database (uFillData).
        For Each mnuPrint As ToolStripItem In New ToolStripItem() {bmnuPrintMain, mnuFilePrint, mnuFilePreview, mnuFileEmail}
            mnuPrint.Enabled = blnPosted
        Next
    End Sub

    ''' <summary>
    ''' nudExchange.Visible doubles as the document's foreign flag: RecordDocument reads it, and so
    ''' does the end of RetrieveCustomerSettings before asking for a rate.
    ''' </summary>
    Private Sub ShowExchange(ByVal blnForeign As Boolean)
        lblExchange.Visible = blnForeign
        nudExchange.Visible = blnForeign
        cmdExchange.Visible = blnForeign
    End Sub

#End Region

#Region "Customer"

    ''' <summary>
    ''' Reads the customer in txtCustNumber: its tax code, exemptions, price list, currency, credit
    ''' and the statistics boxes. Unless LoadCombosButDontSet, the sold-to address, terms and
    ''' department are set from it too (a loaded document keeps its own).
    ''' </summary>
    Friend Sub RetrieveCustomerSettings(ByVal LoadCombosButDontSet As Boolean)
        ' The exemptions are reset before the empty-number check, so an empty customer number
        ' never keeps the previous customer's exemptions.
        oCustomerExemptions = New Tax.clTaxExemptions
        ' With no customer number nothing is queried, and the address, statistics and currency
        ' keep their current values.
        If Len(txtCustNumber.Text) = 0 Then Exit Sub
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim strAddy As String = ""
            Dim strTerm As String = ""
            ' -1 stands for no department when the customer row holds NULL, and SelectDepartment
            ' receives that -1.
            Dim intDept As Integer = -1
            Dim decBalance As Decimal
            Dim decOpenOrders As Decimal
            ' Only the two literals decTotal and decTotalF are ever put into the quote query,
            ' chosen by whether the customer's currency is the home one.
            Dim strQuotesTotal As String = "decTotal"
            Dim cmC As New SqlCommand("SELECT strCustDesc, strStreet1, strStreet2, strCity, strProvince, strPostal, strCountry, strTaxCode, strPricelist, strCurrency, strTerm, intDept, bitCreditCtrl, decCreditLimit, bitCreditHold, decBalDue, decOpenOrders, decBalDueF, decOpenOrdersF FROM tblCustomers WHERE strCustName = @SQCustID", cn)
            cmC.Parameters.AddWithValue("@SQCustID", txtCustNumber.Text)
            Using drC As SqlDataReader = cmC.ExecuteReader
                ' When no customer matches, the locals keep their starting values. The address
                ' stays empty, and the balance and open orders show as zero.
                If drC.Read Then
                    strCustomerName = CStr(drC(0))
                    ' The address as frmSalesQuote builds it: name, streets, then city, province and
                    ' postal code on one line, then the country.
                    If Len(CStr(drC(0))) > 0 Then strAddy = CStr(drC(0)) & vbCrLf
                    If Len(CStr(drC(1))) > 0 Then strAddy = strAddy & CStr(drC(1)) & vbCrLf
                    If Len(CStr(drC(2))) > 0 Then strAddy = strAddy & CStr(drC(2)) & vbCrLf
                    If Len(CStr(drC(3))) > 0 Then strAddy = strAddy & CStr(drC(3)) & "  "
                    If Len(CStr(drC(4))) > 0 Then strAddy = strAddy & CStr(drC(4)) & "  "
                    If Len(CStr(drC(5))) > 0 Then strAddy = strAddy & CStr(drC(5))
                    If Len(CStr(drC(6))) > 0 Then strAddy = strAddy & vbCrLf & CStr(drC(6))
                    ' A NULL tax code becomes empty text, so FillLineFromInventory uses the
                    ' default tax code for this customer.
                    strTaxCode = If(drC.IsDBNull(7), "", CStr(drC(7)))
                    strCustomerPricelist = CStr(drC(8))
                    strCustCurrencyCode = CStr(drC(9))
                    strTerm = CStr(drC(10))
                    If Not drC.IsDBNull(11) Then intDept = CInt(drC(11))
                    blnUseCreditLimit = CBool(drC(12))
                    decCreditLimitAmount = CDec(drC(13))
                    blnCreditHold = CBool(drC(14))
                    ' A foreign customer's balances are kept in its own currency.
                    If StrComp(strCustCurrencyCode, PL_HomeCurrencyCode, CompareMethod.Text) = 0 Then
                        decBalance = CDec(drC(15))
                        decOpenOrders = CDec(drC(16))
                    Else
                        decBalance = CDec(drC(17))
                        decOpenOrders = CDec(drC(18))
                        strQuotesTotal = "decTotalF"
                    End If
                End If
            End Using

            ' The customer's exemptions are read after the reader above is disposed, and they feed
            ' every tax line built later by ItemTaxLine.
            oCustomerExemptions = ReadExemptions("SELECT strTaxName FROM tblCustomerEx WHERE strCustName = @SQKey", txtCustNumber.Text)

            ' Quotes are not synchronized amounts: this terminal's open quotes of the customer, in its
            ' currency as the balances.
            Dim cmdQuotes As New SqlCommand("SELECT ISNULL(SUM(" & strQuotesTotal & "), 0) FROM tblOrderDoc WHERE strCustName = @SQCustID AND intDocType = 2 AND bitCleared = 0", cn)
            cmdQuotes.Parameters.AddWithValue("@SQCustID", txtCustNumber.Text)
            ' ISNULL turns an empty sum into 0, so a customer with no open quotes gives 0 rather
            ' than a DBNull that CDec would reject.
            Dim decOpenQuotes As Decimal = CDec(cmdQuotes.ExecuteScalar)

            txtStatsAccBalance.Text = oCurrencyFormat.FormatNumberToCurrency(decBalance, strCustCurrencyCode)
            txtStatsOpenOrders.Text = oCurrencyFormat.FormatNumberToCurrency(decOpenOrders, strCustCurrencyCode)
            txtStatsOpenQuotes.Text = oCurrencyFormat.FormatNumberToCurrency(decOpenQuotes, strCustCurrencyCode)
            ' Available credit is the limit less the balance and open orders. For example, a limit
            ' of 5000, a balance of 1200 and open orders of 800 show 3000.
            txtStatsCreditAvailable.Text = oCurrencyFormat.FormatNumberToCurrency(decCreditLimitAmount - decBalance - decOpenOrders, strCustCurrencyCode)
            ' The credit figures appear only for customers with credit control set.
            lblStatsCreditAvailable.Visible = blnUseCreditLimit
            txtStatsCreditAvailable.Visible = blnUseCreditLimit
            btnStatsCreditAvailable.Visible = blnUseCreditLimit
            ' The rate controls appear only when multicurrency is on and the customer's currency
            ' differs from the home one; this also sets the foreign flag RecordDocument reads.
            ShowExchange(PL_MulticurrencyEnabled And StrComp(strCustCurrencyCode, PL_HomeCurrencyCode, CompareMethod.Text) <> 0)

            ' A loaded document passes True so that its recorded sold-to address, terms and
            ' department are not overwritten by the customer's current ones.
            If Not LoadCombosButDontSet Then
                txtCustomerInfo.Text = strAddy
                ' FindStringExact returns -1 when the term is not in the list, which leaves no
                ' term selected.
                cboTerms.SelectedIndex = cboTerms.FindStringExact(strTerm)
                SelectDepartment(cboDepartment, intDept)
            End If
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        ' This runs after the connection handling above. A newly chosen foreign customer then asks
        ' for a rate, while a loaded document keeps its recorded rate.
        If Not LoadCombosButDontSet And nudExchange.Visible Then cmdExchange.PerformClick()
    End Sub

    Private Sub RetrieveCustomerLocations()
        LoadDeliveryLocations(cboDelLocations, txtCustNumber.Text)
    End Sub

    Private Sub cboDelLocations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDelLocations.SelectedIndexChanged
        ' The flag is passed through so the delivery-address handler can tell when totals are
        ' being held off.
        ShowDeliveryAddress(Me, cboDelLocations, txtCustNumber.Text, txtShipTo, blnDontCalcTotals)
    End Sub

    Private Sub cmdCustLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustLookup.Click
        ' An empty result means nothing was picked, and the current customer stays.
        Dim strPicked As String = PickCustomer(Me)
        If Len(strPicked) = 0 Then Exit Sub
        txtCustNumber.Text = strPicked
        SetCustomer()
    End Sub

    ''' <summary>
    ''' Takes the customer now in txtCustNumber: its settings, its delivery locations (the first
    ''' named one is the ship-to), and its exemptions on the lines already entered.
    ''' </summary>
    Friend Sub SetCustomer()
        RetrieveCustomerSettings(False)
        RetrieveCustomerLocations()
        ' Precondition: the list holds at least one item after LoadDeliveryLocations, since a
        ' ComboBox rejects SelectedIndex 0 when it has no items.
        If cboDelLocations.Items.Count > 1 Then
            cboDelLocations.SelectedIndex = 1
        Else
            cboDelLocations.SelectedIndex = 0
        End If
        ' This enables the list whatever its item count, unlike SetEditing, which requires items.
        cboDelLocations.Enabled = True

        If oTaxCodes.TaxNotSetup Then Exit Sub
        ' Every line with a part gets a new tax object built with the new customer's exemptions,
        ' keeping the line's tax code and total; a line whose tax is not valid shows 0 tax.
        For iRow As Integer = 1 To flxSales.Rows.Count - 1
            If Len(CStr(flxSales(iRow, 1))) > 0 Then
                Dim oTaxLine As Tax.clTaxLine = ItemTaxLine(oTaxCodes, oCustomerExemptions, CStr(flxSales(iRow, 1)))
                oTaxLine.InputTaxCode = CStr(flxSales(iRow, 8))
                oTaxLine.InputLineAmount = CDec(flxSales(iRow, 10))
                flxSales(iRow, 11) = oTaxLine
                flxSales(iRow, 9) = If(oTaxLine.LineNotValid, 0D, oTaxLine.ReturnTotalTax)
            End If
        Next
        ' The totals are recomputed once, after every line's tax has changed.
        CalcTotals()
    End Sub

    Private Sub cmdExchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExchange.Click
        ' The rate of the customer's currency, in home currency per unit.
        SetExchangeRate(Me, nudExchange, strCustCurrencyCode)
    End Sub

    Private Sub nudExchange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudExchange.Enter
        ' Selecting past the text length highlights the whole value, so typing replaces it.
        nudExchange.Select(0, 1000)
    End Sub

    Private Sub txtShipTo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShipTo.TextChanged
        ' Trim makes a ship-to of only spaces count as empty, so the map button stays off.
        btnLocation.Enabled = Len(Trim(txtShipTo.Text)) > 0
    End Sub

    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        ShowOnMap(txtShipTo.Text)
    End Sub

    Private Sub txtStatsAccBalance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatsAccBalance.TextChanged
        ' Each statistics button is enabled only while its box has text, so after ClearForm
        ' empties them all three are off.
        btnStatsCreditAvailable.Enabled = Len(txtStatsAccBalance.Text) > 0
    End Sub

    Private Sub txtStatsOpenOrders_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatsOpenOrders.TextChanged
        btnStatsOpenOrders.Enabled = Len(txtStatsOpenOrders.Text) > 0
    End Sub

    Private Sub txtStatsOpenQuotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStatsOpenQuotes.TextChanged
        btnStatsOpenQuotes.Enabled = Len(txtStatsOpenQuotes.Text) > 0
    End Sub

#End Region

#Region "Lines"

    ''' <summary>
    ''' Completes a line after a cell was entered or changed: a part fills the line from inventory
    ''' (its location, description, unit, price from the customer's price list, tax code and
    ''' exemptions); quantity, price, discount, total or tax work out the line
    ''' (mSalesDocs.LineEdited), then its quantity ordered and in stock units.
    ''' </summary>
    Friend Sub FlxAfterEdit(ByVal Col As Integer, ByVal Row As Integer)
        ' Row 0 is the header and rows past the end do not exist, so both are ignored; the part
        ' check below then skips blank lines.
        If Row < 1 Or Row > flxSales.Rows.Count - 1 Then Exit Sub
        If Len(CStr(flxSales(Row, 1))) = 0 Then Exit Sub
        Try
            ' A new part rebuilds the whole line. Any other column goes to LineEdited, and the
            ' stock quantities are worked out again only when it reports a change.
            If Col = 1 Then
                FillLineFromInventory(Row)
            ElseIf LineEdited(flxSales, Col, Row, 6) Then
                StockQuantities(Row)
            End If
        Catch ex As InventoryNotFoundException
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            flxSales.Rows(Row).Clear(ClearFlags.Content)
            flxSales.Select(Row, 1, True)
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
        ' This also recomputes the totals, and it adds a blank row when the edited line was the
        ' last one and is now complete.
        ValidateGridAddNewIfNeeded()
    End Sub

    ''' <summary>
    ''' Fills a new line for the part in column 1; an unknown part throws InventoryNotFoundException.
    ''' </summary>
    Private Sub FillLineFromInventory(ByVal Row As Integer)
        Dim strStockUnit As String = ""
        Dim decSellFromStock As Decimal
        ' ReadItemLine fills the row and returns the stock unit and the stock per unit. False
        ' makes the part unknown, which FlxAfterEdit reports and clears.
        If Not ReadItemLine(flxSales, Row, 6, strCustomerPricelist, nudExchange, strStockUnit, decSellFromStock) Then Throw New InventoryNotFoundException("Item Not Found: " & CStr(flxSales(Row, 1)))
        flxSales(Row, 15) = 1D
        flxSales(Row, 35) = False
        flxSales(Row, 38) = strStockUnit
        flxSales(Row, 39) = decSellFromStock
        ' The customer's tax code wins; the default code from LoadSalesLists is used only when the
        ' customer has none.
        NewLineTax(flxSales, Row, 6, If(Len(strTaxCode) > 0, strTaxCode, strDefaultTaxCode), oTaxCodes, oCustomerExemptions)
        ' Column 4 is passed so the new line is worked out as if its quantity had just been
        ' entered.
        LineEdited(flxSales, 4, Row, 6)
        StockQuantities(Row)
    End Sub

    ''' <summary>
    ''' The line's quantity ordered and its quantity in stock units.
    ''' </summary>
    Private Sub StockQuantities(ByVal Row As Integer)
        flxSales(Row, 14) = CDec(flxSales(Row, 4))
        ' The stock quantity is the quantity times the stock per unit, rounded to 4 places with
        ' Decimal's round-half-to-even. For example, 3 × 12 gives 36, and 2.5 × 0.3333 gives
        ' 0.83325, which becomes 0.8332.
        flxSales(Row, 37) = Math.Round(CDec(flxSales(Row, 4)) * CDec(flxSales(Row, 39)), 4)
    End Sub

    Private Sub InsertRowAboveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertRowAboveToolStripMenuItem.Click
        ' Nothing is inserted on a locked grid or above the header; the new blank row goes above
        ' the current one.
        If Not flxSales.AllowEditing Or flxSales.Row < 1 Then Exit Sub
        flxSales.Rows.Insert(flxSales.Row)
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRowToolStripMenuItem.Click
        If Not flxSales.AllowDelete Or flxSales.Row < 1 Then Exit Sub
        ' Removing by code, the handler calls the blank-row check itself rather than waiting on
        ' the grid's delete event.
        flxSales.Rows.Remove(flxSales.Row)
        ' The last line gone, a blank one comes back.
        ValidateGridAddNewIfNeeded()
    End Sub

    Private Sub tsbInventory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInventory.Click
        PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.StockControl
        ShowEntryMode()
    End Sub

    Private Sub tsbServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbServices.Click
        PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.AdvancedServiceJobs
        ShowEntryMode()
    End Sub

    Private Sub tsbJournal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbJournal.Click
        PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.Journal
        ShowEntryMode()
    End Sub

    Private Sub tsbAllCombined_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAllCombined.Click
        PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.AllCombined
        ShowEntryMode()
    End Sub

    ''' <summary>
    ''' Ticks the entry mode the part picker uses (the user's setting) and shows it on tsbMain.
    ''' </summary>
    Private Sub ShowEntryMode()
        tsbInventory.Checked = (PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.StockControl)
        tsbServices.Checked = (PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.AdvancedServiceJobs)
        tsbJournal.Checked = (PL_UserSettings.SalesEntryMode = mEnums.PL_PurchSalesModeType.Journal)
        ' All Combined is ticked whenever the mode is none of the other three, so any other value
        ' of the setting shows as All Combined.
        tsbAllCombined.Checked = Not (tsbInventory.Checked Or tsbServices.Checked Or tsbJournal.Checked)
        For Each tsbMode As ToolStripMenuItem In New ToolStripMenuItem() {tsbInventory, tsbServices, tsbJournal, tsbAllCombined}
            ' The drop-down button shows the text of the ticked item.
            If tsbMode.Checked Then tsbMain.Text = tsbMode.Text
        Next
    End Sub

    Private Sub mnuOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptional.Click
        ' Each line's optional fields: grid columns 22 to 33.
        EditLineFields(Me, flxSales, 22)
    End Sub

    Private Sub tsbSalesOrderHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalesOrderHistory.Click
        CopyFromHistory(frmPurchasesCopySO.TranType.SalesOrder)
    End Sub

    Private Sub tsbSalesQuoteHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalesQuoteHistory.Click
        CopyFromHistory(frmPurchasesCopySO.TranType.SalesQuote)
    End Sub

    Private Sub tsbBookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBookmarks.Click
        CopyFromHistory(frmPurchasesCopySO.TranType.SalesBookmarks)
    End Sub

    ''' <summary>
    ''' Copies the lines ticked in the history of earlier documents onto the end of this document.
    ''' </summary>
    Private Sub CopyFromHistory(ByVal ViewType As frmPurchasesCopySO.TranType)
        ' FlxAfterEdit is passed as the callback, so copied lines go through the same line
        ' completion as typed ones.
        CopyHistoryLines(Me, ViewType, txtCustNumber.Text, flxSales, 6, oTaxCodes.TaxNotSetup, AddressOf FlxAfterEdit)
    End Sub

#End Region

#Region "Documents"

    ''' <summary>
    ''' The number of the next document of this type from tblLastIDs (mSalesDocs.NextDocNumber):
    ''' its prefix and six digits, e.g. SO000042. Take = 1 also takes it, within the record's
    ''' transaction.
    ''' </summary>
    Friend Function GetNextDocNumber(ByVal Take As Integer, Optional ByVal tran As SqlTransaction = Nothing) As String
        ' The Case Else branches give sales orders, and every type not named, the order counter
        ' and the SO prefix.
        Dim strColumn As String
        Dim strPrefix As String
        Select Case TransactionType
            Case SalesType.Quote
                strColumn = "lngQuoteNumber"
                strPrefix = strAutoQu
            Case SalesType.CreditRequest
                strColumn = "lngCRNumber"
                strPrefix = "CR"
            Case Else
                strColumn = "lngSONumber"
                strPrefix = strAutoSO
        End Select
        Dim lngNumber As Long = NextDocNumber(strColumn, Take, tran)
        Select Case TransactionType
            Case SalesType.Quote
                lngNextQuoteNumber = lngNumber
            Case SalesType.CreditRequest
                lngNextCRNumber = lngNumber
            Case Else
                lngNextSONumber = lngNumber
        End Select
        ' Six digits is a minimum width: 42 becomes SO000042, while 1234567 keeps all seven
        ' digits.
        Return strPrefix & Format(lngNumber, "000000")
    End Function

    ''' <summary>
    ''' Shows a recorded document, locked until Adjust.
    ''' </summary>
    Friend Sub LoadDocument(ByVal DocNumber As String)
        Dim rMain As C1.Win.C1FlexGrid.Row
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Totals are held off while rows are added one by one, and Rows.Count = 1 leaves only
            ' the header. No blank entry row is added, because the document opens locked.
            blnDontCalcTotals = True
            flxSales.Rows.Count = 1
            ' SELECT * is read by position. The positions match the VALUES order of
            ' RecordDocument's INSERT, for example 20 the foreign flag, 24 the rate and 27 to 38
            ' the twelve fields.
            Dim cmdDoc As New SqlCommand("SELECT * FROM tblOrderDoc WHERE strOrdDocID = @SQDocNumber", cn)
            cmdDoc.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            Dim blnForeign As Boolean
            Using sqlReader As SqlDataReader = cmdDoc.ExecuteReader
                ' A missing number throws, so the Catch below shows the error and leaves a cleared
                ' form.
                If Not sqlReader.Read Then Throw New ApplicationException("Document " & DocNumber & " was not found.")
                blnForeign = CBool(sqlReader(20))
                txtDocNumber.Text = CStr(sqlReader(0))
                dtpDocDate.Value = CDate(sqlReader(3))
                dtpReqDate.Value = CDate(sqlReader(4))
                txtCustNumber.Text = CStr(sqlReader(6))
                txtCustomerInfo.Text = CStr(sqlReader(7))
                txtShipTo.Text = CStr(sqlReader(8))
                txtReference.Text = CStr(sqlReader(9))
                txtNotes.Text = CStr(sqlReader(13))
                blnDocCleared = CBool(sqlReader(16))
                ' FindString matches the first item that starts with the stored text, and gives -1
                ' when there is none.
                cboSalesPerson.SelectedIndex = If(sqlReader.IsDBNull(17), -1, cboSalesPerson.FindString(CStr(sqlReader(17))))
                txtAddInfo.Text = CStr(sqlReader(18))
                nudExchange.Value = CDec(sqlReader(24))
                cboTerms.SelectedIndex = cboTerms.FindStringExact(CStr(sqlReader(25)))
                SelectDepartment(cboDepartment, If(sqlReader.IsDBNull(26), -1, CInt(sqlReader(26))))
                Dim cboFields() As ComboBox = {cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
                For i As Integer = 0 To 11
                    cboFields(i).Text = CStr(sqlReader(27 + i))
                Next
                dtpField13.Value = CDate(sqlReader(42))
                dtpField14.Value = CDate(sqlReader(43))
                nudDiscountPerc.Value = If(sqlReader.IsDBNull(44), 0D, CDec(sqlReader(44)))
                cboStatusType.SelectedIndex = If(sqlReader.IsDBNull(49), -1, cboStatusType.FindString(CStr(sqlReader(49))))
                chkBookmark.Checked = CBool(sqlReader(50))
                cboCNReason.SelectedIndex = If(sqlReader.IsDBNull(51), -1, cboCNReason.FindString(CStr(sqlReader(51))))
            End Using

            ' Repainting is off while the lines load. It is turned back on in the Catch and after
            ' the Try, so every exit restores it.
            flxSales.Redraw = False
            ' The inventory columns the lines do not keep (price change allowed, stock per unit).
            Dim cmdLines As New SqlCommand("SELECT DT.*, INV.bitAllowPriceChg, INV.decSellFromStock FROM tblOrderDocDT DT LEFT JOIN tblInv INV ON DT.strPartNumber = INV.strPartNumber WHERE DT.strOrdDocID = @SQDocNumber ORDER BY DT.intLineNo", cn)
            cmdLines.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            Using drTemp As SqlDataReader = cmdLines.ExecuteReader
                Do While drTemp.Read
                    ' A line flagged as discount tax (position 44) is not shown as a row. Its tax
                    ' goes back into nudDiscountVAT, which undoes the extra line RecordDocument
                    ' writes.
                    If CBool(drTemp(44)) = True Then
                        nudDiscountVAT.Value = If(blnForeign, CDec(drTemp(20)), CDec(drTemp(11)))
                    Else
                        rMain = flxSales.Rows.Add
                        rMain.Item(0) = CInt(drTemp(1))
                        rMain.Item(1) = CStr(drTemp(2))
                        rMain.Item(2) = CStr(drTemp(3))
                        rMain.Item(3) = CStr(drTemp(4))
                        rMain.Item(4) = CDec(drTemp(6))
                        rMain.Item(5) = CStr(drTemp(7))
                        ' A foreign document reads the amounts in its own currency, stored in the
                        ' F columns, and a home one reads the home columns. Both hold the amounts
                        ' the grid held when the document was recorded.
                        rMain.Item(6) = If(blnForeign, CDec(drTemp(21)), CDec(drTemp(12)))
                        rMain.Item(7) = If(drTemp.IsDBNull(41), 0D, CDec(drTemp(41)))
                        rMain.Item(8) = CStr(drTemp(14))
                        rMain.Item(9) = If(blnForeign, CDec(drTemp(20)), CDec(drTemp(11)))
                        rMain.Item(10) = If(blnForeign, CDec(drTemp(22)), CDec(drTemp(13)))
                        ' A tax object that cannot be deserialized leaves column 11 empty; the
                        ' rebuild loop below then creates a new one.
                        If Not drTemp.IsDBNull(15) Then
                            Try
                                rMain.Item(11) = Tax.TaxObjectDeserialize(drTemp(15))
                            Catch ex As System.Runtime.Serialization.SerializationException
                            End Try
                        End If
                        rMain.Item(12) = CInt(drTemp(8))
                        ' The joined bitAllowPriceChg goes into column 13, which
                        ' flxSales_BeforeEdit checks before allowing price or total edits. A part
                        ' missing from tblInv yields NULL here and so False.
                        rMain.Item(13) = If(drTemp.IsDBNull(49), False, CBool(drTemp(49)))
                        rMain.Item(14) = CDec(drTemp(5))
                        rMain.Item(15) = CDec(drTemp(6))
                        For i As Integer = 0 To 17
                            rMain.Item(16 + i) = CStr(drTemp(23 + i))
                        Next
                        rMain.Item(34) = If(drTemp.IsDBNull(43), 0D, CDec(drTemp(43)))
                        rMain.Item(35) = False
                        ' Positions 45 to 47 are the stock columns RecordDocument writes from grid
                        ' columns 39, 38 and 37, so they come back to the same grid columns.
                        rMain.Item(37) = CDec(drTemp(47))
                        rMain.Item(38) = CStr(drTemp(46))
                        rMain.Item(39) = CDec(drTemp(45))
                    End If
                Loop
            End Using
        Catch ex As Exception
            ' The flag and repainting are restored before ClearForm. Exit Sub skips the marking as
            ' posted below, while Finally still runs.
            blnDontCalcTotals = False
            flxSales.Redraw = True
            ErrorDialog.Show(ex, Me)
            ClearForm(True)
            Exit Sub
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        flxSales.Redraw = True
        blnDontCalcTotals = False
        ' The document is marked recorded before SetEditing, which reads this flag to offer
        ' Adjust, Remove and printing.
        blnPosted = True
        blnAdjusting = False
        ' True keeps the document's recorded address, terms and department and only refreshes the
        ' customer's tax data, currency and statistics.
        RetrieveCustomerSettings(True)
        RetrieveCustomerLocations()
        ' A line kept without its tax object (one synchronized in) gets one, its stored tax kept
        ' where the code has a single definition, as LoadDocumentForConversion does.
        If Not oTaxCodes.TaxNotSetup Then
            Try
                For x As Int32 = 1 To flxSales.Rows.Count - 1
                    If flxSales(x, 11) Is Nothing Then
                        Dim oTaxLine As Tax.clTaxLine = ItemTaxLine(oTaxCodes, oCustomerExemptions, CStr(flxSales(x, 1)))
                        oTaxLine.InputTaxCode = CStr(flxSales(x, 8))
                        oTaxLine.InputLineAmount = CDec(flxSales(x, 10))
                        ' For example, a line with stored tax 7.50 whose code has one definition
                        ' gets EnterTaxAmount 7.50, keeping the recorded figure instead of a
                        ' recomputed one.
                        If oTaxLine.Count = 1 And CDec(flxSales(x, 9)) <> 0 Then oTaxLine.DetailLine(0).EnterTaxAmount = CDec(flxSales(x, 9))
                        flxSales(x, 11) = oTaxLine
                    End If
                Next
            Catch ex As Exception
                ErrorDialog.Show(ex, Me)
            End Try
        End If
        SetEditing(False)
        ' Rows are resized to their content once they all exist, with repainting back on.
        flxSales.AutoSizeRows()
        CalcTotals()
    End Sub

    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        ' False asks before discarding lines not yet recorded, and a refusal leaves the form
        ' unchanged.
        ClearForm(False)
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        mnuFileNew.PerformClick()
    End Sub

    Private Sub mnuFileRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileRecord.Click
        Try
            RecordDocument()
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub btnRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecord.Click
        mnuFileRecord.PerformClick()
    End Sub

    ''' <summary>
    ''' Records the document: its header in tblOrderDoc and its lines in tblOrderDocDT in one
    ''' transaction, a new document taking the next number of its type from tblLastIDs, an
    ''' adjusted one keeping its own. Amounts are kept in the document's currency (the F columns)
    ''' and in home currency at its exchange rate. A discount's tax goes on a last line of its own.
    ''' False when there was nothing to record.
    ''' </summary>
    Friend Function RecordDocument() As Boolean
        ' Finishing the edit moves a value still being typed into the grid before any line is
        ' read.
        flxSales.FinishEditing()
        ' LinesToRecord is told whether a customer is present, and returns Nothing when there is
        ' nothing to record; nothing is then written.
        Dim lstRows As List(Of Integer) = LinesToRecord(flxSales, Len(txtCustNumber.Text) > 0)
        If lstRows Is Nothing Then Return False
        CalcTotals()

        ' A home document gets rate 1, so its home and F amounts are equal. At rate 1.25 a
        ' subtotal of 80.00 is stored as 100.00 in home currency and 80.00 in the F column.
        Dim blnForeign As Boolean = nudExchange.Visible
        Dim decRate As Decimal = If(blnForeign, nudExchange.Value, 1D)
        ' An adjusted document keeps this number; a new one has it replaced by the number taken
        ' inside the transaction.
        Dim strDocNumber As String = txtDocNumber.Text
        InTransaction(Sub(trnDoc)
            If blnAdjusting Then
                ' Adjusting deletes the stored lines and header inside the same transaction, then
                ' writes them again below under the same number.
                DeleteDocument(trnDoc, strDocNumber, "tblOrderDocDT", "tblOrderDoc")
            Else
                ' The number is taken inside the transaction together with the inserts that use
                ' it.
                strDocNumber = GetNextDocNumber(1, trnDoc)
            End If

            ' The columns in tblOrderDoc's order (LoadDocumentForConversion reads them by position).
            Dim cmdDoc As New SqlCommand("INSERT INTO tblOrderDoc VALUES (@SQDocNumber,@SQDocType,GETDATE(),@SQJournalDate,@SQRequired,@SQUserName,@SQCustName,@SQSoldTo,@SQShipTo,@SQReference," & _
                                         "@SQSubTotal,@SQVAT,@SQTotal,@SQNotes,0,0,0,@SQSalesName,@SQAddInfo,@SQCurrency,@SQIsForeign,@SQSubTotalF,@SQVATF,@SQTotalF,@SQExchange,@SQTerm,@SQDept," & _
                                         "@SQField1,@SQField2,@SQField3,@SQField4,@SQField5,@SQField6,@SQField7,@SQField8,@SQField9,@SQField10,@SQField11,@SQField12," & _
                                         "@SQSubFormatted,@SQVATFormatted,@SQTotFormatted,@SQField13,@SQField14,@SQDiscPerc,@SQDiscAmt,@SQDiscAmtF,@SQDiscFormatted,NULL,@SQStatusType,@SQBookmark,@SQCNReason)", cn, trnDoc)
            With cmdDoc.Parameters
                .AddWithValue("@SQDocNumber", strDocNumber)
                ' Credit requests are stored as type 1 like orders; the navigation queries tell
                ' them apart by their CR prefix.
                .AddWithValue("@SQDocType", If(TransactionType = SalesType.Quote, 2, 1))
                .AddWithValue("@SQJournalDate", dtpDocDate.Value.Date)
                .AddWithValue("@SQRequired", dtpReqDate.Value.Date)
                ' The user name is cut to its first 20 characters.
                .AddWithValue("@SQUserName", Strings.Left(Environment.UserName, 20))
                .AddWithValue("@SQCustName", txtCustNumber.Text)
                .AddWithValue("@SQSoldTo", txtCustomerInfo.Text)
                .AddWithValue("@SQShipTo", txtShipTo.Text)
                .AddWithValue("@SQReference", txtReference.Text)
                .AddWithValue("@SQSubTotal", Math.Round(nudSubTotal.Value * decRate, 2))
                .AddWithValue("@SQVAT", Math.Round(nudVAT.Value * decRate, 2))
                .AddWithValue("@SQTotal", Math.Round(nudTotal.Value * decRate, 2))
                .AddWithValue("@SQNotes", txtNotes.Text)
                ' An empty salesperson is stored as NULL, which LoadDocument turns back into no
                ' selection.
                .AddWithValue("@SQSalesName", If(Len(cboSalesPerson.Text) > 0, CObj(cboSalesPerson.Text), DBNull.Value))
                .AddWithValue("@SQAddInfo", txtAddInfo.Text)
                .AddWithValue("@SQCurrency", If(Len(strCustCurrencyCode) > 0, strCustCurrencyCode, PL_HomeCurrencyCode))
                .AddWithValue("@SQIsForeign", blnForeign)
                .AddWithValue("@SQSubTotalF", nudSubTotal.Value)
                .AddWithValue("@SQVATF", nudVAT.Value)
                .AddWithValue("@SQTotalF", nudTotal.Value)
                .AddWithValue("@SQExchange", decRate)
                .AddWithValue("@SQTerm", cboTerms.Text)
                ' The department is stored only when a real one is chosen, taken from the first
                ' four characters of its text. For example, "0012 Sales" is stored as 12.
                .AddWithValue("@SQDept", If(cboDepartment.SelectedIndex > 0, CObj(CInt(Mid(cboDepartment.Text, 1, 4))), DBNull.Value))
                Dim cboFields() As ComboBox = {cboField1, cboField2, cboField3, cboField4, cboField5, cboField6, cboField7, cboField8, cboField9, cboField10, cboField11, cboField12}
                For i As Integer = 0 To 11
                    .AddWithValue("@SQField" & CStr(i + 1), cboFields(i).Text)
                Next
                ' The formatted texts are stored in the customer's currency format next to the
                ' numeric amounts.
                .AddWithValue("@SQSubFormatted", oCurrencyFormat.FormatNumberToCurrency(nudSubTotal.Value, strCustCurrencyCode))
                .AddWithValue("@SQVATFormatted", oCurrencyFormat.FormatNumberToCurrency(nudVAT.Value, strCustCurrencyCode))
                .AddWithValue("@SQTotFormatted", oCurrencyFormat.FormatNumberToCurrency(nudTotal.Value, strCustCurrencyCode))
                .AddWithValue("@SQField13", dtpField13.Value.Date)
                .AddWithValue("@SQField14", dtpField14.Value.Date)
                .AddWithValue("@SQDiscPerc", nudDiscountPerc.Value)
                .AddWithValue("@SQDiscAmt", Math.Round(nudDiscount.Value * decRate, 2))
                .AddWithValue("@SQDiscAmtF", nudDiscount.Value)
                .AddWithValue("@SQDiscFormatted", oCurrencyFormat.FormatNumberToCurrency(nudDiscount.Value, strCustCurrencyCode))
                .AddWithValue("@SQStatusType", If(Len(cboStatusType.Text) > 0, CObj(cboStatusType.Text), DBNull.Value))
                .AddWithValue("@SQBookmark", chkBookmark.Checked)
                .AddWithValue("@SQCNReason", If(Len(cboCNReason.Text) > 0, CObj(cboCNReason.Text), DBNull.Value))
            End With
            ' The header is inserted before any line.
            cmdDoc.ExecuteNonQuery()

            ' Line numbers run from 1 in the order of lstRows, so rows that are not recorded leave
            ' no gaps.
            Dim intLineNo As Integer = 0
            For Each iRow As Integer In lstRows
                intLineNo += 1
                Dim decQty As Decimal = CDec(flxSales(iRow, 4))
                Dim decAmount As Decimal = CDec(flxSales(iRow, 10))
                Dim decSub As Decimal = decAmount
                Dim decTax As Decimal = CDec(flxSales(iRow, 9))
                ' decSub starts as the line total and decTax as column 9, and both go to
                ' LineTaxObject before the price is worked out from decSub.
                Dim objTax As Object = LineTaxObject(flxSales(iRow, 11), oTaxCodes.TaxNotSetup, decSub, decTax)
                ' A quantity of zero gives price 0 instead of dividing by zero. For example,
                ' 100.00 over a quantity of 3 gives 33.3333.
                Dim decPriceExc As Decimal = If(decQty = 0, 0D, Math.Round(decSub / decQty, 4))
                Dim cmdLine As SqlCommand = NewLineCommand(trnDoc, strDocNumber, intLineNo, blnForeign, decRate, CStr(flxSales(iRow, 1)), CStr(flxSales(iRow, 2)), CStr(flxSales(iRow, 3)), decQty, CStr(flxSales(iRow, 5)), CInt(flxSales(iRow, 12)), _
                                                           decPriceExc, decSub, decTax, CDec(flxSales(iRow, 6)), decAmount, CStr(flxSales(iRow, 8)), objTax, False)
                ' The blank defaults of NewLineCommand are overwritten by name with the line's
                ' optional fields, discount and stock values.
                For i As Integer = 0 To 17
                    cmdLine.Parameters("@SQField" & CStr(i + 1)).Value = CStr(flxSales(iRow, 16 + i))
                Next
                cmdLine.Parameters("@SQDiscPerc").Value = CDec(flxSales(iRow, 7))
                cmdLine.Parameters("@SQDiscAmt").Value = Math.Round(CDec(flxSales(iRow, 34)) * decRate, 2)
                cmdLine.Parameters("@SQDiscAmtF").Value = CDec(flxSales(iRow, 34))
                cmdLine.Parameters("@SQStockQty").Value = CDec(flxSales(iRow, 39))
                cmdLine.Parameters("@SQStockUnit").Value = CStr(flxSales(iRow, 38))
                cmdLine.Parameters("@SQStockQtyRemain").Value = CDec(flxSales(iRow, 37))
                cmdLine.ExecuteNonQuery()
            Next
            ' A discount line is written only when a discount percentage is set. It takes the next
            ' number after the last line, quantity 1, the discount as each amount and the discount
            ' tax, and is flagged so LoadDocument recognises it.
            If nudDiscountPerc.Value > 0 Then
                NewLineCommand(trnDoc, strDocNumber, intLineNo + 1, blnForeign, decRate, "", "", "Discount", 1D, "", 0, nudDiscount.Value, nudDiscount.Value, nudDiscountVAT.Value, nudDiscount.Value, nudDiscount.Value, "", DBNull.Value, True).ExecuteNonQuery()
            End If
        End Sub)
        ' The status shows the number with PL_NameRecord in lower case and "ed" appended.
        tslStatus.Text = strDocNumber & " " & LCase(PL_NameRecord) & "ed."
        ' Reloading shows what was stored, including the number actually taken, and locks the
        ' form.
        LoadDocument(strDocNumber)
        Return True
    End Function

    ''' <summary>
    ''' The INSERT of one line in tblOrderDocDT's column order, its amounts in the document's
    ''' currency and in home currency; the optional fields, discount and stock columns start empty.
    ''' </summary>
    Private Function NewLineCommand(ByVal trnDoc As SqlTransaction, ByVal DocNumber As String, ByVal LineNo As Integer, ByVal blnForeign As Boolean, ByVal decRate As Decimal, _
                                    ByVal PartNumber As String, ByVal Location As String, ByVal PartDesc As String, ByVal Qty As Decimal, ByVal Unit As String, ByVal InvType As Integer, _
                                    ByVal PriceExc As Decimal, ByVal LineExc As Decimal, ByVal LineTax As Decimal, ByVal PriceInc As Decimal, ByVal LineInc As Decimal, _
                                    ByVal TaxCode As String, ByVal TaxObject As Object, ByVal DiscountTax As Boolean) As SqlCommand
        ' This builds "@SQField1," to "@SQField18,", with the trailing comma leading into
        ' @SQDiscPerc in the statement.
        Dim strFields As String = ""
        For i As Integer = 1 To 18
            strFields &= "@SQField" & CStr(i) & ","
        Next
        ' The values are positional. @SQQty fills two columns, which LoadDocument reads back into
        ' grid columns 14 and 4 and 15.
        Dim cmdLine As New SqlCommand("INSERT INTO tblOrderDocDT VALUES (@SQDocNumber,@SQLineNo,@SQPart,@SQLocation,@SQPartDesc,@SQQty,@SQQty,@SQUnit,@SQType,@SQPriceExc,@SQLineExc,@SQLineTax,@SQPriceInc,@SQLineInc,@SQTaxCode,@SQTaxObj," & _
                                      "@SQCurrency,@SQIsForeign,@SQPriceExcF,@SQLineExcF,@SQLineTaxF,@SQPriceIncF,@SQLineIncF," & strFields & "@SQDiscPerc,@SQDiscAmt,@SQDiscAmtF,@SQDiscountTax,@SQStockQty,@SQStockUnit,@SQStockQtyRemain,@SQSalesName)", cn, trnDoc)
        With cmdLine.Parameters
            .AddWithValue("@SQDocNumber", DocNumber)
            .AddWithValue("@SQLineNo", LineNo)
            .AddWithValue("@SQPart", PartNumber)
            .AddWithValue("@SQLocation", Location)
            .AddWithValue("@SQPartDesc", PartDesc)
            .AddWithValue("@SQQty", Qty)
            .AddWithValue("@SQUnit", Unit)
            .AddWithValue("@SQType", InvType)
            ' Prices are rounded to 4 places and line amounts to 2 after conversion. At rate 1.25
            ' a price of 33.3333 becomes 41.6666.
            .AddWithValue("@SQPriceExc", Math.Round(PriceExc * decRate, 4))
            .AddWithValue("@SQLineExc", Math.Round(LineExc * decRate, 2))
            .AddWithValue("@SQLineTax", Math.Round(LineTax * decRate, 2))
            .AddWithValue("@SQPriceInc", Math.Round(PriceInc * decRate, 4))
            .AddWithValue("@SQLineInc", Math.Round(LineInc * decRate, 2))
            .AddWithValue("@SQTaxCode", TaxCode)
            ' The type is set to VarBinary so that the DBNull.Value passed for the discount line
            ' still goes out as binary.
            .Add("@SQTaxObj", SqlDbType.VarBinary).Value = TaxObject
            .AddWithValue("@SQCurrency", If(Len(strCustCurrencyCode) > 0, strCustCurrencyCode, PL_HomeCurrencyCode))
            .AddWithValue("@SQIsForeign", blnForeign)
            .AddWithValue("@SQPriceExcF", PriceExc)
            .AddWithValue("@SQLineExcF", LineExc)
            .AddWithValue("@SQLineTaxF", LineTax)
            .AddWithValue("@SQPriceIncF", PriceInc)
            .AddWithValue("@SQLineIncF", LineInc)
            ' Every optional field starts empty; RecordDocument overwrites them for item lines,
            ' and the discount line keeps them empty.
            For i As Integer = 1 To 18
                .AddWithValue("@SQField" & CStr(i), "")
            Next
            .AddWithValue("@SQDiscPerc", 0D)
            .AddWithValue("@SQDiscAmt", 0D)
            .AddWithValue("@SQDiscAmtF", 0D)
            .AddWithValue("@SQDiscountTax", DiscountTax)
            .AddWithValue("@SQStockQty", 0D)
            .AddWithValue("@SQStockUnit", "")
            .AddWithValue("@SQStockQtyRemain", 0D)
            .AddWithValue("@SQSalesName", If(Len(cboSalesPerson.Text) > 0, CObj(cboSalesPerson.Text), DBNull.Value))
        End With
        Return cmdLine
    End Function

    Private Sub mnuEditAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditAdjust.Click
        ' A recorded document not yet synchronized opens for changes; it keeps its number.
        If Not blnPosted Or blnDocCleared Then Exit Sub
        ' Clearing blnPosted means ClearForm(False) now asks before discarding, and SetEditing
        ' turns printing off until the document is recorded again.
        blnPosted = False
        blnAdjusting = True
        SetEditing(True)
        ' The delivery list is enabled even without entries, unlike in SetEditing.
        cboDelLocations.Enabled = True
        ' LoadDocument leaves no blank row, so one is added here when every line is complete.
        ValidateGridAddNewIfNeeded()
    End Sub

    Private Sub btnAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust.Click
        mnuEditAdjust.PerformClick()
    End Sub

    Private Sub mnuFileRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileRemove.Click
        ' Only a recorded document that has not been synchronized can be removed.
        If Not (blnPosted Or blnAdjusting) Or blnDocCleared Then Exit Sub
        ' The form is cleared only when RemoveDocument reports success.
        If RemoveDocument(Me, txtDocNumber.Text, "tblOrderDocDT", "tblOrderDoc") Then ClearForm(True)
    End Sub

    Private Sub mnuFileConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileConvert.Click
        ' A quote becomes this order: its lines still open, with a new number of this type.
        If Not ClearForm(False) Then Exit Sub
        ' The Using block disposes the picker whether or not a quote was picked.
        Using frmPicker As New frmSalesDocPicker(frmSalesDocPicker.TypeToFind.Quotes)
            If frmPicker.ShowDialog(Me) = DialogResult.OK Then LoadDocumentForConversion(frmPicker.strPickedDocNumber)
        End Using
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        mnuFileConvert.PerformClick()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        mnuNavPrevious.PerformClick()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        mnuNavNext.PerformClick()
    End Sub

    Private Sub mnuNavPreviousNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavPreviousNumber.Click
        ' MAX with < finds the nearest lower number, compared as text.
        NavigateByNumber("MAX", "<")
    End Sub

    Private Sub mnuNavNextNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavNextNumber.Click
        ' MIN with > finds the nearest higher number, compared as text.
        NavigateByNumber("MIN", ">")
    End Sub

    ''' <summary>
    ''' The previous or next open document of this type by number, whatever its customer (as
    ''' mnuNavPrevious/mnuNavNext do for one customer).
    ''' </summary>
    Private Sub NavigateByNumber(ByVal strAggregate As String, ByVal strCompare As String)
        If blnPosted = False Then
            Exit Sub
        End If
        Dim strType As String
        Select Case TransactionType
            Case SalesType.Quote
                strType = "intDocType = 2"
            Case SalesType.CreditRequest
                ' These filters repeat the ones the per-customer navigation uses for each type,
                ' without the customer condition.
                strType = "strOrdDocID LIKE 'CR%' AND intDocType = 1"
            Case Else
                strType = "strOrdDocID NOT LIKE 'CR%' AND intDocType = 1"
        End Select
        ' The callback clears the form before loading, so a document that fails to load leaves an
        ' empty form.
        OpenNeighbourDoc("tblOrderDoc", " AND " & strType & " and bitCleared = 0", strAggregate, strCompare, txtDocNumber.Text, Sub(strDocNumber)
                                                                                                                               ClearForm(True)
                                                                                                                               LoadDocument(strDocNumber)
                                                                                                                           End Sub)
    End Sub

    Private Sub btnOptional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptional.Click
        mnuOptional.PerformClick()
    End Sub

    Private Sub txtNoCopies_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoCopies.Leave
        ' The copies text is rewritten by CopiesText as the box is left.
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

    Private Sub mnuFilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePrint.Click, bmnuPrint.Click
        ' One handler serves both the File menu and the print split button.
        OutputDocument(PrintAction.Print)
    End Sub

    Private Sub mnuFilePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilePreview.Click, bmnuPreview.Click
        OutputDocument(PrintAction.Preview)
    End Sub

    Private Sub mnuFileEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileEmail.Click, bmnuEmail.Click
        OutputDocument(PrintAction.Email)
    End Sub

    ''' <summary>
    ''' The recorded document through the forms set's template of its type, in txtNoCopies copies
    ''' when printed, e-mailed to the customer's invoice address.
    ''' </summary>
    Private Sub OutputDocument(ByVal Action As PrintAction)
        ' Only a recorded document is output; the Adjust state has blnPosted False, so changes
        ' must be recorded first.
        If Not blnPosted Then Exit Sub
        Try
            Dim strKind As String
            Select Case TransactionType
                Case SalesType.Quote
                    strKind = "QU"
                Case SalesType.CreditRequest
                    strKind = "CR"
                Case Else
                    strKind = "SO"
            End Select
            ' Val reads the leading number of the copies text, then CInt rounds it: "3 copies"
            ' gives 3, "abc" gives 0, and "2.6" gives 3.
            PrintSalesDocument(Action, strKind, uFillData(), Me.Text & " " & txtDocNumber.Text, CInt(Val(txtNoCopies.Text)), txtCustNumber.Text, "tblOrderDoc", txtDocNumber.Text)
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub mnuFileFormsSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileFormsSetup.Click
        ' The setup dialog is disposed when it closes.
        Using frmForms As New frmFormsSetup
            frmForms.ShowDialog(Me)
        End Using
    End Sub

#End Region

End Class
End Namespace
