' Shows a Crystal Reports report in a viewer and lets the user export or email it. On load the
' form shows the current company name, hides the viewer logo and recolours the viewer's toolbars.
' Six menu handlers build a file name from the company name and this form's caption. Each passes
' the viewer's report source to the matching clExportReports method, with True from the email
' items and False from the export items.
Option Strict On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports NorreLio.Obberen.Common.Settings

Namespace ObberenRemoteSalesTerminal
Public Class frmCrystalViewer

#Region " Form Control "

    Private Sub frmCrystalViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tslCoName.Text = PL_CurrentCompanyName

        ' Any exception while styling the viewer is swallowed, so the form still opens with
        ' default styling.
        Try
            cvrReportView.ShowLogo = False
            ' Only direct children of the viewer are checked, so a ToolStrip nested deeper keeps
            ' its own colour.
            For Each vCtrl As Control In cvrReportView.Controls
                If TypeOf vCtrl Is ToolStrip Then
                    vCtrl.BackColor = Color.FromArgb(207, 219, 224)
                End If
            Next
        Catch
        End Try

    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnHome.Click
        ' The main form is restored before it is brought forward, because a minimized window would
        ' stay hidden.
        If MainForm.WindowState = FormWindowState.Minimized Then MainForm.WindowState = FormWindowState.Normal
        MainForm.BringToFront()
    End Sub

#End Region

#Region " Export/Email as Clicks "

    Private Sub tsmEmail_PDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmEmail_PDF.Click

        ' With company "North" and caption "Sales Report" the name becomes "North - Sales Report".
        Dim strFileName As String = String.Format("{0} - {1}", PL_CurrentCompanyName, Me.Text)
        Call clExportReports.ExportToPDF(strFileName, cvrReportView.ReportSource, True)

    End Sub

    Private Sub tsmEmail_Excel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmEmail_Excel.Click

        Dim strFileName As String = String.Format("{0} - {1}", PL_CurrentCompanyName, Me.Text)
        ' Excel and Word take a ReportDocument, so the source is cast; a source of another type
        ' throws InvalidCastException.
        Call clExportReports.ExportToExcel(strFileName, CType(cvrReportView.ReportSource, ReportDocument), True)

    End Sub

    Private Sub tsmEmail_Word_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmEmail_Word.Click

        Dim strFileName As String = String.Format("{0} - {1}", PL_CurrentCompanyName, Me.Text)
        Call clExportReports.ExportToWord(strFileName, CType(cvrReportView.ReportSource, ReportDocument), True)

    End Sub

    Private Sub tsmExport_PDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmExport_PDF.Click

        Dim strFileName As String = String.Format("{0} - {1}", PL_CurrentCompanyName, Me.Text)
        ' This is the same call as the PDF email item, differing only in passing False.
        Call clExportReports.ExportToPDF(strFileName, cvrReportView.ReportSource, False)

    End Sub

    Private Sub tsmExport_Excel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmExport_Excel.Click

        Dim strFileName As String = String.Format("{0} - {1}", PL_CurrentCompanyName, Me.Text)
        Call clExportReports.ExportToExcel(strFileName, CType(cvrReportView.ReportSource, ReportDocument), False)

    End Sub

    Private Sub tsmExport_Word_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmExport_Word.Click

        Dim strFileName As String = String.Format("{0} - {1}", PL_CurrentCompanyName, Me.Text)
        Call clExportReports.ExportToWord(strFileName, CType(cvrReportView.ReportSource, ReportDocument), False)

    End Sub

#End Region

End Class
End Namespace
