Namespace PalladiumRemoteSalesTerminal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesNewOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesNewQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesNewFreehandQuote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesNewCreditRequest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSync = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileFormsSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSales = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesCustomers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslCoName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslLicence = New System.Windows.Forms.ToolStripStatusLabel()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSales, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileSettings, Me.mnuFileFormsSetup, Me.mnuFileSync, Me.mnuFileSep1, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuFileSettings
        '
        Me.mnuFileSettings.Name = "mnuFileSettings"
        Me.mnuFileSettings.Text = "&Settings..."
        '
        'mnuFileFormsSetup
        '
        Me.mnuFileFormsSetup.Image = Global.NorreLio.My.Resources.Resources.Medical_Report__2_
        Me.mnuFileFormsSetup.Name = "mnuFileFormsSetup"
        Me.mnuFileFormsSetup.Text = "&Forms Setup..."
        '
        'mnuFileSync
        '
        Me.mnuFileSync.Name = "mnuFileSync"
        Me.mnuFileSync.Text = "S&ync with Accounting..."
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Name = "mnuFileSep1"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuSales
        '
        Me.mnuSales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesNewOrder, Me.mnuSalesNewQuote, Me.mnuSalesNewFreehandQuote, Me.mnuSalesNewCreditRequest, Me.mnuSalesSep1, Me.mnuSalesCustomers})
        Me.mnuSales.Name = "mnuSales"
        Me.mnuSales.Text = "&Sales"
        '
        'mnuSalesCustomers
        '
        Me.mnuSalesCustomers.Image = Global.NorreLio.My.Resources.Resources.User_Home_Female_Find
        Me.mnuSalesCustomers.Name = "mnuSalesCustomers"
        Me.mnuSalesCustomers.Text = "&Customers"
        '
        'mnuSalesNewOrder
        '
        Me.mnuSalesNewOrder.Name = "mnuSalesNewOrder"
        Me.mnuSalesNewOrder.Text = "New Sales &Order"
        '
        'mnuSalesNewQuote
        '
        Me.mnuSalesNewQuote.Name = "mnuSalesNewQuote"
        Me.mnuSalesNewQuote.Text = "New Sales &Quote"
        '
        'mnuSalesNewFreehandQuote
        '
        Me.mnuSalesNewFreehandQuote.Name = "mnuSalesNewFreehandQuote"
        Me.mnuSalesNewFreehandQuote.Text = "New &Freehand Quote"
        '
        'mnuSalesNewCreditRequest
        '
        Me.mnuSalesNewCreditRequest.Name = "mnuSalesNewCreditRequest"
        Me.mnuSalesNewCreditRequest.Text = "New &Credit Request"
        '
        'mnuSalesSep1
        '
        Me.mnuSalesSep1.Name = "mnuSalesSep1"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpCheckForUpdates, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpCheckForUpdates
        '
        Me.mnuHelpCheckForUpdates.Name = "mnuHelpCheckForUpdates"
        Me.mnuHelpCheckForUpdates.Text = "Check for &Updates"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Text = "&About..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslCoName, Me.tslLicence})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'tslCoName
        '
        Me.tslCoName.Name = "tslCoName"
        Me.tslCoName.Spring = True
        Me.tslCoName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tslLicence
        '
        Me.tslLicence.Name = "tslLicence"
        '
        'picHeader
        '
        Me.picHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.picHeader.Image = Global.NorreLio.My.Resources.Resources.Palladium_RST_Header_2015
        Me.picHeader.Location = New System.Drawing.Point(0, 24)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(784, 80)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picHeader.TabIndex = 1
        Me.picHeader.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.picHeader)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remote Sales Terminal"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesNewOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesNewQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesNewFreehandQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesNewCreditRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSync As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileFormsSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesCustomers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpCheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslCoName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslLicence As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
End Class
End Namespace
