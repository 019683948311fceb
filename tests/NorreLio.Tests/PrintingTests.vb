Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports NorreLio.ObberenRemoteSalesTerminal
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports Xunit

''' <summary>
''' A recorded sales order of the sample company e-mailed and printed through frmSales, with the
''' templates and printers of the forms setup.
''' </summary>
Public Class PrintingTests

    ''' <summary>
    ''' E-mails the recorded SO000003 with the test template set globally. It then reads the one
    ''' mail file written to the outbox, decodes its PDF attachment and looks for the customer, both
    ''' items and the total in it.
    ''' </summary>
    <Fact>
    Public Sub EmailedOrderHoldsItsCustomerLinesAndTotal()
        ' The outbox folder is named in NORRELIO_OUTBOX before the e-mail is sent, and the mail is
        ' looked for there afterwards.
        Dim strOutbox As String = NewFolder("NORRELIO_OUTBOX")
        Using oAnswers As New DialogAnswers, frm As frmSales = RecordedOrder()
            Dim oForms As New clFormsSets
            oForms.UpdateSO(clFormsSets.FormsSet.GlobalSet) = TestTemplate()
            oForms.UpdateReceivablesEmail(clFormsSets.FormsSet.GlobalSet) = "Your order is attached."
            ' Saved before the menu click, so the e-mail uses this template and this message text.
            oForms.SaveSet(clFormsSets.FormsSet.GlobalSet)
            frm.mnuFileEmail.PerformClick()
            Assert.Empty(oAnswers.Messages)
        End Using
        Dim strMail As String = File.ReadAllText(Directory.GetFiles(strOutbox).Single())
        Assert.Contains("To: invoices@brightside.example", strMail)
        Assert.Contains("Your order is attached.", strMail)
        ' Captures the base64 body that follows the attachment's headers and blank line, up to the
        ' first character that is neither base64 nor a line break.
        Dim mtcPdf As Match = Regex.Match(strMail, "filename=""Sample - Sales Order SO000003\.pdf""\r\n\r\n([A-Za-z0-9+/=\r\n]+)")
        ' Code page 28591, Latin-1, turns each byte into one character, so plain text inside the
        ' PDF can be found with Contains.
        Dim strPdf As String = Encoding.GetEncoding(28591).GetString(Convert.FromBase64String(mtcPdf.Groups(1).Value))
        For Each strText As String In {"strCustDesc: Brightside Hardware", "HAM-001", "NAIL-050", "decTotal: 65.55"}
            Assert.Contains(strText, strPdf)
        Next
        Assert.True(CBool(Scalar("SELECT bitEmailed FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'")))
    End Sub

    ''' <summary>
    ''' Chooses a sales order template and printer through frmFormsSetup from frmMain's menu, then
    ''' prints two copies. It checks the spool, and that the printer choice holds for this machine
    ''' only.
    ''' </summary>
    <Fact>
    Public Sub FormsSetupChoiceIsThisMachinesAndTheNextPrintUsesIt()
        Dim strSpool As String = NewFolder("NORRELIO_SPOOL")
        Dim strTemplate As String = Path.Combine(NewFolder(Nothing), "Office Order.rpt")
        ' The template is copied under its own name, so the spooled file names show which template
        ' was printed.
        File.Copy(TestTemplate(), strTemplate)
        Using oAnswers As New DialogAnswers, frm As frmSales = RecordedOrder(), frmHome As New frmMain
            oAnswers.Answer(Of frmFormsSetup)(Sub(frmSetup)
                                                  frmSetup.txtSO.Text = strTemplate
                                                  frmSetup.chkSO.Checked = False
                                                  ' No printer is installed here: one stands in for it.
                                                  If frmSetup.cboSO.FindStringExact("Office Laser") < 0 Then frmSetup.cboSO.Items.Add("Office Laser")
                                                  frmSetup.cboSO.SelectedIndex = frmSetup.cboSO.FindStringExact("Office Laser")
                                                  frmSetup.OK_Button.PerformClick()
                                              End Sub)
            ' Opens frmFormsSetup modally. The answer above fills it and clicks OK before this
            ' call returns.
            frmHome.mnuFileFormsSetup.PerformClick()
            frm.txtNoCopies.Text = "2"
            frm.mnuFilePrint.PerformClick()
            Assert.Empty(oAnswers.Messages)
        End Using
        ' The first 20 characters of each spooled file's name are dropped and the rest sorted, so
        ' the check ignores that prefix and the order the files were written in.
        Dim strCopies() As String = Directory.GetFiles(Path.Combine(strSpool, "Office Laser")).Select(Function(f) Path.GetFileNameWithoutExtension(f).Substring(20)).OrderBy(Function(f) f).ToArray()
        Assert.Equal({"Office Order copy 1 of 2", "Office Order copy 2 of 2"}, strCopies)
        Assert.True(CBool(Scalar("SELECT bitPrinted FROM tblOrderDoc WHERE strOrdDocID = 'SO000003'")))

        Assert.Equal("Office Laser", New clFormsSets().PrinterSO)
        ' Saved under another machine's name, the printer is not this machine's.
        Scalar("UPDATE tblFormsP SET strMachine = 'ANOTHER-PC'")
        Dim oForms As New clFormsSets
        ' Under another machine's name the printer reads blank, while the template path is still
        ' read.
        Assert.Equal("", oForms.PrinterSO)
        Assert.Equal(strTemplate, oForms.SO)
    End Sub

    ''' <summary>
    ''' Sales order SO000003 of C001 with two item lines, recorded.
    ''' </summary>
    Private Shared Function RecordedOrder() As frmSales
        Dim frm As frmSales = SalesTests.OpenSales(frmSales.SalesType.SalesOrder, "C001")
        SalesTests.AddLine(frm, 1, "HAM-001", 2)
        SalesTests.AddLine(frm, 2, "NAIL-050", 4)
        ' Recorded before the form is returned, so SO000003 exists in tblOrderDoc. The caller
        ' disposes the form.
        Assert.True(frm.RecordDocument())
        Return frm
    End Function

    ''' <summary>
    ''' The sales order template the build puts beside the tests.
    ''' </summary>
    Private Shared Function TestTemplate() As String
        Return Path.Combine(Path.GetDirectoryName(GetType(PrintingTests).Assembly.Location), "Forms", "Ent_SalesOrder.rpt")
    End Function

    ''' <summary>
    ''' A new empty folder, named in that environment variable where one is given.
    ''' </summary>
    Private Shared Function NewFolder(ByVal Variable As String) As String
        ' A random name under ApplicationData gives a new empty folder on each call, so files from
        ' earlier runs are never counted. The variable is set on this process, so the program's
        ' code running in the same process sees it.
        Dim strFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Path.GetRandomFileName())
        Directory.CreateDirectory(strFolder)
        If Variable IsNot Nothing Then Environment.SetEnvironmentVariable(Variable, strFolder)
        Return strFolder
    End Function

End Class
