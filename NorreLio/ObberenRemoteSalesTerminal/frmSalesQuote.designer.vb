Namespace PalladiumRemoteSalesTerminal
Partial Class frmSalesQuote
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesQuote))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrev = New System.Windows.Forms.ToolStripButton()
        Me.btnNext = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAdjust = New System.Windows.Forms.ToolStripButton()
        Me.mnuTransferAR = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuSalesQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnHome = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtNoCopies = New System.Windows.Forms.ToolStripTextBox()
        Me.bmnuPrintMain = New System.Windows.Forms.ToolStripSplitButton()
        Me.bmnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.bmnuPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.bmnuEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRecordSeperator = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRecord = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOptional = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDocNumber = New System.Windows.Forms.TextBox()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.tlpTotals = New System.Windows.Forms.TableLayoutPanel()
        Me.nudDiscountVAT = New System.Windows.Forms.NumericUpDown()
        Me.nudDiscount = New System.Windows.Forms.NumericUpDown()
        Me.nudDiscountPerc = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudTotalMarkup = New System.Windows.Forms.NumericUpDown()
        Me.nudSubTotal = New System.Windows.Forms.NumericUpDown()
        Me.nudTotalCost = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudTotal = New System.Windows.Forms.NumericUpDown()
        Me.lblMarkMarg = New System.Windows.Forms.Label()
        Me.nudVAT = New System.Windows.Forms.NumericUpDown()
        Me.lblTotalAmt = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.dtpDocDate = New System.Windows.Forms.DateTimePicker()
        Me.lblRef = New System.Windows.Forms.Label()
        Me.flxSales = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmsInsertDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertRowAboveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnLocation = New System.Windows.Forms.Button()
        Me.cboDelLocations = New System.Windows.Forms.ComboBox()
        Me.txtCustNumber = New System.Windows.Forms.TextBox()
        Me.cmdCustLookup = New System.Windows.Forms.Button()
        Me.txtShipTo = New System.Windows.Forms.TextBox()
        Me.lblShipTo = New System.Windows.Forms.Label()
        Me.txtCustomerInfo = New System.Windows.Forms.TextBox()
        Me.lblCust = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpReqDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDocType = New System.Windows.Forms.Label()
        Me.lblExchange = New System.Windows.Forms.Label()
        Me.nudExchange = New System.Windows.Forms.NumericUpDown()
        Me.txtAddInfo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboStatusType = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblTerms = New System.Windows.Forms.Label()
        Me.lblDepartment = New System.Windows.Forms.Label()
        Me.cmdExchange = New System.Windows.Forms.Button()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.cboTerms = New System.Windows.Forms.ComboBox()
        Me.cboSalesPerson = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileTransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileTransferSQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileTransferSO = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileFormsSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditAdjust = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptional = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNavigate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNavPreviousNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNavNextNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNavHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpgItems = New System.Windows.Forms.TabPage()
        Me.tpgOptions = New System.Windows.Forms.TabPage()
        Me.cboField12 = New System.Windows.Forms.ComboBox()
        Me.cboField11 = New System.Windows.Forms.ComboBox()
        Me.cboField10 = New System.Windows.Forms.ComboBox()
        Me.cboField9 = New System.Windows.Forms.ComboBox()
        Me.cboField8 = New System.Windows.Forms.ComboBox()
        Me.cboField7 = New System.Windows.Forms.ComboBox()
        Me.cboField6 = New System.Windows.Forms.ComboBox()
        Me.cboField5 = New System.Windows.Forms.ComboBox()
        Me.cboField4 = New System.Windows.Forms.ComboBox()
        Me.cboField3 = New System.Windows.Forms.ComboBox()
        Me.cboField2 = New System.Windows.Forms.ComboBox()
        Me.cboField1 = New System.Windows.Forms.ComboBox()
        Me.lblField12 = New System.Windows.Forms.Label()
        Me.lblField11 = New System.Windows.Forms.Label()
        Me.lblField10 = New System.Windows.Forms.Label()
        Me.lblField9 = New System.Windows.Forms.Label()
        Me.lblField8 = New System.Windows.Forms.Label()
        Me.lblField7 = New System.Windows.Forms.Label()
        Me.lblField6 = New System.Windows.Forms.Label()
        Me.lblField5 = New System.Windows.Forms.Label()
        Me.lblField4 = New System.Windows.Forms.Label()
        Me.lblField3 = New System.Windows.Forms.Label()
        Me.lblField2 = New System.Windows.Forms.Label()
        Me.lblField1 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.stsCompany = New System.Windows.Forms.StatusStrip()
        Me.tsbHistory = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsbSalesOrderHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.tslStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslCoName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.C1SpellChecker1 = New C1.Win.C1SpellChecker.C1SpellChecker(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.infoProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.tlpTotals.SuspendLayout()
        CType(Me.nudDiscountVAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDiscountPerc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTotalMarkup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTotalCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flxSales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsInsertDelete.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudExchange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpgItems.SuspendLayout()
        Me.tpgOptions.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.stsCompany.SuspendLayout()
        CType(Me.C1SpellChecker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.infoProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnOpen, Me.ToolStripSeparator1, Me.btnPrev, Me.btnNext, Me.ToolStripSeparator4, Me.btnAdjust, Me.mnuTransferAR, Me.btnHome, Me.ToolStripSeparator8, Me.txtNoCopies, Me.bmnuPrintMain, Me.btnRecordSeperator, Me.btnRecord, Me.ToolStripSeparator3, Me.btnOptional})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(974, 25)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(51, 22)
        Me.btnNew.Text = "New"
        Me.btnNew.ToolTipText = "New Document"
        '
        'btnOpen
        '
        Me.btnOpen.Image = My.Resources.Resources.Find
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(56, 22)
        Me.btnOpen.Text = "Open"
        Me.btnOpen.ToolTipText = "Open Document"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnPrev
        '
        Me.btnPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrev.Image = My.Resources.Resources.Collapse_Left
        Me.btnPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(23, 22)
        Me.btnPrev.Text = "Previous Document"
        '
        'btnNext
        '
        Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNext.Image = My.Resources.Resources.Collapse_Right
        Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(23, 22)
        Me.btnNext.Text = "Next Document"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnAdjust
        '
        Me.btnAdjust.Image = My.Resources.Resources.Rename
        Me.btnAdjust.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAdjust.Name = "btnAdjust"
        Me.btnAdjust.Size = New System.Drawing.Size(61, 22)
        Me.btnAdjust.Text = "Adjust"
        '
        'mnuTransferAR
        '
        Me.mnuTransferAR.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesQuote, Me.mnuSalesOrder})
        Me.mnuTransferAR.Image = My.Resources.Resources.Refresh
        Me.mnuTransferAR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTransferAR.Name = "mnuTransferAR"
        Me.mnuTransferAR.Size = New System.Drawing.Size(97, 22)
        Me.mnuTransferAR.Text = "Transfer AR"
        '
        'mnuSalesQuote
        '
        Me.mnuSalesQuote.Image = CType(resources.GetObject("mnuSalesQuote.Image"), System.Drawing.Image)
        Me.mnuSalesQuote.Name = "mnuSalesQuote"
        Me.mnuSalesQuote.Size = New System.Drawing.Size(136, 22)
        Me.mnuSalesQuote.Text = "Sales Quote"
        '
        'mnuSalesOrder
        '
        Me.mnuSalesOrder.Image = CType(resources.GetObject("mnuSalesOrder.Image"), System.Drawing.Image)
        Me.mnuSalesOrder.Name = "mnuSalesOrder"
        Me.mnuSalesOrder.Size = New System.Drawing.Size(136, 22)
        Me.mnuSalesOrder.Text = "Sales Order"
        '
        'btnHome
        '
        Me.btnHome.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHome.Image = My.Resources.Resources.Home
        Me.btnHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(23, 22)
        Me.btnHome.Text = "Bring Home Window to Front"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'txtNoCopies
        '
        Me.txtNoCopies.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.txtNoCopies.MaxLength = 1
        Me.txtNoCopies.Name = "txtNoCopies"
        Me.txtNoCopies.Size = New System.Drawing.Size(25, 25)
        Me.txtNoCopies.Text = "1"
        Me.txtNoCopies.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNoCopies.ToolTipText = "Number of Copies"
        '
        'bmnuPrintMain
        '
        Me.bmnuPrintMain.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.bmnuPrintMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bmnuPrint, Me.bmnuPreview, Me.bmnuEmail})
        Me.bmnuPrintMain.Image = My.Resources.Resources.Printer_Laser
        Me.bmnuPrintMain.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bmnuPrintMain.Name = "bmnuPrintMain"
        Me.bmnuPrintMain.Size = New System.Drawing.Size(64, 22)
        Me.bmnuPrintMain.Text = "Print"
        '
        'bmnuPrint
        '
        Me.bmnuPrint.Image = My.Resources.Resources.Printer_Laser
        Me.bmnuPrint.Name = "bmnuPrint"
        Me.bmnuPrint.Size = New System.Drawing.Size(115, 22)
        Me.bmnuPrint.Text = "Print"
        '
        'bmnuPreview
        '
        Me.bmnuPreview.Image = My.Resources.Resources.Printer_Laser_Search
        Me.bmnuPreview.Name = "bmnuPreview"
        Me.bmnuPreview.Size = New System.Drawing.Size(115, 22)
        Me.bmnuPreview.Text = "Preview"
        '
        'bmnuEmail
        '
        Me.bmnuEmail.Image = My.Resources.Resources.Email
        Me.bmnuEmail.Name = "bmnuEmail"
        Me.bmnuEmail.Size = New System.Drawing.Size(115, 22)
        Me.bmnuEmail.Text = "Email"
        '
        'btnRecordSeperator
        '
        Me.btnRecordSeperator.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnRecordSeperator.Name = "btnRecordSeperator"
        Me.btnRecordSeperator.Size = New System.Drawing.Size(6, 25)
        '
        'btnRecord
        '
        Me.btnRecord.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnRecord.Image = My.Resources.Resources.Restart
        Me.btnRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRecord.Name = "btnRecord"
        Me.btnRecord.Size = New System.Drawing.Size(60, 22)
        Me.btnRecord.Text = "#Rec#"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnOptional
        '
        Me.btnOptional.Image = My.Resources.Resources.Format_Headings
        Me.btnOptional.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOptional.Name = "btnOptional"
        Me.btnOptional.Size = New System.Drawing.Size(54, 22)
        Me.btnOptional.Text = "Lines"
        Me.btnOptional.ToolTipText = "Line Optional Fields"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(698, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Date:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(698, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Doc Number:"
        '
        'txtDocNumber
        '
        Me.txtDocNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDocNumber.Location = New System.Drawing.Point(796, 37)
        Me.txtDocNumber.Name = "txtDocNumber"
        Me.txtDocNumber.ReadOnly = True
        Me.txtDocNumber.Size = New System.Drawing.Size(164, 22)
        Me.txtDocNumber.TabIndex = 15
        Me.txtDocNumber.TabStop = False
        '
        'txtReference
        '
        Me.txtReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReference.Location = New System.Drawing.Point(796, 110)
        Me.txtReference.MaxLength = 50
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(164, 22)
        Me.txtReference.TabIndex = 8
        '
        'tlpTotals
        '
        Me.tlpTotals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpTotals.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tlpTotals.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpTotals.ColumnCount = 5
        Me.tlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.tlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.tlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.tlpTotals.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTotals.Controls.Add(Me.nudDiscountVAT, 3, 2)
        Me.tlpTotals.Controls.Add(Me.nudDiscount, 4, 1)
        Me.tlpTotals.Controls.Add(Me.nudDiscountPerc, 3, 1)
        Me.tlpTotals.Controls.Add(Me.Label4, 2, 1)
        Me.tlpTotals.Controls.Add(Me.nudTotalMarkup, 1, 1)
        Me.tlpTotals.Controls.Add(Me.nudSubTotal, 4, 0)
        Me.tlpTotals.Controls.Add(Me.nudTotalCost, 1, 0)
        Me.tlpTotals.Controls.Add(Me.Label10, 0, 0)
        Me.tlpTotals.Controls.Add(Me.nudTotal, 4, 3)
        Me.tlpTotals.Controls.Add(Me.lblMarkMarg, 0, 1)
        Me.tlpTotals.Controls.Add(Me.nudVAT, 4, 2)
        Me.tlpTotals.Controls.Add(Me.lblTotalAmt, 2, 3)
        Me.tlpTotals.Controls.Add(Me.Label7, 2, 2)
        Me.tlpTotals.Controls.Add(Me.Label6, 2, 0)
        Me.tlpTotals.Location = New System.Drawing.Point(9, 3)
        Me.tlpTotals.Name = "tlpTotals"
        Me.tlpTotals.RowCount = 4
        Me.tlpTotals.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTotals.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTotals.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTotals.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTotals.Size = New System.Drawing.Size(428, 113)
        Me.tlpTotals.TabIndex = 0
        '
        'nudDiscountVAT
        '
        Me.nudDiscountVAT.DecimalPlaces = 2
        Me.nudDiscountVAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDiscountVAT.Location = New System.Drawing.Point(262, 60)
        Me.nudDiscountVAT.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudDiscountVAT.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudDiscountVAT.Name = "nudDiscountVAT"
        Me.nudDiscountVAT.Size = New System.Drawing.Size(53, 22)
        Me.nudDiscountVAT.TabIndex = 13
        Me.nudDiscountVAT.TabStop = False
        Me.nudDiscountVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDiscountVAT.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudDiscountVAT.Visible = False
        '
        'nudDiscount
        '
        Me.nudDiscount.DecimalPlaces = 2
        Me.nudDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDiscount.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudDiscount.Location = New System.Drawing.Point(322, 32)
        Me.nudDiscount.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudDiscount.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudDiscount.Name = "nudDiscount"
        Me.nudDiscount.ReadOnly = True
        Me.nudDiscount.Size = New System.Drawing.Size(102, 22)
        Me.nudDiscount.TabIndex = 4
        Me.nudDiscount.TabStop = False
        Me.nudDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDiscount.ThousandsSeparator = True
        Me.nudDiscount.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'nudDiscountPerc
        '
        Me.nudDiscountPerc.DecimalPlaces = 2
        Me.nudDiscountPerc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudDiscountPerc.Location = New System.Drawing.Point(262, 32)
        Me.nudDiscountPerc.Name = "nudDiscountPerc"
        Me.nudDiscountPerc.Size = New System.Drawing.Size(53, 22)
        Me.nudDiscountPerc.TabIndex = 2
        Me.nudDiscountPerc.TabStop = False
        Me.nudDiscountPerc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDiscountPerc.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(186, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 27)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Discount %:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudTotalMarkup
        '
        Me.nudTotalMarkup.DecimalPlaces = 2
        Me.nudTotalMarkup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTotalMarkup.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudTotalMarkup.Location = New System.Drawing.Point(80, 32)
        Me.nudTotalMarkup.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudTotalMarkup.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudTotalMarkup.Name = "nudTotalMarkup"
        Me.nudTotalMarkup.ReadOnly = True
        Me.nudTotalMarkup.Size = New System.Drawing.Size(99, 22)
        Me.nudTotalMarkup.TabIndex = 1
        Me.nudTotalMarkup.TabStop = False
        Me.nudTotalMarkup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTotalMarkup.ThousandsSeparator = True
        Me.nudTotalMarkup.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'nudSubTotal
        '
        Me.nudSubTotal.DecimalPlaces = 2
        Me.nudSubTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudSubTotal.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudSubTotal.Location = New System.Drawing.Point(322, 4)
        Me.nudSubTotal.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudSubTotal.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudSubTotal.Name = "nudSubTotal"
        Me.nudSubTotal.ReadOnly = True
        Me.nudSubTotal.Size = New System.Drawing.Size(102, 22)
        Me.nudSubTotal.TabIndex = 3
        Me.nudSubTotal.TabStop = False
        Me.nudSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSubTotal.ThousandsSeparator = True
        Me.nudSubTotal.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'nudTotalCost
        '
        Me.nudTotalCost.DecimalPlaces = 2
        Me.nudTotalCost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTotalCost.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudTotalCost.Location = New System.Drawing.Point(80, 4)
        Me.nudTotalCost.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudTotalCost.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudTotalCost.Name = "nudTotalCost"
        Me.nudTotalCost.ReadOnly = True
        Me.nudTotalCost.Size = New System.Drawing.Size(99, 22)
        Me.nudTotalCost.TabIndex = 0
        Me.nudTotalCost.TabStop = False
        Me.nudTotalCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTotalCost.ThousandsSeparator = True
        Me.nudTotalCost.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(4, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 27)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Total Cost:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudTotal
        '
        Me.nudTotal.DecimalPlaces = 2
        Me.nudTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTotal.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudTotal.Location = New System.Drawing.Point(322, 88)
        Me.nudTotal.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudTotal.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudTotal.Name = "nudTotal"
        Me.nudTotal.ReadOnly = True
        Me.nudTotal.Size = New System.Drawing.Size(102, 22)
        Me.nudTotal.TabIndex = 6
        Me.nudTotal.TabStop = False
        Me.nudTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTotal.ThousandsSeparator = True
        Me.nudTotal.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'lblMarkMarg
        '
        Me.lblMarkMarg.AutoSize = True
        Me.lblMarkMarg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMarkMarg.Location = New System.Drawing.Point(4, 29)
        Me.lblMarkMarg.Name = "lblMarkMarg"
        Me.lblMarkMarg.Size = New System.Drawing.Size(69, 27)
        Me.lblMarkMarg.TabIndex = 8
        Me.lblMarkMarg.Text = "#markmarg#"
        Me.lblMarkMarg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudVAT
        '
        Me.nudVAT.DecimalPlaces = 2
        Me.nudVAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudVAT.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudVAT.Location = New System.Drawing.Point(322, 60)
        Me.nudVAT.Maximum = New Decimal(New Integer() {1566804069, 214748, 0, 0})
        Me.nudVAT.Minimum = New Decimal(New Integer() {1566804069, 214748, 0, -2147483648})
        Me.nudVAT.Name = "nudVAT"
        Me.nudVAT.ReadOnly = True
        Me.nudVAT.Size = New System.Drawing.Size(102, 22)
        Me.nudVAT.TabIndex = 5
        Me.nudVAT.TabStop = False
        Me.nudVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudVAT.ThousandsSeparator = True
        Me.nudVAT.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'lblTotalAmt
        '
        Me.lblTotalAmt.AutoSize = True
        Me.lblTotalAmt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalAmt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmt.Location = New System.Drawing.Point(186, 85)
        Me.lblTotalAmt.Name = "lblTotalAmt"
        Me.lblTotalAmt.Size = New System.Drawing.Size(69, 27)
        Me.lblTotalAmt.TabIndex = 12
        Me.lblTotalAmt.Text = "Total:"
        Me.lblTotalAmt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(186, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 27)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Tax:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(186, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 27)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Subtotal:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 3)
        Me.txtNotes.MaxLength = 4000
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(960, 166)
        Me.txtNotes.TabIndex = 0
        '
        'dtpDocDate
        '
        Me.dtpDocDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDocDate.Location = New System.Drawing.Point(796, 62)
        Me.dtpDocDate.Name = "dtpDocDate"
        Me.dtpDocDate.Size = New System.Drawing.Size(164, 22)
        Me.dtpDocDate.TabIndex = 6
        '
        'lblRef
        '
        Me.lblRef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRef.AutoSize = True
        Me.lblRef.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRef.Location = New System.Drawing.Point(698, 113)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(71, 13)
        Me.lblRef.TabIndex = 18
        Me.lblRef.Text = "Reference #:"
        '
        'flxSales
        '
        Me.flxSales.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.flxSales.AllowEditing = False
        Me.flxSales.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.Both
        Me.flxSales.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.flxSales.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.[Single]
        Me.flxSales.ColumnInfo = resources.GetString("flxSales.ColumnInfo")
        Me.flxSales.ContextMenuStrip = Me.cmsInsertDelete
        Me.flxSales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flxSales.ExtendLastCol = True
        Me.flxSales.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flxSales.HighLight = C1.Win.C1FlexGrid.HighLightEnum.WithFocus
        Me.flxSales.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcrossOut
        Me.flxSales.Location = New System.Drawing.Point(3, 3)
        Me.flxSales.Name = "flxSales"
        Me.flxSales.Rows.Count = 13
        Me.flxSales.Rows.DefaultSize = 21
        Me.flxSales.Size = New System.Drawing.Size(960, 166)
        Me.flxSales.StyleInfo = resources.GetString("flxSales.StyleInfo")
        Me.flxSales.TabIndex = 0
        Me.flxSales.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'cmsInsertDelete
        '
        Me.cmsInsertDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertRowAboveToolStripMenuItem, Me.DeleteRowToolStripMenuItem})
        Me.cmsInsertDelete.Name = "cmsInsertDelete"
        Me.cmsInsertDelete.Size = New System.Drawing.Size(167, 48)
        '
        'InsertRowAboveToolStripMenuItem
        '
        Me.InsertRowAboveToolStripMenuItem.Name = "InsertRowAboveToolStripMenuItem"
        Me.InsertRowAboveToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.InsertRowAboveToolStripMenuItem.Text = "Insert Row Above"
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnLocation)
        Me.Panel1.Controls.Add(Me.cboDelLocations)
        Me.Panel1.Controls.Add(Me.txtCustNumber)
        Me.Panel1.Controls.Add(Me.cmdCustLookup)
        Me.Panel1.Controls.Add(Me.txtShipTo)
        Me.Panel1.Controls.Add(Me.lblShipTo)
        Me.Panel1.Controls.Add(Me.txtCustomerInfo)
        Me.Panel1.Controls.Add(Me.lblCust)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtpReqDate)
        Me.Panel1.Controls.Add(Me.dtpDocDate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtDocNumber)
        Me.Panel1.Controls.Add(Me.txtReference)
        Me.Panel1.Controls.Add(Me.lblRef)
        Me.Panel1.Controls.Add(Me.lblDocType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 182)
        Me.Panel1.TabIndex = 0
        '
        'btnLocation
        '
        Me.btnLocation.Enabled = False
        Me.btnLocation.Image = My.Resources.Resources.Location
        Me.btnLocation.Location = New System.Drawing.Point(479, 64)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(22, 23)
        Me.btnLocation.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.btnLocation, "Opens the location in Google Maps" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Address Format:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Company Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Street 1 " & _
                "Address" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "City Postal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Country")
        Me.btnLocation.UseVisualStyleBackColor = True
        '
        'cboDelLocations
        '
        Me.cboDelLocations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelLocations.Enabled = False
        Me.cboDelLocations.FormattingEnabled = True
        Me.cboDelLocations.Location = New System.Drawing.Point(247, 37)
        Me.cboDelLocations.Name = "cboDelLocations"
        Me.cboDelLocations.Size = New System.Drawing.Size(226, 21)
        Me.cboDelLocations.TabIndex = 2
        '
        'txtCustNumber
        '
        Me.txtCustNumber.Location = New System.Drawing.Point(15, 37)
        Me.txtCustNumber.Name = "txtCustNumber"
        Me.txtCustNumber.ReadOnly = True
        Me.txtCustNumber.Size = New System.Drawing.Size(191, 22)
        Me.txtCustNumber.TabIndex = 11
        Me.txtCustNumber.TabStop = False
        '
        'cmdCustLookup
        '
        Me.cmdCustLookup.Image = My.Resources.Resources.Symbol_Find
        Me.cmdCustLookup.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCustLookup.Location = New System.Drawing.Point(212, 37)
        Me.cmdCustLookup.Name = "cmdCustLookup"
        Me.cmdCustLookup.Size = New System.Drawing.Size(29, 20)
        Me.cmdCustLookup.TabIndex = 0
        Me.cmdCustLookup.UseVisualStyleBackColor = True
        '
        'txtShipTo
        '
        Me.txtShipTo.Location = New System.Drawing.Point(247, 64)
        Me.txtShipTo.MaxLength = 500
        Me.txtShipTo.Multiline = True
        Me.txtShipTo.Name = "txtShipTo"
        Me.txtShipTo.Size = New System.Drawing.Size(226, 112)
        Me.txtShipTo.TabIndex = 4
        '
        'lblShipTo
        '
        Me.lblShipTo.AutoSize = True
        Me.lblShipTo.Location = New System.Drawing.Point(244, 16)
        Me.lblShipTo.Name = "lblShipTo"
        Me.lblShipTo.Size = New System.Drawing.Size(48, 13)
        Me.lblShipTo.TabIndex = 12
        Me.lblShipTo.Text = "Ship To:"
        '
        'txtCustomerInfo
        '
        Me.txtCustomerInfo.Location = New System.Drawing.Point(15, 64)
        Me.txtCustomerInfo.MaxLength = 500
        Me.txtCustomerInfo.Multiline = True
        Me.txtCustomerInfo.Name = "txtCustomerInfo"
        Me.txtCustomerInfo.Size = New System.Drawing.Size(226, 112)
        Me.txtCustomerInfo.TabIndex = 1
        '
        'lblCust
        '
        Me.lblCust.AutoSize = True
        Me.lblCust.Location = New System.Drawing.Point(12, 16)
        Me.lblCust.Name = "lblCust"
        Me.lblCust.Size = New System.Drawing.Size(47, 13)
        Me.lblCust.TabIndex = 10
        Me.lblCust.Text = "#Cust#:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(698, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Required:"
        '
        'dtpReqDate
        '
        Me.dtpReqDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpReqDate.Location = New System.Drawing.Point(796, 86)
        Me.dtpReqDate.Name = "dtpReqDate"
        Me.dtpReqDate.Size = New System.Drawing.Size(164, 22)
        Me.dtpReqDate.TabIndex = 7
        '
        'lblDocType
        '
        Me.lblDocType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDocType.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocType.ForeColor = System.Drawing.Color.Purple
        Me.lblDocType.Location = New System.Drawing.Point(12, 6)
        Me.lblDocType.Name = "lblDocType"
        Me.lblDocType.Size = New System.Drawing.Size(950, 23)
        Me.lblDocType.TabIndex = 13
        Me.lblDocType.Text = "QUOTE"
        Me.lblDocType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblExchange
        '
        Me.lblExchange.AutoSize = True
        Me.lblExchange.Location = New System.Drawing.Point(13, 93)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(59, 13)
        Me.lblExchange.TabIndex = 11
        Me.lblExchange.Text = "Exchange:"
        '
        'nudExchange
        '
        Me.nudExchange.DecimalPlaces = 4
        Me.nudExchange.Location = New System.Drawing.Point(90, 90)
        Me.nudExchange.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.nudExchange.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.nudExchange.Name = "nudExchange"
        Me.nudExchange.Size = New System.Drawing.Size(131, 22)
        Me.nudExchange.TabIndex = 3
        Me.nudExchange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudExchange.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtAddInfo
        '
        Me.txtAddInfo.Location = New System.Drawing.Point(366, 37)
        Me.txtAddInfo.MaxLength = 30
        Me.txtAddInfo.Name = "txtAddInfo"
        Me.txtAddInfo.Size = New System.Drawing.Size(166, 22)
        Me.txtAddInfo.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(272, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Additional Info:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.cboStatusType)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.lblTerms)
        Me.Panel2.Controls.Add(Me.lblDepartment)
        Me.Panel2.Controls.Add(Me.cmdExchange)
        Me.Panel2.Controls.Add(Me.cboDepartment)
        Me.Panel2.Controls.Add(Me.lblExchange)
        Me.Panel2.Controls.Add(Me.cboTerms)
        Me.Panel2.Controls.Add(Me.cboSalesPerson)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtAddInfo)
        Me.Panel2.Controls.Add(Me.nudExchange)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 429)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(974, 121)
        Me.Panel2.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Status:"
        '
        'cboStatusType
        '
        Me.cboStatusType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatusType.FormattingEnabled = True
        Me.cboStatusType.Location = New System.Drawing.Point(90, 10)
        Me.cboStatusType.MaxDropDownItems = 20
        Me.cboStatusType.Name = "cboStatusType"
        Me.cboStatusType.Size = New System.Drawing.Size(166, 21)
        Me.cboStatusType.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tlpTotals)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(533, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(441, 121)
        Me.Panel3.TabIndex = 7
        '
        'lblTerms
        '
        Me.lblTerms.AutoSize = True
        Me.lblTerms.Location = New System.Drawing.Point(13, 66)
        Me.lblTerms.Name = "lblTerms"
        Me.lblTerms.Size = New System.Drawing.Size(39, 13)
        Me.lblTerms.TabIndex = 10
        Me.lblTerms.Text = "Terms:"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Location = New System.Drawing.Point(13, 39)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(71, 13)
        Me.lblDepartment.TabIndex = 9
        Me.lblDepartment.Text = "Department:"
        '
        'cmdExchange
        '
        Me.cmdExchange.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExchange.Image = My.Resources.Resources.Refresh
        Me.cmdExchange.Location = New System.Drawing.Point(226, 91)
        Me.cmdExchange.Name = "cmdExchange"
        Me.cmdExchange.Size = New System.Drawing.Size(30, 21)
        Me.cmdExchange.TabIndex = 4
        Me.cmdExchange.UseVisualStyleBackColor = True
        '
        'cboDepartment
        '
        Me.cboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(90, 36)
        Me.cboDepartment.MaxDropDownItems = 20
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(166, 21)
        Me.cboDepartment.TabIndex = 1
        '
        'cboTerms
        '
        Me.cboTerms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerms.FormattingEnabled = True
        Me.cboTerms.Location = New System.Drawing.Point(90, 63)
        Me.cboTerms.MaxDropDownItems = 20
        Me.cboTerms.Name = "cboTerms"
        Me.cboTerms.Size = New System.Drawing.Size(166, 21)
        Me.cboTerms.TabIndex = 2
        '
        'cboSalesPerson
        '
        Me.cboSalesPerson.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSalesPerson.FormattingEnabled = True
        Me.cboSalesPerson.Location = New System.Drawing.Point(366, 10)
        Me.cboSalesPerson.MaxDropDownItems = 12
        Me.cboSalesPerson.Name = "cboSalesPerson"
        Me.cboSalesPerson.Size = New System.Drawing.Size(166, 21)
        Me.cboSalesPerson.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(272, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Sales Person:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.ViewToolStripMenuItem, Me.mnuNavigate})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(974, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.ToolStripMenuItem1, Me.mnuFileTransfer, Me.mnuFileRemove, Me.ToolStripMenuItem2, Me.mnuFileRecord, Me.ToolStripMenuItem4, Me.mnuFilePrint, Me.mnuFilePreview, Me.mnuFileEmail, Me.ToolStripMenuItem5, Me.mnuFileFormsSetup, Me.ToolStripMenuItem6, Me.mnuFileClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Image = My.Resources.Resources._New
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.ShortcutKeyDisplayString = ""
        Me.mnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFileNew.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileNew.Text = "&New Document"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Image = My.Resources.Resources.Find
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileOpen.Text = "&Open Document"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFileTransfer
        '
        Me.mnuFileTransfer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileTransferSQ, Me.mnuFileTransferSO})
        Me.mnuFileTransfer.Image = My.Resources.Resources.Refresh
        Me.mnuFileTransfer.Name = "mnuFileTransfer"
        Me.mnuFileTransfer.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuFileTransfer.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileTransfer.Text = "&Transfer Document..."
        '
        'mnuFileTransferSQ
        '
        Me.mnuFileTransferSQ.Image = CType(resources.GetObject("mnuFileTransferSQ.Image"), System.Drawing.Image)
        Me.mnuFileTransferSQ.Name = "mnuFileTransferSQ"
        Me.mnuFileTransferSQ.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuFileTransferSQ.Size = New System.Drawing.Size(211, 22)
        Me.mnuFileTransferSQ.Text = "Sales Quote"
        '
        'mnuFileTransferSO
        '
        Me.mnuFileTransferSO.Image = CType(resources.GetObject("mnuFileTransferSO.Image"), System.Drawing.Image)
        Me.mnuFileTransferSO.Name = "mnuFileTransferSO"
        Me.mnuFileTransferSO.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileTransferSO.Size = New System.Drawing.Size(211, 22)
        Me.mnuFileTransferSO.Text = "Sales Order"
        '
        'mnuFileRemove
        '
        Me.mnuFileRemove.Image = My.Resources.Resources.Delete
        Me.mnuFileRemove.Name = "mnuFileRemove"
        Me.mnuFileRemove.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileRemove.Text = "Re&move Document..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFileRecord
        '
        Me.mnuFileRecord.Image = My.Resources.Resources.Restart
        Me.mnuFileRecord.Name = "mnuFileRecord"
        Me.mnuFileRecord.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuFileRecord.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileRecord.Text = "#Rec# Document"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Image = My.Resources.Resources.Printer_Laser
        Me.mnuFilePrint.Name = "mnuFilePrint"
        Me.mnuFilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuFilePrint.Size = New System.Drawing.Size(259, 22)
        Me.mnuFilePrint.Text = "&Print"
        '
        'mnuFilePreview
        '
        Me.mnuFilePreview.Image = My.Resources.Resources.Printer_Laser_Search
        Me.mnuFilePreview.Name = "mnuFilePreview"
        Me.mnuFilePreview.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuFilePreview.Size = New System.Drawing.Size(259, 22)
        Me.mnuFilePreview.Text = "Pre&view"
        '
        'mnuFileEmail
        '
        Me.mnuFileEmail.Image = My.Resources.Resources.Email
        Me.mnuFileEmail.Name = "mnuFileEmail"
        Me.mnuFileEmail.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuFileEmail.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileEmail.Text = "&Email"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFileFormsSetup
        '
        Me.mnuFileFormsSetup.Image = My.Resources.Resources.Menu
        Me.mnuFileFormsSetup.Name = "mnuFileFormsSetup"
        Me.mnuFileFormsSetup.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileFormsSetup.Text = "&Forms Setup..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Name = "mnuFileClose"
        Me.mnuFileClose.Size = New System.Drawing.Size(259, 22)
        Me.mnuFileClose.Text = "C&lose"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditAdjust})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(39, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditAdjust
        '
        Me.mnuEditAdjust.Image = My.Resources.Resources.Rename
        Me.mnuEditAdjust.Name = "mnuEditAdjust"
        Me.mnuEditAdjust.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuEditAdjust.Size = New System.Drawing.Size(209, 22)
        Me.mnuEditAdjust.Text = "&Adjust Document"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptional})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'mnuOptional
        '
        Me.mnuOptional.Image = My.Resources.Resources.Format_Headings
        Me.mnuOptional.Name = "mnuOptional"
        Me.mnuOptional.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuOptional.Size = New System.Drawing.Size(203, 22)
        Me.mnuOptional.Text = "&Line Optional Fields"
        '
        'mnuNavigate
        '
        Me.mnuNavigate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNavPreviousNumber, Me.mnuNavNextNumber, Me.ToolStripMenuItem8, Me.mnuNavHome})
        Me.mnuNavigate.Name = "mnuNavigate"
        Me.mnuNavigate.Size = New System.Drawing.Size(66, 20)
        Me.mnuNavigate.Text = "&Navigate"
        '
        'mnuNavPreviousNumber
        '
        Me.mnuNavPreviousNumber.Image = My.Resources.Resources.Collapse_Left
        Me.mnuNavPreviousNumber.Name = "mnuNavPreviousNumber"
        Me.mnuNavPreviousNumber.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuNavPreviousNumber.Size = New System.Drawing.Size(252, 22)
        Me.mnuNavPreviousNumber.Text = "&Previous Document (Number)"
        '
        'mnuNavNextNumber
        '
        Me.mnuNavNextNumber.Image = My.Resources.Resources.Collapse_Right
        Me.mnuNavNextNumber.Name = "mnuNavNextNumber"
        Me.mnuNavNextNumber.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuNavNextNumber.Size = New System.Drawing.Size(252, 22)
        Me.mnuNavNextNumber.Text = "&Next Document (Number)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(249, 6)
        '
        'mnuNavHome
        '
        Me.mnuNavHome.Image = My.Resources.Resources.Home
        Me.mnuNavHome.Name = "mnuNavHome"
        Me.mnuNavHome.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuNavHome.Size = New System.Drawing.Size(252, 22)
        Me.mnuNavHome.Text = "&Home"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpgItems)
        Me.TabControl1.Controls.Add(Me.tpgOptions)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 231)
        Me.TabControl1.MinimumSize = New System.Drawing.Size(974, 198)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(34, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(974, 198)
        Me.TabControl1.TabIndex = 1
        '
        'tpgItems
        '
        Me.tpgItems.Controls.Add(Me.flxSales)
        Me.tpgItems.Location = New System.Drawing.Point(4, 22)
        Me.tpgItems.Name = "tpgItems"
        Me.tpgItems.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgItems.Size = New System.Drawing.Size(966, 172)
        Me.tpgItems.TabIndex = 0
        Me.tpgItems.Text = "Document Items"
        Me.tpgItems.UseVisualStyleBackColor = True
        '
        'tpgOptions
        '
        Me.tpgOptions.Controls.Add(Me.cboField12)
        Me.tpgOptions.Controls.Add(Me.cboField11)
        Me.tpgOptions.Controls.Add(Me.cboField10)
        Me.tpgOptions.Controls.Add(Me.cboField9)
        Me.tpgOptions.Controls.Add(Me.cboField8)
        Me.tpgOptions.Controls.Add(Me.cboField7)
        Me.tpgOptions.Controls.Add(Me.cboField6)
        Me.tpgOptions.Controls.Add(Me.cboField5)
        Me.tpgOptions.Controls.Add(Me.cboField4)
        Me.tpgOptions.Controls.Add(Me.cboField3)
        Me.tpgOptions.Controls.Add(Me.cboField2)
        Me.tpgOptions.Controls.Add(Me.cboField1)
        Me.tpgOptions.Controls.Add(Me.lblField12)
        Me.tpgOptions.Controls.Add(Me.lblField11)
        Me.tpgOptions.Controls.Add(Me.lblField10)
        Me.tpgOptions.Controls.Add(Me.lblField9)
        Me.tpgOptions.Controls.Add(Me.lblField8)
        Me.tpgOptions.Controls.Add(Me.lblField7)
        Me.tpgOptions.Controls.Add(Me.lblField6)
        Me.tpgOptions.Controls.Add(Me.lblField5)
        Me.tpgOptions.Controls.Add(Me.lblField4)
        Me.tpgOptions.Controls.Add(Me.lblField3)
        Me.tpgOptions.Controls.Add(Me.lblField2)
        Me.tpgOptions.Controls.Add(Me.lblField1)
        Me.tpgOptions.Location = New System.Drawing.Point(4, 22)
        Me.tpgOptions.Name = "tpgOptions"
        Me.tpgOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgOptions.Size = New System.Drawing.Size(966, 172)
        Me.tpgOptions.TabIndex = 1
        Me.tpgOptions.Text = "Document Options"
        Me.tpgOptions.UseVisualStyleBackColor = True
        '
        'cboField12
        '
        Me.cboField12.FormattingEnabled = True
        Me.cboField12.Location = New System.Drawing.Point(557, 143)
        Me.cboField12.MaxDropDownItems = 25
        Me.cboField12.MaxLength = 100
        Me.cboField12.Name = "cboField12"
        Me.cboField12.Size = New System.Drawing.Size(226, 21)
        Me.cboField12.TabIndex = 11
        '
        'cboField11
        '
        Me.cboField11.FormattingEnabled = True
        Me.cboField11.Location = New System.Drawing.Point(557, 116)
        Me.cboField11.MaxDropDownItems = 25
        Me.cboField11.MaxLength = 100
        Me.cboField11.Name = "cboField11"
        Me.cboField11.Size = New System.Drawing.Size(226, 21)
        Me.cboField11.TabIndex = 10
        '
        'cboField10
        '
        Me.cboField10.FormattingEnabled = True
        Me.cboField10.Location = New System.Drawing.Point(557, 89)
        Me.cboField10.MaxDropDownItems = 25
        Me.cboField10.MaxLength = 100
        Me.cboField10.Name = "cboField10"
        Me.cboField10.Size = New System.Drawing.Size(226, 21)
        Me.cboField10.TabIndex = 9
        '
        'cboField9
        '
        Me.cboField9.FormattingEnabled = True
        Me.cboField9.Location = New System.Drawing.Point(557, 62)
        Me.cboField9.MaxDropDownItems = 25
        Me.cboField9.MaxLength = 100
        Me.cboField9.Name = "cboField9"
        Me.cboField9.Size = New System.Drawing.Size(226, 21)
        Me.cboField9.TabIndex = 8
        '
        'cboField8
        '
        Me.cboField8.FormattingEnabled = True
        Me.cboField8.Location = New System.Drawing.Point(557, 35)
        Me.cboField8.MaxDropDownItems = 25
        Me.cboField8.MaxLength = 100
        Me.cboField8.Name = "cboField8"
        Me.cboField8.Size = New System.Drawing.Size(226, 21)
        Me.cboField8.TabIndex = 7
        '
        'cboField7
        '
        Me.cboField7.FormattingEnabled = True
        Me.cboField7.Location = New System.Drawing.Point(557, 8)
        Me.cboField7.MaxDropDownItems = 25
        Me.cboField7.MaxLength = 100
        Me.cboField7.Name = "cboField7"
        Me.cboField7.Size = New System.Drawing.Size(226, 21)
        Me.cboField7.TabIndex = 6
        '
        'cboField6
        '
        Me.cboField6.FormattingEnabled = True
        Me.cboField6.Location = New System.Drawing.Point(144, 143)
        Me.cboField6.MaxDropDownItems = 25
        Me.cboField6.MaxLength = 100
        Me.cboField6.Name = "cboField6"
        Me.cboField6.Size = New System.Drawing.Size(226, 21)
        Me.cboField6.TabIndex = 5
        '
        'cboField5
        '
        Me.cboField5.FormattingEnabled = True
        Me.cboField5.Location = New System.Drawing.Point(144, 116)
        Me.cboField5.MaxDropDownItems = 25
        Me.cboField5.MaxLength = 100
        Me.cboField5.Name = "cboField5"
        Me.cboField5.Size = New System.Drawing.Size(226, 21)
        Me.cboField5.TabIndex = 4
        '
        'cboField4
        '
        Me.cboField4.FormattingEnabled = True
        Me.cboField4.Location = New System.Drawing.Point(144, 89)
        Me.cboField4.MaxDropDownItems = 25
        Me.cboField4.MaxLength = 100
        Me.cboField4.Name = "cboField4"
        Me.cboField4.Size = New System.Drawing.Size(226, 21)
        Me.cboField4.TabIndex = 3
        '
        'cboField3
        '
        Me.cboField3.FormattingEnabled = True
        Me.cboField3.Location = New System.Drawing.Point(144, 62)
        Me.cboField3.MaxDropDownItems = 25
        Me.cboField3.MaxLength = 100
        Me.cboField3.Name = "cboField3"
        Me.cboField3.Size = New System.Drawing.Size(226, 21)
        Me.cboField3.TabIndex = 2
        '
        'cboField2
        '
        Me.cboField2.FormattingEnabled = True
        Me.cboField2.Location = New System.Drawing.Point(144, 35)
        Me.cboField2.MaxDropDownItems = 25
        Me.cboField2.MaxLength = 100
        Me.cboField2.Name = "cboField2"
        Me.cboField2.Size = New System.Drawing.Size(226, 21)
        Me.cboField2.TabIndex = 1
        '
        'cboField1
        '
        Me.cboField1.FormattingEnabled = True
        Me.cboField1.Location = New System.Drawing.Point(144, 8)
        Me.cboField1.MaxDropDownItems = 25
        Me.cboField1.MaxLength = 100
        Me.cboField1.Name = "cboField1"
        Me.cboField1.Size = New System.Drawing.Size(226, 21)
        Me.cboField1.TabIndex = 0
        '
        'lblField12
        '
        Me.lblField12.AutoSize = True
        Me.lblField12.Location = New System.Drawing.Point(425, 146)
        Me.lblField12.Name = "lblField12"
        Me.lblField12.Size = New System.Drawing.Size(50, 13)
        Me.lblField12.TabIndex = 23
        Me.lblField12.Text = "Field 12:"
        '
        'lblField11
        '
        Me.lblField11.AutoSize = True
        Me.lblField11.Location = New System.Drawing.Point(425, 119)
        Me.lblField11.Name = "lblField11"
        Me.lblField11.Size = New System.Drawing.Size(50, 13)
        Me.lblField11.TabIndex = 22
        Me.lblField11.Text = "Field 11:"
        '
        'lblField10
        '
        Me.lblField10.AutoSize = True
        Me.lblField10.Location = New System.Drawing.Point(425, 92)
        Me.lblField10.Name = "lblField10"
        Me.lblField10.Size = New System.Drawing.Size(50, 13)
        Me.lblField10.TabIndex = 21
        Me.lblField10.Text = "Field 10:"
        '
        'lblField9
        '
        Me.lblField9.AutoSize = True
        Me.lblField9.Location = New System.Drawing.Point(425, 65)
        Me.lblField9.Name = "lblField9"
        Me.lblField9.Size = New System.Drawing.Size(44, 13)
        Me.lblField9.TabIndex = 20
        Me.lblField9.Text = "Field 9:"
        '
        'lblField8
        '
        Me.lblField8.AutoSize = True
        Me.lblField8.Location = New System.Drawing.Point(425, 38)
        Me.lblField8.Name = "lblField8"
        Me.lblField8.Size = New System.Drawing.Size(44, 13)
        Me.lblField8.TabIndex = 19
        Me.lblField8.Text = "Field 8:"
        '
        'lblField7
        '
        Me.lblField7.AutoSize = True
        Me.lblField7.Location = New System.Drawing.Point(425, 11)
        Me.lblField7.Name = "lblField7"
        Me.lblField7.Size = New System.Drawing.Size(44, 13)
        Me.lblField7.TabIndex = 18
        Me.lblField7.Text = "Field 7:"
        '
        'lblField6
        '
        Me.lblField6.AutoSize = True
        Me.lblField6.Location = New System.Drawing.Point(12, 146)
        Me.lblField6.Name = "lblField6"
        Me.lblField6.Size = New System.Drawing.Size(44, 13)
        Me.lblField6.TabIndex = 17
        Me.lblField6.Text = "Field 6:"
        '
        'lblField5
        '
        Me.lblField5.AutoSize = True
        Me.lblField5.Location = New System.Drawing.Point(12, 119)
        Me.lblField5.Name = "lblField5"
        Me.lblField5.Size = New System.Drawing.Size(44, 13)
        Me.lblField5.TabIndex = 16
        Me.lblField5.Text = "Field 5:"
        '
        'lblField4
        '
        Me.lblField4.AutoSize = True
        Me.lblField4.Location = New System.Drawing.Point(12, 92)
        Me.lblField4.Name = "lblField4"
        Me.lblField4.Size = New System.Drawing.Size(44, 13)
        Me.lblField4.TabIndex = 15
        Me.lblField4.Text = "Field 4:"
        '
        'lblField3
        '
        Me.lblField3.AutoSize = True
        Me.lblField3.Location = New System.Drawing.Point(12, 65)
        Me.lblField3.Name = "lblField3"
        Me.lblField3.Size = New System.Drawing.Size(44, 13)
        Me.lblField3.TabIndex = 14
        Me.lblField3.Text = "Field 3:"
        '
        'lblField2
        '
        Me.lblField2.AutoSize = True
        Me.lblField2.Location = New System.Drawing.Point(12, 38)
        Me.lblField2.Name = "lblField2"
        Me.lblField2.Size = New System.Drawing.Size(44, 13)
        Me.lblField2.TabIndex = 13
        Me.lblField2.Text = "Field 2:"
        '
        'lblField1
        '
        Me.lblField1.AutoSize = True
        Me.lblField1.Location = New System.Drawing.Point(12, 11)
        Me.lblField1.Name = "lblField1"
        Me.lblField1.Size = New System.Drawing.Size(44, 13)
        Me.lblField1.TabIndex = 12
        Me.lblField1.Text = "Field 1:"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtNotes)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(966, 172)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Document Notes"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'stsCompany
        '
        Me.stsCompany.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.stsCompany.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHistory, Me.tslStatus, Me.tslCoName})
        Me.stsCompany.Location = New System.Drawing.Point(0, 550)
        Me.stsCompany.Name = "stsCompany"
        Me.stsCompany.Size = New System.Drawing.Size(974, 22)
        Me.stsCompany.TabIndex = 3
        Me.stsCompany.Text = "StatusStrip1"
        '
        'tsbHistory
        '
        Me.tsbHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSalesOrderHistory})
        Me.tsbHistory.Image = CType(resources.GetObject("tsbHistory.Image"), System.Drawing.Image)
        Me.tsbHistory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHistory.Name = "tsbHistory"
        Me.tsbHistory.Size = New System.Drawing.Size(157, 20)
        Me.tsbHistory.Text = "Copy Sales Documents"
        '
        'tsbSalesOrderHistory
        '
        Me.tsbSalesOrderHistory.Image = CType(resources.GetObject("tsbSalesOrderHistory.Image"), System.Drawing.Image)
        Me.tsbSalesOrderHistory.Name = "tsbSalesOrderHistory"
        Me.tsbSalesOrderHistory.Size = New System.Drawing.Size(174, 22)
        Me.tsbSalesOrderHistory.Text = "Sales Order History"
        '
        'tslStatus
        '
        Me.tslStatus.Name = "tslStatus"
        Me.tslStatus.Size = New System.Drawing.Size(681, 17)
        Me.tslStatus.Spring = True
        Me.tslStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tslCoName
        '
        Me.tslCoName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.tslCoName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslCoName.Name = "tslCoName"
        Me.tslCoName.Size = New System.Drawing.Size(121, 17)
        Me.tslCoName.Text = "ToolStripStatusLabel1"
        '
        'infoProvider
        '
        Me.infoProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.infoProvider.ContainerControl = Me
        Me.infoProvider.Icon = CType(resources.GetObject("infoProvider.Icon"), System.Drawing.Icon)
        '
        'errorProvider
        '
        Me.errorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.errorProvider.ContainerControl = Me
        '
        'frmSalesQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(974, 572)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.stsCompany)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(990, 610)
        Me.Name = "frmSalesQuote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Freehand Quotes"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tlpTotals.ResumeLayout(False)
        Me.tlpTotals.PerformLayout()
        CType(Me.nudDiscountVAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDiscountPerc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTotalMarkup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTotalCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flxSales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsInsertDelete.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudExchange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpgItems.ResumeLayout(False)
        Me.tpgOptions.ResumeLayout(False)
        Me.tpgOptions.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.stsCompany.ResumeLayout(False)
        Me.stsCompany.PerformLayout()
        CType(Me.C1SpellChecker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.infoProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
