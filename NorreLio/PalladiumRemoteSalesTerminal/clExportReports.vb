Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Exports a report through its ReportDocument: to a file the user picks, or, to e-mail it, to a
''' file in the temporary folder that is then handed to the mail program with the message.
''' FileName is the file's name without its extension.
''' </summary>
Public Class clExportReports

    Public Shared Function ExportToPDF(ByVal FileName As String, ByVal ReportSource As Object, ByVal Email As Boolean, Optional ByVal EmailTo As String = "", Optional ByVal EmailBody As String = "") As String
        Return Export(FileName, CType(ReportSource, ReportDocument), Email, ExportFormatType.PortableDocFormat, ".pdf", "PDF files (*.pdf)|*.pdf", EmailTo, EmailBody)
    End Function

    Public Shared Function ExportToExcel(ByVal FileName As String, ByVal Report As ReportDocument, ByVal Email As Boolean) As String
        Return Export(FileName, Report, Email, ExportFormatType.Excel, ".xls", "Excel files (*.xls)|*.xls", "", "")
    End Function

    Public Shared Function ExportToWord(ByVal FileName As String, ByVal Report As ReportDocument, ByVal Email As Boolean) As String
        Return Export(FileName, Report, Email, ExportFormatType.WordForWindows, ".doc", "Word files (*.doc)|*.doc", "", "")
    End Function

    ''' <summary>
    ''' Returns the file written, or "" when the user cancelled the save.
    ''' </summary>
    Private Shared Function Export(ByVal FileName As String, ByVal Report As ReportDocument, ByVal Email As Boolean, ByVal Format As ExportFormatType, ByVal Extension As String, ByVal Filter As String, ByVal EmailTo As String, ByVal EmailBody As String) As String
        ' Characters a file name cannot hold are replaced.
        Dim strName As String = String.Join("_", FileName.Split(Path.GetInvalidFileNameChars())) & Extension
        Dim strFile As String
        If Email Then
            strFile = Path.Combine(Path.GetTempPath(), strName)
        Else
            Using dlgSave As New SaveFileDialog
                dlgSave.FileName = strName
                dlgSave.Filter = Filter
                If dlgSave.ShowDialog() <> DialogResult.OK Then Return ""
                strFile = dlgSave.FileName
            End Using
        End If

        Report.ExportToDisk(Format, strFile)
        If Email Then Mail.MailProgram.Send(EmailTo, FileName, EmailBody, strFile)
        Return strFile
    End Function

End Class
End Namespace
