Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Prints, previews and e-mails a sales screen's document through its report template: the
''' template and printer the forms setup (clFormsSets) gives for the document's kind, filled with
''' the document's DataSet.
''' </summary>
Module mSalesPrinting

    Friend Enum PrintAction
        Print
        Preview
        Email
    End Enum

    ''' <summary>
    ''' Kind is the forms set's document kind: SO, QU, CR or QS. Title names the document ("Sales
    ''' Order SO000003") in the viewer's caption and the e-mail, which goes to the customer's invoice
    ''' address (none for a customer typed in). Printing and e-mailing set the document's bitPrinted
    ''' or bitEmailed in DocTable.
    ''' </summary>
    Friend Sub PrintSalesDocument(ByVal Action As PrintAction, ByVal Kind As String, ByVal Data As DataSet, ByVal Title As String, ByVal Copies As Integer, _
                                  ByVal CustName As String, ByVal DocTable As String, ByVal DocNumber As String)
        Dim oForms As New clFormsSets
        Dim strTemplate As String
        Dim strPrinter As String
        Select Case Kind
            Case "QU"
                strTemplate = oForms.QU
                strPrinter = oForms.PrinterQU
            Case "CR"
                strTemplate = oForms.CR
                strPrinter = oForms.PrinterCR
            Case "QS"
                strTemplate = oForms.QS
                strPrinter = oForms.PrinterQS
            Case Else
                strTemplate = oForms.SO
                strPrinter = oForms.PrinterSO
        End Select

        Dim rpt As New ReportDocument
        rpt.Load(strTemplate)
        rpt.SetDataSource(Data)
        If Action = PrintAction.Preview Then
            ' The viewer keeps the report while it is open.
            Dim frmView As New frmCrystalViewer
            frmView.Text = Title
            frmView.cvrReportView.ReportSource = rpt
            frmView.Show()
            Exit Sub
        End If

        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            If Action = PrintAction.Email Then
                Dim cmdEmail As New SqlCommand("SELECT strEmailInv FROM tblCustomers WHERE strCustName = @SQCustName", cn)
                cmdEmail.Parameters.AddWithValue("@SQCustName", CustName)
                clExportReports.ExportToPDF(PL_CurrentCompanyName & " - " & Title, rpt, True, CStr(If(cmdEmail.ExecuteScalar, "")), oForms.ReceivablesEmail)
            Else
                ' An empty printer name prints to the default printer.
                rpt.PrintOptions.PrinterName = strPrinter
                rpt.PrintToPrinter(Copies, True, 0, 0)
            End If
            rpt.Close()
            Dim cmdMark As New SqlCommand("UPDATE " & DocTable & " SET " & If(Action = PrintAction.Print, "bitPrinted", "bitEmailed") & " = 1 WHERE strOrdDocID = @SQDocNumber", cn)
            cmdMark.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            cmdMark.ExecuteNonQuery()
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

End Module
End Namespace
