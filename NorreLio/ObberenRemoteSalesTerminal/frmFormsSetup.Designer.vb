Namespace ObberenRemoteSalesTerminal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormsSetup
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormsSetup))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ofdLocations = New System.Windows.Forms.OpenFileDialog()
        Me.txtQU = New System.Windows.Forms.TextBox()
        Me.txtSO = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpgReceivables = New System.Windows.Forms.TabPage()
        Me.txtQS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCR = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpgPrintersREC = New System.Windows.Forms.TabPage()
        Me.chkQS = New System.Windows.Forms.CheckBox()
        Me.cboQS = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkCR = New System.Windows.Forms.CheckBox()
        Me.cboCR = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkSO = New System.Windows.Forms.CheckBox()
        Me.cboSO = New System.Windows.Forms.ComboBox()
        Me.chkQU = New System.Windows.Forms.CheckBox()
        Me.cboQU = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tpgRecEmail = New System.Windows.Forms.TabPage()
        Me.txtRecMessage = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmdGoForms = New System.Windows.Forms.Button()
        Me.cmdClearAll = New System.Windows.Forms.Button()
        Me.C1SpellChecker1 = New C1.Win.C1SpellChecker.C1SpellChecker(Me.components)
        Me.cmdFindQS = New System.Windows.Forms.Button()
        Me.cmdFindCR = New System.Windows.Forms.Button()
        Me.cmdFindQU = New System.Windows.Forms.Button()
        Me.cmdFindSO = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.tpgReceivables.SuspendLayout()
        Me.tpgPrintersREC.SuspendLayout()
        Me.tpgRecEmail.SuspendLayout()
        CType(Me.C1SpellChecker1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.BackColor = System.Drawing.SystemColors.Control
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(479, 223)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "Save"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(552, 223)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'ofdLocations
        '
        Me.ofdLocations.DefaultExt = "rpt"
        Me.ofdLocations.Filter = "Crystal Reports Files|*.rpt"
        Me.ofdLocations.RestoreDirectory = True
        Me.ofdLocations.Title = "Select Company Form Template..."
        '
        'txtQU
        '
        Me.txtQU.Location = New System.Drawing.Point(109, 43)
        Me.txtQU.MaxLength = 500
        Me.txtQU.Name = "txtQU"
        Me.txtQU.Size = New System.Drawing.Size(414, 22)
        Me.txtQU.TabIndex = 2
        '
        'txtSO
        '
        Me.txtSO.Location = New System.Drawing.Point(109, 69)
        Me.txtSO.MaxLength = 500
        Me.txtSO.Name = "txtSO"
        Me.txtSO.Size = New System.Drawing.Size(414, 22)
        Me.txtSO.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Sales Order:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Sales Quote:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(13, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(446, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Do not store custom forms in the forms templates folders in the installation direc" & _
    "tory."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Location = New System.Drawing.Point(13, 198)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(387, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Use UNC paths for networked installations (\\PC\FORMS\FORMNAME.RPT)"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpgReceivables)
        Me.TabControl1.Controls.Add(Me.tpgPrintersREC)
        Me.TabControl1.Controls.Add(Me.tpgRecEmail)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(56, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(605, 170)
        Me.TabControl1.TabIndex = 0
        '
        'tpgReceivables
        '
        Me.tpgReceivables.Controls.Add(Me.txtQS)
        Me.tpgReceivables.Controls.Add(Me.cmdFindQS)
        Me.tpgReceivables.Controls.Add(Me.Label3)
        Me.tpgReceivables.Controls.Add(Me.txtCR)
        Me.tpgReceivables.Controls.Add(Me.cmdFindCR)
        Me.tpgReceivables.Controls.Add(Me.Label1)
        Me.tpgReceivables.Controls.Add(Me.txtQU)
        Me.tpgReceivables.Controls.Add(Me.txtSO)
        Me.tpgReceivables.Controls.Add(Me.cmdFindQU)
        Me.tpgReceivables.Controls.Add(Me.cmdFindSO)
        Me.tpgReceivables.Controls.Add(Me.Label7)
        Me.tpgReceivables.Controls.Add(Me.Label8)
        Me.tpgReceivables.Location = New System.Drawing.Point(4, 22)
        Me.tpgReceivables.Name = "tpgReceivables"
        Me.tpgReceivables.Padding = New System.Windows.Forms.Padding(5)
        Me.tpgReceivables.Size = New System.Drawing.Size(597, 144)
        Me.tpgReceivables.TabIndex = 0
        Me.tpgReceivables.Text = "Receivables"
        Me.tpgReceivables.UseVisualStyleBackColor = True
        '
        'txtQS
        '
        Me.txtQS.Location = New System.Drawing.Point(109, 17)
        Me.txtQS.MaxLength = 500
        Me.txtQS.Name = "txtQS"
        Me.txtQS.Size = New System.Drawing.Size(414, 22)
        Me.txtQS.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Freehand Quote:"
        '
        'txtCR
        '
        Me.txtCR.Location = New System.Drawing.Point(109, 95)
        Me.txtCR.MaxLength = 500
        Me.txtCR.Name = "txtCR"
        Me.txtCR.Size = New System.Drawing.Size(414, 22)
        Me.txtCR.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Credit Request:"
        '
        'tpgPrintersREC
        '
        Me.tpgPrintersREC.Controls.Add(Me.chkQS)
        Me.tpgPrintersREC.Controls.Add(Me.cboQS)
        Me.tpgPrintersREC.Controls.Add(Me.Label4)
        Me.tpgPrintersREC.Controls.Add(Me.chkCR)
        Me.tpgPrintersREC.Controls.Add(Me.cboCR)
        Me.tpgPrintersREC.Controls.Add(Me.Label2)
        Me.tpgPrintersREC.Controls.Add(Me.chkSO)
        Me.tpgPrintersREC.Controls.Add(Me.cboSO)
        Me.tpgPrintersREC.Controls.Add(Me.chkQU)
        Me.tpgPrintersREC.Controls.Add(Me.cboQU)
        Me.tpgPrintersREC.Controls.Add(Me.Label17)
        Me.tpgPrintersREC.Controls.Add(Me.Label23)
        Me.tpgPrintersREC.Location = New System.Drawing.Point(4, 22)
        Me.tpgPrintersREC.Name = "tpgPrintersREC"
        Me.tpgPrintersREC.Padding = New System.Windows.Forms.Padding(5)
        Me.tpgPrintersREC.Size = New System.Drawing.Size(597, 144)
        Me.tpgPrintersREC.TabIndex = 5
        Me.tpgPrintersREC.Text = "Receivables - Printers"
        Me.tpgPrintersREC.UseVisualStyleBackColor = True
        '
        'chkQS
        '
        Me.chkQS.AutoSize = True
        Me.chkQS.Location = New System.Drawing.Point(438, 19)
        Me.chkQS.Name = "chkQS"
        Me.chkQS.Size = New System.Drawing.Size(86, 17)
        Me.chkQS.TabIndex = 1
        Me.chkQS.Text = "Use Default"
        Me.chkQS.UseVisualStyleBackColor = True
        '
        'cboQS
        '
        Me.cboQS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQS.FormattingEnabled = True
        Me.cboQS.Location = New System.Drawing.Point(112, 17)
        Me.cboQS.MaxDropDownItems = 12
        Me.cboQS.Name = "cboQS"
        Me.cboQS.Size = New System.Drawing.Size(315, 21)
        Me.cboQS.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Freehand Quote:"
        '
        'chkCR
        '
        Me.chkCR.AutoSize = True
        Me.chkCR.Location = New System.Drawing.Point(438, 100)
        Me.chkCR.Name = "chkCR"
        Me.chkCR.Size = New System.Drawing.Size(86, 17)
        Me.chkCR.TabIndex = 7
        Me.chkCR.Text = "Use Default"
        Me.chkCR.UseVisualStyleBackColor = True
        '
        'cboCR
        '
        Me.cboCR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCR.FormattingEnabled = True
        Me.cboCR.Location = New System.Drawing.Point(112, 98)
        Me.cboCR.MaxDropDownItems = 12
        Me.cboCR.Name = "cboCR"
        Me.cboCR.Size = New System.Drawing.Size(315, 21)
        Me.cboCR.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Credit Request:"
        '
        'chkSO
        '
        Me.chkSO.AutoSize = True
        Me.chkSO.Location = New System.Drawing.Point(438, 73)
        Me.chkSO.Name = "chkSO"
        Me.chkSO.Size = New System.Drawing.Size(86, 17)
        Me.chkSO.TabIndex = 5
        Me.chkSO.Text = "Use Default"
        Me.chkSO.UseVisualStyleBackColor = True
        '
        'cboSO
        '
        Me.cboSO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSO.FormattingEnabled = True
        Me.cboSO.Location = New System.Drawing.Point(112, 71)
        Me.cboSO.MaxDropDownItems = 12
        Me.cboSO.Name = "cboSO"
        Me.cboSO.Size = New System.Drawing.Size(315, 21)
        Me.cboSO.TabIndex = 4
        '
        'chkQU
        '
        Me.chkQU.AutoSize = True
        Me.chkQU.Location = New System.Drawing.Point(438, 46)
        Me.chkQU.Name = "chkQU"
        Me.chkQU.Size = New System.Drawing.Size(86, 17)
        Me.chkQU.TabIndex = 3
        Me.chkQU.Text = "Use Default"
        Me.chkQU.UseVisualStyleBackColor = True
        '
        'cboQU
        '
        Me.cboQU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQU.FormattingEnabled = True
        Me.cboQU.Location = New System.Drawing.Point(112, 44)
        Me.cboQU.MaxDropDownItems = 12
        Me.cboQU.Name = "cboQU"
        Me.cboQU.Size = New System.Drawing.Size(315, 21)
        Me.cboQU.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Sales Order:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Sales Quote:"
        '
        'tpgRecEmail
        '
        Me.tpgRecEmail.Controls.Add(Me.txtRecMessage)
        Me.tpgRecEmail.Controls.Add(Me.Label15)
        Me.tpgRecEmail.Location = New System.Drawing.Point(4, 22)
        Me.tpgRecEmail.Name = "tpgRecEmail"
        Me.tpgRecEmail.Padding = New System.Windows.Forms.Padding(5)
        Me.tpgRecEmail.Size = New System.Drawing.Size(597, 144)
        Me.tpgRecEmail.TabIndex = 3
        Me.tpgRecEmail.Text = "Receivables - Email"
        Me.tpgRecEmail.UseVisualStyleBackColor = True
        '
        'txtRecMessage
        '
        Me.txtRecMessage.AcceptsReturn = True
        Me.txtRecMessage.Location = New System.Drawing.Point(9, 32)
        Me.txtRecMessage.MaxLength = 2000
        Me.txtRecMessage.Multiline = True
        Me.txtRecMessage.Name = "txtRecMessage"
        Me.txtRecMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRecMessage.Size = New System.Drawing.Size(580, 104)
        Me.txtRecMessage.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(193, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Message to include with each email:"
        '
        'cmdGoForms
        '
        Me.cmdGoForms.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdGoForms.Location = New System.Drawing.Point(145, 223)
        Me.cmdGoForms.Name = "cmdGoForms"
        Me.cmdGoForms.Size = New System.Drawing.Size(185, 23)
        Me.cmdGoForms.TabIndex = 4
        Me.cmdGoForms.Text = "Goto Form Templates Folder"
        Me.cmdGoForms.UseVisualStyleBackColor = True
        '
        'cmdClearAll
        '
        Me.cmdClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdClearAll.Location = New System.Drawing.Point(12, 223)
        Me.cmdClearAll.Name = "cmdClearAll"
        Me.cmdClearAll.Size = New System.Drawing.Size(112, 23)
        Me.cmdClearAll.TabIndex = 3
        Me.cmdClearAll.Text = "Clear Forms"
        Me.cmdClearAll.UseVisualStyleBackColor = True
        '
        'cmdFindQS
        '
        Me.cmdFindQS.Image = CType(resources.GetObject("cmdFindQS.Image"), System.Drawing.Image)
        Me.cmdFindQS.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFindQS.Location = New System.Drawing.Point(529, 16)
        Me.cmdFindQS.Name = "cmdFindQS"
        Me.cmdFindQS.Size = New System.Drawing.Size(35, 21)
        Me.cmdFindQS.TabIndex = 1
        Me.cmdFindQS.UseVisualStyleBackColor = True
        '
        'cmdFindCR
        '
        Me.cmdFindCR.Image = CType(resources.GetObject("cmdFindCR.Image"), System.Drawing.Image)
        Me.cmdFindCR.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFindCR.Location = New System.Drawing.Point(529, 94)
        Me.cmdFindCR.Name = "cmdFindCR"
        Me.cmdFindCR.Size = New System.Drawing.Size(35, 21)
        Me.cmdFindCR.TabIndex = 7
        Me.cmdFindCR.UseVisualStyleBackColor = True
        '
        'cmdFindQU
        '
        Me.cmdFindQU.Image = CType(resources.GetObject("cmdFindQU.Image"), System.Drawing.Image)
        Me.cmdFindQU.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFindQU.Location = New System.Drawing.Point(529, 42)
        Me.cmdFindQU.Name = "cmdFindQU"
        Me.cmdFindQU.Size = New System.Drawing.Size(35, 21)
        Me.cmdFindQU.TabIndex = 3
        Me.cmdFindQU.UseVisualStyleBackColor = True
        '
        'cmdFindSO
        '
        Me.cmdFindSO.Image = CType(resources.GetObject("cmdFindSO.Image"), System.Drawing.Image)
        Me.cmdFindSO.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFindSO.Location = New System.Drawing.Point(529, 68)
        Me.cmdFindSO.Name = "cmdFindSO"
        Me.cmdFindSO.Size = New System.Drawing.Size(35, 21)
        Me.cmdFindSO.TabIndex = 5
        Me.cmdFindSO.UseVisualStyleBackColor = True
        '
        'frmFormsSetup
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(631, 258)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.cmdClearAll)
        Me.Controls.Add(Me.cmdGoForms)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFormsSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Forms Setup"
        Me.TabControl1.ResumeLayout(False)
        Me.tpgReceivables.ResumeLayout(False)
        Me.tpgReceivables.PerformLayout()
        Me.tpgPrintersREC.ResumeLayout(False)
        Me.tpgPrintersREC.PerformLayout()
        Me.tpgRecEmail.ResumeLayout(False)
        Me.tpgRecEmail.PerformLayout()
        CType(Me.C1SpellChecker1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ofdLocations As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtQU As System.Windows.Forms.TextBox
    Friend WithEvents txtSO As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdFindSO As System.Windows.Forms.Button
    Friend WithEvents cmdFindQU As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpgReceivables As System.Windows.Forms.TabPage
    Friend WithEvents tpgRecEmail As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRecMessage As System.Windows.Forms.TextBox
    Friend WithEvents cmdGoForms As System.Windows.Forms.Button
    Friend WithEvents cmdClearAll As System.Windows.Forms.Button
    Friend WithEvents tpgPrintersREC As System.Windows.Forms.TabPage
    Friend WithEvents cboQU As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkSO As System.Windows.Forms.CheckBox
    Friend WithEvents cboSO As System.Windows.Forms.ComboBox
    Friend WithEvents chkQU As System.Windows.Forms.CheckBox
    Friend WithEvents C1SpellChecker1 As C1.Win.C1SpellChecker.C1SpellChecker
    Friend WithEvents txtCR As System.Windows.Forms.TextBox
    Friend WithEvents cmdFindCR As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkCR As System.Windows.Forms.CheckBox
    Friend WithEvents cboCR As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtQS As System.Windows.Forms.TextBox
    Friend WithEvents cmdFindQS As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkQS As System.Windows.Forms.CheckBox
    Friend WithEvents cboQS As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
