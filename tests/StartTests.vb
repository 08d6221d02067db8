' J01-J03: the start, the licence window and the demo mode.
Public Class StartTests
    <Fact>
    Public Sub J01_StartShowsMainDisabledUnderLicenceWindowWithCode()
        Launch()
        ' On launch, the main form is disabled under the licence window, whose user name holds at
        ' least one digit.
        Assert.False(Ui(Function() MainForm.Enabled))
        Assert.Matches("\d", Ui(Function() CStr(Member(Login, "UsernameTextBox").Text)))
        Assert.True(Ui(Function() CType(Program("Module1").GetField("appPath", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing), String)) <> "")
        Start()
        ' Start leads into demo mode: the title shows it, and a message mentions the 3-minute
        ' limit.
        Assert.Contains("DEMO MODE", Ui(Function() MainForm.Text))
        Assert.Contains(Messages, Function(m) m.Contains("3 minutes"))
    End Sub
End Class
