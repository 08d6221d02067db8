' J39 Exit: Button1 asks, and on Yes closes every window and Main, which saves its settings (J38).
Public Class ExitTests
    <Fact>
    Public Sub J39_ExitConfirmsThenClosesAllWindowsAndSavesSettings()
        Start()
        Press("Button35")
        Press("Button24")
        Ui(Sub() C("txtIP").Text = "127.0.0.5")
        Answer = DialogResult.No
        Press("Button1")
        Assert.Equal(3, Ui(Function() Application.OpenForms.Cast(Of Form).Count(Function(f) f.Visible)))
        Answer = DialogResult.Yes
        MainForm.BeginInvoke(New Action(Sub() C("Button1").PerformClick()))
        WaitFor(Function() MainForm.IsDisposed)
        Answer = DialogResult.OK
        Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
        Dim settings = Member(Program("My.MySettings"), "Default")
        settings.Reload()
        Assert.Equal("127.0.0.5", settings.ffip)
    End Sub
End Class
