' A dialog for picking a tax code from lvwTaxCode that closes with OK or Cancel as its result.
' Activating a list item, for example by double-click, goes through the OK button's own click
' handler. OK is enabled only while a code is selected.
Namespace PalladiumRemoteSalesTerminal
Public Class frmTaxCodePicker

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lvwTaxCode_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwTaxCode.ItemActivate
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwTaxCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwTaxCode.SelectedIndexChanged
        ' Clearing the selection disables OK, so OK cannot be pressed until a tax code is chosen
        ' again.
        If lvwTaxCode.SelectedItems.Count = 0 Then
            OK_Button.Enabled = False
        Else
            OK_Button.Enabled = True
        End If
    End Sub

End Class
End Namespace
