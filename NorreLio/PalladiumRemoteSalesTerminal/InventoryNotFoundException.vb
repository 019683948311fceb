Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' A document line names an item that is not in inventory (tblInv).
''' </summary>
Public Class InventoryNotFoundException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
End Namespace
