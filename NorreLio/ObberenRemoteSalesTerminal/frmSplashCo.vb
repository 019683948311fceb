Namespace ObberenRemoteSalesTerminal
Public Class frmSplashCo

    ''' <summary>
    ''' One-shot switch that the caller can set: while it is True, the next activation of a company
    ''' item returns Ignore instead of OK and clears the switch, so later activations return OK
    ''' again.
    ''' </summary>
    Friend blnDealerToolsActive As Boolean = False
    ''' <summary>
    ''' Text shown by lnkViewError; it stays empty unless the caller fills it before showing the
    ''' form.
    ''' </summary>
    Friend ErrorMessage As String = ""

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblVersion.Text = "Version: " & PL_ProductVersion

    End Sub

    ''' <summary>
    ''' Closing from the title bar leaves DialogResult as Cancel; that exit is refused until the
    ''' background loader sets its loaded flag, while closes caused by any other result are let
    ''' through.
    ''' </summary>
    Private Sub frmSplashCo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If mThreadB.ThreadBCrystalLoaded = False And Me.DialogResult = Windows.Forms.DialogResult.Cancel Then

            Windows.Forms.MessageBox.Show("Please wait for Crystal Reports to finish loading before trying to exit.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True

        End If

    End Sub

    ''' <summary>
    ''' Keeps the error-details link visible exactly when the no-connection notice is, so details
    ''' can only be opened alongside that notice.
    ''' </summary>
    Private Sub lblNoConn_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNoConn.VisibleChanged

        lnkViewError.Visible = lblNoConn.Visible

    End Sub

    Private Sub lnkHelpDesk_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelpDesk.LinkClicked

        ' Any exception from starting the browser is discarded and the splash stays open; the
        ' other two web links follow the same pattern.
        Try

            System.Diagnostics.Process.Start("http://www.vendorweb.example/helpdesk")

        Catch

        End Try

    End Sub

    Private Sub lnkOnlineDocs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkOnlineDocs.LinkClicked
        Try

            System.Diagnostics.Process.Start("http://www.vendorweb.example/onlinehelp/2013RST/")

        Catch

        End Try

    End Sub

    Private Sub lnkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked

        Try

            System.Diagnostics.Process.Start("http://www.vendor.example")

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Setting DialogResult on this modal form closes it and returns the value to the caller: Yes
    ''' means new, No means restore.
    ''' </summary>
    Private Sub lnkNew_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNew.LinkClicked

        Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    Private Sub lnkRestore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRestore.LinkClicked

        Me.DialogResult = Windows.Forms.DialogResult.No

    End Sub

    Private Sub lnkSample_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSample.LinkClicked

        ' Abort is returned only after the user confirms; answering No leaves the splash open.
        If MessageBox.Show("Would you like to install or restore the sample company?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

            Me.DialogResult = Windows.Forms.DialogResult.Abort

        End If

    End Sub

    Private Sub lnkServers_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkServers.LinkClicked

        Dim frmSC As New frmServerReg

        ' Retry tells the caller to start again, and it is returned only when the registration
        ' dialog ends with OK.
        If frmSC.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Me.DialogResult = Windows.Forms.DialogResult.Retry

        End If

    End Sub

    Private Sub lnkViewError_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkViewError.Click

        MessageBox.Show(ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    Private Sub lvwCos_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCos.ItemActivate

        ' Guards against activation when no item is selected, so the form closes only once a
        ' company has been picked.
        If Me.lvwCos.SelectedItems.Count <> 0 Then
            If Me.blnDealerToolsActive = False Then

                Me.DialogResult = Windows.Forms.DialogResult.OK

            Else

                Me.blnDealerToolsActive = False
                Me.DialogResult = Windows.Forms.DialogResult.Ignore

            End If

        End If

    End Sub

End Class
End Namespace
