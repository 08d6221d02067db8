' J38: is.cfg save/load (Button61/60), options kept in My.Settings, Button209 reset to the defaults.
Imports System.IO

Public Class SettingsTests
    Private Shared ReadOnly Property Cfg As String
        Get
            ' is.cfg lives in Module1's appPath; Button61 writes it and Button60 reads it.
            Return Path.Combine(CStr(Member(Program("Module1"), "appPath")), "is.cfg")
        End Get
    End Property

    Private Shared Function Settings() As Object
        ' The settings object is reached by reflection and used late-bound, so tests can read its
        ' properties such as airbusflaps and trimtozero.
        Return Member(Program("My.MySettings"), "Default")
    End Function

    Private Shared Sub SetOptions(type As String, flaps As Boolean, trim As Boolean)
        Ui(Sub()
               C(type).Checked = True
               C("CheckBox16").Checked = flaps
               C("CheckBox17").Checked = trim
           End Sub)
    End Sub

    Private Shared Function Options() As String
        ' The result is the Checked values in a fixed order: RadioButton7, RadioButton1,
        ' CheckBox16, CheckBox17. For example, "False|True|True|False".
        Return Ui(Function() String.Join("|", {"RadioButton7", "RadioButton1", "CheckBox16", "CheckBox17"}.Select(Function(n) CStr(C(n).Checked))))
    End Function

    <Fact>
    Public Sub J38_IsCfgSavesAndLoadsAndResetRestoresDefaults()
        Start()
        SetOptions("RadioButton1", True, False)
        Assert.True(Settings().airbusflaps)
        Press("Button61")
        Assert.Equal({"A320", "Airbus Flaps=", "Yes", "", "Elevator Trim=", "No"}, File.ReadAllLines(Cfg).Skip(4).Take(1).Concat(File.ReadAllLines(Cfg).Skip(9).Take(5)))
        SetOptions("RadioButton7", False, True)
        Press("Button60")
        ' The load must bring back the saved options, not the ones set after the save.
        Assert.Equal("False|True|True|False", Options())
        Answer = DialogResult.Yes
        Press("Button209")
        Answer = DialogResult.OK
        ' The defaults are RadioButton7 with both boxes clear, and the airbusflaps setting follows
        ' the reset.
        Assert.Equal("True|False|False|False", Options())
        Assert.False(Settings().airbusflaps)
        ' The file is deleted, so the next test starts without is.cfg.
        File.Delete(Cfg)
    End Sub

    <Fact>
    Public Sub LoadWithoutIsCfgAndDeclinedResetKeepTheOptions()
        Start()
        File.Delete(Cfg)
        SetOptions("RadioButton1", True, True)
        ' The message count is taken first, so Said looks only at messages raised after this
        ' point.
        Dim n = Messages.Count
        Press("Button60")
        Assert.True(Said("is.cfg is missing", n))
        Answer = DialogResult.No
        Press("Button209")
        Answer = DialogResult.OK
        ' A missing file and a declined reset both leave the options as they were set.
        Assert.Equal("False|True|True|True", Options())
        Assert.True(Settings().trimtozero)
    End Sub

    <Fact>
    Public Sub SavedAircraftTypeIsCheckedAgainAtLoad()
        Start()
        Ui(Sub() C("RadioButton2").Checked = True)
        ' Main_Load is run again by reflection, with RadioButton2 checked, to check that it keeps
        ' that type.
        Ui(Sub() MainForm.GetType().GetMethod("Main_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainForm, {MainForm, EventArgs.Empty}))
        Assert.True(Ui(Function() C("RadioButton2").Checked))
    End Sub
End Class
