Imports NorreLio.Obberen.Common.Settings
Imports Xunit

''' <summary>
''' The settings file of clGlobalSet, as the start and the update check use it.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub GlobalSettingsAreSavedAndReadBack()
        Dim oSet As New clGlobalSet(clGlobalSet.ObberenApplication.RST2014)
        oSet.MainHeight = 700
        oSet.MainWidth = 900
        oSet.LastUpdateReminder = New Date(2026, 1, 2)
        oSet.SaveSettings()
        Dim oRead As New clGlobalSet(clGlobalSet.ObberenApplication.RST2014)
        Assert.Equal(700, oRead.MainHeight)
        Assert.Equal(900, oRead.MainWidth)
        Assert.Equal(New Date(2026, 1, 2), oRead.LastUpdateReminder)
    End Sub

End Class
