Imports NorreLio.PalladiumInternetObjects
Imports NorreLio.PalladiumDatabaseObjects
Imports NorreLio.PalladiumGlobalObjects
Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSync
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Modal and owned by this form, so the sync screen waits until settings close.
    ''' </summary>
    Private Sub ShowSetings()
        Dim dlg As New frmSettings
        dlg.ShowDialog(Me)
    End Sub

End Class

End Namespace
