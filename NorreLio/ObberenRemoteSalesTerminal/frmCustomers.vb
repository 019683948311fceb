' Lists customers from tblCustomers in a ListView and runs adding and editing of one customer
' through the modal frmCustomer dialog. RefreshForm rebuilds the list from the database using the
' sort combo and the inactive toggle. DoSearch selects one row by prefix or exact match on the
' number or description column. The add and edit handlers fill the dialog's lookup lists over the
' shared connection cn, show it, then write the customer row, its tax exemptions and its locations
' in one transaction. Both handlers use labels and GoTo to reopen the dialog for another add, for
' previous/next navigation, or after a failed save, and each Finally block closes cn again.
Option Strict On
Namespace ObberenRemoteSalesTerminal
Public Class frmCustomers
    ''' <summary>
    ''' Created on the first Advanced Search click and then reused, so the same form instance, with
    ''' whatever it last showed, is displayed on every later click.
    ''' </summary>
    Dim myAdvSearchForm As frmCustomerAdvSearch
    ''' <summary>
    ''' Holds the number of the customer created by the last completed add. It is blanked when the
    ''' add handler starts and set only after a commit that does not loop back for another add.
    ''' </summary>
    Friend CustomerNameAdded As String = ""

    ''' <summary>
    ''' Restores the saved sort choice: a False CustomerSortName flag selects index 0 (order by
    ''' number) and True selects index 1 (order by description). When this changes the combo's
    ''' index, SelectedIndexChanged fires and calls RefreshForm, which fills the list.
    ''' </summary>
    Private Sub frmCustomers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load Form Settings
        tslCoName.Text = Obberen.Common.Settings.mSysVariables.PL_CurrentCompanyName

        ' The window title is the configured customer noun with "s" appended.
        Me.Text = modVars.PL_NameCustomer & "s"

        'Sort Settings
        If Obberen.Common.Settings.mSysVariables.PL_UserSettings.CustomerSortName = False Then
            cboSort.SelectedIndex = 0
        Else
            cboSort.SelectedIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' Writes the sort combo's index back to the user settings flag: 0 stores False and 1 stores
    ''' True. Any other index, such as -1 with nothing selected, leaves the stored flag as it was.
    ''' </summary>
    Private Sub frmCustomers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Saves Sort Settings
        Select Case cboSort.SelectedIndex
            Case 0
                Obberen.Common.Settings.mSysVariables.PL_UserSettings.CustomerSortName = False
            Case 1
                Obberen.Common.Settings.mSysVariables.PL_UserSettings.CustomerSortName = True
        End Select

    End Sub

    ''' <summary>
    ''' Reloads the whole customer list from the database and then tries to put the selection back
    ''' at the same row position. It is called after a sort change or an inactive toggle.
    ''' </summary>
    Public Sub RefreshForm()
        'Get the index of the selection before the refresh
        Dim intID As Integer = -1
        If lvwCustomers.SelectedItems.Count > 0 Then
            intID = lvwCustomers.SelectedItems(0).Index
        End If

        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Painting is suspended while rows are cleared and re-added. EndUpdate sits in the
            ' Finally block so the list is released even when the query fails.
            lvwCustomers.BeginUpdate()
            lvwCustomers.Items.Clear()

            Dim sqlCom As New SqlClient.SqlCommand
            sqlCom.Connection = cn

            ' With the inactive button unchecked only active customers are loaded. Checked, every
            ' customer is loaded and inactive ones are marked by their icon.
            If btnInactive.Checked = False Then
                sqlCom.CommandText = "SELECT strCustName, strCustDesc, decOpenOrders, decBalDue, decYTDPurch, bitInactive, strCurrency, decOpenOrdersF, decBalDueF, decYTDPurchF FROM tblCustomers WHERE bitInactive = 0"
            Else
                sqlCom.CommandText = "SELECT strCustName, strCustDesc, decOpenOrders, decBalDue, decYTDPurch, bitInactive, strCurrency, decOpenOrdersF, decBalDueF, decYTDPurchF FROM tblCustomers"
            End If

            'Get Sort information from form
            Select Case cboSort.SelectedIndex
                ' The ORDER BY clause follows the sort combo: index 0 sorts by number, index 1 by
                ' description. Any other index adds no ORDER BY clause.
                Case 0
                    sqlCom.CommandText &= " ORDER BY strCustName"
                Case 1
                    sqlCom.CommandText &= " ORDER BY strCustDesc"
            End Select

            Using sqlDR As SqlClient.SqlDataReader = sqlCom.ExecuteReader

                While sqlDR.Read
                    ' Reader columns by position: 0 number, 1 description, 2-4 home-currency
                    ' amounts, 5 inactive flag, 6 currency code, 7-9 foreign-currency amounts. The
                    ' list columns are number, description, then three amounts.
                    Dim lstSub As System.Windows.Forms.ListViewItem = lvwCustomers.Items.Add(CStr(sqlDR.Item(0)))

                    lstSub.SubItems.Add(CStr(sqlDR.Item(1)))
                    'These are the home currency values
                    If StrComp(CStr(sqlDR.Item(6)), PL_HomeCurrencyCode, vbTextCompare) = 0 Then
                        ' Runs when the row's currency code equals the home code, compared without
                        ' regard to case. The home-currency columns 2-4 are then shown, formatted
                        ' with the row's currency code.
                        For i As Integer = 2 To 4
                            lstSub.SubItems.Add(modVars.oCurrencyFormat.FormatNumberToCurrency(CDec(sqlDR.Item(i)), CStr(sqlDR.Item(6))))
                        Next
                    Else
                        ' For a customer billed in any other currency, the foreign columns 7-9 are
                        ' shown instead, so the amounts appear in the customer's own currency.
                        For i As Integer = 7 To 9
                            lstSub.SubItems.Add(modVars.oCurrencyFormat.FormatNumberToCurrency(CDec(sqlDR.Item(i)), CStr(sqlDR.Item(6))))
                        Next
                    End If


                    ' Image index 1 marks an inactive customer and 0 an active one, which depends
                    ' on the order of images in the list's image list.
                    If CBool(sqlDR.Item(5)) = True Then
                        lstSub.ImageIndex = 1

                    Else
                        lstSub.ImageIndex = 0
                    End If

                End While

                sqlDR.Close()
            End Using


            'Reselect the item that was selected before the refresh
            Try
                ' Reselection after the reload. If the list shrank, the old position is clamped to
                ' the last row. For example, if row 12 was selected and only 10 rows remain, row 9
                ' is selected. Errors here go to the inner empty Catch and so never reach the
                ' error dialog.
                If intID > -1 Then
                    ' An empty list has no row to select, so the reselection block is left.
                    If lvwCustomers.Items.Count = 0 Then Exit Try

                    If intID > lvwCustomers.Items.Count - 1 Then
                        intID = lvwCustomers.Items.Count - 1
                    End If

                    lvwCustomers.Items(intID).Selected = True
                    ' Scrolling to the last row first means the next EnsureVisible scrolls back
                    ' up, which leaves the selected row near the top of the view rather than at
                    ' the bottom edge.
                    lvwCustomers.EnsureVisible(lvwCustomers.Items.Count - 1)
                    lvwCustomers.EnsureVisible(intID)
                End If
            Catch

            End Try

        Catch ex As Exception
            ' Any failure in the query or in filling the list is shown with this form as the
            ' owner. The list may then be partly filled.
            ErrorDialog.Show(ex, Me)
        Finally
            lvwCustomers.EndUpdate()
            Try
                ' The shared connection is closed after every refresh. Errors while closing are
                ' swallowed so they cannot hide the original outcome.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Adds one customer. Label 99 starts over with a new, freshly filled dialog after a save that
    ''' returned Retry. Label 100 shows the same dialog again, with the user's entries intact, after
    ''' a save fails. Only Cancel ends the handler without saving.
    ''' </summary>
    Friend Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        CustomerNameAdded = "" 'Blank the globol for a new customer
99:
        ' A new dialog is built on every pass through label 99, so each additional customer starts
        ' with empty fields and lookup lists read again.
        Dim frmC As New frmCustomer
        ' The add-another button is shown only when adding. The Retry result checked after the
        ' commit is what loops back here.
        frmC.cmdAddAnother.Visible = True

        'Set the delivery method to ship by default
        frmC.cboDelMethod.SelectedIndex = 0

        frmC.lblLastUpdated.Text = "Never"

        ' New customers default their "since" date to the current session date.
        frmC.dtpSince.Value = Obberen.Common.Settings.mSysVariables.dteSessionDate

        Try

            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Company-wide credit defaults preset the credit control flag, credit limit and
            ' interest rate. If tblCoOpts returned several rows, the last one read would win.
            Dim sqlCMD As New SqlClient.SqlCommand("SELECT bitUseCredit, decCreditAmt, decRecIntRate FROM tblCoOpts", cn)
            Using sqldr As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While sqldr.Read
                    frmC.chkUseCredControl.Checked = CBool(sqldr.Item(0))
                    frmC.nudCreditLimit.Value = CDec(sqldr.Item(1))
                    frmC.nudAPR.Value = CDec(sqldr.Item(2))
                End While
                sqldr.Close()
            End Using

            sqlCMD = New SqlClient.SqlCommand("SELECT strCustCategory FROM tblCustomerCat WHERE bitInactive = 0 ORDER BY strCustCategory", cn)
            Using sqldr As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While sqldr.Read
                    frmC.cboCategory.Items.Add(CStr(sqldr.Item(0)))
                End While
                sqldr.Close()
            End Using
            ' A category is preselected only when exactly one active category exists. Otherwise
            ' the user must pick one or the field stays blank.
            If frmC.cboCategory.Items.Count = 1 Then frmC.cboCategory.SelectedIndex = 0

            ' Tax codes go into two parallel combos: cboTaxCode shows "code - description" and
            ' cboTaxCodeHidden holds the bare code at the same index. The save maps the visible
            ' index to the hidden code, so both lists must stay aligned. A row flagged as the
            ' customer default is selected, and if several are flagged, the last one read wins.
            sqlCMD = New SqlClient.SqlCommand("SELECT strTaxCode + ' - ' + strDescription, strTaxCode, bitDefCustomers FROM tblTaxCodes WHERE intAllowedJournals = 0 OR intAllowedJournals = 1 ORDER BY strTaxCode", cn)
            Using sqldr As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While sqldr.Read
                    Dim intItem As Integer = frmC.cboTaxCode.Items.Add(CStr(sqldr.Item(0)))
                    frmC.cboTaxCodeHidden.Items.Add(CStr(sqldr.Item(1)))
                    If CBool(sqldr.Item(2)) = True Then frmC.cboTaxCode.SelectedIndex = intItem
                End While
                sqldr.Close()
            End Using

            ' If no tax code is flagged as the default, the first code in code order is selected,
            ' so a new customer always has a tax code when any exist.
            If frmC.cboTaxCode.SelectedIndex < 0 And frmC.cboTaxCode.Items.Count > 0 Then frmC.cboTaxCode.SelectedIndex = 0

            ' Payment terms allowed in this context are those with intAllowedIn 0 or 2. The one
            ' flagged as the customer default is selected. If none is flagged, no term is
            ' preselected.
            sqlCMD = New SqlClient.SqlCommand("SELECT strTerm, bitDefCustomers FROM tblTerms WHERE (intAllowedIn = 0 OR intAllowedIn = 2)", cn)
            Dim itmTerm As Integer
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While SqlDR2.Read
                    itmTerm = frmC.cboTerms.Items.Add(CStr(SqlDR2.Item(0)))
                    If CBool(SqlDR2.Item(1)) = True Then
                        frmC.cboTerms.SelectedIndex = itmTerm
                    End If
                End While
                SqlDR2.Close()
            End Using

            ' Currency names are shown in cboCurrency, and the codes sit at the same index in
            ' cboCurrencyCodes. The home currency is selected in both, so a new customer defaults
            ' to the home currency.
            sqlCMD = New SqlClient.SqlCommand("SELECT strCurrency, strCurrName, bitHome FROM tblCurrency ORDER BY strCurrName", cn)
            Dim itmCur As Integer
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD.ExecuteReader()
                While SqlDR2.Read
                    itmCur = frmC.cboCurrency.Items.Add(CStr(SqlDR2.Item(1)))
                    frmC.cboCurrencyCodes.Items.Add((CStr(SqlDR2.Item(0))))
                    If CBool(SqlDR2.Item(2)) = True Then
                        frmC.cboCurrency.SelectedIndex = itmCur
                        frmC.cboCurrencyCodes.SelectedIndex = itmCur
                    End If
                End While
                SqlDR2.Close()
            End Using

            ' With multicurrency off, the currency group is hidden and the save writes the home
            ' currency code whatever the combos hold.
            If PL_MulticurrencyEnabled = False Then
                frmC.gbxCurrency.Visible = False
            End If

            'Department
            frmC.cboDepartment.Items.Add("- None -")
            ' Index 0, "- None -", stands for no department, and the save writes NULL for it. Only
            ' active departments are offered to a new customer.
            frmC.cboDepartment.SelectedIndex = 0
            sqlCMD = New SqlClient.SqlCommand("SELECT intDept, strDesc FROM tblDepartments WHERE bitInactive = 0", cn)
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While SqlDR2.Read
                    frmC.cboDepartment.Items.Add(CStr(SqlDR2.Item(0)) & " " & CStr(SqlDR2.Item(1)))
                End While
                SqlDR2.Close()
            End Using

            If PL_DepartmentsEnabled = False Then
                frmC.gbxDepartments.Visible = False
            End If

            'Pricelist Information
            sqlCMD = New SqlClient.SqlCommand("SELECT strPricelist FROM tblPricelists ORDER BY strPricelist", cn)
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While SqlDR2.Read
                    frmC.cboPricelist.Items.Add(CStr(SqlDR2.Item(0)))
                End While
                SqlDR2.Close()
            End Using

            ' The REGULAR price list is preselected. FindStringExact ignores case and returns -1
            ' when no such list exists, which leaves no price list selected.
            frmC.cboPricelist.SelectedIndex = frmC.cboPricelist.FindStringExact("REGULAR")


        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
            ' If any lookup fails, the dialog is never shown. The Finally block still runs and
            ' closes the connection first.
            Exit Sub
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try

        End Try

100:
        ' Label 100 lands here after a failed save, so the same dialog, still holding what the
        ' user typed, is shown again.
        Dim dr As New DialogResult
        dr = frmC.ShowDialog(Me)

        ' Cancel discards the dialog, refreshes the other open forms and ends the handler. Every
        ' other result goes on to save.
        If dr = Windows.Forms.DialogResult.Cancel Then
            modVars.MainForm.RefreshAllForms()
            Exit Sub
        End If

        Dim sqlT As SqlClient.SqlTransaction = Nothing
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()

            ' One transaction covers the customer row, the tax exemptions and the locations, so a
            ' failure in any insert rolls back all of them.
            sqlT = cn.BeginTransaction

            ' The INSERT has no column list, so its values must follow the physical column order
            ' of tblCustomers. The literal zeros, GetDate(), NEWID() and NULLs fill columns the
            ' dialog does not edit. The edit handler reads the same row back by ordinal, so a
            ' column change has to be matched in both places.
            Dim sqLCOM As New SqlClient.SqlCommand("INSERT INTO tblCustomers VALUES (@SQstrCustName,@SQstrStreet1,@SQstrStreet2,@SQstrCity,@SQstrProvince,@SQstrPostal,@SQstrPhone,@SQstrCellPhone,@SQstrFax,@SQstrEmail,@SQstrVAT,@SQstrCK,0,0,0,@SQintDelMethod,@SQbitCreditCtrl,@SQdecCreditLimit,@SQbitCreditHold,@SQbitInactive,GetDate(),@SQstrContact,@SQstrField1,@SQstrField2,@SQstrField3,@SQstrField4,@SQstrField5,@SQstrField6,@SQstrTaxCode,@SQSince,@SQNotes,@SQPriceList,NEWID(),@SQdecIntRate,@SQstrCustDesc,@SQstrCountry,@SQstrTerm,@SQintDept,@SQstrCurrency,0,0,0,@SQstrField7,@SQstrField8,@SQstrField9,@SQstrField10,@SQstrField11,@SQstrField12,@SQstrEmailInv,@SQstrEmailStat,@SQstrCustCategory,@SQstrCountryCode,@SQstrTenderType,@SQdecTradeDiscPerc,0,GetDate(),0,0,NULL,NULL,NULL,0,N'DEFAULT',N'',NULL,1,1,1,'',@SQstrRSTTerminalSync,NULL,NULL,'',0,0)", cn, sqlT)

            With frmC
                sqLCOM.Parameters.AddWithValue("@SQstrCustName", .txtCustNumber.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrStreet1", .TextBox2.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrStreet2", .TextBox3.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrCity", .TextBox4.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrProvince", .TextBox5.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrPostal", .TextBox6.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrPhone", .txtPhone.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrCellPhone", .mskCell.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrFax", .txtFax.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrEmail", .txtEmail.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrVAT", .TextBox10.Text)
                sqLCOM.Parameters.AddWithValue("SQstrCK", .TextBox11.Text)
                sqLCOM.Parameters.AddWithValue("@SQintDelMethod", .cboDelMethod.SelectedIndex)
                sqLCOM.Parameters.AddWithValue("@SQbitCreditCtrl", .chkUseCredControl.Checked)
                sqLCOM.Parameters.AddWithValue("@SQdecCreditLimit", .nudCreditLimit.Value)
                sqLCOM.Parameters.AddWithValue("@SQbitCreditHold", .chkCreditHold.Checked)
                sqLCOM.Parameters.AddWithValue("@SQbitInactive", .chkInactive.Checked)

                'Changed to ContactName
                sqLCOM.Parameters.AddWithValue("@SQstrContact", .txtContact.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField1", .txtField1.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField2", .txtField2.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField3", .txtField3.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField4", .txtField4.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField5", .txtField5.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField6", .txtField6.Text)
                ' The visible tax code index is mapped to the bare code in the hidden combo. With
                ' nothing selected, NULL is stored.
                If .cboTaxCode.SelectedIndex < 0 Then
                    sqLCOM.Parameters.AddWithValue("@SQstrTaxCode", DBNull.Value)
                Else
                    Dim strTF As String = CStr(.cboTaxCodeHidden.Items.Item(.cboTaxCode.SelectedIndex))
                    sqLCOM.Parameters.AddWithValue("@SQstrTaxCode", strTF)
                End If

                sqLCOM.Parameters.AddWithValue("@SQSince", .dtpSince.Value)
                sqLCOM.Parameters.AddWithValue("@SQNotes", .txtNotes.Text)
                ' The price list is stored as the combo's text, so an empty text is stored when
                ' nothing is selected.
                sqLCOM.Parameters.AddWithValue("@SQPriceList", .cboPricelist.Text)
                sqLCOM.Parameters.AddWithValue("@SQdecIntRate", .nudAPR.Value)
                sqLCOM.Parameters.AddWithValue("@SQstrCustDesc", .txtCustomerName.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrCountry", .txtCountry.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrTerm", CStr(.cboTerms.Text))
                If frmC.cboDepartment.SelectedIndex = 0 Or PL_DepartmentsEnabled = False Then
                    sqLCOM.Parameters.AddWithValue("@SQintDept", DBNull.Value)
                Else
                    ' The department number is read back from the text before the first space of
                    ' the entry, which was built as number, space, description. For example, "1001
                    ' Sales" gives 1001.
                    sqLCOM.Parameters.AddWithValue("@SQintDept", CInt(Split(frmC.cboDepartment.Text, " ")(0)))
                End If
                ' With multicurrency off, the home currency code is written. Otherwise the code is
                ' the current text of the hidden code combo.
                If PL_MulticurrencyEnabled = False Then
                    sqLCOM.Parameters.AddWithValue("@SQstrCurrency", PL_HomeCurrencyCode)
                Else
                    sqLCOM.Parameters.AddWithValue("@SQstrCurrency", .cboCurrencyCodes.Text)
                End If

                sqLCOM.Parameters.AddWithValue("@SQstrField7", .txtField7.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField8", .txtField8.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField9", .txtField9.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField10", .txtField10.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField11", .txtField11.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrField12", .txtField12.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrEmailInv", .txtEmailInvoice.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrEmailStat", .txtEmailStatements.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrCustCategory", .cboCategory.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrCountryCode", DBNull.Value)
                ' Every customer added here gets the "On Account" tender type, a zero trade
                ' discount and NULL country codes, since the dialog has no fields for them.
                sqLCOM.Parameters.AddWithValue("@SQstrTenderType", "On Account")
                sqLCOM.Parameters.AddWithValue("@SQdecTradeDiscPerc", 0D)
                ' The customer row is stamped with this terminal's number.
                sqLCOM.Parameters.AddWithValue("@SQstrRSTTerminalSync", CStr(RSTTerminalNumber))

            End With
            'Add the customer

            sqLCOM.ExecuteNonQuery()

            'Add the tax exemptions
            sqLCOM = New SqlClient.SqlCommand("INSERT INTO tblCustomerEx VALUES (@SQstrCustName,@SQstrTaxName)", cn, sqlT)
            ' One insert command is reused for every exemption. Its parameters are cleared on each
            ' pass so the same names can be added again.
            For i As Integer = 0 To frmC.lstExempt.Items.Count - 1
                sqLCOM.Parameters.Clear()
                sqLCOM.Parameters.AddWithValue("@SQstrCustName", frmC.txtCustNumber.Text)
                sqLCOM.Parameters.AddWithValue("@SQstrTaxName", CStr(frmC.lstExempt.Items.Item(i)))
                sqLCOM.ExecuteNonQuery()
            Next

            'Add the locations
            For Each lvItem As ListViewItem In frmC.lvwLocations.Items
                ' One insert per location row. Sub-items 1-7 map to street 1, street 2, city,
                ' province, postal code, country and delivery route code. An empty route code is
                ' stored as NULL.
                Dim sqLCMD As New SqlClient.SqlCommand("INSERT INTO tblCustomerLoc VALUES (@SQstrCustName,@SQstrLocName,@SQstrStreet1,@SQstrStreet2,@SQstrCity,@SQstrProvince,@SQstrPostal,@SQCountry,@SQstrDelRouteCode,@SQstrCountryCode,NULL)", cn, sqlT)

                sqLCMD.Parameters.AddWithValue("@SQstrCustName", frmC.txtCustNumber.Text)
                sqLCMD.Parameters.AddWithValue("@SQstrLocName", lvItem.Text)
                sqLCMD.Parameters.AddWithValue("@SQstrStreet1", lvItem.SubItems(1).Text)
                sqLCMD.Parameters.AddWithValue("@SQstrStreet2", lvItem.SubItems(2).Text)
                sqLCMD.Parameters.AddWithValue("@SQstrCity", lvItem.SubItems(3).Text)
                sqLCMD.Parameters.AddWithValue("@SQstrProvince", lvItem.SubItems(4).Text)
                sqLCMD.Parameters.AddWithValue("@SQstrPostal", lvItem.SubItems(5).Text)
                sqLCMD.Parameters.AddWithValue("@SQCountry", lvItem.SubItems(6).Text)
                If (lvItem.SubItems(7).Text = "") Then
                    sqLCMD.Parameters.AddWithValue("@SQstrDelRouteCode", DBNull.Value)
                Else
                    sqLCMD.Parameters.AddWithValue("@SQstrDelRouteCode", lvItem.SubItems(7).Text)
                End If

                sqLCMD.Parameters.AddWithValue("@SQstrCountryCode", DBNull.Value)

                sqLCMD.ExecuteNonQuery()
            Next

            ' The commit comes before any loop back, so a customer saved with Retry is already
            ' permanent when the next blank dialog opens.
            sqlT.Commit()

            ' Retry reopens a new blank dialog through label 99. On that path the form refresh,
            ' the search and the CustomerNameAdded update below are skipped for the customer just
            ' saved.
            If dr = Windows.Forms.DialogResult.Retry Then
                GoTo 99
            End If

            modVars.MainForm.RefreshAllForms()
            ' Selects the new customer's row by an exact match on its number, if that row is in
            ' the list.
            DoSearch(frmC.txtCustNumber.Text, True)

            CustomerNameAdded = frmC.txtCustNumber.Text

        Catch ex As Exception
            Try
                ' Rollback is tried only if a transaction was started. Its own errors are
                ' swallowed so that the original exception is the one shown.
                If Not (sqlT Is Nothing) Then sqlT.Rollback()
            Catch

            End Try

            ErrorDialog.Show(ex, Me)
            ' Goes back to label 100 to show the same dialog with its entries, so the user can
            ' correct them and save again. The Finally block closes the connection before the
            ' jump.
            GoTo 100

        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Edits the selected customer. Label 99 reloads the dialog for whichever row is selected at
    ''' that moment, which is how Next and Previous work. Label 200 shows the same dialog again
    ''' after a failed save.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lvwCustomers.SelectedItems.Count = 0 Then Exit Sub
99:
        ' The number as it was when the dialog opened is the key for the UPDATE and for the
        ' deletes of exemptions and locations, so the number itself can be changed in the dialog.
        Dim OldName As String = lvwCustomers.SelectedItems(0).Text

        Dim frmC As New frmCustomer
        Dim blnChangedCurrency As Boolean = False
        Dim strOriginalCurrency As String = ""
        frmC.cmdPrevious.Visible = True
        frmC.cmdNext.Visible = True
        ' Previous and Next are hidden at the ends of the list. On row 0 Previous is hidden, and
        ' in a list of 10 rows Next is hidden on row 9.
        If lvwCustomers.SelectedItems(0).Index = 0 Then
            frmC.cmdPrevious.Visible = False
        End If
        If lvwCustomers.SelectedItems(0).Index + 1 = lvwCustomers.Items.Count Then
            frmC.cmdNext.Visible = False
        End If
        Try

            If cn.State <> ConnectionState.Open Then cn.Open()

            'Populate the form
            'Category 
            Dim sqlCMD As New SqlClient.SqlCommand("SELECT strCustCategory FROM tblCustomerCat WHERE bitInactive = 0 ORDER BY strCustCategory", cn)
            Using sqlDR As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While sqlDR.Read

                    frmC.cboCategory.Items.Add(CStr(sqlDR.Item(0)))
                End While
                sqlDR.Close()
            End Using

            If cn.State <> ConnectionState.Open Then cn.Open()

            'TaxCodes
            'Cycle through the taxcodes
            sqlCMD = New SqlClient.SqlCommand("SELECT strTaxCode + ' - ' + strDescription, strTaxCode FROM tblTaxCodes WHERE intAllowedJournals = 0 OR intAllowedJournals = 1 ORDER BY strTaxCode", cn)
            Using sqlDR As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                Dim myItem As ListViewItem

                While sqlDR.Read
                    With frmC
                        .cboTaxCode.Items.Add(CStr(sqlDR.Item(0)))
                        .cboTaxCodeHidden.Items.Add(CStr(sqlDR.Item(1)))

                    End With
                End While
                sqlDR.Close()
            End Using


            'Get Terms
            Dim sqlCMD2 As New SqlClient.SqlCommand("SELECT strTerm FROM tblTerms WHERE (intAllowedIn = 0 OR intAllowedIn = 2)", cn)
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD2.ExecuteReader
                While SqlDR2.Read
                    frmC.cboTerms.Items.Add(CStr(SqlDR2.Item(0)))
                End While
                SqlDR2.Close()
            End Using


            'Get Currencies
            'Cycle through the Currencies

            sqlCMD2 = New SqlClient.SqlCommand("SELECT strCurrency, strCurrName FROM tblCurrency ORDER BY strCurrName", cn)
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD2.ExecuteReader

                While SqlDR2.Read
                    With frmC
                        .cboCurrency.Items.Add(CStr(SqlDR2.Item(1)))
                        .cboCurrencyCodes.Items.Add(CStr(SqlDR2.Item(0)))
                    End With

                End While
                SqlDR2.Close()
            End Using
            If PL_MulticurrencyEnabled = False Then
                frmC.gbxCurrency.Visible = False
            End If

            'Department
            frmC.cboDepartment.Items.Add("- None -")
            ' Unlike the add, inactive departments are loaded too, so a department already stored
            ' on the customer can still be matched and shown.
            sqlCMD2 = New SqlClient.SqlCommand("SELECT intDept, strDesc FROM tblDepartments", cn)
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD2.ExecuteReader
                While SqlDR2.Read
                    frmC.cboDepartment.Items.Add(CStr(SqlDR2.Item(0)) & " " & CStr(SqlDR2.Item(1)))
                End While
                SqlDR2.Close()
            End Using

            If PL_DepartmentsEnabled = False Then
                frmC.gbxDepartments.Visible = False
            End If

            'Populate the form
            'Pricelist 
            sqlCMD2 = New SqlClient.SqlCommand("SELECT strPricelist FROM tblPricelists ORDER BY strPricelist", cn)
            Using SqlDR2 As SqlClient.SqlDataReader = sqlCMD2.ExecuteReader()
                While SqlDR2.Read

                    frmC.cboPricelist.Items.Add(CStr(SqlDR2.Item(0)))
                End While
                SqlDR2.Close()
            End Using

            'Base
            sqlCMD = New SqlClient.SqlCommand("SELECT * FROM tblCustomers WHERE strCustName = @SQCustID", cn)
            sqlCMD.Parameters.AddWithValue("@SQCustID", OldName)
            Using myRead As SqlClient.SqlDataReader = sqlCMD.ExecuteReader

                myRead.Read()
                With frmC
                    .txtCustNumber.Text = CStr(myRead.Item(0))
                    .TextBox2.Text = CStr(myRead.Item(1))
                    .TextBox3.Text = CStr(myRead.Item(2))
                    .TextBox4.Text = CStr(myRead.Item(3))
                    .TextBox5.Text = CStr(myRead.Item(4))
                    .TextBox6.Text = CStr(myRead.Item(5))
                    .txtPhone.Text = CStr(myRead.Item(6))
                    .mskCell.Text = CStr(myRead.Item(7))
                    .txtFax.Text = CStr(myRead.Item(8))
                    .txtEmail.Text = CStr(myRead.Item(9))
                    .TextBox10.Text = CStr(myRead.Item(10))
                    .TextBox11.Text = CStr(myRead.Item(11))
                    .cboDelMethod.SelectedIndex = CInt(myRead.Item(15))
                    .chkUseCredControl.Checked = CBool(myRead.Item(16))
                    .nudCreditLimit.Value = CDec(myRead.Item(17))
                    .chkCreditHold.Checked = CBool(myRead.Item(18))
                    .chkInactive.Checked = CBool(myRead.Item(19))
                    ' The last-updated time uses the "General Date" named format, which shows date
                    ' and time in the current culture.
                    .lblLastUpdated.Text = Format(CDate(myRead.Item(20)), "GENERAL DATE")
                    'Change to contact name
                    .txtContact.Text = CStr(myRead.Item(21))
                    .txtField1.Text = CStr((myRead.Item(22)))
                    .txtField2.Text = CStr(myRead.Item(23))
                    .txtField3.Text = CStr(myRead.Item(24))
                    .txtField4.Text = CStr(myRead.Item(25))
                    .txtField5.Text = CStr(myRead.Item(26))
                    .txtField6.Text = CStr((myRead.Item(27)))
                    ' A NULL tax code leaves nothing selected. Otherwise FindString selects the
                    ' first hidden code that starts with the stored code, ignoring case, and that
                    ' index is applied to the visible combo. Any error from the assignment is
                    ' swallowed.
                    If myRead.IsDBNull(28) = False Then
                        Try
                            .cboTaxCode.SelectedIndex = .cboTaxCodeHidden.FindString(CStr(myRead.Item(28)))
                        Catch

                        End Try
                    End If
                    .dtpSince.Value = CDate(myRead.Item(29))
                    .txtNotes.Text = CStr((myRead.Item(30)))
                    ' FindStringExact returns -1 when the stored price list is not in the list,
                    ' which leaves the combo with no selection. The same holds for the terms and
                    ' the category below.
                    .cboPricelist.SelectedIndex = .cboPricelist.FindStringExact(CStr(myRead.Item(31)))

                    .nudAPR.Value = CDec((myRead.Item(33)))
                    .txtCustomerName.Text = CStr((myRead.Item(34)))
                    .txtCountry.Text = CStr((myRead.Item(35)))
                    .cboTerms.SelectedIndex = .cboTerms.FindStringExact(CStr(myRead.Item(36)))
                    If myRead.IsDBNull(37) = False Then
                        For i As Integer = 1 To .cboDepartment.Items.Count - 1
                            ' This uses the same text-before-the-first-space rule to find the stored
                            ' department. Index 0 is "- None -" and is skipped.
                            If CInt(Split(CStr(.cboDepartment.Items.Item(i)), " ")(0)) = CInt(myRead.Item(37)) Then
                                .cboDepartment.SelectedIndex = i
                            End If
                        Next
                    Else
                        .cboDepartment.SelectedIndex = 0
                    End If

                    ' The stored currency code is looked up in the code combo, and its index
                    ' selects the name in the visible combo. The stored code is also kept in
                    ' strOriginalCurrency.
                    .cboCurrency.SelectedIndex = .cboCurrencyCodes.FindStringExact(CStr(myRead.Item(38)))
                    strOriginalCurrency = CStr(myRead.Item(38))
                    .txtField7.Text = CStr(myRead.Item(42))
                    .txtField8.Text = CStr(myRead.Item(43))
                    .txtField9.Text = CStr(myRead.Item(44))
                    .txtField10.Text = CStr(myRead.Item(45))
                    .txtField11.Text = CStr(myRead.Item(46))
                    .txtField12.Text = CStr(myRead.Item(47))
                    .txtEmailInvoice.Text = CStr(myRead.Item(48))
                    .txtEmailStatements.Text = CStr(myRead.Item(49))
                    .cboCategory.SelectedIndex = .cboCategory.FindStringExact(CStr(myRead.Item(50)))
                End With
                myRead.Close()
            End Using

            ' The currency cannot be changed when editing an existing customer.
            frmC.cboCurrency.Enabled = False

            'Locations
            sqlCMD = New SqlClient.SqlCommand("SELECT * FROM tblCustomerLoc WHERE strCustName = @SQCustName", cn)
            sqlCMD.Parameters.AddWithValue("@SQCustName", OldName)

            ' Locations are loaded into the same sub-item layout the save loop reads back. A NULL
            ' route code becomes an empty string here and is turned back into NULL on save.
            Using sqlDR As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                Dim myItem As ListViewItem

                While sqlDR.Read
                    myItem = frmC.lvwLocations.Items.Add(CStr(sqlDR.Item(1)))

                    myItem.SubItems.Add(CStr(sqlDR.Item(2)))
                    myItem.SubItems.Add(CStr(sqlDR.Item(3)))
                    myItem.SubItems.Add(CStr(sqlDR.Item(4)))
                    myItem.SubItems.Add(CStr(sqlDR.Item(5)))
                    myItem.SubItems.Add(CStr(sqlDR.Item(6)))
                    myItem.SubItems.Add(CStr(sqlDR.Item(7)))

                    If sqlDR.IsDBNull(8) Then
                        myItem.SubItems.Add("")
                    Else
                        myItem.SubItems.Add(CStr(sqlDR.Item(8)))
                    End If

                End While
            End Using

            sqlCMD = New SqlClient.SqlCommand("SELECT strTaxName FROM tblCustomerEx WHERE strCustName = @SQCustName", cn)
            sqlCMD.Parameters.AddWithValue("@SQCustName", OldName)

            Using sqlDR As SqlClient.SqlDataReader = sqlCMD.ExecuteReader
                While sqlDR.Read
                    frmC.lstExempt.Items.Add(CStr(sqlDR.Item(0)))
                End While
                sqlDR.Close()
            End Using

        Catch ex As Exception
            ' If loading fails, the dialog is not shown and the handler ends after the connection
            ' is closed.
            ErrorDialog.Show(ex, Me)
            Exit Sub
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try
        End Try
200:
        ' Label 200 lands here after a failed save and shows the same dialog again, with the
        ' user's changes kept.
        Dim dr As System.Windows.Forms.DialogResult = frmC.ShowDialog(Me)
        ' Cancel discards the changes, refreshes the other open forms and ends. Every other result
        ' is saved first.
        If dr = Windows.Forms.DialogResult.Cancel Then
            modVars.MainForm.RefreshAllForms()
            Exit Sub
        End If

        Dim sqlT As SqlClient.SqlTransaction = Nothing
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            sqlT = cn.BeginTransaction()

            ' Updates the row found by the number the dialog was opened with, so a changed number
            ' is written here. The bitSync flag is reset to 0 on every edit.
            Dim sqlCMD As New SqlClient.SqlCommand("UPDATE tblCustomers SET strCustName = @SQstrCustName,strStreet1 = @SQstrStreet1,strStreet2 = @SQstrStreet2,strCity = @SQstrCity,strProvince = @SQstrProvince,strPostal = @SQstrPostal,strPhone = @SQstrPhone,strCellPhone = @SQstrCellPhone,strFax = @SQstrFax,strEmail = @SQstrEmail,strVAT = @SQstrVAT,strCK = @SQstrCK,intDelMethod = @SQintDelMethod,bitCreditCtrl = @SQbitCreditCtrl,decCreditLimit = @SQdecCreditLimit,bitCreditHold = @SQbitCreditHold,bitInactive = @SQbitInactive,dteUpdated = GetDate(), strContact = @SQstrContact,strField1 = @SQstrField1,strField2 = @SQstrField2,strField3 = @SQstrField3,strField4 = @SQstrField4,strField5 = @SQstrField5,strField6 = @SQstrField6,strTaxCode = @SQstrTaxCode,dteSince = @SQSince,strNotes = @SQNotes,strPricelist = @SQPricelist, decIntRate = @SQdecIntRate,strCustDesc = @SQstrCustDesc,strCountry = @SQstrCountry,strTerm = @SQstrTerm,intDept = @SQintDept,strCurrency = @SQstrCurrency,strField7 = @SQstrField7,strField8 = @SQstrField8,strField9 = @SQstrField9,strField10 = @SQstrField10,strField11 = @SQstrField11,strField12 = @SQstrField12,strEmailInv = @SQstrEmailInv, strEmailStat = @SQstrEmailStat, strCustCategory = @SQstrCustCategory, bitSync = 0 WHERE strCustName = @SQOldName", cn, sqlT)

            With frmC
                sqlCMD.Parameters.AddWithValue("@SQstrCustName", .txtCustNumber.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrStreet1", .TextBox2.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrStreet2", .TextBox3.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrCity", .TextBox4.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrProvince", .TextBox5.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrPostal", .TextBox6.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrPhone", .txtPhone.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrCellPhone", .mskCell.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrFax", .txtFax.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrEmail", .txtEmail.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrVAT", .TextBox10.Text)
                sqlCMD.Parameters.AddWithValue("SQstrCK", .TextBox11.Text)
                sqlCMD.Parameters.AddWithValue("@SQintDelMethod", .cboDelMethod.SelectedIndex)
                sqlCMD.Parameters.AddWithValue("@SQbitCreditCtrl", .chkUseCredControl.Checked)
                sqlCMD.Parameters.AddWithValue("@SQdecCreditLimit", .nudCreditLimit.Value)
                sqlCMD.Parameters.AddWithValue("@SQbitCreditHold", .chkCreditHold.Checked)
                sqlCMD.Parameters.AddWithValue("@SQbitInactive", .chkInactive.Checked)

                'Changed to ContactName
                sqlCMD.Parameters.AddWithValue("@SQstrContact", .txtContact.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField1", .txtField1.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField2", .txtField2.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField3", .txtField3.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField4", .txtField4.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField5", .txtField5.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField6", .txtField6.Text)
                If .cboTaxCode.SelectedIndex < 0 Then
                    sqlCMD.Parameters.AddWithValue("@SQstrTaxCode", DBNull.Value)
                Else
                    Dim myTaxCode As String = CStr(.cboTaxCodeHidden.Items.Item(.cboTaxCode.SelectedIndex))
                    sqlCMD.Parameters.AddWithValue("@SQstrTaxCode", myTaxCode)
                End If
                sqlCMD.Parameters.AddWithValue("@SQSince", .dtpSince.Value)
                sqlCMD.Parameters.AddWithValue("@SQNotes", .txtNotes.Text)
                sqlCMD.Parameters.AddWithValue("@SQPricelist", .cboPricelist.Text)
                sqlCMD.Parameters.AddWithValue("@SQdecIntRate", .nudAPR.Value)
                sqlCMD.Parameters.AddWithValue("@SQstrCustDesc", .txtCustomerName.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrCountry", .txtCountry.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrTerm", .cboTerms.Text)
                ' Index 0 or departments turned off store NULL. Otherwise the number before the
                ' first space of the entry is stored.
                If frmC.cboDepartment.SelectedIndex = 0 Or PL_DepartmentsEnabled = False Then
                    sqlCMD.Parameters.AddWithValue("@SQintDept", DBNull.Value)
                Else
                    sqlCMD.Parameters.AddWithValue("@SQintDept", CInt(Split(frmC.cboDepartment.Text, " ")(0)))
                End If

                ' With multicurrency off, the home code is written whatever currency the record
                ' held before.
                If PL_MulticurrencyEnabled = False Then
                    sqlCMD.Parameters.AddWithValue("@SQstrCurrency", PL_HomeCurrencyCode)
                Else
                    If blnChangedCurrency = True Then
                        sqlCMD.Parameters.AddWithValue("@SQstrCurrency", strOriginalCurrency)
                    Else
                        sqlCMD.Parameters.AddWithValue("@SQstrCurrency", .cboCurrencyCodes.Text)
                    End If

                End If
                sqlCMD.Parameters.AddWithValue("@SQstrField7", .txtField7.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField8", .txtField8.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField9", .txtField9.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField10", .txtField10.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField11", .txtField11.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrField12", .txtField12.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrEmailInv", .txtEmailInvoice.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrEmailStat", .txtEmailStatements.Text)
                sqlCMD.Parameters.AddWithValue("@SQstrCustCategory", .cboCategory.Text)
                sqlCMD.Parameters.AddWithValue("@SQOldName", OldName)
                sqlCMD.ExecuteNonQuery()
            End With
            Dim sqlCOMEx As New SqlClient.SqlCommand("INSERT INTO tblCustomerEx VALUES (@SQstrCustName,@SQstrTaxName)", cn, sqlT)
            ' Exemptions are replaced as a whole. All rows under the number the dialog was opened
            ' with are deleted and the dialog's list is inserted again. This happens inside the
            ' transaction, so a failure keeps the previous set.
            Dim sqlCOMExDel As New SqlClient.SqlCommand("DELETE FROM tblCustomerEx WHERE strCustName = @SQstrCustName", cn, sqlT)

            ' The delete uses the old number, while the inserts below use the number now in the
            ' dialog. If the number was changed, the exemptions move to the new number.
            sqlCOMExDel.Parameters.AddWithValue("@SQstrCustName", OldName)
            sqlCOMExDel.ExecuteNonQuery()

            For i As Integer = 0 To frmC.lstExempt.Items.Count - 1
                sqlCOMEx.Parameters.Clear()
                sqlCOMEx.Parameters.AddWithValue("@SQstrCustName", frmC.txtCustNumber.Text)
                sqlCOMEx.Parameters.AddWithValue("@SQstrTaxName", CStr(frmC.lstExempt.Items.Item(i)))
                sqlCOMEx.ExecuteNonQuery()
            Next

            With frmC
                ' Locations are replaced the same way: every row under the old number is deleted,
                ' then the dialog's rows are inserted under the current number, all inside the
                ' transaction.
                Dim sqlCOMDel As New SqlClient.SqlCommand("DELETE FROM tblCustomerLoc WHERE strCustName = @SQCustName", cn, sqlT)
                sqlCOMDel.Parameters.AddWithValue("@SQCustName", OldName)
                sqlCOMDel.ExecuteNonQuery()

                For Each lvItem As ListViewItem In frmC.lvwLocations.Items
                    Dim sqlLCMD As New SqlClient.SqlCommand("INSERT INTO tblCustomerLoc VALUES (@SQstrCustName,@SQstrLocName,@SQstrStreet1,@SQstrStreet2,@SQstrCity,@SQstrProvince,@SQstrPostal,@SQCountry,@SQstrDelRouteCode,@SQstrCountryCode,NULL)", cn, sqlT)
                    sqlLCMD.Parameters.AddWithValue("@SQstrCustName", .txtCustNumber.Text)
                    sqlLCMD.Parameters.AddWithValue("@SQstrLocName", lvItem.Text)
                    sqlLCMD.Parameters.AddWithValue("@SQstrStreet1", lvItem.SubItems(1).Text)
                    sqlLCMD.Parameters.AddWithValue("@SQstrStreet2", lvItem.SubItems(2).Text)
                    sqlLCMD.Parameters.AddWithValue("@SQstrCity", lvItem.SubItems(3).Text)
                    sqlLCMD.Parameters.AddWithValue("@SQstrProvince", lvItem.SubItems(4).Text)
                    sqlLCMD.Parameters.AddWithValue("@SQstrPostal", lvItem.SubItems(5).Text)
                    sqlLCMD.Parameters.AddWithValue("@SQCountry", lvItem.SubItems(6).Text)
                    If (lvItem.SubItems(7).Text = "") Then
                        sqlLCMD.Parameters.AddWithValue("@SQstrDelRouteCode", DBNull.Value)

                    Else
                        sqlLCMD.Parameters.AddWithValue("@SQstrDelRouteCode", lvItem.SubItems(7).Text)
                    End If

                    sqlLCMD.Parameters.AddWithValue("@SQstrCountryCode", DBNull.Value)
                    sqlLCMD.ExecuteNonQuery()
                Next

            End With

            ' The commit comes before any navigation, so moving to the next or previous customer
            ' always saves the current one first.
            sqlT.Commit()

            ' Yes moves the selection one row down and No one row up, then label 99 reloads the
            ' dialog for that row. For example, with row 4 selected, Yes reopens the dialog for
            ' row 5. The list itself is not reloaded before this.
            If dr = Windows.Forms.DialogResult.Yes Then
                lvwCustomers.Items.Item(lvwCustomers.SelectedItems.Item(0).Index + 1).Selected = True
                GoTo 99
            ElseIf dr = Windows.Forms.DialogResult.No Then
                lvwCustomers.Items.Item(lvwCustomers.SelectedItems.Item(0).Index - 1).Selected = True
                GoTo 99
            End If


            ' On a plain OK, the other forms are refreshed and the edited customer is selected
            ' again by an exact match on its possibly new number.
            modVars.MainForm.RefreshAllForms()
            DoSearch(frmC.txtCustNumber.Text, True)

        Catch ex As Exception
            Try
                If Not sqlT Is Nothing Then sqlT.Rollback()
            Catch

            End Try
            ErrorDialog.Show(ex, Me)
            ' Goes back to label 200 so the same dialog is shown again. The rollback above has
            ' left the database as it was before the save.
            GoTo 200
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Activating a row, for example by double-click or Enter, runs the same path as the Edit
    ''' button.
    ''' </summary>
    Friend Sub lvwCustomers_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCustomers.ItemActivate
        btnEdit.PerformClick()
    End Sub

    ''' <summary>
    ''' Brings the main form to the front, restoring it first if it is minimized.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        If modVars.MainForm.WindowState = FormWindowState.Minimized Then
            modVars.MainForm.WindowState = FormWindowState.Normal
        End If

        modVars.MainForm.BringToFront()
    End Sub

    ''' <summary>
    ''' The inactive filter is applied in the SQL, so toggling it needs a full reload.
    ''' </summary>
    Private Sub btnInactive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInactive.Click
        RefreshForm()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        DoSearch()
    End Sub

    ''' <summary>
    ''' The search runs on every text change, so the selection follows the typing. Clearing the box
    ''' makes DoSearch return without changing the selection.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        DoSearch()
    End Sub

    ''' <summary>
    ''' An explicit SearchText takes precedence over the search box. If both are empty, nothing
    ''' happens. Rows are checked in list order, first the number, then the description, ignoring
    ''' case. The first match is selected and scrolled to, and then the method returns. Any error is
    ''' swallowed.
    ''' </summary>
    Friend Sub DoSearch(Optional ByVal SearchText As String = "", Optional ByVal ExactMatch As Boolean = False)
        If Len(txtSearch.Text) = 0 And Len(SearchText) = 0 Then Exit Sub

        Dim lstI As ListViewItem
        Dim strSearch As String = ""
        If Len(SearchText) > 0 Then
            strSearch = SearchText
        Else
            strSearch = txtSearch.Text
        End If

        Try
            For i As Integer = 0 To lvwCustomers.Items.Count - 1
                lstI = lvwCustomers.Items.Item(i)
                If ExactMatch = False Then
                    ' Prefix match: the first Len(strSearch) characters of the number are
                    ' compared. For example, "ab" matches "ABC100". Mid returns the whole string
                    ' when it is shorter, so "abc" does not match "AB".
                    If StrComp(strSearch, Mid(lstI.Text, 1, Len(strSearch)), vbTextCompare) = 0 Then
                        lstI.Selected = True
                        lvwCustomers.EnsureVisible(lvwCustomers.Items.Count - 1)

                        lstI.EnsureVisible()
                        Exit Sub
                    ElseIf StrComp(strSearch, Mid(lstI.SubItems.Item(1).Text, 1, Len(strSearch)), vbTextCompare) = 0 Then
                        lstI.Selected = True
                        lvwCustomers.EnsureVisible(lvwCustomers.Items.Count - 1)

                        lstI.EnsureVisible()
                        Exit Sub
                    End If
                Else
                    ' Exact match compares the whole number, then the whole description, still
                    ' ignoring case. This is used after a save and by the advanced search.
                    If StrComp(strSearch, (lstI.Text), vbTextCompare) = 0 Then
                        lstI.Selected = True
                        lvwCustomers.EnsureVisible(lvwCustomers.Items.Count - 1)

                        lstI.EnsureVisible()
                        Exit Sub
                    ElseIf StrComp(strSearch, lstI.SubItems(1).Text, vbTextCompare) = 0 Then
                        lstI.Selected = True
                        lvwCustomers.EnsureVisible(lvwCustomers.Items.Count - 1)
                        lstI.EnsureVisible()
                        Exit Sub
                    End If

                End If

            Next
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Only an OK result with a selected row in the advanced search list leads to a search. That
    ''' row's text is then looked up by exact match in this list.
    ''' </summary>
    Private Sub btnAdvSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvSearch.Click
        'Show the new advanced search form
        If myAdvSearchForm Is Nothing Then myAdvSearchForm = New frmCustomerAdvSearch

        Dim dResult As DialogResult = myAdvSearchForm.ShowDialog(Me)
        If dResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        If myAdvSearchForm.lvwMaster.SelectedItems.Count = 0 Then Exit Sub
        Me.DoSearch(myAdvSearchForm.lvwMaster.SelectedItems(0).Text, True)
    End Sub

    ''' <summary>
    ''' The order is set in the SQL, so changing the sort reloads the list.
    ''' </summary>
    Private Sub cboSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSort.SelectedIndexChanged
        RefreshForm()
    End Sub
End Class
End Namespace
