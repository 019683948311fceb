' Lets the user choose the SQL instance and login that Palladium Remote Sales Terminal stores
' through clServerSetRST. Load reads the saved settings and preselects either default-password
' mode or user-defined mode. The two option handlers then show or hide the credential fields, and
' every edit calls GoodToGo to decide whether OK is enabled. OK checks the instance name, writes
' the chosen credentials to a new clServerSetRST and saves it, and closes with DialogResult.OK
' only when saving succeeds.
Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
Public Class frmServerReg

    Private Sub frmServerReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oSet As New clServerSetRST(clServerSetRST.PalladiumApplication.RemoteSalesTerminal)
            If oSet.IsSetup Then
                Me.txtInstance.Text = oSet.InstanceName
                ' Setting this fires optUserDefined_CheckedChanged, which clears the password box,
                ' so the saved password is never shown and OK stays disabled until one is typed.
                Me.optUserDefined.Checked = True
                Me.txtUser.Text = oSet.UserName
            Else
                Me.optDefaultPwd.Checked = True
            End If

        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' InStr returns the backslash position, which counts as True when nonzero:
        ' "PC1\SQLEXPRESS" gives 4 and is rejected, while "SQLEXPRESS" gives 0 and passes.
        If InStr(Me.txtInstance.Text, "\") Then
            MessageBox.Show("An instance name has been entered for the SQL connection, however, it looks like an entire server name has been entered. If you are using the default instance, please leave the instance name blank. Otherwise, only enter the name of the instance of SQL that Palladium Remote Sales Terminal should connect to (omit the server name as the server must be on the local computer).", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtInstance.Focus()
        Else
            Try
                Dim oSet As New clServerSetRST(clServerSetRST.PalladiumApplication.RemoteSalesTerminal)
                ' A blank instance name is accepted and saved as is.
                oSet.InstanceName = Me.txtInstance.Text
                If Not Me.optDefaultPwd.Checked Then
                    oSet.UserName = Me.txtUser.Text
                    oSet.Password = Me.txtPassword.Text
                Else
                    oSet.UserName = "sa"
                    oSet.Password = "<DEFAULT_SA_PASSWORD>"
                End If
                oSet.SaveSettings()
            Catch ex As Exception
                ErrorDialog.Show(ex, Me)
                ' Returning here skips the close, so the dialog stays open with its entries after
                ' a failed save.
                Return
            End Try

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing is saved on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShow.CheckedChanged
        If Me.chkShow.Checked Then
            ' Chr(0) turns masking off, so the password shows as typed.
            Me.txtPassword.PasswordChar = Chr(0)
        Else
            Me.txtPassword.PasswordChar = "*"
        End If
    End Sub

    Private Sub txtInstance_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInstance.KeyDown
        'KEY EVENT HANDLERS-------------------------------------------------
        'Palladium does not like semicolons or commas, so trap for and
        'beep at them and set flags to not display them.
        If e.KeyValue = 186 Or e.KeyValue = 188 Then
            Beep()
            e.Handled = True
            ' SuppressKeyPress also stops the KeyPress event, so the character never reaches the
            ' box.
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInstance.TextChanged, txtUser.TextChanged, txtPassword.TextChanged
        GoodToGo()
    End Sub

    Private Sub optDefaultPwd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDefaultPwd.CheckedChanged
        If Me.optDefaultPwd.Checked Then
            Me.txtUser.Visible = False
            Me.lblUser.Visible = False
            Me.txtPassword.Visible = False
            Me.lblPassword.Visible = False
            Me.chkShow.Visible = False
            ' Unchecking here means the password starts masked when user-defined mode is chosen
            ' again.
            Me.chkShow.Checked = False
        End If

        GoodToGo()
    End Sub

    Private Sub optUserDefined_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUserDefined.CheckedChanged
        If Me.optUserDefined.Checked Then
            Me.txtPassword.Clear()
            Me.chkShow.Checked = False

            Me.txtUser.Visible = True
            Me.lblUser.Visible = True
            Me.txtPassword.Visible = True
            Me.lblPassword.Visible = True
            Me.chkShow.Visible = True
        End If

        GoodToGo()
    End Sub

    Private Sub GoodToGo()
        ' OK is disabled only in user-defined mode when either box is empty. For example, user
        ' "bob" with no password disables it, while default mode always enables it.
        If Me.optUserDefined.Checked AndAlso (Len(Me.txtPassword.Text) = 0 Or Len(Me.txtUser.Text) = 0) Then
            Me.OK_Button.Enabled = False
        Else
            Me.OK_Button.Enabled = True
        End If
    End Sub
End Class
End Namespace
