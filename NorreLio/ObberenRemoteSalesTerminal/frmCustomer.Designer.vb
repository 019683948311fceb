Namespace ObberenRemoteSalesTerminal
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomer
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
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.tabTerms = New System.Windows.Forms.TabPage()
        Me.tabLocations = New System.Windows.Forms.TabPage()
        Me.tabExempt = New System.Windows.Forms.TabPage()
        Me.tabOptional = New System.Windows.Forms.TabPage()
        Me.tabNotes = New System.Windows.Forms.TabPage()
        Me.tabCustomer = New System.Windows.Forms.TabControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCustNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.lblProv = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.lblPost = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.mskCell = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtEmailInvoice = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEmailStatements = New System.Windows.Forms.TextBox()
        Me.lblVAT = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboTaxCode = New System.Windows.Forms.ComboBox()
        Me.cboTaxCodeHidden = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboTerms = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboPricelist = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboDelMethod = New System.Windows.Forms.ComboBox()
        Me.lblSince = New System.Windows.Forms.Label()
        Me.dtpSince = New System.Windows.Forms.DateTimePicker()
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblLastUpdated = New System.Windows.Forms.Label()
        Me.chkUseCredControl = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudCreditLimit = New System.Windows.Forms.NumericUpDown()
        Me.chkCreditHold = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudAPR = New System.Windows.Forms.NumericUpDown()
        Me.gbxCurrency = New System.Windows.Forms.GroupBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.cboCurrencyCodes = New System.Windows.Forms.ComboBox()
        Me.gbxDepartments = New System.Windows.Forms.GroupBox()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.lvwLocations = New System.Windows.Forms.ListView()
        Me.cmdAddLocation = New System.Windows.Forms.Button()
        Me.cmdEditLocation = New System.Windows.Forms.Button()
        Me.cmdRemoveLocation = New System.Windows.Forms.Button()
        Me.lstExempt = New System.Windows.Forms.ListBox()
        Me.cmdAddExempt = New System.Windows.Forms.Button()
        Me.cmdRemoveExempt = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtField1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtField2 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtField3 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtField4 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtField5 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtField6 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtField7 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtField8 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtField9 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtField10 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtField11 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtField12 = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdAddAnother = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tabGeneral
        '
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(632, 426)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'tabTerms
        '
        Me.tabTerms.Location = New System.Drawing.Point(4, 22)
        Me.tabTerms.Name = "tabTerms"
        Me.tabTerms.Size = New System.Drawing.Size(632, 426)
        Me.tabTerms.TabIndex = 1
        Me.tabTerms.Text = "Terms && Credit"
        Me.tabTerms.UseVisualStyleBackColor = True
        '
        'tabLocations
        '
        Me.tabLocations.Location = New System.Drawing.Point(4, 22)
        Me.tabLocations.Name = "tabLocations"
        Me.tabLocations.Size = New System.Drawing.Size(632, 426)
        Me.tabLocations.TabIndex = 2
        Me.tabLocations.Text = "Delivery Locations"
        Me.tabLocations.UseVisualStyleBackColor = True
        '
        'tabExempt
        '
        Me.tabExempt.Location = New System.Drawing.Point(4, 22)
        Me.tabExempt.Name = "tabExempt"
        Me.tabExempt.Size = New System.Drawing.Size(632, 426)
        Me.tabExempt.TabIndex = 3
        Me.tabExempt.Text = "Tax Exemptions"
        Me.tabExempt.UseVisualStyleBackColor = True
        '
        'tabOptional
        '
        Me.tabOptional.Location = New System.Drawing.Point(4, 22)
        Me.tabOptional.Name = "tabOptional"
        Me.tabOptional.Size = New System.Drawing.Size(632, 426)
        Me.tabOptional.TabIndex = 4
        Me.tabOptional.Text = "Optional Fields"
        Me.tabOptional.UseVisualStyleBackColor = True
        '
        'tabNotes
        '
        Me.tabNotes.Location = New System.Drawing.Point(4, 22)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(632, 426)
        Me.tabNotes.TabIndex = 5
        Me.tabNotes.Text = "Notes"
        Me.tabNotes.UseVisualStyleBackColor = True
        '
        'tabCustomer
        '
        Me.tabCustomer.Location = New System.Drawing.Point(8, 8)
        Me.tabCustomer.Name = "tabCustomer"
        Me.tabCustomer.Size = New System.Drawing.Size(640, 452)
        Me.tabCustomer.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Customer Number:"
        Me.Label1.AutoSize = False
        '
        'txtCustNumber
        '
        Me.txtCustNumber.Location = New System.Drawing.Point(123, 10)
        Me.txtCustNumber.Name = "txtCustNumber"
        Me.txtCustNumber.Size = New System.Drawing.Size(180, 20)
        Me.txtCustNumber.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Name:"
        Me.Label2.AutoSize = False
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(123, 38)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(180, 20)
        Me.txtCustomerName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Contact:"
        Me.Label3.AutoSize = False
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(123, 66)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(180, 20)
        Me.txtContact.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Street 1:"
        Me.Label4.AutoSize = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(123, 94)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(180, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Street 2:"
        Me.Label5.AutoSize = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(123, 122)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(180, 20)
        Me.TextBox3.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "City:"
        Me.Label6.AutoSize = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(123, 150)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(180, 20)
        Me.TextBox4.TabIndex = 5
        '
        'lblProv
        '
        Me.lblProv.Location = New System.Drawing.Point(8, 181)
        Me.lblProv.Name = "lblProv"
        Me.lblProv.Size = New System.Drawing.Size(110, 13)
        Me.lblProv.TabIndex = 0
        Me.lblProv.Text = "#Prov#:"
        Me.lblProv.AutoSize = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(123, 178)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(180, 20)
        Me.TextBox5.TabIndex = 6
        '
        'lblPost
        '
        Me.lblPost.Location = New System.Drawing.Point(8, 209)
        Me.lblPost.Name = "lblPost"
        Me.lblPost.Size = New System.Drawing.Size(110, 13)
        Me.lblPost.TabIndex = 0
        Me.lblPost.Text = "#Post#:"
        Me.lblPost.AutoSize = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(123, 206)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(180, 20)
        Me.TextBox6.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Country:"
        Me.Label9.AutoSize = False
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(123, 234)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(180, 20)
        Me.txtCountry.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(320, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Phone:"
        Me.Label10.AutoSize = False
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(435, 10)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(180, 20)
        Me.txtPhone.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(320, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Cell Phone:"
        Me.Label11.AutoSize = False
        '
        'mskCell
        '
        Me.mskCell.Location = New System.Drawing.Point(435, 38)
        Me.mskCell.Name = "mskCell"
        Me.mskCell.Size = New System.Drawing.Size(180, 20)
        Me.mskCell.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(320, 69)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Fax:"
        Me.Label12.AutoSize = False
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(435, 66)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(180, 20)
        Me.txtFax.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(320, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Email:"
        Me.Label13.AutoSize = False
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(435, 94)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(180, 20)
        Me.txtEmail.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(320, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Invoice Email:"
        Me.Label14.AutoSize = False
        '
        'txtEmailInvoice
        '
        Me.txtEmailInvoice.Location = New System.Drawing.Point(435, 122)
        Me.txtEmailInvoice.Name = "txtEmailInvoice"
        Me.txtEmailInvoice.Size = New System.Drawing.Size(180, 20)
        Me.txtEmailInvoice.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(320, 153)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Statement Email:"
        Me.Label15.AutoSize = False
        '
        'txtEmailStatements
        '
        Me.txtEmailStatements.Location = New System.Drawing.Point(435, 150)
        Me.txtEmailStatements.Name = "txtEmailStatements"
        Me.txtEmailStatements.Size = New System.Drawing.Size(180, 20)
        Me.txtEmailStatements.TabIndex = 25
        '
        'lblVAT
        '
        Me.lblVAT.Location = New System.Drawing.Point(320, 181)
        Me.lblVAT.Name = "lblVAT"
        Me.lblVAT.Size = New System.Drawing.Size(110, 13)
        Me.lblVAT.TabIndex = 0
        Me.lblVAT.Text = "#RegNo#:"
        Me.lblVAT.AutoSize = False
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(435, 178)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(180, 20)
        Me.TextBox10.TabIndex = 26
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(320, 209)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "CK No.:"
        Me.Label17.AutoSize = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(435, 206)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(180, 20)
        Me.TextBox11.TabIndex = 27
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Category:"
        Me.Label18.AutoSize = False
        '
        'cboCategory
        '
        Me.cboCategory.Location = New System.Drawing.Point(123, 10)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(200, 20)
        Me.cboCategory.TabIndex = 0
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Tax Code:"
        Me.Label19.AutoSize = False
        '
        'cboTaxCode
        '
        Me.cboTaxCode.Location = New System.Drawing.Point(123, 38)
        Me.cboTaxCode.Name = "cboTaxCode"
        Me.cboTaxCode.Size = New System.Drawing.Size(200, 20)
        Me.cboTaxCode.TabIndex = 1
        Me.cboTaxCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'cboTaxCodeHidden
        '
        Me.cboTaxCodeHidden.Location = New System.Drawing.Point(330, 38)
        Me.cboTaxCodeHidden.Name = "cboTaxCodeHidden"
        Me.cboTaxCodeHidden.Size = New System.Drawing.Size(60, 21)
        Me.cboTaxCodeHidden.TabIndex = 99
        Me.cboTaxCodeHidden.Visible = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 69)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Terms:"
        Me.Label20.AutoSize = False
        '
        'cboTerms
        '
        Me.cboTerms.Location = New System.Drawing.Point(123, 66)
        Me.cboTerms.Name = "cboTerms"
        Me.cboTerms.Size = New System.Drawing.Size(200, 20)
        Me.cboTerms.TabIndex = 2
        Me.cboTerms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 97)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Price List:"
        Me.Label21.AutoSize = False
        '
        'cboPricelist
        '
        Me.cboPricelist.Location = New System.Drawing.Point(123, 94)
        Me.cboPricelist.Name = "cboPricelist"
        Me.cboPricelist.Size = New System.Drawing.Size(200, 20)
        Me.cboPricelist.TabIndex = 3
        Me.cboPricelist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 125)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Delivery Method:"
        Me.Label22.AutoSize = False
        '
        'cboDelMethod
        '
        Me.cboDelMethod.Location = New System.Drawing.Point(123, 122)
        Me.cboDelMethod.Name = "cboDelMethod"
        Me.cboDelMethod.Size = New System.Drawing.Size(200, 20)
        Me.cboDelMethod.TabIndex = 4
        Me.cboDelMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelMethod.Items.AddRange(New Object() {"Ship", "Pick Up"})
        '
        'lblSince
        '
        Me.lblSince.Location = New System.Drawing.Point(8, 153)
        Me.lblSince.Name = "lblSince"
        Me.lblSince.Size = New System.Drawing.Size(110, 13)
        Me.lblSince.TabIndex = 0
        Me.lblSince.Text = "#Cust# Since:"
        Me.lblSince.AutoSize = False
        '
        'dtpSince
        '
        Me.dtpSince.Location = New System.Drawing.Point(123, 150)
        Me.dtpSince.Name = "dtpSince"
        Me.dtpSince.Size = New System.Drawing.Size(200, 20)
        Me.dtpSince.TabIndex = 5
        Me.dtpSince.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(123, 178)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(200, 20)
        Me.chkInactive.TabIndex = 6
        Me.chkInactive.Text = "Inactive"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 209)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Last Updated:"
        Me.Label24.AutoSize = False
        '
        'lblLastUpdated
        '
        Me.lblLastUpdated.Location = New System.Drawing.Point(123, 209)
        Me.lblLastUpdated.Name = "lblLastUpdated"
        Me.lblLastUpdated.Size = New System.Drawing.Size(200, 13)
        Me.lblLastUpdated.TabIndex = 0
        Me.lblLastUpdated.Text = "Never"
        '
        'chkUseCredControl
        '
        Me.chkUseCredControl.Location = New System.Drawing.Point(338, 10)
        Me.chkUseCredControl.Name = "chkUseCredControl"
        Me.chkUseCredControl.Size = New System.Drawing.Size(200, 20)
        Me.chkUseCredControl.TabIndex = 10
        Me.chkUseCredControl.Text = "Use Credit Control"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(338, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Credit Limit:"
        Me.Label25.AutoSize = False
        '
        'nudCreditLimit
        '
        Me.nudCreditLimit.Location = New System.Drawing.Point(453, 38)
        Me.nudCreditLimit.Name = "nudCreditLimit"
        Me.nudCreditLimit.Size = New System.Drawing.Size(120, 20)
        Me.nudCreditLimit.TabIndex = 11
        Me.nudCreditLimit.DecimalPlaces = 2
        Me.nudCreditLimit.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nudCreditLimit.ThousandsSeparator = True
        '
        'chkCreditHold
        '
        Me.chkCreditHold.Location = New System.Drawing.Point(338, 66)
        Me.chkCreditHold.Name = "chkCreditHold"
        Me.chkCreditHold.Size = New System.Drawing.Size(200, 20)
        Me.chkCreditHold.TabIndex = 12
        Me.chkCreditHold.Text = "Credit Hold"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(338, 97)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Interest Rate (%):"
        Me.Label26.AutoSize = False
        '
        'nudAPR
        '
        Me.nudAPR.Location = New System.Drawing.Point(453, 94)
        Me.nudAPR.Name = "nudAPR"
        Me.nudAPR.Size = New System.Drawing.Size(120, 20)
        Me.nudAPR.TabIndex = 13
        Me.nudAPR.DecimalPlaces = 2
        '
        'gbxCurrency
        '
        Me.gbxCurrency.Location = New System.Drawing.Point(338, 130)
        Me.gbxCurrency.Name = "gbxCurrency"
        Me.gbxCurrency.Size = New System.Drawing.Size(260, 56)
        Me.gbxCurrency.TabIndex = 14
        Me.gbxCurrency.Text = "Currency"
        '
        'cboCurrency
        '
        Me.cboCurrency.Location = New System.Drawing.Point(10, 22)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(230, 21)
        Me.cboCurrency.TabIndex = 0
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'cboCurrencyCodes
        '
        Me.cboCurrencyCodes.Location = New System.Drawing.Point(10, 22)
        Me.cboCurrencyCodes.Name = "cboCurrencyCodes"
        Me.cboCurrencyCodes.Size = New System.Drawing.Size(60, 21)
        Me.cboCurrencyCodes.TabIndex = 1
        Me.cboCurrencyCodes.Visible = False
        '
        'gbxDepartments
        '
        Me.gbxDepartments.Location = New System.Drawing.Point(338, 196)
        Me.gbxDepartments.Name = "gbxDepartments"
        Me.gbxDepartments.Size = New System.Drawing.Size(260, 56)
        Me.gbxDepartments.TabIndex = 15
        Me.gbxDepartments.Text = "Department"
        '
        'cboDepartment
        '
        Me.cboDepartment.Location = New System.Drawing.Point(10, 22)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(230, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lvwLocations
        '
        Me.lvwLocations.Location = New System.Drawing.Point(8, 10)
        Me.lvwLocations.Name = "lvwLocations"
        Me.lvwLocations.Size = New System.Drawing.Size(612, 370)
        Me.lvwLocations.TabIndex = 0
        Me.lvwLocations.FullRowSelect = True
        Me.lvwLocations.HideSelection = False
        Me.lvwLocations.MultiSelect = False
        Me.lvwLocations.View = System.Windows.Forms.View.Details
        Me.lvwLocations.Columns.Add("Name", 100)
        Me.lvwLocations.Columns.Add("Street 1", 75)
        Me.lvwLocations.Columns.Add("Street 2", 75)
        Me.lvwLocations.Columns.Add("City", 75)
        Me.lvwLocations.Columns.Add("#Prov#", 75)
        Me.lvwLocations.Columns.Add("#Post#", 75)
        Me.lvwLocations.Columns.Add("Country", 75)
        Me.lvwLocations.Columns.Add("Route", 75)
        '
        'cmdAddLocation
        '
        Me.cmdAddLocation.Location = New System.Drawing.Point(8, 388)
        Me.cmdAddLocation.Name = "cmdAddLocation"
        Me.cmdAddLocation.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddLocation.TabIndex = 1
        Me.cmdAddLocation.Text = "Add..."
        '
        'cmdEditLocation
        '
        Me.cmdEditLocation.Location = New System.Drawing.Point(89, 388)
        Me.cmdEditLocation.Name = "cmdEditLocation"
        Me.cmdEditLocation.Size = New System.Drawing.Size(75, 23)
        Me.cmdEditLocation.TabIndex = 2
        Me.cmdEditLocation.Text = "Edit..."
        '
        'cmdRemoveLocation
        '
        Me.cmdRemoveLocation.Location = New System.Drawing.Point(170, 388)
        Me.cmdRemoveLocation.Name = "cmdRemoveLocation"
        Me.cmdRemoveLocation.Size = New System.Drawing.Size(75, 23)
        Me.cmdRemoveLocation.TabIndex = 3
        Me.cmdRemoveLocation.Text = "Remove"
        '
        'lstExempt
        '
        Me.lstExempt.Location = New System.Drawing.Point(8, 10)
        Me.lstExempt.Name = "lstExempt"
        Me.lstExempt.Size = New System.Drawing.Size(300, 370)
        Me.lstExempt.TabIndex = 0
        '
        'cmdAddExempt
        '
        Me.cmdAddExempt.Location = New System.Drawing.Point(316, 10)
        Me.cmdAddExempt.Name = "cmdAddExempt"
        Me.cmdAddExempt.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddExempt.TabIndex = 1
        Me.cmdAddExempt.Text = "Add..."
        '
        'cmdRemoveExempt
        '
        Me.cmdRemoveExempt.Location = New System.Drawing.Point(316, 39)
        Me.cmdRemoveExempt.Name = "cmdRemoveExempt"
        Me.cmdRemoveExempt.Size = New System.Drawing.Size(75, 23)
        Me.cmdRemoveExempt.TabIndex = 2
        Me.cmdRemoveExempt.Text = "Remove"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Field 1:"
        Me.Label27.AutoSize = False
        '
        'txtField1
        '
        Me.txtField1.Location = New System.Drawing.Point(123, 10)
        Me.txtField1.Name = "txtField1"
        Me.txtField1.Size = New System.Drawing.Size(180, 20)
        Me.txtField1.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Field 2:"
        Me.Label28.AutoSize = False
        '
        'txtField2
        '
        Me.txtField2.Location = New System.Drawing.Point(123, 38)
        Me.txtField2.Name = "txtField2"
        Me.txtField2.Size = New System.Drawing.Size(180, 20)
        Me.txtField2.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 69)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Field 3:"
        Me.Label29.AutoSize = False
        '
        'txtField3
        '
        Me.txtField3.Location = New System.Drawing.Point(123, 66)
        Me.txtField3.Name = "txtField3"
        Me.txtField3.Size = New System.Drawing.Size(180, 20)
        Me.txtField3.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 97)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Field 4:"
        Me.Label30.AutoSize = False
        '
        'txtField4
        '
        Me.txtField4.Location = New System.Drawing.Point(123, 94)
        Me.txtField4.Name = "txtField4"
        Me.txtField4.Size = New System.Drawing.Size(180, 20)
        Me.txtField4.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 125)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Field 5:"
        Me.Label31.AutoSize = False
        '
        'txtField5
        '
        Me.txtField5.Location = New System.Drawing.Point(123, 122)
        Me.txtField5.Name = "txtField5"
        Me.txtField5.Size = New System.Drawing.Size(180, 20)
        Me.txtField5.TabIndex = 4
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 153)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Field 6:"
        Me.Label32.AutoSize = False
        '
        'txtField6
        '
        Me.txtField6.Location = New System.Drawing.Point(123, 150)
        Me.txtField6.Name = "txtField6"
        Me.txtField6.Size = New System.Drawing.Size(180, 20)
        Me.txtField6.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(320, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Field 7:"
        Me.Label33.AutoSize = False
        '
        'txtField7
        '
        Me.txtField7.Location = New System.Drawing.Point(435, 10)
        Me.txtField7.Name = "txtField7"
        Me.txtField7.Size = New System.Drawing.Size(180, 20)
        Me.txtField7.TabIndex = 6
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(320, 41)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(110, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Field 8:"
        Me.Label34.AutoSize = False
        '
        'txtField8
        '
        Me.txtField8.Location = New System.Drawing.Point(435, 38)
        Me.txtField8.Name = "txtField8"
        Me.txtField8.Size = New System.Drawing.Size(180, 20)
        Me.txtField8.TabIndex = 7
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(320, 69)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Field 9:"
        Me.Label35.AutoSize = False
        '
        'txtField9
        '
        Me.txtField9.Location = New System.Drawing.Point(435, 66)
        Me.txtField9.Name = "txtField9"
        Me.txtField9.Size = New System.Drawing.Size(180, 20)
        Me.txtField9.TabIndex = 8
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(320, 97)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Field 10:"
        Me.Label36.AutoSize = False
        '
        'txtField10
        '
        Me.txtField10.Location = New System.Drawing.Point(435, 94)
        Me.txtField10.Name = "txtField10"
        Me.txtField10.Size = New System.Drawing.Size(180, 20)
        Me.txtField10.TabIndex = 9
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(320, 125)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Field 11:"
        Me.Label37.AutoSize = False
        '
        'txtField11
        '
        Me.txtField11.Location = New System.Drawing.Point(435, 122)
        Me.txtField11.Name = "txtField11"
        Me.txtField11.Size = New System.Drawing.Size(180, 20)
        Me.txtField11.TabIndex = 10
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(320, 153)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Field 12:"
        Me.Label38.AutoSize = False
        '
        'txtField12
        '
        Me.txtField12.Location = New System.Drawing.Point(435, 150)
        Me.txtField12.Name = "txtField12"
        Me.txtField12.Size = New System.Drawing.Size(180, 20)
        Me.txtField12.TabIndex = 11
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(8, 10)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(612, 400)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.Multiline = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'cmdPrevious
        '
        Me.cmdPrevious.Location = New System.Drawing.Point(8, 468)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(90, 23)
        Me.cmdPrevious.TabIndex = 10
        Me.cmdPrevious.Text = "<< Previous"
        Me.cmdPrevious.Visible = False
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(104, 468)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(90, 23)
        Me.cmdNext.TabIndex = 11
        Me.cmdNext.Text = "Next >>"
        Me.cmdNext.Visible = False
        '
        'cmdAddAnother
        '
        Me.cmdAddAnother.Location = New System.Drawing.Point(384, 468)
        Me.cmdAddAnother.Name = "cmdAddAnother"
        Me.cmdAddAnother.Size = New System.Drawing.Size(100, 23)
        Me.cmdAddAnother.TabIndex = 12
        Me.cmdAddAnother.Text = "Add Another"
        Me.cmdAddAnother.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(490, 468)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(571, 468)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 14
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.tabCustomer.Controls.Add(Me.tabGeneral)
        Me.tabCustomer.Controls.Add(Me.tabTerms)
        Me.tabCustomer.Controls.Add(Me.tabLocations)
        Me.tabCustomer.Controls.Add(Me.tabExempt)
        Me.tabCustomer.Controls.Add(Me.tabOptional)
        Me.tabCustomer.Controls.Add(Me.tabNotes)
        Me.tabGeneral.Controls.Add(Me.Label1)
        Me.tabGeneral.Controls.Add(Me.txtCustNumber)
        Me.tabGeneral.Controls.Add(Me.Label2)
        Me.tabGeneral.Controls.Add(Me.txtCustomerName)
        Me.tabGeneral.Controls.Add(Me.Label3)
        Me.tabGeneral.Controls.Add(Me.txtContact)
        Me.tabGeneral.Controls.Add(Me.Label4)
        Me.tabGeneral.Controls.Add(Me.TextBox2)
        Me.tabGeneral.Controls.Add(Me.Label5)
        Me.tabGeneral.Controls.Add(Me.TextBox3)
        Me.tabGeneral.Controls.Add(Me.Label6)
        Me.tabGeneral.Controls.Add(Me.TextBox4)
        Me.tabGeneral.Controls.Add(Me.lblProv)
        Me.tabGeneral.Controls.Add(Me.TextBox5)
        Me.tabGeneral.Controls.Add(Me.lblPost)
        Me.tabGeneral.Controls.Add(Me.TextBox6)
        Me.tabGeneral.Controls.Add(Me.Label9)
        Me.tabGeneral.Controls.Add(Me.txtCountry)
        Me.tabGeneral.Controls.Add(Me.Label10)
        Me.tabGeneral.Controls.Add(Me.txtPhone)
        Me.tabGeneral.Controls.Add(Me.Label11)
        Me.tabGeneral.Controls.Add(Me.mskCell)
        Me.tabGeneral.Controls.Add(Me.Label12)
        Me.tabGeneral.Controls.Add(Me.txtFax)
        Me.tabGeneral.Controls.Add(Me.Label13)
        Me.tabGeneral.Controls.Add(Me.txtEmail)
        Me.tabGeneral.Controls.Add(Me.Label14)
        Me.tabGeneral.Controls.Add(Me.txtEmailInvoice)
        Me.tabGeneral.Controls.Add(Me.Label15)
        Me.tabGeneral.Controls.Add(Me.txtEmailStatements)
        Me.tabGeneral.Controls.Add(Me.lblVAT)
        Me.tabGeneral.Controls.Add(Me.TextBox10)
        Me.tabGeneral.Controls.Add(Me.Label17)
        Me.tabGeneral.Controls.Add(Me.TextBox11)
        Me.tabTerms.Controls.Add(Me.Label18)
        Me.tabTerms.Controls.Add(Me.cboCategory)
        Me.tabTerms.Controls.Add(Me.Label19)
        Me.tabTerms.Controls.Add(Me.cboTaxCode)
        Me.tabTerms.Controls.Add(Me.cboTaxCodeHidden)
        Me.tabTerms.Controls.Add(Me.Label20)
        Me.tabTerms.Controls.Add(Me.cboTerms)
        Me.tabTerms.Controls.Add(Me.Label21)
        Me.tabTerms.Controls.Add(Me.cboPricelist)
        Me.tabTerms.Controls.Add(Me.Label22)
        Me.tabTerms.Controls.Add(Me.cboDelMethod)
        Me.tabTerms.Controls.Add(Me.lblSince)
        Me.tabTerms.Controls.Add(Me.dtpSince)
        Me.tabTerms.Controls.Add(Me.chkInactive)
        Me.tabTerms.Controls.Add(Me.Label24)
        Me.tabTerms.Controls.Add(Me.lblLastUpdated)
        Me.tabTerms.Controls.Add(Me.chkUseCredControl)
        Me.tabTerms.Controls.Add(Me.Label25)
        Me.tabTerms.Controls.Add(Me.nudCreditLimit)
        Me.tabTerms.Controls.Add(Me.chkCreditHold)
        Me.tabTerms.Controls.Add(Me.Label26)
        Me.tabTerms.Controls.Add(Me.nudAPR)
        Me.tabTerms.Controls.Add(Me.gbxCurrency)
        Me.tabTerms.Controls.Add(Me.gbxDepartments)
        Me.gbxCurrency.Controls.Add(Me.cboCurrency)
        Me.gbxCurrency.Controls.Add(Me.cboCurrencyCodes)
        Me.gbxDepartments.Controls.Add(Me.cboDepartment)
        Me.tabLocations.Controls.Add(Me.lvwLocations)
        Me.tabLocations.Controls.Add(Me.cmdAddLocation)
        Me.tabLocations.Controls.Add(Me.cmdEditLocation)
        Me.tabLocations.Controls.Add(Me.cmdRemoveLocation)
        Me.tabExempt.Controls.Add(Me.lstExempt)
        Me.tabExempt.Controls.Add(Me.cmdAddExempt)
        Me.tabExempt.Controls.Add(Me.cmdRemoveExempt)
        Me.tabOptional.Controls.Add(Me.Label27)
        Me.tabOptional.Controls.Add(Me.txtField1)
        Me.tabOptional.Controls.Add(Me.Label28)
        Me.tabOptional.Controls.Add(Me.txtField2)
        Me.tabOptional.Controls.Add(Me.Label29)
        Me.tabOptional.Controls.Add(Me.txtField3)
        Me.tabOptional.Controls.Add(Me.Label30)
        Me.tabOptional.Controls.Add(Me.txtField4)
        Me.tabOptional.Controls.Add(Me.Label31)
        Me.tabOptional.Controls.Add(Me.txtField5)
        Me.tabOptional.Controls.Add(Me.Label32)
        Me.tabOptional.Controls.Add(Me.txtField6)
        Me.tabOptional.Controls.Add(Me.Label33)
        Me.tabOptional.Controls.Add(Me.txtField7)
        Me.tabOptional.Controls.Add(Me.Label34)
        Me.tabOptional.Controls.Add(Me.txtField8)
        Me.tabOptional.Controls.Add(Me.Label35)
        Me.tabOptional.Controls.Add(Me.txtField9)
        Me.tabOptional.Controls.Add(Me.Label36)
        Me.tabOptional.Controls.Add(Me.txtField10)
        Me.tabOptional.Controls.Add(Me.Label37)
        Me.tabOptional.Controls.Add(Me.txtField11)
        Me.tabOptional.Controls.Add(Me.Label38)
        Me.tabOptional.Controls.Add(Me.txtField12)
        Me.tabNotes.Controls.Add(Me.txtNotes)
        '
        'frmCustomer
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(656, 499)
        Me.Controls.Add(Me.tabCustomer)
        Me.Controls.Add(Me.cmdPrevious)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdAddAnother)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "#Cust#"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabTerms As System.Windows.Forms.TabPage
    Friend WithEvents tabLocations As System.Windows.Forms.TabPage
    Friend WithEvents tabExempt As System.Windows.Forms.TabPage
    Friend WithEvents tabOptional As System.Windows.Forms.TabPage
    Friend WithEvents tabNotes As System.Windows.Forms.TabPage
    Friend WithEvents tabCustomer As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCustNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents lblProv As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents lblPost As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents mskCell As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtEmailInvoice As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtEmailStatements As System.Windows.Forms.TextBox
    Friend WithEvents lblVAT As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboTaxCode As System.Windows.Forms.ComboBox
    Friend WithEvents cboTaxCodeHidden As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboTerms As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboPricelist As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboDelMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblSince As System.Windows.Forms.Label
    Friend WithEvents dtpSince As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblLastUpdated As System.Windows.Forms.Label
    Friend WithEvents chkUseCredControl As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents nudCreditLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCreditHold As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents nudAPR As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbxCurrency As System.Windows.Forms.GroupBox
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents cboCurrencyCodes As System.Windows.Forms.ComboBox
    Friend WithEvents gbxDepartments As System.Windows.Forms.GroupBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lvwLocations As System.Windows.Forms.ListView
    Friend WithEvents cmdAddLocation As System.Windows.Forms.Button
    Friend WithEvents cmdEditLocation As System.Windows.Forms.Button
    Friend WithEvents cmdRemoveLocation As System.Windows.Forms.Button
    Friend WithEvents lstExempt As System.Windows.Forms.ListBox
    Friend WithEvents cmdAddExempt As System.Windows.Forms.Button
    Friend WithEvents cmdRemoveExempt As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtField1 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtField2 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtField3 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtField4 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtField5 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtField6 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtField7 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtField8 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtField9 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtField10 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtField11 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtField12 As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrevious As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdAddAnother As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
End Namespace
