Imports System.Windows.Forms
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports NorreLio.ObberenRemoteSalesTerminal
Imports Xunit

''' <summary>
''' The start as mStartup runs it: the licence choices and the local server's settings.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub DemoChoiceGoesOnUnlicensed()
        ' Abort, the demo choice, returns True and goes on without storing any licence.
        Assert.True(mStartup.ActOnLicenceChoice(DialogResult.Abort, "DISK-0001").Value)
        ' No licence is stored: not valid, an evaluation version.
        Assert.False(New clProdSet(clProdSet.PalladiumApplication.RST2014).CheckActivationValid("DISK-0001"))
        ' Without a licence, the registered company name reads Evaluation Version.
        Assert.Equal("Evaluation Version", PL_RegisteredCompanyName)
        ' Cancel returns False, so the start does not go on.
        Assert.False(mStartup.ActOnLicenceChoice(DialogResult.Cancel, "DISK-0001").Value)
    End Sub

    <Fact>
    Public Sub RegistrationIsRefusedByTheLicenceServer()
        UseLicenceStandIn()
        Using frmReg As New frmSplashReg
            frmReg.mskInstallKey.Text = "6022012345678901234567890"
            frmReg.txtCoName.Text = "Test Company"
            frmReg.txtContact.Text = "Test Contact"
            frmReg.txtEmail.Text = "test@example.com"
            ' RegisterFromForm throws instead of returning, and the exception carries the licence
            ' server's message.
            Dim ex = Assert.Throws(Of SoftwareActivationException)(Function() mStartup.RegisterFromForm(frmReg, "DISK-0001"))
            Assert.Equal("This licence server does not accept registrations or activations.", ex.Message)
        End Using
        ' A fresh clProdSet reads the stored state, so this checks that the refused registration
        ' stored nothing for DISK-0001.
        Assert.False(New clProdSet(clProdSet.PalladiumApplication.RST2014).CheckActivationValid("DISK-0001"))
    End Sub

    <Fact>
    Public Sub MadeUpPhoneActivationCodeIsRefused()
        Dim oProd As New clProdSet(clProdSet.PalladiumApplication.RST2014)
        Using frmTel As New frmSplashTel
            ' The activation key is the one clProdSet generates, so only the code, thirty 1s, is
            ' made up. ActivateByPhone must throw, and TestActivationCode gives False for the same
            ' pair when called directly.
            frmTel.mskActKey.Text = oProd.GenerateActKey()
            frmTel.mskActCode.Text = New String("1"c, 30)
            frmTel.mskInstallKey.Text = "6022012345678901234567890"
            frmTel.txtCoName.Text = "Test Company"
            frmTel.txtHDDSerial.Text = "DISK-0001"
            Dim ex = Assert.Throws(Of SoftwareActivationException)(Sub() mStartup.ActivateByPhone(frmTel, oProd))
            Assert.Equal("Activation Code is invalid.", ex.Message)
            Assert.False(oProd.TestActivationCode(frmTel.mskActKey.Text, frmTel.mskActCode.Text))
        End Using
        Assert.False(New clProdSet(clProdSet.PalladiumApplication.RST2014).CheckActivationValid("DISK-0001"))
    End Sub

    <Fact>
    Public Sub LocalServerSettingsAreSavedAndReadBack()
        ' A second instance for the same application reads back what SaveSettings wrote, and then
        ' counts as set up.
        Dim oSet As New clServerSetRST(clServerSetRST.PalladiumApplication.RemoteSalesTerminal)
        oSet.InstanceName = "SQLEXPRESS"
        oSet.UserName = "terminal"
        oSet.Password = "secret"
        oSet.SaveSettings()
        Dim oRead As New clServerSetRST(clServerSetRST.PalladiumApplication.RemoteSalesTerminal)
        Assert.True(oRead.IsSetup)
        Assert.Equal("SQLEXPRESS", oRead.InstanceName)
        Assert.Equal("terminal", oRead.UserName)
        Assert.Equal("secret", oRead.Password)
        ' The connection string built for master names the server as localhost with the saved
        ' instance.
        Assert.Contains("Data Source=localhost\SQLEXPRESS", mStartup.LocalConnectionString(oRead, "master"))
    End Sub

    <Fact>
    Public Sub TerminalSettingsAreSavedAndShownAgain()
        OpenTestCompany("SetCo")
        Using oAnswers As New DialogAnswers
            ' The handler fills in frmSettings when the menu opens it, then presses OK. Messages
            ' must stay empty, so no other dialog may appear.
            oAnswers.Answer(Of frmSettings)(Sub(frmSet)
                                                frmSet.txtServer.Text = "accounts-server"
                                                frmSet.txtCo.Text = "Central"
                                                frmSet.txtUser.Text = "syncuser"
                                                frmSet.txtPassword.Text = "syncpass"
                                                frmSet.nudTerminalNo.Value = 3
                                                frmSet.nudNextSo.Value = 25
                                                frmSet.optSpecifyLocation.Checked = True
                                                frmSet.cboLocation.Text = "MAIN"
                                                frmSet.optQuickProcessingYes.Checked = True
                                                frmSet.OK_Button.PerformClick()
                                            End Sub)
            MainForm.mnuFileSettings.PerformClick()
            Assert.Empty(oAnswers.Messages)
            ' OpenTestCompany sets terminal 7, so a value of 3 shows the dialog's value was
            ' applied.
            Assert.Equal(3, RSTTerminalNumber)
            Assert.Equal("MAIN", mStartup.RSTLocation)
            ' A next order number of 25 is stored as the last number used, 24, the same rule
            ' tblLastIDs follows after recording SO000003.
            Assert.Equal(24, CInt(Scalar("SELECT lngSONumber FROM tblLastIDs")))
            ' The user is not stored as typed. The sync tests write this column through
            ' clEncryption.
            Assert.NotEqual("syncuser", Scalar("SELECT strUser FROM tblSettings"))

            ' Opening the settings again must show every saved value, with the user and password
            ' as typed, and Cancel leaves them as they are.
            oAnswers.Answer(Of frmSettings)(Sub(frmSet)
                                                Assert.Equal("accounts-server", frmSet.txtServer.Text)
                                                Assert.Equal("syncuser", frmSet.txtUser.Text)
                                                Assert.Equal("syncpass", frmSet.txtPassword.Text)
                                                Assert.Equal(25D, frmSet.nudNextSo.Value)
                                                Assert.Equal("MAIN", frmSet.cboLocation.Text)
                                                Assert.True(frmSet.optQuickProcessingYes.Checked)
                                                frmSet.Cancel_Button.PerformClick()
                                            End Sub)
            MainForm.mnuFileSettings.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Points the licence web service's address setting at the stand-in that scripts/test.sh starts
    ''' (the program's own .config does this for NorreLio.exe; under the test runner the setting is
    ''' read from the runner's config, so it is set here).
    ''' </summary>
    Private Sub UseLicenceStandIn()
        ' Finds the settings class by name in clProdSet's assembly and reads its shared Default
        ' instance by reflection. The indexer then changes the licence service address in memory
        ' for this process.
        Dim tSettings As Type = GetType(clProdSet).Assembly.GetType("NorreLio.Obberen.Common.Settings.My.MySettings")
        Dim oSettings As Configuration.ApplicationSettingsBase = CType(tSettings.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        oSettings("PallComLibSt_PalladiumWeb_PalladWeb2014") = "http://127.0.0.1:18642/PalladWeb2014.asmx"
    End Sub

End Class
