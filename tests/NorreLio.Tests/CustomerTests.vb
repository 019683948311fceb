Imports System.Windows.Forms
Imports NorreLio.ObberenRemoteSalesTerminal
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports Xunit

''' <summary>
''' frmCustomers' own save paths, with frmCustomer filled as a user fills it.
''' </summary>
Public Class CustomerTests

    ''' <summary>
    ''' Fills a frmCustomer as a user would: the given number, a name built from it, an e-mail, two
    ''' locations named Depot and Shop, and one tax exemption, VAT. The tests below count on exactly
    ''' these two locations, in this order, and on that one exemption.
    ''' </summary>
    Private Sub FillNewCustomer(ByVal frmC As frmCustomer, ByVal Number As String)
        frmC.txtCustNumber.Text = Number
        frmC.txtCustomerName.Text = "Test Customer " & Number
        frmC.txtEmail.Text = "buyer@example.com"
        For Each strLoc As String In New String() {"Depot", "Shop"}
            ' The first text of each row is the location name. After the Depot row is removed in
            ' the edit test, Shop is what tblCustomerLoc's strLocName holds.
            frmC.lvwLocations.Items.Add(New ListViewItem(New String() {strLoc, "1 Main Road", "", "Testville", "TP", "1234", "Testland", ""}))
        Next
        frmC.lstExempt.Items.Add("VAT")
    End Sub

    <Fact>
    Public Sub NewCustomerIsSavedWithLocationsAndExemptions()
        OpenTestCompany("CustNew")
        ' The answer is registered before btnNew_Click, since that call opens frmCustomer modally.
        ' It returns only after the answer has clicked OK and the save has run.
        Using oAnswers As New DialogAnswers, frmList As New frmCustomers
            oAnswers.Answer(Of frmCustomer)(Sub(frmC)
                                                FillNewCustomer(frmC, "T100")
                                                frmC.OK_Button.PerformClick()
                                            End Sub)
            frmList.Show()
            frmList.btnNew_Click(Nothing, EventArgs.Empty)
            ' No message box or error dialog came up during the save, as DialogAnswers records
            ' each one it closes.
            Assert.Empty(oAnswers.Messages)
            Assert.Equal("T100", frmList.CustomerNameAdded)
            ' The list selects the new row, which the edit test relies on when it activates the
            ' list without selecting anything itself.
            Assert.Equal("T100", frmList.lvwCustomers.SelectedItems(0).Text)
        End Using
        Assert.Equal("7", Scalar("SELECT strRSTTerminalSync FROM tblCustomers WHERE strCustName = 'T100'"))
        Assert.Equal(2, CInt(Scalar("SELECT COUNT(*) FROM tblCustomerLoc WHERE strCustName = 'T100'")))
        Assert.Equal("VAT", Scalar("SELECT strTaxName FROM tblCustomerEx WHERE strCustName = 'T100'"))
    End Sub

    <Fact>
    Public Sub EditedCustomerIsMarkedForSyncWithItsLocationsReplaced()
        OpenTestCompany("CustEdit")
        ' A department number of other than four digits.
        Scalar("INSERT INTO tblDepartments VALUES (12, N'Depot', 0)")
        ' Turned on in the database first and then read back through LoadCompanyOptions, so that
        ' frmCustomer offers the department list.
        Scalar("UPDATE tblCoOpts SET bitDepartments = 1")
        mStartup.LoadCompanyOptions()
        Using oAnswers As New DialogAnswers, frmList As New frmCustomers
            oAnswers.Answer(Of frmCustomer)(Sub(frmC)
                                                FillNewCustomer(frmC, "T200")
                                                ' The list entry reads number, space, description.
                                                ' FindStringExact gives -1 when no entry matches,
                                                ' which leaves no department selected.
                                                frmC.cboDepartment.SelectedIndex = frmC.cboDepartment.FindStringExact("12 Depot")
                                                frmC.OK_Button.PerformClick()
                                            End Sub)
            frmList.Show()
            frmList.btnNew_Click(Nothing, EventArgs.Empty)
            ' Every customer is set to 1 here, so the False read after the edit shows that the
            ' save itself cleared it.
            Scalar("UPDATE tblCustomers SET bitSync = 1")

            ' A second frmCustomer answer replaces the first, as DialogAnswers keeps one answer
            ' per form type.
            oAnswers.Answer(Of frmCustomer)(Sub(frmC)
                                                Assert.Equal(2, frmC.lvwLocations.Items.Count)
                                                ' Removing Depot, the first row, leaves only Shop,
                                                ' so the save must replace the stored locations
                                                ' rather than add to them.
                                                frmC.lvwLocations.Items.RemoveAt(0)
                                                frmC.txtContact.Text = "New Contact"
                                                frmC.OK_Button.PerformClick()
                                            End Sub)
            ' The test selects nothing here: the T200 row that btnNew_Click left selected is the
            ' one opened.
            frmList.lvwCustomers_ItemActivate(Nothing, EventArgs.Empty)
            Assert.Empty(oAnswers.Messages)
        End Using
        Assert.False(CBool(Scalar("SELECT bitSync FROM tblCustomers WHERE strCustName = 'T200'")))
        Assert.Equal("New Contact", Scalar("SELECT strContact FROM tblCustomers WHERE strCustName = 'T200'"))
        Assert.Equal("Shop", Scalar("SELECT strLocName FROM tblCustomerLoc WHERE strCustName = 'T200'"))
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblCustomerLoc WHERE strCustName = 'T200'")))

        ' A changed number takes the locations and exemptions along and keeps the department.
        Using oAnswers As New DialogAnswers, frmList As New frmCustomers
            ' A fresh frmCustomers, so the department shown comes back from the database when the
            ' customer is opened again.
            oAnswers.Answer(Of frmCustomer)(Sub(frmC)
                                                Assert.Equal("12 Depot", frmC.cboDepartment.Text)
                                                frmC.txtCustNumber.Text = "T201"
                                                frmC.OK_Button.PerformClick()
                                            End Sub)
            frmList.Show()
            frmList.lvwCustomers.FindItemWithText("T200").Selected = True
            frmList.lvwCustomers_ItemActivate(Nothing, EventArgs.Empty)
            Assert.Empty(oAnswers.Messages)
        End Using
        Assert.Equal(12, CInt(Scalar("SELECT intDept FROM tblCustomers WHERE strCustName = 'T201'")))
        ' Nothing may be left under the old number in either child table, while the exemption now
        ' sits under T201.
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblCustomerLoc WHERE strCustName = 'T200'")))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblCustomerEx WHERE strCustName = 'T200'")))
        Assert.Equal("VAT", Scalar("SELECT strTaxName FROM tblCustomerEx WHERE strCustName = 'T201'"))
    End Sub

    <Fact>
    Public Sub EditedLocationKeepsItsDeliveryRoute()
        ' Nothing instead of a name. The test expects that company to hold customer C001 with a
        ' location called Warehouse whose delivery route is R2.
        OpenTestCompany(Nothing)
        Using oAnswers As New DialogAnswers, frmList As New frmCustomers
            ' Both answers are registered up front. The location dialog opens from inside the
            ' customer dialog's answer, and the timer, which still ticks in that inner modal loop,
            ' answers it.
            oAnswers.Answer(Of frmCustomerLocation)(Sub(frmLoc)
                                                        frmLoc.txtStreet2.Text = "Gate 3"
                                                        frmLoc.OK_Button.PerformClick()
                                                    End Sub)
            oAnswers.Answer(Of frmCustomer)(Sub(frmC)
                                                frmC.tabCustomer.SelectedTab = frmC.tabLocations
                                                frmC.lvwLocations.FindItemWithText("Warehouse").Selected = True
                                                ' cmdEditLocation returns only once the location
                                                ' dialog's answer has clicked OK, so the customer's
                                                ' OK below saves the edited location.
                                                frmC.cmdEditLocation.PerformClick()
                                                frmC.OK_Button.PerformClick()
                                            End Sub)
            frmList.Show()
            frmList.lvwCustomers.FindItemWithText("C001").Selected = True
            frmList.lvwCustomers_ItemActivate(Nothing, EventArgs.Empty)
            Assert.Empty(oAnswers.Messages)
        End Using
        ' The edited row is found by its new street line. Its route, which no answer touched, must
        ' still be R2.
        Assert.Equal("R2", Scalar("SELECT strDelRouteCode FROM tblCustomerLoc WHERE strCustName = 'C001' AND strStreet2 = 'Gate 3'"))
    End Sub

    <Fact>
    Public Sub EmptyAndDuplicateCustomerNumbersAreRefused()
        OpenTestCompany("CustDup")
        ' Counts how often frmCustomer is shown, so one answer can act differently on each
        ' showing.
        Dim intShown As Integer = 0
        Using oAnswers As New DialogAnswers, frmList As New frmCustomers
            oAnswers.Answer(Of frmCustomer)(Sub(frmC)
                                                intShown += 1
                                                Select Case intShown
                                                    Case 1
                                                        FillNewCustomer(frmC, "T300")
                                                        frmC.OK_Button.PerformClick()
                                                    ' The second showing, from the second btnNew_Click:
                                                    ' first an empty number, then T300 again, which
                                                    ' already exists.
                                                    Case 2
                                                        ' No number: refused, the dialog stays.
                                                        frmC.OK_Button.PerformClick()
                                                        Assert.True(frmC.Visible)
                                                        FillNewCustomer(frmC, "T300")
                                                        frmC.OK_Button.PerformClick()
                                                    Case Else
                                                        ' Shown again after the save failed.
                                                        frmC.Cancel_Button.PerformClick()
                                                End Select
                                            End Sub)
            frmList.Show()
            frmList.btnNew_Click(Nothing, EventArgs.Empty)
            frmList.btnNew_Click(Nothing, EventArgs.Empty)
            ' Three showings and two messages: the empty number's message, then one for the failed
            ' duplicate save, whose text the test leaves open.
            Assert.Equal(3, intShown)
            Assert.Equal(2, oAnswers.Messages.Count)
            Assert.Equal("Customer Number is Required", oAnswers.Messages(0))
        End Using
        ' The refused duplicate added no second row.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblCustomers WHERE strCustName = 'T300'")))
    End Sub

End Class
