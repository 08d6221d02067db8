Public Class SimLinkTests
    <Fact>
    Public Sub Probe()
        Start()
        Threading.Thread.Sleep(1500)
        Dim s = Ui(Function() String.Join("|", New String() {C("Label13").Text, C("txtFSUIPC").Text, C("txtMSFS").Text, C("txtIAS").Text, C("lblNAV1").Text, C("Timer1").Enabled.ToString(), C("btnStart").Enabled.ToString(), C("GroupBox14").Enabled.ToString(), CStr(C("lbxNETWORK").Items.Count)}))
        Console.WriteLine("PROBE " & s)
        SetSim(Of Short)(&H24A, 2020) : SetSim(Of Short)(&H23E, 100) : SetSim(Of Short)(&H240, 2020)
        SetSim(Of Short)(&H246, 2020)
        SetSim(Of Integer)(&H2BC, 150 * 128) : SetSim(Of Short)(&H350, &H1095S)
        Threading.Thread.Sleep(1500)
        s = Ui(Function() String.Join("|", New String() {C("Label13").Text, C("txtFSDateTime").Text, C("txtIAS").Text, C("lblNAV1").Text, C("Label340").Text, C("txtALT").Text}))
        Console.WriteLine("PROBE " & s)
        SyncLock Messages
            Console.WriteLine("MSGS " & String.Join(" / ", Messages))
        End SyncLock
    End Sub
End Class
