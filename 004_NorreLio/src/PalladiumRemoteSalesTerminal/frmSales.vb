Imports NorreLio.Obberen.Common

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
        Order = 1
        Invoice = 2
        CreditNote = 3
        GoodsReturnNote = 4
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

    Private strAutoSearch As String
    Private strExistingQuoteNumber As String

    Private strCellNumber As String
    Private blnAdjusting As Boolean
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

    Friend blnCreditRequestActive As Boolean

    'Delivery Location
    Private intDeliveryMethod As Settings.mEnums.PL_DelMethod
    Private strCustomerName As String
    Private intReqDays As Integer
    Private strTaxCode As String
    Private strCustCurrencyCode As String
    ''' <summary>
    ''' Both objects are Nothing until they are created or assigned, so their members cannot be used
    ''' before then.
    ''' </summary>
    Private oCustomerExemptions As Tax.clTaxExemptions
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


End Class
End Namespace
