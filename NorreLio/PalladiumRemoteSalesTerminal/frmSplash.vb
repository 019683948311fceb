Namespace PalladiumRemoteSalesTerminal
Public Class frmSplash
    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the label from the assembly version on load, e.g. 2.3.41 shows "Version 2.3
        ' Release 41"; Revision is omitted.
        Me.lblRelease.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " Release " & My.Application.Info.Version.Build
    End Sub

End Class
End Namespace
