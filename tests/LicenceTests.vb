' J02 and the licence rules: LoginForm1 checks key.cfg on its Timer1 and a typed key on OK, and refuses any wrong key.
Imports System.IO

Public Class LicenceTests
    Const WrongKey = "521234569578976" ' well formed, valid until 2031, not this machine's key

    ''' <summary>Launches and waits until the licence window's key.cfg check at start has ended.</summary>
    Friend Shared Sub KeyCfgChecked()
        Launch()
        ' Both conditions are needed: the missing-file message alone can appear before
        ' BackgroundWorker1 has finished, and typing a key during that time would race the
        ' start-up check.
        WaitFor(Function() Said("KEY.cfg is missing") AndAlso Not Ui(Function() CBool(Member(Login, "BackgroundWorker1").IsBusy)))
    End Sub

    Friend Shared Sub TypeKey(key As String)
        Ui(Sub()
               ' The key is typed and OK is clicked on the UI thread, inside one Ui call.
               Member(Login, "PasswordTextBox").Text = key
               Member(Login, "OK").PerformClick()
           End Sub)
    End Sub

    <Fact>
    Public Sub J02_TypedWrongKeyIsRefusedAndDemoStarts()
        KeyCfgChecked()
        TypeKey(WrongKey)
        WaitFor(Function() Said("The key is incorrect"))
        WaitFor(Function() Ui(Function() MainForm.Enabled))
        Assert.Contains("DEMO MODE", Ui(Function() MainForm.Text))
        ' A refused key still opens the main window, in demo mode and with a 3-minute notice, and
        ' no key.cfg may be written for it.
        Assert.True(Said("3 minutes"))
        Assert.False(File.Exists("key.cfg"))
    End Sub
End Class

Public Class LicenceRuleTests
    <Fact>
    Public Sub MissingKeyCfgIsReportedAndMainStaysLocked()
        LicenceTests.KeyCfgChecked()
        ' After 1.5 s with no key typed, the main window must still be disabled and the login
        ' window shown.
        Threading.Thread.Sleep(1500)
        Assert.False(Ui(Function() MainForm.Enabled))
        Assert.True(Ui(Function() Login.Visible))
    End Sub

    <Theory>
    <InlineData("not-a-key", "Invalid KEY")>
    <InlineData("381234567578971", "has expired")>
    Public Sub RefusedKeysKeepMainLocked(key As String, refusal As String)
        LicenceTests.KeyCfgChecked()
        ' The message count taken before typing is passed to Said together with the refusal text.
        Dim n = Messages.Count
        LicenceTests.TypeKey(key)
        WaitFor(Function() Said(refusal, n))
        Threading.Thread.Sleep(1500)
        Assert.False(Ui(Function() MainForm.Enabled))
        Assert.True(Ui(Function() Login.Visible))
        Assert.False(File.Exists("key.cfg"))
    End Sub
End Class

Public Class TimeServerDownTests
    <Fact>
    Public Sub UnverifiedKeyKeepsMainLocked()
        ' The time servers point at port 1 on the local machine, where the test expects no answer,
        ' so a well-formed key is expected to be refused as unverifiable instead of incorrect.
        TimeServers = "127.0.0.1:1"
        Call New LicenceRuleTests().RefusedKeysKeepMainLocked("521234569578976", "could not be verified")
    End Sub
End Class

Public Class KeyFileTests
    <Fact>
    Public Sub WrongKeyInKeyCfgIsRefusedAndDemoStarts()
        ' key.cfg gets two lines, "code" and a wrong key; it is deleted in Finally because other
        ' tests rely on the file being absent.
        File.WriteAllLines("key.cfg", {"code", "521234569578976"})
        Try
            Launch()
            WaitFor(Function() Said("The key is incorrect"))
            WaitFor(Function() Ui(Function() MainForm.Enabled))
            Assert.Contains("DEMO MODE", Ui(Function() MainForm.Text))
        Finally
            File.Delete("key.cfg")
        End Try
    End Sub
End Class
