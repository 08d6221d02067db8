' Test harness: starts INSTRUCTOR STATION through its own entry point on a UI thread, as a user
' starts it, enters demo mode with the licence window's Cancel, runs test actions on the UI thread
' and answers message boxes as a user would, keeping their texts.
Imports System.Threading

Public Module App
    Public Exe As Assembly
    Public MainForm As Form
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>How the user answers the message boxes that come up.</summary>
    Public Answer As DialogResult = DialogResult.OK
    Private watcher As System.Threading.Timer
    Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase

    Public Login As Form
    ''' <summary>The installation's time servers: the stand-in started with the tests.</summary>
    Public TimeServers As String = "127.0.0.1:13013"

    ''' <summary>Starts the program once per process, as a user does, up to the licence window.</summary>
    Public Sub Launch()
        If MainForm IsNot Nothing Then Return
        Exe = Assembly.Load("INSTRUCTORSTATION")
        ' Inside the runner the program's application settings come from the runner's config: the program's
        ' own config goes there, with the time servers set as run.sh sets them.
        IO.File.WriteAllText(Assembly.GetEntryAssembly().Location & ".config", Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(Exe.Location & ".config"), "(?<=""DaytimeHosts""[^<]*<value>)[^<]*", TimeServers))
        Dim thread As New Thread(Sub() Exe.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        MainForm = WaitFor(Function() OpenForm("Main"))
        watcher = New System.Threading.Timer(Sub(state)
                                                 Try
                                                     If Not MainForm.IsDisposed Then MainForm.BeginInvoke(New Action(AddressOf AnswerBoxes))
                                                 Catch ex As Exception
                                                 End Try
                                             End Sub, Nothing, 100, 100)
        Login = WaitFor(Function() Ui(Function() OpenForm("LoginForm1")))
    End Sub

    ''' <summary>Starts the program and enters demo mode with the licence window's Cancel.</summary>
    Public Sub Start()
        Launch()
        If Ui(Function() MainForm.Enabled) Then Return
        Ui(Sub() Member(Login, "Cancel").PerformClick())
        WaitFor(Function() Ui(Function() MainForm.Enabled))
        ' The simulator link's first tick logs its lines in lbxNETWORK: let it end before a test looks.
        WaitFor(Function() Ui(Function() Not C("Timer1").Enabled OrElse CShort(C("firsttime")) = 0))
    End Sub

    ''' <summary>Whether a message box has said the text since the n-th message.</summary>
    Public Function Said(text As String, Optional n As Integer = 0) As Boolean
        SyncLock Messages
            Return Messages.Skip(n).Any(Function(m) m.Contains(text))
        End SyncLock
    End Function

    Private Sub AnswerBoxes()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                SyncLock Messages
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", Flags).GetValue(f)))
                End SyncLock
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Public Function OpenForm(name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = name)
    End Function

    ''' <summary>Waits up to 20 s for a value that is not Nothing or False.</summary>
    Public Function WaitFor(Of T)(f As Func(Of T), Optional seconds As Integer = 20) As T
        Dim until = Date.Now.AddSeconds(seconds)
        Do
            Dim v As T
            Try
                v = f()
            Catch ex As Exception
            End Try
            If v IsNot Nothing AndAlso Not (TypeOf v Is Boolean AndAlso Not CBool(CObj(v))) Then Return v
            If Date.Now > until Then Throw New TimeoutException("waited in vain")
            Thread.Sleep(100)
        Loop
    End Function

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(MainForm.Invoke(f), T)
    End Function

    Public Sub Ui(a As Action)
        MainForm.Invoke(a)
    End Sub

    ''' <summary>A control or field of a form or object by name, whatever its access.</summary>
    Public Function Member(owner As Object, name As String) As Object
        Dim t = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
        Dim target = If(TypeOf owner Is Type, Nothing, owner)
        Dim p = t.GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(target)
        Return t.GetField(name, Flags).GetValue(target)
    End Function

    Public Sub SetMember(owner As Object, name As String, value As Object)
        Dim t = If(TypeOf owner Is Type, DirectCast(owner, Type), owner.GetType())
        Dim target = If(TypeOf owner Is Type, Nothing, owner)
        Dim p = t.GetProperty(name, Flags)
        If p IsNot Nothing Then p.SetValue(target, value) Else t.GetField(name, Flags).SetValue(target, value)
    End Sub

    ''' <summary>A control of Main.</summary>
    Public Function C(name As String) As Object
        Return Member(MainForm, name)
    End Function

    ''' <summary>Reads the simulator stand-in's memory at an offset, as the program's next Process sees it.</summary>
    Public Function Sim(Of T)(address As Integer, Optional length As Integer = 0) As T
        Dim o = If(length = 0, New FSUIPC.Offset(Of T)("test", address), New FSUIPC.Offset(Of T)("test", address, length))
        FSUIPC.FSUIPCConnection.Process("test")
        o.Disconnect()
        Return o.Value
    End Function

    ''' <summary>Writes the simulator stand-in's memory, as the simulator itself would.</summary>
    Public Sub SetSim(Of T)(address As Integer, value As T, Optional length As Integer = 0)
        Dim o = If(length = 0, New FSUIPC.Offset(Of T)("test", address), New FSUIPC.Offset(Of T)("test", address, length))
        o.Value = value
        FSUIPC.FSUIPCConnection.Process("test")
        o.Disconnect()
    End Sub

    ''' <summary>A module of the program, such as Module1, for its shared tables.</summary>
    Public Function Program(typeName As String) As Type
        Return Exe.GetType("INSTRUCTOR_STATION." & typeName)
    End Function

    ''' <summary>Brings the tab pages holding a control to the front, as a user does.</summary>
    Public Sub Reveal(ctl As Control)
        Dim p = ctl
        Do While p IsNot Nothing
            If TypeOf p Is TabPage Then DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
            p = p.Parent
        Loop
    End Sub

    ''' <summary>Clicks a button, menu item or picture of Main after showing its page.</summary>
    Public Sub Press(name As String)
        Ui(Sub()
               Dim o = C(name)
               If TypeOf o Is Control Then Reveal(o)
               If TypeOf o Is PictureBox Then
                   o.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, {EventArgs.Empty})
               Else
                   o.PerformClick()
               End If
           End Sub)
    End Sub

    ''' <summary>The program started and linked to a running simulator, whose date it shows.</summary>
    Public Sub Live()
        Start()
        If Not Ui(Function() C("Timer1").Enabled AndAlso C("Button119").Enabled) Then
            If Ui(Function() C("Timer1").Enabled) Then
                Answer = DialogResult.Yes : Press("Button112") : Answer = DialogResult.OK
            End If
            Press("btnStart")
        End If
        WaitFor(Function() Ui(Function() C("txtFSDateTime").Text.Contains(CStr(Sim(Of Short)(&H240)))))
    End Sub
End Module
