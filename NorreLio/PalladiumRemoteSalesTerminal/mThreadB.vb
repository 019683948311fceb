' Warms up slow-to-load components on a background thread. LoadThreadB adds the Crystal Reports
' runtime folder to PATH, then builds and throws away a report viewer so its assemblies load. It
' then runs a settings reactivation call and launches the updater if it is due, and finally ends
' its own thread. ThreadBCrystalLoaded is set however the Crystal step ends, so other code can
' poll it without waiting forever.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Runtime.InteropServices
Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
Module mThreadB
    Friend ThreadBCrystalLoaded As Boolean

    Public Declare Auto Function SendMessageTimeout Lib "user32.dll" (ByVal windowHandle As IntPtr, ByVal Msg As Int32, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByVal flags As Int32, ByVal timeout As Int32, ByRef result As IntPtr) As IntPtr
    Public HWND_BROADCAST As IntPtr = New IntPtr(&HFFFF).ToInt32
    Public Const WM_SETTINGCHANGE As Integer = &H1A
    Public Const SMTO_ABORTIFHUNG As Integer = &H2

    Friend Sub LoadThreadB()
        LoadCrystal()
        LoadSQL()
        ' Silent, so it only launches the updater when seven or more days have passed since the
        ' last reminder.
        CheckForUpdates(True)

        Try
            ' Aborting ends this thread. The empty Catch does not stop the abort, because the
            ' runtime raises it again after the catch block.
            Thread.CurrentThread.Abort()
        Catch
        End Try
    End Sub

    Public Sub SetCrPath()
        Dim path As String = ProgramFilesx86() & "\SAP BusinessObjects\Crystal Reports for .NET Framework 4.0\Common\SAP BusinessObjects Enterprise XI 4.0\"
        ' The subfolder must match the bitness of this process, not of the operating system.
        If Environment.Is64BitProcess Then path = path & "win64_x64" Else path = path & "win32_x86"
        ' Changes PATH only for this process and the children it starts.
        Environment.SetEnvironmentVariable("path", Environment.GetEnvironmentVariable("path") & ";" & path)
        Dim envPtr As IntPtr = Marshal.StringToHGlobalUni("environment")
        Try
            ' Tells top-level windows that the environment changed. It skips hung windows and
            ' allows each window up to 5000 ms.
            SendMessageTimeout(HWND_BROADCAST, WM_SETTINGCHANGE, IntPtr.Zero, envPtr, SMTO_ABORTIFHUNG, 5000, IntPtr.Zero)
        Finally
            Marshal.FreeHGlobal(envPtr)
        End Try
    End Sub

    Private Sub LoadCrystal()
        Try
            SetCrPath()

            Dim rpt As New crCrap
            Dim fake As New frmCrystalViewer
            fake.cvrReportView.ReportSource = rpt
            rpt.Close()
            fake.Hide()
            fake.Close()
            fake.Dispose()
        Catch
        Finally
            ' Set in Finally, so true means the attempt finished, not that it succeeded.
            ThreadBCrystalLoaded = True
        End Try
    End Sub

    Private Sub LoadSQL()
        Try
            Dim SQLPreload As New clProdSet(clProdSet.PalladiumApplication.RST2014)
            SQLPreload.uPerformReActivation(Application.ProductVersion, False)
        Catch
        End Try
    End Sub

    Private Function ProgramFilesx86() As String
        ' A 64-bit process, or a 32-bit process under WOW64 (PROCESSOR_ARCHITEW6432 is set), uses
        ' the x86 folder. Only a 32-bit OS uses plain ProgramFiles.
        If (8 = IntPtr.Size) OrElse (Not String.IsNullOrEmpty(Environment.GetEnvironmentVariable("PROCESSOR_ARCHITEW6432"))) Then
            Return Environment.GetEnvironmentVariable("ProgramFiles(x86)")
        End If
        Return Environment.GetEnvironmentVariable("ProgramFiles")
    End Function

    Friend Sub CheckForUpdates(Optional ByVal SilentCheck As Boolean = True)
        Try
            Dim myGlobalSet As New clGlobalSet(clGlobalSet.ObberenApplication.RST2014)

            ' Or evaluates both sides. A silent check with the last reminder 3 days ago is
            ' skipped. An interactive check always runs.
            If DateDiff(DateInterval.Day, myGlobalSet.LastUpdateReminder, Date.Today) >= 7 Or Not SilentCheck Then
                'Check for updates
                Dim LaunchString As String = "/release=" & 6
                LaunchString = LaunchString & " /product=" & clGlobalSet.ObberenApplication.RST2014
                LaunchString = LaunchString & " /build=" & My.Application.Info.Version.Build
                LaunchString = LaunchString & " /database=" & NorreLio.Obberen.Common.Database.clDBOpts.DatabaseVersionRST
                If Not SilentCheck Then LaunchString = LaunchString & " /interactive"
                ' For version 1.2.345 this appends "/buildstr=1.2.345".
                LaunchString = LaunchString & " /buildstr=" & _
                                              My.Application.Info.Version.Major & "." & _
                                              My.Application.Info.Version.Minor & "." & _
                                              My.Application.Info.Version.Build

                ' Disposing frees only the process handle. The code does not wait for the updater
                ' to exit.
                Using updaterProcess As Process = Process.Start(Application.StartupPath & "\PalladiumUpdaterRST.exe", LaunchString)
                End Using

                ' Reached only if the launch succeeded, so a failed launch is tried again on the
                ' next check.
                myGlobalSet.LastUpdateReminder = Date.Today
                myGlobalSet.SaveSettings()
            End If
        Catch ex As Exception
            ' Silent checks swallow the failure with no message.
            If Not SilentCheck Then MessageBox.Show("Unable to check for updates: " & ex.Message)
        End Try
    End Sub

End Module
End Namespace
