Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The one error dialog of the program (modVars.ErrorDialog): the error's message, and its
''' details below it.
''' </summary>
Public Class frmErrorDialog

    Public Overloads Sub Show(ByVal ex As Exception, ByVal owner As IWin32Window)
        Me.Text = Application.ProductName
        lblMessage.Text = ex.Message
        txtDetails.Text = ex.ToString()
        Me.ShowDialog(owner)
    End Sub

End Class
End Namespace
