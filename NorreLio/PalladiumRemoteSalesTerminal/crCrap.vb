Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The program's throwaway report: mThreadB opens a viewer on it to load the report engine early.
''' </summary>
Public Class crCrap
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
        ResourceName = "crCrap.rpt"
    End Sub

End Class
End Namespace
