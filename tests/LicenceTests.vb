' J02 and the licence rules: LoginForm1 checks key.cfg on its Timer1 and a typed key on OK, and refuses any wrong key.
Imports System.IO

Public Class LicenceTests
    Const WrongKey = "521234569578976" ' well formed, valid until 2031, not this machine's key

    Friend Shared Sub UseLocalTimeServer(Optional hosts As String = "127.0.0.1:13013")
        SetMember(Member(Exe.GetType("INSTRUCTOR_STATION.My.MySettings"), "Default"), "DaytimeHosts", hosts)
    End Sub

    ''' <summary>Launches and waits until the licence window's key.cfg check at start has ended.</summary>
    Friend Shared Sub KeyCfgChecked()
        Launch()
        WaitFor(Function() Said("KEY.cfg is missing") AndAlso Not Ui(Function() CBool(Member(Login, "BackgroundWorker1").IsBusy)))
    End Sub

    Friend Shared Sub TypeKey(key As String)
        Ui(Sub()
               Member(Login, "PasswordTextBox").Text = key
               Member(Login, "OK").PerformClick()
           End Sub)
    End Sub

    <Fact>
    Public Sub J02_TypedWrongKeyIsRefusedAndDemoStarts()
        KeyCfgChecked()
        UseLocalTimeServer()
        TypeKey(WrongKey)
        WaitFor(Function() Said("The key is incorrect"))
        WaitFor(Function() Ui(Function() MainForm.Enabled))
        Assert.Contains("DEMO MODE", Ui(Function() MainForm.Text))
        Assert.True(Said("3 minutes"))
        Assert.False(File.Exists("key.cfg"))
    End Sub
End Class

Public Class LicenceRuleTests
    <Fact>
    Public Sub MissingKeyCfgIsReportedAndMainStaysLocked()
        LicenceTests.KeyCfgChecked()
        Threading.Thread.Sleep(1500)
        Assert.False(Ui(Function() MainForm.Enabled))
        Assert.True(Ui(Function() Login.Visible))
    End Sub

    <Theory>
    <InlineData("not-a-key", "127.0.0.1:13013", "Invalid KEY")>
    <InlineData("381234567578971", "127.0.0.1:13013", "has expired")>
    <InlineData("521234569578976", "127.0.0.1:1", "could not be verified")>
    Public Sub RefusedKeysKeepMainLocked(key As String, hosts As String, refusal As String)
        LicenceTests.KeyCfgChecked()
        LicenceTests.UseLocalTimeServer(hosts)
        Dim n = Messages.Count
        LicenceTests.TypeKey(key)
        WaitFor(Function() Said(refusal, n))
        Threading.Thread.Sleep(1500)
        Assert.False(Ui(Function() MainForm.Enabled))
        Assert.True(Ui(Function() Login.Visible))
        Assert.False(File.Exists("key.cfg"))
    End Sub
End Class

Public Class KeyFileTests
    <Fact>
    Public Sub WrongKeyInKeyCfgIsRefusedAndDemoStarts()
        File.WriteAllLines("key.cfg", {"code", "521234569578976"})
        Try
            Exe = Assembly.Load("INSTRUCTORSTATION")
            LicenceTests.UseLocalTimeServer()
            Launch()
            WaitFor(Function() Said("The key is incorrect"))
            WaitFor(Function() Ui(Function() MainForm.Enabled))
            Assert.Contains("DEMO MODE", Ui(Function() MainForm.Text))
        Finally
            File.Delete("key.cfg")
        End Try
    End Sub
End Class
