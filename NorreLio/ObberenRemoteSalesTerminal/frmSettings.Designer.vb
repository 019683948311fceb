Namespace ObberenRemoteSalesTerminal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdDefault = New System.Windows.Forms.Button
        Me.txtCo = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudPort = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.optSpecifyLocation = New System.Windows.Forms.RadioButton
        Me.optDefaultLocation = New System.Windows.Forms.RadioButton
        Me.cboLocation = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudTerminalNo = New System.Windows.Forms.NumericUpDown
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.nudNextQs = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.nudNextCr = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.nudNextSo = New System.Windows.Forms.NumericUpDown
        Me.nudNextQu = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.optQuickProcessingNo = New System.Windows.Forms.RadioButton
        Me.optQuickProcessingYes = New System.Windows.Forms.RadioButton
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.optNormalProcessingNo = New System.Windows.Forms.RadioButton
        Me.optNormalProcessingYes = New System.Windows.Forms.RadioButton
        Me.Label72 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudTerminalNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nudNextQs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNextCr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNextSo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNextQu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(413, 445)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.SystemColors.Control
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdDefault)
        Me.GroupBox1.Controls.Add(Me.txtCo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtServer)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtUser)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nudPort)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 115)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Remote Obberen Server Settings"
        '
        'cmdDefault
        '
        Me.cmdDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDefault.Location = New System.Drawing.Point(416, 45)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.Size = New System.Drawing.Size(75, 23)
        Me.cmdDefault.TabIndex = 4
        Me.cmdDefault.Text = "Use Default"
        Me.cmdDefault.UseVisualStyleBackColor = True
        '
        'txtCo
        '
        Me.txtCo.Location = New System.Drawing.Point(270, 19)
        Me.txtCo.MaxLength = 50
        Me.txtCo.Name = "txtCo"
        Me.txtCo.Size = New System.Drawing.Size(131, 22)
        Me.txtCo.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(206, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Company:"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(64, 19)
        Me.txtServer.MaxLength = 50
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(131, 22)
        Me.txtServer.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Server:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(174, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Connect to SQL Server on Port #:"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(64, 45)
        Me.txtUser.MaxLength = 50
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(131, 22)
        Me.txtUser.TabIndex = 2
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(271, 45)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(131, 22)
        Me.txtPassword.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "User:"
        '
        'nudPort
        '
        Me.nudPort.Location = New System.Drawing.Point(198, 83)
        Me.nudPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPort.Name = "nudPort"
        Me.nudPort.Size = New System.Drawing.Size(95, 22)
        Me.nudPort.TabIndex = 5
        Me.nudPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPort.Value = New Decimal(New Integer() {1433, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(206, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Password:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.optSpecifyLocation)
        Me.GroupBox3.Controls.Add(Me.optDefaultLocation)
        Me.GroupBox3.Controls.Add(Me.cboLocation)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 133)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(293, 131)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Inventory Location"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(17, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(270, 27)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "If the required Location is not available within the drop down, you will need to " & _
            "type the Location in."
        '
        'optSpecifyLocation
        '
        Me.optSpecifyLocation.AutoSize = True
        Me.optSpecifyLocation.Location = New System.Drawing.Point(20, 42)
        Me.optSpecifyLocation.Name = "optSpecifyLocation"
        Me.optSpecifyLocation.Size = New System.Drawing.Size(111, 17)
        Me.optSpecifyLocation.TabIndex = 1
        Me.optSpecifyLocation.Text = "Specify Location:"
        Me.optSpecifyLocation.UseVisualStyleBackColor = True
        '
        'optDefaultLocation
        '
        Me.optDefaultLocation.AutoSize = True
        Me.optDefaultLocation.Checked = True
        Me.optDefaultLocation.Location = New System.Drawing.Point(20, 19)
        Me.optDefaultLocation.Name = "optDefaultLocation"
        Me.optDefaultLocation.Size = New System.Drawing.Size(132, 17)
        Me.optDefaultLocation.TabIndex = 0
        Me.optDefaultLocation.TabStop = True
        Me.optDefaultLocation.Text = "Use Default Location"
        Me.optDefaultLocation.UseVisualStyleBackColor = True
        '
        'cboLocation
        '
        Me.cboLocation.Enabled = False
        Me.cboLocation.FormattingEnabled = True
        Me.cboLocation.Location = New System.Drawing.Point(45, 66)
        Me.cboLocation.MaxDropDownItems = 12
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.Size = New System.Drawing.Size(188, 21)
        Me.cboLocation.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.nudTerminalNo)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 270)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(541, 71)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Terminal Number"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(6, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(396, 27)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Warning: This number must be unique across all installations."
        '
        'nudTerminalNo
        '
        Me.nudTerminalNo.Location = New System.Drawing.Point(68, 19)
        Me.nudTerminalNo.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudTerminalNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTerminalNo.Name = "nudTerminalNo"
        Me.nudTerminalNo.Size = New System.Drawing.Size(98, 22)
        Me.nudTerminalNo.TabIndex = 0
        Me.nudTerminalNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTerminalNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(12, 448)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(131, 23)
        Me.cmdDelete.TabIndex = 5
        Me.cmdDelete.Text = "Delete Local Database"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.nudNextQs)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.nudNextCr)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.nudNextSo)
        Me.GroupBox4.Controls.Add(Me.nudNextQu)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Location = New System.Drawing.Point(311, 133)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(242, 131)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Next Document Numbers"
        '
        'nudNextQs
        '
        Me.nudNextQs.Location = New System.Drawing.Point(125, 19)
        Me.nudNextQs.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.nudNextQs.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNextQs.Name = "nudNextQs"
        Me.nudNextQs.Size = New System.Drawing.Size(98, 22)
        Me.nudNextQs.TabIndex = 0
        Me.nudNextQs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNextQs.ThousandsSeparator = True
        Me.nudNextQs.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Freehand Quotes:"
        '
        'nudNextCr
        '
        Me.nudNextCr.Location = New System.Drawing.Point(125, 97)
        Me.nudNextCr.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.nudNextCr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNextCr.Name = "nudNextCr"
        Me.nudNextCr.Size = New System.Drawing.Size(98, 22)
        Me.nudNextCr.TabIndex = 3
        Me.nudNextCr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNextCr.ThousandsSeparator = True
        Me.nudNextCr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Credit Request:"
        '
        'nudNextSo
        '
        Me.nudNextSo.Location = New System.Drawing.Point(125, 71)
        Me.nudNextSo.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.nudNextSo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNextSo.Name = "nudNextSo"
        Me.nudNextSo.Size = New System.Drawing.Size(98, 22)
        Me.nudNextSo.TabIndex = 2
        Me.nudNextSo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNextSo.ThousandsSeparator = True
        Me.nudNextSo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudNextQu
        '
        Me.nudNextQu.Location = New System.Drawing.Point(125, 45)
        Me.nudNextQu.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.nudNextQu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNextQu.Name = "nudNextQu"
        Me.nudNextQu.Size = New System.Drawing.Size(98, 22)
        Me.nudNextQu.TabIndex = 1
        Me.nudNextQu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNextQu.ThousandsSeparator = True
        Me.nudNextQu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Quotes:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Sales Orders:"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label11)
        Me.GroupBox30.Controls.Add(Me.Label187)
        Me.GroupBox30.Controls.Add(Me.optQuickProcessingNo)
        Me.GroupBox30.Controls.Add(Me.optQuickProcessingYes)
        Me.GroupBox30.Controls.Add(Me.Label186)
        Me.GroupBox30.Controls.Add(Me.Label185)
        Me.GroupBox30.Controls.Add(Me.Label184)
        Me.GroupBox30.Controls.Add(Me.optNormalProcessingNo)
        Me.GroupBox30.Controls.Add(Me.optNormalProcessingYes)
        Me.GroupBox30.Controls.Add(Me.Label72)
        Me.GroupBox30.Location = New System.Drawing.Point(12, 347)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(541, 83)
        Me.GroupBox30.TabIndex = 4
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Document Processing Mode"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(305, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "(Wrap to the Next Line)"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label187.Location = New System.Drawing.Point(305, 36)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(72, 13)
        Me.Label187.TabIndex = 8
        Me.Label187.Text = "(Park on Qty)"
        '
        'optQuickProcessingNo
        '
        Me.optQuickProcessingNo.AutoSize = True
        Me.optQuickProcessingNo.Location = New System.Drawing.Point(258, 54)
        Me.optQuickProcessingNo.Name = "optQuickProcessingNo"
        Me.optQuickProcessingNo.Size = New System.Drawing.Size(40, 17)
        Me.optQuickProcessingNo.TabIndex = 3
        Me.optQuickProcessingNo.Text = "No"
        Me.optQuickProcessingNo.UseVisualStyleBackColor = True
        '
        'optQuickProcessingYes
        '
        Me.optQuickProcessingYes.AutoSize = True
        Me.optQuickProcessingYes.Location = New System.Drawing.Point(258, 34)
        Me.optQuickProcessingYes.Name = "optQuickProcessingYes"
        Me.optQuickProcessingYes.Size = New System.Drawing.Size(41, 17)
        Me.optQuickProcessingYes.TabIndex = 2
        Me.optQuickProcessingYes.Text = "Yes"
        Me.optQuickProcessingYes.UseVisualStyleBackColor = True
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(240, 18)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(191, 13)
        Me.Label186.TabIndex = 7
        Me.Label186.Text = "Quick  (Invoke Item Search on Enter)"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label185.Location = New System.Drawing.Point(78, 56)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(125, 13)
        Me.Label185.TabIndex = 6
        Me.Label185.Text = "(Wrap to the Next Line)"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label184.Location = New System.Drawing.Point(78, 36)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(72, 13)
        Me.Label184.TabIndex = 5
        Me.Label184.Text = "(Park on Qty)"
        '
        'optNormalProcessingNo
        '
        Me.optNormalProcessingNo.AutoSize = True
        Me.optNormalProcessingNo.Checked = True
        Me.optNormalProcessingNo.Location = New System.Drawing.Point(31, 54)
        Me.optNormalProcessingNo.Name = "optNormalProcessingNo"
        Me.optNormalProcessingNo.Size = New System.Drawing.Size(40, 17)
        Me.optNormalProcessingNo.TabIndex = 1
        Me.optNormalProcessingNo.TabStop = True
        Me.optNormalProcessingNo.Text = "No"
        Me.optNormalProcessingNo.UseVisualStyleBackColor = True
        '
        'optNormalProcessingYes
        '
        Me.optNormalProcessingYes.AutoSize = True
        Me.optNormalProcessingYes.Location = New System.Drawing.Point(31, 34)
        Me.optNormalProcessingYes.Name = "optNormalProcessingYes"
        Me.optNormalProcessingYes.Size = New System.Drawing.Size(41, 17)
        Me.optNormalProcessingYes.TabIndex = 0
        Me.optNormalProcessingYes.Text = "Yes"
        Me.optNormalProcessingYes.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(13, 18)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(54, 13)
        Me.Label72.TabIndex = 4
        Me.Label72.Text = "Standard"
        '
        'frmSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(571, 486)
        Me.Controls.Add(Me.GroupBox30)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudTerminalNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.nudNextQs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNextCr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNextSo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNextQu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdDefault As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optSpecifyLocation As System.Windows.Forms.RadioButton
    Friend WithEvents optDefaultLocation As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudTerminalNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudNextQu As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudNextSo As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboLocation As System.Windows.Forms.ComboBox
    Friend WithEvents nudNextCr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents optQuickProcessingNo As System.Windows.Forms.RadioButton
    Friend WithEvents optQuickProcessingYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents optNormalProcessingNo As System.Windows.Forms.RadioButton
    Friend WithEvents optNormalProcessingYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents nudNextQs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
End Namespace
