Imports NorreLio.Obberen.Common.Tax
Imports C1.Win.C1FlexGrid

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSales
    Inherits System.Windows.Forms.Form

    '=================================================================================
    ' General routines
    '================================================================================='

    ' Check if the sales grid still needs the manual add row to add another row

    Friend Sub ValidateGridAddNewIfNeeded()
        CalcTotals()

        ' Row 0 is skipped. The last row is checked too, so a blank row already at the bottom
        ' stops the add and repeated calls never stack blank rows.
        For iRow As Integer = 1 To flxSales.Rows.Count - 1
            ' An empty cell reads as length 0, so it counts as missing.
            If Len(CStr(flxSales(iRow, 1))) = 0 Or _
               Len(CStr(flxSales(iRow, 4))) = 0 Or _
               Len(CStr(flxSales(iRow, 37))) = 0 Then
                Exit Sub
            ElseIf Len(CStr(flxSales(iRow, 3))) = 0 Then
                Exit Sub
            ElseIf Len(CStr(flxSales(iRow, 8))) = 0 And oTaxCodes.TaxNotSetup = False Then
                Exit Sub
            End If
        Next iRow

        'If we have not exited with the routine to look as though there is sufficient info.
        'to allow for another row we add it here

        flxSales.Rows.Count += 1
        ' Scrolls the new row into view.
        flxSales.ShowCell(flxSales.Rows.Count - 1, 0)
    End Sub

    Private Sub flxSales_AfterDeleteRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.AfterDeleteRow
        ' If the deleted row was the blank one, every remaining row may be complete, so a new
        ' blank row is added.
        ValidateGridAddNewIfNeeded()
    End Sub

    Private Sub flxSales_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.AfterEdit
        '*******************************************************************************
        ' Additional code to complete after the data has been entered/edited on a sale
        ' ------------------------------------------------------------------------------
        ' Parameters:  Col and Row for the cell that has been entered or changed
        '*******************************************************************************
        FlxAfterEdit(e.Col, e.Row)
    End Sub

End Class
End Namespace
