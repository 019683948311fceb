Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The item's prices, one per price list; the caller fills lvwPrices and reads the selected price.
''' </summary>
Public Class frmSalesPrice

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lvwPrices_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwPrices.ItemActivate
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwPrices_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwPrices.SelectedIndexChanged
        ' OK only with a price selected, so the caller always finds one.
        OK_Button.Enabled = lvwPrices.SelectedItems.Count > 0
    End Sub

End Class
End Namespace
