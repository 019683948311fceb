' Fills an About/splash form when it loads with the product name, version, database version,
' registered company and install key. It then fills a list view with the file version and
' last-write date of four companion binaries. Three link labels pass their text to the shell, two
' of them as mailto addresses. Errors in the library scan and in the link launches are swallowed,
' so the form keeps whatever was filled before a failure.
Imports System.io
Namespace ObberenRemoteSalesTerminal
Public Class frmSplashAbout
    Inherits System.Windows.Forms.Form

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & Application.ProductName
        lblName.Text = Application.ProductName
        lblVersion.Text = PL_ProductVersion
        lblDataVersion.Text = CStr(NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionRST)
        lblCompanyName.Text = NorreLio.Obberen.Common.Settings.mSysVariables.PL_RegisteredCompanyName
        ' Doubling ampersands stops the label from reading a single & as a mnemonic prefix. For
        ' example, "A&B" would otherwise show as "AB" with B underlined.
        lblCompanyName.Text = lblCompanyName.Text.Replace("&", "&&")
        ' Len returns zero for both an empty and a Nothing key, and either case marks the copy as
        ' an evaluation.
        If Len(NorreLio.Obberen.Common.Settings.mSysVariables.PL_InstallKey) > 0 Then
            lblProductID.Text = NorreLio.Obberen.Common.Settings.mSysVariables.PL_InstallKey
        Else
            lblProductID.Text = "Evaluation Version"
        End If

        Try
            Dim TXLib As FileInfo
            Dim SCLib As FileInfo
            Dim DBLib As FileInfo
            Dim UpdLib As FileInfo
            Dim strCOMVersion As FileVersionInfo
            Dim lvwItem As ListViewItem

            'Check for the Taxation library
            TXLib = New FileInfo(Application.StartupPath & "\PallComLibTx.dll")
            ' Rows are addressed by fixed index 0 to 3, so the designer must supply at least four
            ' rows with three columns each. Otherwise Item or SubItems throws, and the catch
            ' leaves the later rows untouched.
            lvwItem = lvwLib.Items.Item(0)
            ' A missing file leaves its row's version and date cells with their designed text.
            If TXLib.Exists Then
                strCOMVersion = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\PallComLibTx.dll")
                lvwItem.SubItems(1).Text = strCOMVersion.FileMajorPart & "." & strCOMVersion.FileMinorPart & "." &
                            strCOMVersion.FileBuildPart
                lvwItem.SubItems(2).Text = Format(TXLib.LastWriteTime, "SHORT DATE")
            End If

            'Check for the Database library
            DBLib = New FileInfo(Application.StartupPath & "\PallComLibDB.dll")
            lvwItem = lvwLib.Items.Item(1)
            If DBLib.Exists Then
                strCOMVersion = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\PallComLibDB.dll")
                lvwItem.SubItems(1).Text = strCOMVersion.FileMajorPart & "." & strCOMVersion.FileMinorPart & "." &
                            strCOMVersion.FileBuildPart
                lvwItem.SubItems(2).Text = Format(DBLib.LastWriteTime, "SHORT DATE")
            End If

            'Check for the Common library
            SCLib = New FileInfo(Application.StartupPath & "\PallComLibSt.dll")
            lvwItem = lvwLib.Items.Item(2)
            If SCLib.Exists Then
                strCOMVersion = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\PallComLibSt.dll")
                lvwItem.SubItems(1).Text = strCOMVersion.FileMajorPart & "." & strCOMVersion.FileMinorPart & "." &
                            strCOMVersion.FileBuildPart
                lvwItem.SubItems(2).Text = Format(SCLib.LastWriteTime, "SHORT DATE")
            End If

            'Check for the Software Updater
            UpdLib = New FileInfo(Application.StartupPath & "\ObberenUpdater.exe")
            ' The updater is an executable rather than a library, but it is checked the same way
            ' in the fourth row.
            lvwItem = lvwLib.Items.Item(3)
            If UpdLib.Exists Then
                strCOMVersion = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\ObberenUpdater.exe")
                lvwItem.SubItems(1).Text = strCOMVersion.FileMajorPart & "." & strCOMVersion.FileMinorPart & "." &
                            strCOMVersion.FileBuildPart
                lvwItem.SubItems(2).Text = Format(UpdLib.LastWriteTime, "SHORT DATE")
            End If
        Catch
        End Try
    End Sub

#Region "Link Clicker"
    Private Sub lnkWeb_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWeb.LinkClicked
        Try
            ' The shell picks the default handler for the label text, such as a browser for a URL.
            Process.Start(lnkWeb.Text)
        Catch
        End Try
    End Sub

    Private Sub lnkSales_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSales.LinkClicked
        Try
            ' Prefixing mailto: hands the address to the default mail client, and any failure to
            ' launch it is ignored.
            Process.Start("mailto:" & lnkSales.Text)
        Catch
        End Try
    End Sub

    Private Sub lnkSupport_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSupport.LinkClicked
        Try
            Process.Start("mailto:" + lnkSupport.Text)
        Catch
        End Try
    End Sub

#End Region

End Class
End Namespace
