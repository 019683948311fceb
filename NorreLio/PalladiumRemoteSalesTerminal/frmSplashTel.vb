' Enables the activate button only while both masked boxes are fully filled and the company name
' is longer than three characters; each of the three text-changed handlers re-runs that one check.
Namespace PalladiumRemoteSalesTerminal
Public Class frmSplashTel

    Private Sub mskActCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mskActCode.TextChanged
        GoodToGo()
    End Sub

    Private Sub mskInstallKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mskInstallKey.TextChanged
        GoodToGo()
    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCoName.TextChanged
        GoodToGo()
    End Sub

    Private Sub GoodToGo()
        ' "Acme" (4 characters) passes and "Abc" (3) fails; empty text gives a length of 0.
        If mskInstallKey.MaskCompleted = True AndAlso Len(txtCoName.Text) > 3 AndAlso mskActCode.MaskCompleted = True Then
            cmdActivate.Enabled = True
        Else
            cmdActivate.Enabled = False
        End If
    End Sub

End Class
End Namespace
