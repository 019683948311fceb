Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The tax of one line, one row per tax definition (the caller fills flxTaxLine: definition,
''' status, rate, included, item exempt, customer exempt, tax amount); only the amounts can be
''' changed, and the caller reads them back.
''' </summary>
Public Class frmTaxLine

    Public Sub New(ByVal LineAmount As Decimal)
        ' This call is required by the designer.
        InitializeComponent()
        lblAmount.Text = "Line Amount: " & Format(LineAmount, "#,##0.00")
    End Sub

    Private Sub frmTaxLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OK_Button.Enabled = True
    End Sub

    Private Sub flxTaxLine_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxTaxLine.BeforeEdit
        If e.Row < 1 Or e.Col <> 6 Then e.Cancel = True
    End Sub

    Private Sub flxTaxLine_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxTaxLine.AfterEdit
        ' An amount that is not a number is taken as none.
        If Not IsNumeric(flxTaxLine(e.Row, 6)) Then flxTaxLine(e.Row, 6) = 0D
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        flxTaxLine.FinishEditing()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
