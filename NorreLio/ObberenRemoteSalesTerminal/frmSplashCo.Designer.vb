Namespace ObberenRemoteSalesTerminal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplashCo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplashCo))
        Me.lvwCos = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnkServers = New System.Windows.Forms.LinkLabel()
        Me.lblSQL = New System.Windows.Forms.Label()
        Me.lnkRestore = New System.Windows.Forms.LinkLabel()
        Me.lnkSample = New System.Windows.Forms.LinkLabel()
        Me.lnkNew = New System.Windows.Forms.LinkLabel()
        Me.lblFunctions = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lnkOnlineDocs = New System.Windows.Forms.LinkLabel()
        Me.lnkHelpDesk = New System.Windows.Forms.LinkLabel()
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel()
        Me.lblSupport = New System.Windows.Forms.Label()
        Me.lnkViewError = New System.Windows.Forms.LinkLabel()
        Me.lblNoConn = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvwCos
        '
        Me.lvwCos.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwCos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvwCos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvwCos.FullRowSelect = True
        Me.lvwCos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwCos.HideSelection = False
        Me.lvwCos.LargeImageList = Me.ImageList2
        Me.lvwCos.Location = New System.Drawing.Point(171, 77)
        Me.lvwCos.MultiSelect = False
        Me.lvwCos.Name = "lvwCos"
        Me.lvwCos.ShowGroups = False
        Me.lvwCos.Size = New System.Drawing.Size(371, 266)
        Me.lvwCos.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwCos.TabIndex = 0
        Me.lvwCos.TileSize = New System.Drawing.Size(310, 60)
        Me.lvwCos.UseCompatibleStateImageBehavior = False
        Me.lvwCos.View = System.Windows.Forms.View.Tile
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Company"
        Me.ColumnHeader1.Width = 300
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Obberen Version"
        Me.ColumnHeader2.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 300
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 300
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Bank Head Office.png")
        Me.ImageList2.Images.SetKeyName(1, "Bank Head Office Security.png")
        Me.ImageList2.Images.SetKeyName(2, "Bank Head Office Warning.png")
        Me.ImageList2.Images.SetKeyName(3, "Bank Head Office Check.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Bank Branch Check.png")
        Me.ImageList1.Images.SetKeyName(1, "Bank Branch Restricted.png")
        Me.ImageList1.Images.SetKeyName(2, "Bank Branch Error.png")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lnkServers)
        Me.Panel1.Controls.Add(Me.lblSQL)
        Me.Panel1.Controls.Add(Me.lnkRestore)
        Me.Panel1.Controls.Add(Me.lnkSample)
        Me.Panel1.Controls.Add(Me.lnkNew)
        Me.Panel1.Controls.Add(Me.lblFunctions)
        Me.Panel1.Controls.Add(Me.lblVersion)
        Me.Panel1.Controls.Add(Me.lnkOnlineDocs)
        Me.Panel1.Controls.Add(Me.lnkHelpDesk)
        Me.Panel1.Controls.Add(Me.lnkWebsite)
        Me.Panel1.Controls.Add(Me.lblSupport)
        Me.Panel1.Location = New System.Drawing.Point(5, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 266)
        Me.Panel1.TabIndex = 23
        '
        'lnkServers
        '
        Me.lnkServers.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkServers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnkServers.Image = My.Resources.Resources.Server
        Me.lnkServers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkServers.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkServers.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkServers.Location = New System.Drawing.Point(5, 116)
        Me.lnkServers.Name = "lnkServers"
        Me.lnkServers.Size = New System.Drawing.Size(128, 17)
        Me.lnkServers.TabIndex = 15
        Me.lnkServers.TabStop = True
        Me.lnkServers.Text = "Server Connections"
        Me.lnkServers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSQL
        '
        Me.lblSQL.AutoSize = True
        Me.lblSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQL.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblSQL.Location = New System.Drawing.Point(5, 101)
        Me.lblSQL.Name = "lblSQL"
        Me.lblSQL.Size = New System.Drawing.Size(133, 15)
        Me.lblSQL.TabIndex = 14
        Me.lblSQL.Text = "SQL Server Connections"
        '
        'lnkRestore
        '
        Me.lnkRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkRestore.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRestore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnkRestore.Image = My.Resources.Resources.Backup_Restore
        Me.lnkRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkRestore.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkRestore.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkRestore.Location = New System.Drawing.Point(5, 69)
        Me.lnkRestore.Name = "lnkRestore"
        Me.lnkRestore.Size = New System.Drawing.Size(119, 17)
        Me.lnkRestore.TabIndex = 13
        Me.lnkRestore.TabStop = True
        Me.lnkRestore.Text = "Restore Company"
        Me.lnkRestore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkSample
        '
        Me.lnkSample.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkSample.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnkSample.Image = My.Resources.Resources.Bank_Head_Office_Information
        Me.lnkSample.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkSample.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkSample.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkSample.Location = New System.Drawing.Point(5, 49)
        Me.lnkSample.Name = "lnkSample"
        Me.lnkSample.Size = New System.Drawing.Size(151, 17)
        Me.lnkSample.TabIndex = 12
        Me.lnkSample.TabStop = True
        Me.lnkSample.Text = "Install Sample Company"
        Me.lnkSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkNew
        '
        Me.lnkNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkNew.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnkNew.Image = My.Resources.Resources.Bank_Head_Office_Add
        Me.lnkNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkNew.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkNew.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkNew.Location = New System.Drawing.Point(5, 29)
        Me.lnkNew.Name = "lnkNew"
        Me.lnkNew.Size = New System.Drawing.Size(139, 17)
        Me.lnkNew.TabIndex = 11
        Me.lnkNew.TabStop = True
        Me.lnkNew.Text = "Create New Company"
        Me.lnkNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunctions
        '
        Me.lblFunctions.AutoSize = True
        Me.lblFunctions.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunctions.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblFunctions.Location = New System.Drawing.Point(5, 10)
        Me.lblFunctions.Name = "lblFunctions"
        Me.lblFunctions.Size = New System.Drawing.Size(114, 15)
        Me.lblFunctions.TabIndex = 10
        Me.lblFunctions.Text = "Company Functions"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.White
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblVersion.Location = New System.Drawing.Point(3, 245)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(127, 13)
        Me.lblVersion.TabIndex = 9
        Me.lblVersion.Text = "Version: 1.0.1000.10000"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkOnlineDocs
        '
        Me.lnkOnlineDocs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkOnlineDocs.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkOnlineDocs.Image = My.Resources.Resources.Help
        Me.lnkOnlineDocs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkOnlineDocs.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkOnlineDocs.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkOnlineDocs.Location = New System.Drawing.Point(5, 209)
        Me.lnkOnlineDocs.Name = "lnkOnlineDocs"
        Me.lnkOnlineDocs.Size = New System.Drawing.Size(146, 17)
        Me.lnkOnlineDocs.TabIndex = 4
        Me.lnkOnlineDocs.TabStop = True
        Me.lnkOnlineDocs.Text = "Online Documentation"
        Me.lnkOnlineDocs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkHelpDesk
        '
        Me.lnkHelpDesk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkHelpDesk.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHelpDesk.Image = My.Resources.Resources.User_Tech_Support
        Me.lnkHelpDesk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkHelpDesk.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkHelpDesk.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkHelpDesk.Location = New System.Drawing.Point(5, 189)
        Me.lnkHelpDesk.Name = "lnkHelpDesk"
        Me.lnkHelpDesk.Size = New System.Drawing.Size(130, 17)
        Me.lnkHelpDesk.TabIndex = 3
        Me.lnkHelpDesk.TabStop = True
        Me.lnkHelpDesk.Text = "Obberen Helpdesk"
        Me.lnkHelpDesk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkWebsite
        '
        Me.lnkWebsite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkWebsite.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWebsite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnkWebsite.Image = My.Resources.Resources.Internet
        Me.lnkWebsite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkWebsite.Location = New System.Drawing.Point(5, 169)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(124, 17)
        Me.lnkWebsite.TabIndex = 2
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "Obberen Website"
        Me.lnkWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSupport
        '
        Me.lblSupport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSupport.AutoSize = True
        Me.lblSupport.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupport.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblSupport.Location = New System.Drawing.Point(5, 149)
        Me.lblSupport.Name = "lblSupport"
        Me.lblSupport.Size = New System.Drawing.Size(49, 15)
        Me.lblSupport.TabIndex = 1
        Me.lblSupport.Text = "Support"
        '
        'lnkViewError
        '
        Me.lnkViewError.AutoSize = True
        Me.lnkViewError.BackColor = System.Drawing.Color.White
        Me.lnkViewError.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkViewError.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lnkViewError.Location = New System.Drawing.Point(421, 87)
        Me.lnkViewError.Name = "lnkViewError"
        Me.lnkViewError.Size = New System.Drawing.Size(108, 13)
        Me.lnkViewError.TabIndex = 7
        Me.lnkViewError.TabStop = True
        Me.lnkViewError.Text = "View Error Message"
        Me.lnkViewError.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        '
        'lblNoConn
        '
        Me.lblNoConn.BackColor = System.Drawing.Color.White
        Me.lblNoConn.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblNoConn.Location = New System.Drawing.Point(178, 86)
        Me.lblNoConn.Name = "lblNoConn"
        Me.lblNoConn.Size = New System.Drawing.Size(356, 181)
        Me.lblNoConn.TabIndex = 11
        Me.lblNoConn.Text = resources.GetString("lblNoConn.Text")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Obberen_RST_Header_2015
        Me.PictureBox2.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(535, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'frmSplashCo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(548, 347)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lnkViewError)
        Me.Controls.Add(Me.lblNoConn)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lvwCos)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplashCo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Company Database..."
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwCos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lnkOnlineDocs As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkHelpDesk As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSupport As System.Windows.Forms.Label
    Friend WithEvents lnkRestore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSample As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkNew As System.Windows.Forms.LinkLabel
    Friend WithEvents lblFunctions As System.Windows.Forms.Label
    Friend WithEvents lnkViewError As System.Windows.Forms.LinkLabel
    Friend WithEvents lblNoConn As System.Windows.Forms.Label
    Friend WithEvents lnkServers As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSQL As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
End Class
End Namespace
