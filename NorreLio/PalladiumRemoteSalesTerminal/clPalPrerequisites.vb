Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Checks this computer for what the terminal needs before it is set up (frmSplashNotReg).
''' </summary>
Public Class clPalPrerequisites

    ''' <summary>
    ''' The report engine loads.
    ''' </summary>
    Public Function IsCrystal() As Boolean
        Try
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The program runs on version 4 of the .NET runtime or later.
    ''' </summary>
    Public Function IsDotNet() As Boolean
        Return Environment.Version.Major >= 4
    End Function

    ''' <summary>
    ''' A SQL Server answers on this computer's default instance (TCP port 1433).
    ''' </summary>
    Public Function IsSqlExpress() As Boolean
        Try
            Using oClient As New Net.Sockets.TcpClient
                oClient.Connect("localhost", 1433)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
End Namespace
