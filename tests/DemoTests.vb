' J03 and the demo's end: after Cancel the status bar counts the 180 s down, then every window closes.
Public Class DemoTests
    <Fact>
    Public Sub J03_DemoCountsDownThenClosesEveryWindow()
        Start()
        Press("Button35")
        Press("Button24")
        WaitFor(Function() Ui(Function() C("ToolStripStatusLabel3").Text <> ""))
        Dim first = Ui(Function() CStr(C("ToolStripStatusLabel3").Text))
        Assert.Matches("^: 1[0-9]{2} seconds - DEMO MODE$", first)
        WaitFor(Function() Ui(Function() CStr(C("ToolStripStatusLabel3").Text) <> first))
        Assert.Equal(3, Ui(Function() Application.OpenForms.Cast(Of Form).Count(Function(f) f.Visible)))
        WaitFor(Function() MainForm.IsDisposed, 200)
        Assert.True(Said("Demo time elapsed"))
        Assert.Empty(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
    End Sub
End Class
