' Stand-in for the report engine's ReportDocument and ReportClass (CrystalDecisions.CrystalReports.Engine).
' The real engine is a renderer and cannot be had here. This one renders the DataSet it was given
' as plain text pages: the title (the template's file name), the header fields (the fields of the
' tables that hold one document row), one line per document line (the rows of the lines table:
' one with more than one row, or keyed on more than one column, such as document and line number),
' and the totals (the header fields named ...Total... or ...VAT...). The template file itself is
' only checked to exist. Values: decimals as 0.00##, dates as yyyy-MM-dd (with the time when not
' midnight), in the invariant culture.
' Printing: a printer is a device, so PrintToPrinter writes the pages, once per copy, as a text file
' (pages parted by form feeds) into a spool folder named after the printer asked for (the default
' printer, or "Default printer" when this machine has none, when no name is set):
'   %NORRELIO_SPOOL%\<printer>\        when the environment variable NORRELIO_SPOOL is set,
'   <ApplicationData>\NorreLio\Spool\<printer>\   else (under Mono ~/.config/NorreLio/Spool/<printer>/).
' Each file is named "<yyyyMMdd-HHmmss-fff> <title> copy <n> of <copies>.txt".
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class PrintOptions
        ''' <summary>The printer PrintToPrinter prints to; empty means the default printer.</summary>
        Public Property PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private Const intPageLines As Integer = 50
        Private Const intLineWidth As Integer = 150

        Private strFileName As String = ""
        Private dsData As DataSet
        Private ReadOnly oPrintOptions As New PrintOptions

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return oPrintOptions
            End Get
        End Property

        ''' <summary>Takes the report template; its file name is the report's title.</summary>
        Public Sub Load(ByVal filename As String)
            If Not File.Exists(filename) Then Throw New FileNotFoundException("The report template " & filename & " does not exist.", filename)
            strFileName = filename
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            dsData = dataSet
        End Sub

        Public Sub Close()
            strFileName = ""
            dsData = Nothing
        End Sub

        ''' <summary>Copies 1 to nCopies, each one file of pages startPageN to endPageN (0, or past
        ''' the last page, means the last page; below 1 means the first). Every copy is a whole file,
        ''' so collated changes nothing.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim lstPages As List(Of String()) = RenderPages()
            Dim intFirst As Integer = Math.Max(startPageN, 1)
            Dim intLast As Integer = If(endPageN < 1 OrElse endPageN > lstPages.Count, lstPages.Count, endPageN)

            Dim strPrinter As String = oPrintOptions.PrinterName
            If String.IsNullOrEmpty(strPrinter) Then strPrinter = New System.Drawing.Printing.PrinterSettings().PrinterName
            If String.IsNullOrEmpty(strPrinter) Then strPrinter = "Default printer"
            Dim strRoot As String = Environment.GetEnvironmentVariable("NORRELIO_SPOOL")
            If String.IsNullOrEmpty(strRoot) Then strRoot = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "NorreLio", "Spool")
            Dim strFolder As String = Path.Combine(strRoot, SafeFileName(strPrinter))
            Directory.CreateDirectory(strFolder)

            Dim strJob As String = Date.Now.ToString("yyyyMMdd-HHmmss-fff", CultureInfo.InvariantCulture)
            For intCopy As Integer = 1 To nCopies
                Dim strFile As String = String.Format("{0} {1} copy {2} of {3}.txt", strJob, SafeFileName(Title), intCopy, nCopies)
                File.WriteAllText(Path.Combine(strFolder, strFile), PagesText(lstPages, intFirst, intLast))
            Next
        End Sub

        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            Dim lstPages As List(Of String()) = RenderPages()
            If formatType = ExportFormatType.PortableDocFormat Then
                File.WriteAllBytes(fileName, PdfBytes(lstPages))
            Else
                File.WriteAllText(fileName, PagesText(lstPages, 1, lstPages.Count))
            End If
        End Sub

        Friend Overridable ReadOnly Property Title() As String
            Get
                Return NameOnly(strFileName)
            End Get
        End Property

        ''' <summary>The file name without folder (either separator) and extension.</summary>
        Friend Shared Function NameOnly(ByVal strPath As String) As String
            Return Path.GetFileNameWithoutExtension(strPath.Substring(strPath.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1))
        End Function

#Region " Rendering "

        ''' <summary>The report as pages of text lines, each page ending with its page number.</summary>
        Friend Function RenderPages() As List(Of String())
            Dim strTitle As String = If(Title = "", "Report", Title)
            Dim lstLines As New List(Of String) From {strTitle, New String("="c, strTitle.Length)}
            Dim lstTotals As New List(Of String)

            If dsData IsNot Nothing Then
                For Each tbl As DataTable In dsData.Tables
                    If tbl.Rows.Count = 0 Then Continue For
                    If tbl.Rows.Count > 1 OrElse tbl.PrimaryKey.Length > 1 Then
                        AddLines(lstLines, tbl)
                    Else
                        For Each row As DataRow In tbl.Rows
                            lstLines.Add("")
                            For Each col As DataColumn In tbl.Columns
                                Dim strValue As String = FormatValue(row(col))
                                If strValue = "" Then Continue For
                                Dim lstField As List(Of String) = If(IsTotal(col), lstTotals, lstLines)
                                Dim strParts() As String = strValue.Split(ChrW(10))
                                lstField.Add(col.ColumnName & ": " & strParts(0))
                                For intPart As Integer = 1 To strParts.Length - 1
                                    lstField.Add(New String(" "c, col.ColumnName.Length + 2) & strParts(intPart))
                                Next
                            Next
                        Next
                    End If
                Next
            End If
            If lstTotals.Count > 0 Then
                lstLines.Add("")
                lstLines.Add("Totals")
                lstLines.AddRange(lstTotals)
            End If

            ' Lines too wide for a page are broken, at a space where there is one.
            Dim lstFitted As New List(Of String)
            For Each strLine As String In lstLines
                Do While strLine.Length > intLineWidth
                    Dim intBreak As Integer = strLine.LastIndexOf(" "c, intLineWidth)
                    If intBreak < intLineWidth \ 2 Then intBreak = intLineWidth
                    lstFitted.Add(strLine.Substring(0, intBreak))
                    strLine = "    " & strLine.Substring(intBreak).TrimStart()
                Loop
                lstFitted.Add(strLine)
            Next

            Dim lstPages As New List(Of String())
            Dim intPerPage As Integer = intPageLines - 2
            Dim intCount As Integer = Math.Max(1, (lstFitted.Count + intPerPage - 1) \ intPerPage)
            For intPage As Integer = 0 To intCount - 1
                Dim lstPage As List(Of String) = lstFitted.Skip(intPage * intPerPage).Take(intPerPage).ToList()
                lstPage.Add("")
                lstPage.Add(String.Format("Page {0} of {1}", intPage + 1, intCount))
                lstPages.Add(lstPage.ToArray())
            Next
            Return lstPages
        End Function

        ''' <summary>One line per row of a lines table, its values parted by " | " under a line of
        ''' the column names; columns empty in every row are left out; a row too wide for a page goes
        ''' on over further lines, broken between values.</summary>
        Private Shared Sub AddLines(ByVal lstLines As List(Of String), ByVal tbl As DataTable)
            Dim lstCols As List(Of DataColumn) = tbl.Columns.Cast(Of DataColumn)().Where(Function(c) tbl.Rows.Cast(Of DataRow)().Any(Function(r) FormatValue(r(c)) <> "")).ToList()
            lstLines.Add("")
            AddFields(lstLines, lstCols.Select(Function(c) c.ColumnName))
            lstLines.Add(New String("-"c, intLineWidth))
            For Each row As DataRow In tbl.Rows
                AddFields(lstLines, lstCols.Select(Function(c) FormatValue(row(c)).Replace(ChrW(10), " ")))
            Next
        End Sub

        Private Shared Sub AddFields(ByVal lstLines As List(Of String), ByVal fields As IEnumerable(Of String))
            Dim sb As New StringBuilder
            For Each strField As String In fields
                If sb.Length > 0 AndAlso sb.Length + 3 + strField.Length > intLineWidth Then
                    lstLines.Add(sb.ToString())
                    sb.Clear().Append("   ")
                End If
                If sb.Length > 0 Then sb.Append(" | ")
                sb.Append(strField)
            Next
            lstLines.Add(sb.ToString())
        End Sub

        Private Shared Function IsTotal(ByVal col As DataColumn) As Boolean
            If col.DataType IsNot GetType(Decimal) AndAlso col.DataType IsNot GetType(Double) AndAlso col.DataType IsNot GetType(Single) Then Return False
            Return col.ColumnName.IndexOf("Total", StringComparison.OrdinalIgnoreCase) >= 0 OrElse col.ColumnName.IndexOf("VAT", StringComparison.OrdinalIgnoreCase) >= 0
        End Function

        ''' <summary>The value as text, empty for null and binary values; line breaks become ChrW(10).</summary>
        Private Shared Function FormatValue(ByVal objValue As Object) As String
            If objValue Is Nothing OrElse IsDBNull(objValue) OrElse TypeOf objValue Is Byte() Then Return ""
            If TypeOf objValue Is Decimal OrElse TypeOf objValue Is Double OrElse TypeOf objValue Is Single Then
                Return CDec(objValue).ToString("0.00##", CultureInfo.InvariantCulture)
            End If
            If TypeOf objValue Is Date Then
                Dim dteValue As Date = CDate(objValue)
                Return dteValue.ToString(If(dteValue.TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm"), CultureInfo.InvariantCulture)
            End If
            Return Convert.ToString(objValue, CultureInfo.InvariantCulture).Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Trim()
        End Function

        Private Shared Function SafeFileName(ByVal strName As String) As String
            For Each c As Char In "\/:*?""<>|"
                strName = strName.Replace(c, "_"c)
            Next
            Return strName
        End Function

        Private Shared Function PagesText(ByVal lstPages As List(Of String()), ByVal intFirst As Integer, ByVal intLast As Integer) As String
            Dim sb As New StringBuilder
            For intPage As Integer = intFirst To intLast
                If intPage > intFirst Then sb.Append(vbFormFeed)
                sb.Append(String.Join(vbCrLf, lstPages(intPage - 1))).Append(vbCrLf)
            Next
            Return sb.ToString()
        End Function

        ''' <summary>A PDF of the pages: A4 landscape, the standard Courier font at 8 pt, uncompressed
        ''' text, Latin-1 characters (others become "?").</summary>
        Private Shared Function PdfBytes(ByVal lstPages As List(Of String())) As Byte()
            Dim encLatin1 As Encoding = Encoding.GetEncoding(28591)
            Dim ms As New MemoryStream
            Dim lstOffsets As New List(Of Long)
            Dim WriteText As Action(Of String) = Sub(strText As String)
                                                      Dim bytText() As Byte = encLatin1.GetBytes(strText)
                                                      ms.Write(bytText, 0, bytText.Length)
                                                  End Sub
            Dim WriteObject As Action(Of String) = Sub(strObject As String)
                                                        lstOffsets.Add(ms.Position)
                                                        WriteText(String.Format("{0} 0 obj" & vbLf & "{1}" & vbLf & "endobj" & vbLf, lstOffsets.Count, strObject))
                                                    End Sub

            ' Objects: 1 catalog, 2 page tree, 3 font, then each page and its contents.
            WriteText("%PDF-1.4" & vbLf & "%" & ChrW(&HE2) & ChrW(&HE3) & ChrW(&HCF) & ChrW(&HD3) & vbLf)
            WriteObject("<< /Type /Catalog /Pages 2 0 R >>")
            Dim strKids As String = String.Join(" ", Enumerable.Range(0, lstPages.Count).Select(Function(i) (4 + 2 * i) & " 0 R"))
            WriteObject(String.Format("<< /Type /Pages /Kids [{0}] /Count {1} >>", strKids, lstPages.Count))
            WriteObject("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            For intPage As Integer = 0 To lstPages.Count - 1
                WriteObject(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 842 595] /Resources << /Font << /F1 3 0 R >> >> /Contents {0} 0 R >>", 5 + 2 * intPage))
                Dim sb As New StringBuilder("BT /F1 8 Tf 10 TL 36 551 Td" & vbLf)
                For Each strLine As String In lstPages(intPage)
                    sb.Append("(").Append(strLine.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*" & vbLf)
                Next
                sb.Append("ET")
                WriteObject(String.Format("<< /Length {0} >>" & vbLf & "stream" & vbLf & "{1}" & vbLf & "endstream", encLatin1.GetByteCount(sb.ToString()), sb))
            Next

            Dim lngXref As Long = ms.Position
            WriteText(String.Format("xref" & vbLf & "0 {0}" & vbLf & "0000000000 65535 f " & vbLf, lstOffsets.Count + 1))
            For Each lngOffset As Long In lstOffsets
                WriteText(lngOffset.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            WriteText(String.Format("trailer" & vbLf & "<< /Size {0} /Root 1 0 R >>" & vbLf & "startxref" & vbLf & "{1}" & vbLf & "%%EOF" & vbLf, lstOffsets.Count + 1, lngXref))
            Return ms.ToArray()
        End Function

#End Region

    End Class

    ''' <summary>The base of the program's own report classes: its title is its ResourceName's file
    ''' name until a template is loaded.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""

        Friend Overrides ReadOnly Property Title() As String
            Get
                Return If(MyBase.Title <> "", MyBase.Title, NameOnly(ResourceName))
            End Get
        End Property
    End Class

End Namespace
