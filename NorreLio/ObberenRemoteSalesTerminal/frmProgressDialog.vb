' Sets the progress dialog's title to the application's product name.
Namespace ObberenRemoteSalesTerminal
Public Class frmProgressDialog

    Private Sub frmProgressDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = Application.ProductName
    End Sub
End Class
End Namespace
