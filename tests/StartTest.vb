Public Class StartTest
    
    <Fact()> _
    Public Sub ClosingTheMainWindowSavesTheSettings()
        Dim saved As Boolean
        ' Watching only once Shutdown is raised leaves it to the program to have read My.Settings and attached AutoSaveSettings.
        AddHandler My.Application.Shutdown, Sub(sender, e) AddHandler My.MySettings.Default.SettingsSaving, Sub(s, a) saved = True
        AddHandler Application.Idle, Sub(sender, e) If Application.OpenForms.Count > 0 Then Application.OpenForms(0).Close()
        My.Application.Run(New String() {})
        Assert.True(saved)
    End Sub
End Class
