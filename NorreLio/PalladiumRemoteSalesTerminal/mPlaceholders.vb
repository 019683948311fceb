Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The designers write the company's own words as placeholders (#Cust#, #Rec#...): a form's Load
''' puts the PL_Name* words in their place.
''' </summary>
Module mPlaceholders

    Friend Function ReplaceNames(ByVal Text As String) As String
        If Text Is Nothing OrElse Text.IndexOf("#"c) < 0 Then Return Text
        Return Text.Replace("#Cust#", PL_NameCustomer).Replace("#Rec#", PL_NameRecord).Replace("#Vend#", PL_NameVendors).Replace("#Prov#", PL_NameStateProv).Replace("#Post#", PL_NamePostal)
    End Function

    ''' <summary>
    ''' The texts of a control, of the controls it holds and of its tool strips' items.
    ''' </summary>
    Friend Sub ReplaceNamePlaceholders(ByVal ctlParent As Control)
        ctlParent.Text = ReplaceNames(ctlParent.Text)
        If TypeOf ctlParent Is ToolStrip Then ReplaceItemNames(CType(ctlParent, ToolStrip).Items)
        For Each ctl As Control In ctlParent.Controls
            ReplaceNamePlaceholders(ctl)
        Next
    End Sub

    Private Sub ReplaceItemNames(ByVal Items As ToolStripItemCollection)
        For Each tsi As ToolStripItem In Items
            tsi.Text = ReplaceNames(tsi.Text)
            If TypeOf tsi Is ToolStripDropDownItem Then ReplaceItemNames(CType(tsi, ToolStripDropDownItem).DropDownItems)
        Next
    End Sub

End Module
End Namespace
