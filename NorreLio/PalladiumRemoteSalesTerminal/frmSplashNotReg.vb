' Checks prerequisites when the form loads, then offers a choice of setup path and tells the
' caller which path the user picked. On load, clPalPrerequisites runs three checks, and each
' result ticks one checkbox. GoodToGo then reads those checkboxes and shows either the OK label or
' a warning with a website link. The continue button turns the selected option into its own
' DialogResult value. Exit and the link both close the form with Cancel.
Namespace PalladiumRemoteSalesTerminal
Public Class frmSplashNotReg

    Private Sub frmSplashNotReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim clPre As New clPalPrerequisites
            chkCrystalReports.Checked = clPre.IsCrystal()
            chkNetFramework.Checked = clPre.IsDotNet()
            chkSQLServer.Checked = clPre.IsSqlExpress()

            ' GoodToGo reads the checkbox states set just above, so it must run after them. If any
            ' check throws, GoodToGo is skipped and the catch shows a general warning instead.
            GoodToGo()

        Catch ex As Exception

            lblInstalledAppsWarning.Text = "Please make sure that the Prerequisites have been downloaded and " & _
                                           "installed from the Palladium Website."
            lblInstalledAppsWarning.Visible = True
            lblInstalledAppsOK.Visible = False
            lnkWebsite.Visible = True

        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinue.Click

        ' Each option maps to its own DialogResult: demo gives Abort, register-and-activate gives
        ' OK, already registered gives Retry, and phone gives Ignore.
        If optDemo.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        ElseIf optRegAndAct.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf optAlreadyReg.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        ElseIf optPhone.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.Ignore
        Else
            ' With no option selected, the form stays open and DialogResult is left unchanged.
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lnkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        ' If the browser fails to open, the error is swallowed, so the form still closes with
        ' Cancel below.
        Try
            Process.Start("http://www.rst-vendor.example")
        Catch
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GoodToGo()
        Try

            ' The checks run in a fixed order, so only the first missing item is reported. For
            ' example, if the first and third items are both missing, only the first warning
            ' appears.
            If Not chkCrystalReports.Checked Then

                lblInstalledAppsWarning.Text = "Crystal Reports Missing - Please download the Prerequisites from the Palladium Website and install."
                lblInstalledAppsWarning.Visible = True
                lblInstalledAppsOK.Visible = False
                lnkWebsite.Visible = True

            ElseIf Not chkNetFramework.Checked Then

                lblInstalledAppsWarning.Text = "Microsoft .NET Framework Missing - Please download the Prerequisites from the Palladium Website and install."
                lblInstalledAppsWarning.Visible = True
                lblInstalledAppsOK.Visible = False
                lnkWebsite.Visible = True

            ElseIf Not chkSQLServer.Checked Then

                ' Unlike the other two warnings, this one tells the user they may still continue.
                lblInstalledAppsWarning.Text = "Microsoft SQL Server Missing - For local SQL Server installations, download SQL Server from the Palladium Website and install, else continue to setup your terminal."
                lblInstalledAppsWarning.Visible = True
                lblInstalledAppsOK.Visible = False
                lnkWebsite.Visible = True

            Else

                lblInstalledAppsOK.Visible = True
                lblInstalledAppsWarning.Visible = False

            End If

        Catch ex As Exception

            lblInstalledAppsWarning.Text = "Please make sure that the Prerequisites have been downloaded and " & _
                               "installed from the Palladium Website."
            lblInstalledAppsWarning.Visible = True
            lblInstalledAppsOK.Visible = False
            lnkWebsite.Visible = True

        End Try
    End Sub

End Class
End Namespace
