' Stand-in for the report engine's viewer control (CrystalDecisions.Windows.Forms). It shows the
' pages a ReportDocument renders (see ReportDocument.vb) as text, one page at a time, with its own
' tool strip to turn the pages. The designer properties the program sets are kept and change nothing.
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private WithEvents tsbPrevious As New ToolStripButton("< Previous")
        Private WithEvents tsbNext As New ToolStripButton("Next >")
        Private ReadOnly tslPage As New ToolStripLabel
        Private ReadOnly txtPage As New TextBox
        Private objReportSource As Object
        Private lstPages As New List(Of String())
        Private intPage As Integer

        Public Property ShowLogo As Boolean = True
        Public Property ActiveViewIndex As Integer
        Public Property EnableDrillDown As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowParameterPanelButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ToolPanelView As ToolPanelViewType

        Public Sub New()
            txtPage.Multiline = True
            txtPage.ReadOnly = True
            txtPage.WordWrap = False
            txtPage.TabStop = False
            txtPage.ScrollBars = ScrollBars.Both
            txtPage.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            txtPage.Dock = DockStyle.Fill
            Dim tsPages As New ToolStrip
            tsPages.Items.AddRange(New ToolStripItem() {tsbPrevious, tsbNext, tslPage})
            Controls.Add(txtPage)
            Controls.Add(tsPages)
            ShowPage(0)
        End Sub

        ''' <summary>The report shown: a ReportDocument, rendered when it is set.</summary>
        Public Property ReportSource() As Object
            Get
                Return objReportSource
            End Get
            Set(ByVal value As Object)
                objReportSource = value
                ' Any source other than a ReportDocument, such as the path of a report file, which
                ' the engine's own viewer would load and show, leaves this viewer blank with both
                ' page buttons disabled.
                Dim rpt As ReportDocument = TryCast(value, ReportDocument)
                lstPages = If(rpt Is Nothing, New List(Of String()), rpt.RenderPages())
                ShowPage(0)
            End Set
        End Property

        Private Sub ShowPage(ByVal intIndex As Integer)
            intPage = intIndex
            txtPage.Text = If(lstPages.Count = 0, "", String.Join(vbCrLf, lstPages(intPage)))
            tslPage.Text = If(lstPages.Count = 0, "", String.Format("Page {0} of {1}", intPage + 1, lstPages.Count))
            tsbPrevious.Enabled = intPage > 0
            tsbNext.Enabled = intPage < lstPages.Count - 1
        End Sub

        Private Sub tsbPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbPrevious.Click
            ShowPage(intPage - 1)
        End Sub

        Private Sub tsbNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbNext.Click
            ShowPage(intPage + 1)
        End Sub

    End Class

End Namespace
