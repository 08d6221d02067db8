Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property wxron() As Boolean
            Get
                Return CType(Me("wxron"), Boolean)
            End Get
            Set
                Me("wxron") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property navon() As Boolean
            Get
                Return CType(Me("navon"), Boolean)
            End Get
            Set
                Me("navon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property trafficon() As Boolean
            Get
                Return CType(Me("trafficon"), Boolean)
            End Get
            Set
                Me("trafficon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property failureon() As Boolean
            Get
                Return CType(Me("failureon"), Boolean)
            End Get
            Set
                Me("failureon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property foreflighton() As Boolean
            Get
                Return CType(Me("foreflighton"), Boolean)
            End Get
            Set
                Me("foreflighton") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property galook() As Boolean
            Get
                Return CType(Me("galook"), Boolean)
            End Get
            Set
                Me("galook") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property foqnh() As Boolean
            Get
                Return CType(Me("foqnh"), Boolean)
            End Get
            Set
                Me("foqnh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property airbusflaps() As Boolean
            Get
                Return CType(Me("airbusflaps"), Boolean)
            End Get
            Set
                Me("airbusflaps") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property trimtozero() As Boolean
            Get
                Return CType(Me("trimtozero"), Boolean)
            End Get
            Set
                Me("trimtozero") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property autolog() As Boolean
            Get
                Return CType(Me("autolog"), Boolean)
            End Get
            Set
                Me("autolog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ffbroadcast() As Boolean
            Get
                Return CType(Me("ffbroadcast"), Boolean)
            End Get
            Set
                Me("ffbroadcast") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property txtToFS() As Boolean
            Get
                Return CType(Me("txtToFS"), Boolean)
            End Get
            Set
                Me("txtToFS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property voiceATIS() As Boolean
            Get
                Return CType(Me("voiceATIS"), Boolean)
            End Get
            Set
                Me("voiceATIS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property chkAirAI() As Boolean
            Get
                Return CType(Me("chkAirAI"), Boolean)
            End Get
            Set
                Me("chkAirAI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property chkGndAI() As Boolean
            Get
                Return CType(Me("chkGndAI"), Boolean)
            End Get
            Set
                Me("chkGndAI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property autoRecord() As Boolean
            Get
                Return CType(Me("autoRecord"), Boolean)
            End Get
            Set
                Me("autoRecord") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property noAskRecord() As Boolean
            Get
                Return CType(Me("noAskRecord"), Boolean)
            End Get
            Set
                Me("noAskRecord") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("General")> _
        Public Property acfttype() As String
            Get
                Return CType(Me("acfttype"), String)
            End Get
            Set
                Me("acfttype") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public Property ffip() As String
            Get
                Return CType(Me("ffip"), String)
            End Get
            Set
                Me("ffip") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property metars() As String
            Get
                Return CType(Me("metars"), String)
            End Get
            Set
                Me("metars") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("KG")> _
        Public Property fuelunits() As String
            Get
                Return CType(Me("fuelunits"), String)
            End Get
            Set
                Me("fuelunits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property taxiSPD() As String
            Get
                Return CType(Me("taxiSPD"), String)
            End Get
            Set
                Me("taxiSPD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1500")> _
        Public Property climbALT() As String
            Get
                Return CType(Me("climbALT"), String)
            End Get
            Set
                Me("climbALT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property climbSPD() As String
            Get
                Return CType(Me("climbSPD"), String)
            End Get
            Set
                Me("climbSPD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property timeAtALT() As String
            Get
                Return CType(Me("timeAtALT"), String)
            End Get
            Set
                Me("timeAtALT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AWOSfreq() As String
            Get
                Return CType(Me("AWOSfreq"), String)
            End Get
            Set
                Me("AWOSfreq") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AWOSvoice() As String
            Get
                Return CType(Me("AWOSvoice"), String)
            End Get
            Set
                Me("AWOSvoice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("20")> _
        Public Property AIRange() As String
            Get
                Return CType(Me("AIRange"), String)
            End Get
            Set
                Me("AIRange") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("180")> _
        Public Property txt78() As String
            Get
                Return CType(Me("txt78"), String)
            End Get
            Set
                Me("txt78") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("250")> _
        Public Property txt79() As String
            Get
                Return CType(Me("txt79"), String)
            End Get
            Set
                Me("txt79") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5000")> _
        Public Property txt80() As String
            Get
                Return CType(Me("txt80"), String)
            End Get
            Set
                Me("txt80") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txt81() As String
            Get
                Return CType(Me("txt81"), String)
            End Get
            Set
                Me("txt81") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("TCAS1")> _
        Public Property txt82() As String
            Get
                Return CType(Me("txt82"), String)
            End Get
            Set
                Me("txt82") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property txt83() As String
            Get
                Return CType(Me("txt83"), String)
            End Get
            Set
                Me("txt83") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property txt84() As String
            Get
                Return CType(Me("txt84"), String)
            End Get
            Set
                Me("txt84") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight1() As String
            Get
                Return CType(Me("weight1"), String)
            End Get
            Set
                Me("weight1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight2() As String
            Get
                Return CType(Me("weight2"), String)
            End Get
            Set
                Me("weight2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight3() As String
            Get
                Return CType(Me("weight3"), String)
            End Get
            Set
                Me("weight3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight4() As String
            Get
                Return CType(Me("weight4"), String)
            End Get
            Set
                Me("weight4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight5() As String
            Get
                Return CType(Me("weight5"), String)
            End Get
            Set
                Me("weight5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight6() As String
            Get
                Return CType(Me("weight6"), String)
            End Get
            Set
                Me("weight6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight7() As String
            Get
                Return CType(Me("weight7"), String)
            End Get
            Set
                Me("weight7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight8() As String
            Get
                Return CType(Me("weight8"), String)
            End Get
            Set
                Me("weight8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight9() As String
            Get
                Return CType(Me("weight9"), String)
            End Get
            Set
                Me("weight9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight10() As String
            Get
                Return CType(Me("weight10"), String)
            End Get
            Set
                Me("weight10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight11() As String
            Get
                Return CType(Me("weight11"), String)
            End Get
            Set
                Me("weight11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight12() As String
            Get
                Return CType(Me("weight12"), String)
            End Get
            Set
                Me("weight12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight13() As String
            Get
                Return CType(Me("weight13"), String)
            End Get
            Set
                Me("weight13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight14() As String
            Get
                Return CType(Me("weight14"), String)
            End Get
            Set
                Me("weight14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight15() As String
            Get
                Return CType(Me("weight15"), String)
            End Get
            Set
                Me("weight15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight16() As String
            Get
                Return CType(Me("weight16"), String)
            End Get
            Set
                Me("weight16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight17() As String
            Get
                Return CType(Me("weight17"), String)
            End Get
            Set
                Me("weight17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property weight18() As String
            Get
                Return CType(Me("weight18"), String)
            End Get
            Set
                Me("weight18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm1() As String
            Get
                Return CType(Me("arm1"), String)
            End Get
            Set
                Me("arm1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm2() As String
            Get
                Return CType(Me("arm2"), String)
            End Get
            Set
                Me("arm2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm3() As String
            Get
                Return CType(Me("arm3"), String)
            End Get
            Set
                Me("arm3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm4() As String
            Get
                Return CType(Me("arm4"), String)
            End Get
            Set
                Me("arm4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm5() As String
            Get
                Return CType(Me("arm5"), String)
            End Get
            Set
                Me("arm5") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm6() As String
            Get
                Return CType(Me("arm6"), String)
            End Get
            Set
                Me("arm6") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm7() As String
            Get
                Return CType(Me("arm7"), String)
            End Get
            Set
                Me("arm7") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm8() As String
            Get
                Return CType(Me("arm8"), String)
            End Get
            Set
                Me("arm8") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm9() As String
            Get
                Return CType(Me("arm9"), String)
            End Get
            Set
                Me("arm9") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm10() As String
            Get
                Return CType(Me("arm10"), String)
            End Get
            Set
                Me("arm10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm11() As String
            Get
                Return CType(Me("arm11"), String)
            End Get
            Set
                Me("arm11") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm12() As String
            Get
                Return CType(Me("arm12"), String)
            End Get
            Set
                Me("arm12") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm13() As String
            Get
                Return CType(Me("arm13"), String)
            End Get
            Set
                Me("arm13") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm14() As String
            Get
                Return CType(Me("arm14"), String)
            End Get
            Set
                Me("arm14") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm15() As String
            Get
                Return CType(Me("arm15"), String)
            End Get
            Set
                Me("arm15") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm16() As String
            Get
                Return CType(Me("arm16"), String)
            End Get
            Set
                Me("arm16") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm17() As String
            Get
                Return CType(Me("arm17"), String)
            End Get
            Set
                Me("arm17") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property arm18() As String
            Get
                Return CType(Me("arm18"), String)
            End Get
            Set
                Me("arm18") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property armEmpty() As String
            Get
                Return CType(Me("armEmpty"), String)
            End Get
            Set
                Me("armEmpty") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property armFuel() As String
            Get
                Return CType(Me("armFuel"), String)
            End Get
            Set
                Me("armFuel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("172800")> _
        Public Property maxtax() As Single
            Get
                Return CType(Me("maxtax"), Single)
            End Get
            Set
                Me("maxtax") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("172000")> _
        Public Property mtow() As Single
            Get
                Return CType(Me("mtow"), Single)
            End Get
            Set
                Me("mtow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("142200")> _
        Public Property mlw() As Single
            Get
                Return CType(Me("mlw"), Single)
            End Get
            Set
                Me("mlw") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")> _
        Public Property btnVolume() As Integer
            Get
                Return CType(Me("btnVolume"), Integer)
            End Get
            Set
                Me("btnVolume") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property btnRate() As Integer
            Get
                Return CType(Me("btnRate"), Integer)
            End Get
            Set
                Me("btnRate") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("time.nist.gov,time-a.nist.gov,time-b.nist.gov")> _
        Public ReadOnly Property DaytimeHosts() As String
            Get
                Return CType(Me("DaytimeHosts"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.INSTRUCTOR_STATION.My.MySettings
            Get
                Return Global.INSTRUCTOR_STATION.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
