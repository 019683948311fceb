' A dialog for entering a customer location: the delivery-route list is filled when it is built,
' labels and title take the configured names on load, and the caller reads OK or Cancel from
' DialogResult.
Namespace PalladiumRemoteSalesTerminal
Public Class frmCustomerLocation

    Public Sub New()
        InitializeComponent()
        ' The routes are listed before the caller shows a location's route.
        LoadCodes(cboDeliveryRoutes, "strDelRouteCode", "tblDeliveryRoutes")
    End Sub

    Private Sub frmCustomerLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions append a colon to the configured state/province and postal names.
        lblProv.Text = PL_NameStateProv & ":"
        lblPost.Text = PL_NamePostal & ":"
        Me.Text = PL_NameCustomer & " Location"
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' OK is enabled only while the name holds at least one character, so clearing the box
        ' disables it.
        If Len(txtName.Text) > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If
    End Sub
End Class
End Namespace
