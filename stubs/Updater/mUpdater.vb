' Stand-in for the separate updater program PalladiumUpdaterRST.exe, which mThreadB.CheckForUpdates
' starts from the program's folder with /release= /product= /build= /database= [/interactive]
' /buildstr=; the updater itself is not in the files. It checks nothing: it appends one line, the
' time and the arguments it was started with, to
'   <ApplicationData>\NorreLio\Updater\PalladiumUpdaterRST.log   (under Mono ~/.config/NorreLio/Updater/)
' and ends.
Imports System.IO

Module mUpdater

    Sub Main(ByVal args() As String)
        Dim strFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "NorreLio", "Updater")
        Directory.CreateDirectory(strFolder)
        File.AppendAllText(Path.Combine(strFolder, "PalladiumUpdaterRST.log"), Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & String.Join(" ", args) & Environment.NewLine)
    End Sub

End Module
