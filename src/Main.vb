' Holds the main window's shared state: speech recognition and synthesis objects, counters and
' timing values, network handles, and a long set of typed FSUIPC offset fields that tie fixed
' simulator memory addresses to .NET values. Each FSUIPC.Offset registers with the FSUIPC client
' when it is constructed, so all of these are registered as the form is built. The connection must
' be open before any Process call, which reads every offset in a group at once and writes those
' whose Value was set. Offsets with no group name are in the default group, while aircraftType
' sits in "AircraftInfo" and fsxSpeed and initialPosition in "init", so those move only when their
' group is processed by name. Field initializers run during construction before
' InitializeComponent, so the grammar, synthesizers and offsets exist before any control is
' created.
Imports System.Drawing.Drawing2D
Imports FSUIPC
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.IO
Imports System.Speech.Recognition
Imports System.Net.Sockets
Imports System.Speech
Imports System.Management
Imports System.Data.OleDb
Imports pdfsharp
Imports System.Collections
Imports InTheHand.Net


Partial Public Class Main
    Inherits System.Windows.Forms.Form
    'V2.3.0 build (beta 0221)
    'Vers 2.0 October 2015 (Build 0001)
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Designer disposal pattern: the attribute keeps the debugger from stepping in, the components
    ''' container is released only when disposing is True (an explicit Dispose, not finalization),
    ''' and the base call runs in every case so the window handle is freed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' p_objSynth and synth, declared further down, are two independent SpeechSynthesizer
    ''' instances, each with its own output settings.
    ''' </summary>
    Dim p_objSynth As New System.Speech.Synthesis.SpeechSynthesizer
    ''' <summary>
    ''' Has no As clause, so its elements are Object; bounds 0..20 by 0..4 give 105 slots, all
    ''' Nothing, and Public exposes it outside the form.
    ''' </summary>
    Public pclist(20, 4)
    ''' <summary>
    ''' One As clause in a VB Dim types every name in the list, so all ten are Integer and start at
    ''' 0.
    ''' </summary>
    Dim keycount, landed, departed, avgint, avgint2, autoappr, firstgeneralSU, startfail, demotime, TCASstart As Integer
    ''' <summary>
    ''' All eight are Double and start at 0.0 until code assigns them.
    ''' </summary>
    Dim avgALT, ALTprev, phasetime, phaseCtime, phaseDtime, freqread, freqread2, totalmiles As Double
    Dim timermin, timersec, tothours, totminutes, totseconds, addhours, addminutes, addseconds As Integer
    Public month, year As String
    ''' <summary>
    ''' Date fields hold DateTime.MinValue until they are assigned.
    ''' </summary>
    Dim DateTimeNow, licensemaxdate As Date
    Dim server, servertime, cmd As String
    Dim actualposition As FsLatLonPoint
    ''' <summary>
    ''' GLOIP stays Nothing and GLOINTPORT 0 until code fills them in.
    ''' </summary>
    Dim GLOIP As System.Net.IPAddress
    Dim GLOINTPORT As Integer


    ''' <summary>
    ''' Upper bound 8 gives nine string slots, each Nothing to begin with.
    ''' </summary>
    Dim softdata(8) As String
    ''' <summary>
    ''' Explicit bounds give 62 rows (0..61) by 4 columns (0..3) of Object, all Nothing.
    ''' </summary>
    Dim payst(,) As Object = New Object(61, 3) {}

    ''' <summary>
    ''' WithEvents lets handler methods attach to the engine's events with Handles clauses; the
    ''' parameterless constructor uses the system's default recognizer.
    ''' </summary>
    Public WithEvents recognizer As New SpeechRecognitionEngine()
    ''' <summary>
    ''' CodeBase is a URI-form path of the running assembly, and GetDirectoryName drops the file
    ''' name; the grammar declaration below removes the first five characters, the scheme prefix,
    ''' before appending the XML file name.
    ''' </summary>
    Dim pathstring As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
    ''' <summary>
    ''' As a field initializer the grammar object is created during form construction, before
    ''' InitializeComponent runs, from iStationvoice.xml in the executable's directory.
    ''' </summary>
    Dim gram = New Grammar(pathstring.Remove(0, 5) + "\iStationvoice.xml")
    Dim synth As New Synthesis.SpeechSynthesizer
    ''' <summary>
    ''' TimeNow and the hour, minute and second split from it are taken once at construction and
    ''' never follow the clock; UTCtime is a separate call, so it can differ from TimeNow by the
    ''' ticks between the two reads.
    ''' </summary>
    Dim TimeNow As DateTime = DateTime.Now
    Dim mySec As Integer = TimeNow.Second
    Dim myMin As Integer = TimeNow.Minute
    Dim myHour As Integer = TimeNow.Hour
    Dim UTCtime As DateTime = DateTime.UtcNow


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '-------------------------------------------------------------------------------------

    'BUG102  BEGIN LOADING AND CONDITIONALS 
    '   BUG119   CONNECTION AND DISCONNECTION OF SIM


    '+++++++++++++++++++++++++++++++++++++++++++++++



    'BUG100    Aircraft info


#Region " Command Line Parsing / Ports / Data-Io "
    ''' <summary>
    ''' Upper bound 1, so two string slots.
    ''' </summary>
    Dim Args(1) As String
#End Region

    '--------------------------------------------------------------------------------------------
#Region " FSUIPC Offsets "

    ''' <summary>
    ''' A string offset's second argument is its byte length, 128 here; Friend makes it reachable
    ''' from other classes in the same assembly, whereas a class-level Dim is Private to the form.
    ''' </summary>
    Friend msg As New FSUIPC.Offset(Of String)(&H3380, 128)   'screen message
    ''' <summary>
    ''' Friend like msg, so code elsewhere in the assembly can read or set it.
    ''' </summary>
    Friend dispmsg As New FSUIPC.Offset(Of Integer)(&H32FA)

    '==================== versioninfo ====================
    Dim fsuipcver As New FSUIPC.Offset(Of Short)(&H3306)

    '--------! xpuipc version !---------------------------
    Dim xpuipc As New FSUIPC.Offset(Of Short)(&H6FFF)
    ''' <summary>
    ''' Reads an 8-byte string starting at &amp;H6F03.
    ''' </summary>
    Dim xpuipcver As New FSUIPC.Offset(Of String)(&H6F03, 8)

    '---------parse fs widely-------------------------
    Dim widefsver As New FSUIPC.Offset(Of Short)(&H3322)
    ''' <summary>
    ''' For BitArray offsets the second argument counts bytes, so 2 bytes give 16 bits, with index 0
    ''' the lowest bit of the first byte.
    ''' </summary>
    Dim widefsflag As New FSUIPC.Offset(Of BitArray)(&H333C, 2)


    '--------microsoft fs version---------------------
    Dim msfsver As New FSUIPC.Offset(Of Short)(&H3308)

    '==================== A/C Animations    ====================


    Dim airSpeed As New FSUIPC.Offset(Of Integer)(&H2BC)  'BUG101  FSX airspeed offset address is &HB74
    ''' <summary>
    ''' tairSpeed and airSpeed are adjacent 4-byte integers at &amp;H2B8 and &amp;H2BC.
    ''' </summary>
    Dim tairSpeed As New FSUIPC.Offset(Of Integer)(&H2B8)
    Dim framerate As New FSUIPC.Offset(Of Integer)(&H274)    'framerate offset address changed  BUG82
    Dim gndspeed As New FSUIPC.Offset(Of Integer)(&H2B4)
    Dim vertspeed As New FSUIPC.Offset(Of Integer)(&H2C8)
    Dim avionics As New FSUIPC.Offset(Of Integer)(&H2E80)

    Dim masterswitch As New FSUIPC.Offset(Of Integer)(&H281C)


    ''' <summary>
    ''' Spans ten bytes, &amp;H238 through &amp;H241, so it covers the same bytes as fshour,
    ''' fsminute, fssecond, fszuluhour, fszuluminute, fszuluday, fszuludayofyear and fszuluyear;
    ''' fszulumonth at &amp;H242 lies just past its end. Each offset is read on its own, so these
    ''' overlapping declarations coexist.
    ''' </summary>
    Dim fsLocalDateTime As New FSUIPC.Offset(Of Byte())(&H238, 10)

    Dim fsminute As New FSUIPC.Offset(Of Byte)(&H239)
    Dim fshour As New FSUIPC.Offset(Of Byte)(&H238)

    ''' <summary>
    ''' fsyear (&amp;H24A) and season (&amp;H248) are separate two-byte reads next to each other.
    ''' </summary>
    Dim fsyear As New FSUIPC.Offset(Of Short)(&H24A)

    Dim fszuluhour As New FSUIPC.Offset(Of Byte)(&H23B)
    Dim fszuluminute As New FSUIPC.Offset(Of Byte)(&H23C)
    Dim fszuluday As New FSUIPC.Offset(Of Byte)(&H23D)
    Dim fszuludayofyear As New FSUIPC.Offset(Of Short)(&H23E)
    Dim fszuluyear As New FSUIPC.Offset(Of Short)(&H240)
    Dim fszulumonth As New FSUIPC.Offset(Of Byte)(&H242)

    Dim fssecond As New FSUIPC.Offset(Of Byte)(&H23A)


    '----------------------------------------------------NAV FLTLIGHTS--------------------------------

    Dim aircraftType As New FSUIPC.Offset(Of String)("AircraftInfo", &H3160, 24)

    '   BUG105  Lights/Avionics as offsets changed
    '==================== A/C Lighting      ====================
    Dim lights As New FSUIPC.Offset(Of BitArray)(&HD0C, 2)

    ''' <summary>
    ''' Double offsets transfer eight bytes per Process.
    ''' </summary>
    Dim compass As New FSUIPC.Offset(Of Double)(&H2CC)

    '===============================================
    '==================MAP GPS       ================
    '===============================================
    Dim latitude As New FSUIPC.Offset(Of Long)(&H560)    'MCDU F 670
    ''' <summary>
    ''' latitude and longitude are 8-byte Long values back to back at &amp;H560 and &amp;H568.
    ''' </summary>
    Dim longitude As New FSUIPC.Offset(Of Long)(&H568)   'MCDU G 672

    '===============================================
    Friend alti As New FSUIPC.Offset(Of Integer)(&H574)       'MCDU F 670
    Friend galti As New FSUIPC.Offset(Of Integer)(&H20)

    '==================== sim control ====================
    Dim pause As New FSUIPC.Offset(Of Short)(&H262, True)
    ''' <summary>
    ''' pause above is write-only (the True argument), so it is never read from the simulator;
    ''' pauseind is a separate offset that is read normally.
    ''' </summary>
    Friend pauseind As New FSUIPC.Offset(Of Short)(&H264)

    '---------------------------------ATTITUDE INDICATOR    -------------------------------
    ' BUG 111   CG SHIFT HAPPENS FOR PITCH BANK

    Dim pitch As New FSUIPC.Offset(Of Integer)(&H578)
    ''' <summary>
    ''' pitch, bank and heading at &amp;H578, &amp;H57C and &amp;H580 are 4-byte integers and all
    ''' lie inside the 44-byte initialPosition block.
    ''' </summary>
    Dim bank As New FSUIPC.Offset(Of Integer)(&H57C)
    Dim heading As New FSUIPC.Offset(Of Integer)(&H580)

    '-------------------------------------------------------------------------------------------
    Dim magvar As New FSUIPC.Offset(Of Short)(&H2A0)

    '------------------------------------PCS-----------------

    Dim pcsoff As New FSUIPC.Offset(Of Integer)(&H3320)
    ''' <summary>
    ''' Friend, so it can be read from other classes in the assembly.
    ''' </summary>
    Friend qnhcapt As New FSUIPC.Offset(Of Short)(&H330)

    '----------------------------------------------------


    Dim elevtrim As New FSUIPC.Offset(Of Short)(&HBC2)
    ''' <summary>
    ''' elevtriminp covers &amp;HBC0..&amp;HBC3, so elevtrim at &amp;HBC2 reads the upper two of
    ''' those bytes.
    ''' </summary>
    Dim elevtriminp As New FSUIPC.Offset(Of Integer)(&HBC0)

    '---------------gears--------------------------- 

    Dim gear As New FSUIPC.Offset(Of Integer)(&HBE8)
    ''' <summary>
    ''' The three gear legs follow gear (&amp;HBE8) in 4-byte steps: &amp;HBEC, &amp;HBF0,
    ''' &amp;HBF4.
    ''' </summary>
    Friend gearnose As New FSUIPC.Offset(Of Integer)(&HBEC)
    Friend gearright As New FSUIPC.Offset(Of Integer)(&HBF0)
    Friend gearleft As New FSUIPC.Offset(Of Integer)(&HBF4)

    '----------------------------------------------------
    Dim cg As New FSUIPC.Offset(Of Double)(&H2EF8)

    Dim pbstatus As New FSUIPC.Offset(Of Integer)(&H31F0)
    Dim pbcontrol As New FSUIPC.Offset(Of Integer)(&H31F4)
    Dim setspeed As New FSUIPC.Offset(Of Long)(&H3090)

    ''' <summary>
    ''' Single is a 4-byte float.
    ''' </summary>
    Dim setaccel As New FSUIPC.Offset(Of Single)(&H3094)

    '==================== Engine stuff   ====================

    Dim eng1n1 As New FSUIPC.Offset(Of Double)(&H2000)
    ''' <summary>
    ''' Engine offsets step &amp;H100 per engine: N1 is at &amp;H2000 + (n−1)×&amp;H100 and N2 eight
    ''' bytes later, so engine 3's N2 is &amp;H2000 + &amp;H200 + 8 = &amp;H2208.
    ''' </summary>
    Dim eng2n1 As New FSUIPC.Offset(Of Double)(&H2100)
    Dim eng3n1 As New FSUIPC.Offset(Of Double)(&H2200)
    Dim eng4n1 As New FSUIPC.Offset(Of Double)(&H2300)
    Dim eng1n2 As New FSUIPC.Offset(Of Double)(&H2008)
    Dim eng2n2 As New FSUIPC.Offset(Of Double)(&H2108)
    Dim eng3n2 As New FSUIPC.Offset(Of Double)(&H2208)
    Dim eng4n2 As New FSUIPC.Offset(Of Double)(&H2308)

    '=======================FLAPS/SPOILER/GEAR================


    Dim sideslip As New FSUIPC.Offset(Of Double)(&H2ED8)
    Dim touchdownVS As New FSUIPC.Offset(Of Integer)(&H30C)

    Friend aog As New FSUIPC.Offset(Of Short)(&H366)
    Dim TAT As New FSUIPC.Offset(Of Short)(&H11D0)
    '==================== winds          ====================

    Dim winddir As New FSUIPC.Offset(Of Double)(&H3490)
    ''' <summary>
    ''' windspd (&amp;H3488) and winddir (&amp;H3490) are Doubles eight bytes apart.
    ''' </summary>
    Dim windspd As New FSUIPC.Offset(Of Double)(&H3488)

    '==================== fuel           ====================
    Dim leftfuel As New FSUIPC.Offset(Of Integer)(&HB7C)
    ''' <summary>
    ''' Each tank's capacity offset sits four bytes after its level: centre &amp;HB74/&amp;HB78,
    ''' left &amp;HB7C/&amp;HB80, left outer &amp;HB84/&amp;HB88, right &amp;HB94/&amp;HB98, right
    ''' outer &amp;HB9C/&amp;HBA0.
    ''' </summary>
    Dim leftoutfuel As New FSUIPC.Offset(Of Integer)(&HB84)
    Dim rightfuel As New FSUIPC.Offset(Of Integer)(&HB94)
    Dim rightoutfuel As New FSUIPC.Offset(Of Integer)(&HB9C)
    Dim ctrfuel As New FSUIPC.Offset(Of Integer)(&HB74)
    Dim fuelweight As New FSUIPC.Offset(Of Short)(&HAF4)

    Dim capleftfuel As New FSUIPC.Offset(Of Integer)(&HB80)
    Dim capleftoutfuel As New FSUIPC.Offset(Of Integer)(&HB88)
    Dim caprightfuel As New FSUIPC.Offset(Of Integer)(&HB98)
    Dim caprightoutfuel As New FSUIPC.Offset(Of Integer)(&HBA0)
    Dim capctrfuel As New FSUIPC.Offset(Of Integer)(&HB78)

    '----------------------! zfw for fuel calcs !---------------------
    Dim zerofuelwt As New FSUIPC.Offset(Of Integer)(&H3BFC)


    '==================== failures       ====================

    Dim fsfailures As New FSUIPC.Offset(Of BitArray)(&H32F8, 8)

    ''' <summary>
    ''' The three control inputs are Shorts four bytes apart: &amp;HBB2, &amp;HBB6, &amp;HBBA.
    ''' </summary>
    Dim elevinput As New FSUIPC.Offset(Of Short)(&HBB2)
    Dim alieronsinput As New FSUIPC.Offset(Of Short)(&HBB6)
    Dim rudderinput As New FSUIPC.Offset(Of Short)(&HBBA)
    Dim eng1valve As New FSUIPC.Offset(Of Integer)(&H3590)
    Dim eng2valve As New FSUIPC.Offset(Of Integer)(&H3594)
    ''' <summary>
    ''' key1 and key2 are consecutive 4-byte integers at &amp;H3110 and &amp;H3114.
    ''' </summary>
    Dim key1 As New FSUIPC.Offset(Of Integer)(&H3110)
    Dim key2 As New FSUIPC.Offset(Of Integer)(&H3114)
    Dim timeofdayind As New FSUIPC.Offset(Of Byte)(&H115E)
    Dim season As New FSUIPC.Offset(Of Short)(&H248)
    Dim totalweight As New FSUIPC.Offset(Of Double)(&H30C8)

    '-------------------------- Autopilot Module Parameters -----------------------

    Dim aponoff As New FSUIPC.Offset(Of Integer)(&H7BC)
    ''' <summary>
    ''' The autopilot offsets mix widths: most are 4-byte Integers, but apSpd is a 2-byte Short.
    ''' </summary>
    Dim apHdgLock As New FSUIPC.Offset(Of Integer)(&H7C8)
    Dim apHdg As New FSUIPC.Offset(Of Integer)(&H7CC)
    Dim apAltLock As New FSUIPC.Offset(Of Integer)(&H7D0)
    Dim apAlt As New FSUIPC.Offset(Of Integer)(&H7D4)
    Dim apSpdLock As New FSUIPC.Offset(Of Integer)(&H7DC)
    Dim apSpd As New FSUIPC.Offset(Of Short)(&H7E2)
    Dim apATHR As New FSUIPC.Offset(Of Integer)(&H810)
    Dim apFD As New FSUIPC.Offset(Of Integer)(&H2EE0)
    Dim apVS As New FSUIPC.Offset(Of Integer)(&H7F2)
    Dim flapscontrol As New FSUIPC.Offset(Of Integer)(&HBDC)
    Friend flapsleft As New FSUIPC.Offset(Of Integer)(&HBE0)
    ''' <summary>
    ''' spoilersarm, spoilerscontrol and spoilersleft run in 4-byte steps from &amp;HBCC to
    ''' &amp;HBD4, then flapscontrol and flapsleft continue at &amp;HBDC and &amp;HBE0.
    ''' </summary>
    Friend spoilersleft As New FSUIPC.Offset(Of Integer)(&HBD4)
    Dim spoilerscontrol As New FSUIPC.Offset(Of Integer)(&HBD0)
    Dim spoilersarm As New FSUIPC.Offset(Of Integer)(&HBCC)
    Friend parkingbrake As New FSUIPC.Offset(Of Short)(&HBC8)

    ''' <summary>
    ''' Reverser Doubles follow the same &amp;H100 per-engine stride as N1 and N2: &amp;H207C,
    ''' &amp;H217C, &amp;H227C, &amp;H237C.
    ''' </summary>
    Friend eng1rev As New FSUIPC.Offset(Of Double)(&H207C)
    Friend eng2rev As New FSUIPC.Offset(Of Double)(&H217C)
    Friend eng3rev As New FSUIPC.Offset(Of Double)(&H227C)
    Friend eng4rev As New FSUIPC.Offset(Of Double)(&H237C)

    ' --------------------FSX SEASON-----------------------------------
    Dim fsxSpeed As New FSUIPC.Offset(Of Integer)("init", &H558)

    ''' <summary>
    ''' Uses the same address as fszuludayofyear, so after a Process both hold the same two bytes.
    ''' </summary>
    Dim dayofyearN As New FSUIPC.Offset(Of Short)(&H23E)
    Dim slewind As New FSUIPC.Offset(Of Short)(&H5DC)
    Friend gforce As New FSUIPC.Offset(Of Short)(&H11BA)
    Dim cleanstall As New FSUIPC.Offset(Of Double)(&H540)
    ''' <summary>
    ''' FFstall (&amp;H538) and cleanstall (&amp;H540) are adjacent 8-byte Doubles.
    ''' </summary>
    Dim FFstall As New FSUIPC.Offset(Of Double)(&H538)
    Friend stall As New FSUIPC.Offset(Of Short)(&H36C)
    Friend ovspd As New FSUIPC.Offset(Of Short)(&H36D)
    Friend qnh As New FSUIPC.Offset(Of Integer)(&HEC6)
    Dim fltfreeze As New FSUIPC.Offset(Of Short)(&H3541)

    '--------------------------------------------------NAV FLTLIGHTS--------------------------------

  
    '----------------------FLT FROZEN-------------

    Dim axisfail As New FSUIPC.Offset(Of BitArray)(&H310A, 8)

    Dim nav1freq As New FSUIPC.Offset(Of Short)(&H350)
    Dim nav2freq As New FSUIPC.Offset(Of Short)(&H352)

    Dim adf1freq As New FSUIPC.Offset(Of Short)(&H34C)

    '==================== radio com      ====================
    Dim com1freq As New FSUIPC.Offset(Of Short)(&H34E)
    ''' <summary>
    ''' com2freq sits at &amp;H3118, apart from the &amp;H34C..&amp;H354 cluster holding the other
    ''' active radio values.
    ''' </summary>
    Dim com2freq As New FSUIPC.Offset(Of Short)(&H3118)

    Dim xpndrfreq As New FSUIPC.Offset(Of Short)(&H354)
    '==================== radio nav      ====================
    Dim nav1freqstdby As New FSUIPC.Offset(Of Short)(&H311E)
    Dim nav2freqstdby As New FSUIPC.Offset(Of Short)(&H3120)
    ''' <summary>
    ''' The standby frequencies are consecutive Shorts from &amp;H311A to &amp;H3120: com1, com2,
    ''' nav1, nav2.
    ''' </summary>
    Dim com1freqstdby As New FSUIPC.Offset(Of Short)(&H311A) '-----!  standby freqs  !----------
    Dim com2freqstdby As New FSUIPC.Offset(Of Short)(&H311C)
    ''' <summary>
    ''' radioswap is one byte at &amp;H3123, which also falls inside comaudio's eight bytes starting
    ''' at &amp;H3122.
    ''' </summary>
    Dim radioswap As New FSUIPC.Offset(Of Byte)(&H3123)

    Dim adf1frequp As New FSUIPC.Offset(Of Short)(&H356)

    ' ===========================================================
    Dim xwind As New FSUIPC.Offset(Of Double)(&H2DC8)
    Dim lateralmove As New FSUIPC.Offset(Of Double)(&H3098)

    ''' <summary>
    ''' Engine value/max pairs step &amp;H100 per engine from &amp;H2400, with the max eight bytes
    ''' after the value, so engine 4 uses &amp;H2700 and &amp;H2708.
    ''' </summary>
    Dim engine1 As New FSUIPC.Offset(Of Double)(&H2400)
    Friend engine1max As New FSUIPC.Offset(Of Double)(&H2408)
    Dim engine2 As New FSUIPC.Offset(Of Double)(&H2500)
    Friend engine2max As New FSUIPC.Offset(Of Double)(&H2508)
    Dim engine3 As New FSUIPC.Offset(Of Double)(&H2600)
    Friend engine3max As New FSUIPC.Offset(Of Double)(&H2608)
    Dim engine4 As New FSUIPC.Offset(Of Double)(&H2700)
    Friend engine4max As New FSUIPC.Offset(Of Double)(&H2708)

    Dim engine1man As New FSUIPC.Offset(Of Short)(&H8C0)
    ''' <summary>
    ''' The manifold pair (&amp;H8C0, &amp;H958) and the thrust pair (&amp;H88C, &amp;H924) both
    ''' differ by &amp;H98, so each follows a per-engine spacing of &amp;H98 bytes.
    ''' </summary>
    Dim engine2man As New FSUIPC.Offset(Of Short)(&H958)

    Friend nav1GS As New FSUIPC.Offset(Of Short)(&HC4C)
    Friend nav1GSneedle As New FSUIPC.Offset(Of Byte)(&HC49)
    Friend nav1alive As New FSUIPC.Offset(Of Short)(&HC4B)

    Friend nav1dme As New FSUIPC.Offset(Of Short)(&H300)
    Friend nav1obs As New FSUIPC.Offset(Of Short)(&HC4E)
    Friend enginetype As New FSUIPC.Offset(Of Short)(&H609)

    '==================== gear stuff     ====================
    Friend retractGear As New FSUIPC.Offset(Of Integer)(&H60C)

    '==================== VOR names      ====================
    Friend VOR1name As New FSUIPC.Offset(Of String)(&H3000, 6)
    '--------------New  PCS STUFF 410 - 4BC ----------------------

    Dim ploadcount As New FSUIPC.Offset(Of Integer)(&H13FC)
    ''' <summary>
    ''' 21 slots (0..20), each Nothing until an Offset(Of Byte()) is created and stored; an offset
    ''' is registered only when constructed, so empty slots take no part in Process.
    ''' </summary>
    Dim ploadstns(20) As FSUIPC.Offset(Of Byte())
    ''' <summary>
    ''' SByte is signed, so values run from −128 to 127.
    ''' </summary>
    Friend slipskid As New FSUIPC.Offset(Of SByte)(&H36E)
    Friend turnrate As New FSUIPC.Offset(Of Short)(&H37C)

    '-------------------------!  Wheels on ground B0 !------------------------
    'BUG67 WHEN DETECTED THAT PARKINGBRAKE IS ON A TIMER IS STARTED TO TEST WHEELS ON GROUND
    'BUG67  FOR DETECTING ONGROUND IF GROUND SPEED IS ZERO CONDITION IS FALSE IF BASEELEVTO ALTITUDE IS NOT ZERO

    Dim ongroundset As New FSUIPC.Offset(Of Integer)(&H55C)
    ''' <summary>
    ''' alti, a 4-byte Integer at &amp;H574, covers the upper four bytes of this 8-byte Long at
    ''' &amp;H570, so on the little-endian layout it holds the high half of this value.
    ''' </summary>
    Dim xpAltitude As New FSUIPC.Offset(Of Long)(&H570)
    'BUG79    SIM RUN TAKEOVER WAS SALVING FROZEN IF STATE WAS SAVED ON A FROZEN AIRPLANE
    ' BUG85    FREEZE INACTIVE ON TAXI STARTS FROM CHOCKS
    Dim simBusy As New FSUIPC.Offset(Of Short)(&H3364)
    ''' <summary>
    ''' Eight bytes give 64 bits, covering &amp;H3122 through &amp;H3129.
    ''' </summary>
    Dim comaudio As New FSUIPC.Offset(Of BitArray)(&H3122, 8)


    ''' <summary>
    ''' Write-only 44-byte block in the "init" group, starting at fsxSpeed's address &amp;H558; 44
    ''' bytes reach &amp;H583, so it overlaps ongroundset, latitude, longitude, xpAltitude, alti,
    ''' pitch, bank and heading from the default group. Processing "init" writes the whole block in
    ''' one transfer without touching the default-group reads.
    ''' </summary>
    Dim initialPosition As New FSUIPC.Offset(Of Byte())("init", &H558, 44, True)

    ''' <summary>
    ''' Created with no local port or remote host; the endpoint values live separately in GLOIP and
    ''' GLOINTPORT.
    ''' </summary>
    Dim udpClient As New UdpClient
    ''' <summary>
    ''' Bound −1 yields a zero-length array, not Nothing, so Length is 0 and a loop over it runs no
    ''' times.
    ''' </summary>
    Dim bytCommand(-1) As Byte

#End Region

    Friend ivaprun As New FSUIPC.Offset(Of Short)(&H7B80)
    Friend ivapconn As New FSUIPC.Offset(Of Short)(&H7B81)
    Friend transpmode As New FSUIPC.Offset(Of Short)(&H7B91)
    Dim ident As New FSUIPC.Offset(Of Short)(&H7B93)
    Friend com1atc As New FSUIPC.Offset(Of Short)(&H7B94)
    Friend com2atc As New FSUIPC.Offset(Of Short)(&H7B9D)
    Dim reloadFP As New FSUIPC.Offset(Of Short)(&H6640)
    Friend acars As New FSUIPC.Offset(Of Short)(&H6641)
    ''' <summary>
    ''' txtwindow takes 32 bytes, &amp;H6650..&amp;H666F, and activeCOM begins right after it at
    ''' &amp;H6670.
    ''' </summary>
    Friend txtwindow As New FSUIPC.Offset(Of String)(&H6650, 32)
    Friend activeCOM As New FSUIPC.Offset(Of String)(&H6670, 16)

    '------------------------------INSTRUMES------------

    Dim adf As New FSUIPC.Offset(Of Byte)(&H3BD6)
    Dim asi As New FSUIPC.Offset(Of Byte)(&H3BD7)
    Dim altimeter As New FSUIPC.Offset(Of Byte)(&H3BD8)
    Dim attind As New FSUIPC.Offset(Of Byte)(&H3BD9)
    Dim comm1 As New FSUIPC.Offset(Of Byte)(&H3BDA)
    Dim comm2 As New FSUIPC.Offset(Of Byte)(&H3BDB)
    Dim compasss As New FSUIPC.Offset(Of Byte)(&H3BDC)
    Dim fuelindicator As New FSUIPC.Offset(Of Byte)(&H3BDF)
    Dim hdgindicator As New FSUIPC.Offset(Of Byte)(&H3BE0)
    Dim nav1 As New FSUIPC.Offset(Of Byte)(&H3BE1)
    Dim nav2 As New FSUIPC.Offset(Of Byte)(&H3BE2)
    Dim pitotheat As New FSUIPC.Offset(Of Byte)(&H3BE3)
    Dim xpndr As New FSUIPC.Offset(Of Byte)(&H3BE4)
    Dim turncoord As New FSUIPC.Offset(Of Byte)(&H3BE5)
    Dim vacuum As New FSUIPC.Offset(Of Byte)(&H3BE6)
    Dim vsi As New FSUIPC.Offset(Of Byte)(&H3BE7)
    Dim simrate As New FSUIPC.Offset(Of Short)(&HC1A)

    '-----------thrust offsets------------

    Dim eng1thr As New FSUIPC.Offset(Of Short)(&H88C)
    Dim eng2thr As New FSUIPC.Offset(Of Short)(&H924)

    '-----------engine fire------------
    '------------!   fire detection  !------------------
    Dim engfire As New FSUIPC.Offset(Of BitArray)(&H3366, 4)
    ''' <summary>
    ''' nav1loc (&amp;HC48) is the byte just before nav1GSneedle (&amp;HC49).
    ''' </summary>
    Friend nav1loc As New FSUIPC.Offset(Of Byte)(&HC48)

    '=================================toliss A319 MSFS 737 XP variables==============================

    Dim IRselector1 As New FSUIPC.Offset(Of Short)(&H56C1)
    Dim IRselector2 As New FSUIPC.Offset(Of Short)(&H56C2)
    Dim IRselector3 As New FSUIPC.Offset(Of Short)(&H56C3)
    Dim FLTCTL As New FSUIPC.Offset(Of BitArray)(&H56CB, 7)
    Dim hydpumps As New FSUIPC.Offset(Of BitArray)(&H56D1, 8)

    '---------------  !  FUEL PUMPS   !------------------
    ' BUG36   FUEL PUMP AND TRANSFER FIXES
    '    BUG71  FUEL PUMP ANIMATION WOULD NOT STOP WHILE ENGINE FUEL INGTAKE WAS BELOW THRESHOLD UNLESS FUEL LEVEL WAS 0 RUGB
    Dim fuelpumps As New FSUIPC.Offset(Of BitArray)(&H56B1, 8)
    Dim fuelmodesel As New FSUIPC.Offset(Of BitArray)(&H56B2, 8)

    ''' <summary>
    ''' Two bytes give 16 bits.
    ''' </summary>
    Dim batts As New FSUIPC.Offset(Of BitArray)(&H5628, 2)
    ' ------------- added in core 8.0-------
    Dim galley As New FSUIPC.Offset(Of BitArray)(&H561E, 7)
    Dim gen1 As New FSUIPC.Offset(Of Byte)(&H5620)
    Dim gen2 As New FSUIPC.Offset(Of Byte)(&H5621)
    Dim bustie As New FSUIPC.Offset(Of Short)(&H5629)
    Dim apugen As New FSUIPC.Offset(Of Short)(&H5624)

    Dim packflow As New FSUIPC.Offset(Of Short)(&H5684)
    Dim pack1 As New FSUIPC.Offset(Of Byte)(&H5673)
    Dim pack2 As New FSUIPC.Offset(Of Byte)(&H5674)
    Dim hotair As New FSUIPC.Offset(Of Byte)(&H5683)
    ' BUG16    BLEED AIR FIX
    Dim bleed As New FSUIPC.Offset(Of BitArray)(&H5678, 5)
    Dim xbleed As New FSUIPC.Offset(Of Short)(&H5688)

    ' BUG30     LIGHTS UPDATE
    Dim lightspan As New FSUIPC.Offset(Of BitArray)(&H5643, 8)

    ''' <summary>
    ''' strobe at &amp;H5645 falls inside lightspan's eight bytes, &amp;H5643..&amp;H564A.
    ''' </summary>
    Dim strobe As New FSUIPC.Offset(Of Short)(&H5645)


    '------------------ !  APU    ! Finally working!!!------------------

    ' BUG83-86  APU ANIMATION AS PER TOLISS A319
    Dim apumaster As New FSUIPC.Offset(Of BitArray)(&H5601, 2)
    Dim apustart As New FSUIPC.Offset(Of Short)(&H560F)
    ''' <summary>
    ''' apucontrol covers &amp;H5600..&amp;H5607, which includes the two apumaster bytes at
    ''' &amp;H5601 and &amp;H5602.
    ''' </summary>
    Dim apucontrol As New FSUIPC.Offset(Of BitArray)(&H5600, 8)

    Dim engstartsel As New FSUIPC.Offset(Of Short)(&H5618)
    Dim engstart As New FSUIPC.Offset(Of BitArray)(&H561A, 8)
    ''' <summary>
    ''' The three hydraulic Shorts are consecutive, two bytes apart from &amp;H56DA.
    ''' </summary>
    Dim greenhyd As New FSUIPC.Offset(Of Short)(&H56DA)
    Dim bluehyd As New FSUIPC.Offset(Of Short)(&H56DC)
    Dim yellowhyd As New FSUIPC.Offset(Of Short)(&H56DE)
    Dim yawspoil737 As New FSUIPC.Offset(Of BitArray)(&H56E2, 8)

    '--------------NEW  737-800-----------------------------------
    Dim apugen2 As New FSUIPC.Offset(Of Short)(&H5625)

    '--------------New !   746    ----------------------
    Dim nosmoke As New FSUIPC.Offset(Of Short)(&H5641)
    Dim seatbelts As New FSUIPC.Offset(Of Byte)(&H5640)
    Dim recirc737 As New FSUIPC.Offset(Of BitArray)(&H5689, 4)
    Dim manengstart1 As New FSUIPC.Offset(Of Short)(&H5610)
    Dim manengstart2 As New FSUIPC.Offset(Of Short)(&H5611)

    '-----vertical autopilot----------
    '-------------------------autopilot393-------after___________________
    ' 06 Feb offsets were changed c4e->  300   b4c->c4c volt offsets were not working mca
    Dim fcuspeed As New FSUIPC.Offset(Of Short)(&H5406)
    ''' <summary>
    ''' The FCU setting Shorts run two bytes apart from &amp;H5406 to &amp;H540C, directly after the
    ''' version Shorts gcver, fcuver and mcduver at &amp;H5400..&amp;H5404.
    ''' </summary>
    Dim fcuhdg As New FSUIPC.Offset(Of Short)(&H5408)
    Dim fcualt As New FSUIPC.Offset(Of Short)(&H540A)
    Dim fcuvs As New FSUIPC.Offset(Of Short)(&H540C)
    ''' <summary>
    ''' 32 bytes give 256 bits, covering &amp;H5414 through &amp;H5433.
    ''' </summary>
    Dim fcubuttons As New FSUIPC.Offset(Of BitArray)(&H5414, 32)
    ''' <summary>
    ''' qnhfo's four bytes, &amp;H552E..&amp;H5531, are the last four of nddispmodes' twelve
    ''' (&amp;H5526..&amp;H5531).
    ''' </summary>
    Dim qnhfo As New FSUIPC.Offset(Of Integer)(&H552E)
    Dim fcubuttons2 As New FSUIPC.Offset(Of BitArray)(&H5410, 32)
    Dim fcuinterface As New FSUIPC.Offset(Of Integer)(&H4F2)
    ''' <summary>
    ''' Twelve bytes give 96 bits.
    ''' </summary>
    Dim nddispmodes As New FSUIPC.Offset(Of BitArray)(&H5526, 12)
    Dim fcuknobs As New FSUIPC.Offset(Of BitArray)(&H5418, 32)
    ''' <summary>
    ''' Twelve bytes from &amp;H510 give 96 bits, through &amp;H51B.
    ''' </summary>
    Dim elecsysinop As New FSUIPC.Offset(Of BitArray)(&H510, 12)
    Dim pmSoundsver As New FSUIPC.Offset(Of Short)(&H5560)
    Dim pmSystemsver As New FSUIPC.Offset(Of Short)(&H5570)
    Dim gcver As New FSUIPC.Offset(Of Short)(&H5400)
    Dim fcuver As New FSUIPC.Offset(Of Short)(&H5402)
    Dim mcduver As New FSUIPC.Offset(Of Short)(&H5404)

    Dim Pipe1 As New FSUIPC.Offset(Of Byte)(&H4602)
    Dim Pipe2 As New FSUIPC.Offset(Of Short)(&H4850)

    '-------------- !!! AST FCU 320/350 !!  _----------------
    Dim astfcuspeed As New FSUIPC.Offset(Of Short)(&H4680)
    ''' <summary>
    ''' The AST FCU Shorts follow the same pattern as fcuspeed and its neighbours: speed, heading,
    ''' altitude and vertical speed two bytes apart from &amp;H4680.
    ''' </summary>
    Dim astfcuhdg As New FSUIPC.Offset(Of Short)(&H4682)
    Dim astfcualt As New FSUIPC.Offset(Of Short)(&H4684)
    Dim astfcuVS As New FSUIPC.Offset(Of Short)(&H4686)
    Dim astlts5 As New FSUIPC.Offset(Of BitArray)(&H4645, 8)

    '-----------------   TSR --------------------
    ' BUG49    NAV 1 FREQ ZEROED IF A GPS IS INSTALLED DUE TO OFFSET CHANGE
    Dim TSRrwycond As New FSUIPC.Offset(Of Byte)(&H6DB2)

    ' World Traffic Offsets
    Dim uCommand0 As New FSUIPC.Offset(Of UShort)(&HC000)
    ''' <summary>
    ''' Traffic data uses four slots at &amp;HC000 + k×&amp;H400 for k = 0..3, with each field at
    ''' the same position in every slot: command +0, ICAO +8, dynamics +&amp;HC, timestamp
    ''' +&amp;H24, temperature +&amp;H34, winds +&amp;HF8, clouds +&amp;H27C.
    ''' </summary>
    Dim uCommand1 As New FSUIPC.Offset(Of UShort)(&HC400)
    Dim uCommand2 As New FSUIPC.Offset(Of UShort)(&HC800)
    Dim uCommand3 As New FSUIPC.Offset(Of UShort)(&HCC00)
    ''' <summary>
    ''' Each ICAO string reads five bytes.
    ''' </summary>
    Dim chICAO0 As New FSUIPC.Offset(Of String)(&HC008, 5)
    Dim chICAO1 As New FSUIPC.Offset(Of String)(&HC408, 5)
    Dim chICAO2 As New FSUIPC.Offset(Of String)(&HC808, 5)
    Dim chICAO3 As New FSUIPC.Offset(Of String)(&HCC08, 5)
 
    Dim uDynamics0 As New FSUIPC.Offset(Of UShort)(&HC00C)
    Dim uDynamics1 As New FSUIPC.Offset(Of UShort)(&HC40C)
    Dim uDynamics2 As New FSUIPC.Offset(Of UShort)(&HC80C)
    Dim uDynamics3 As New FSUIPC.Offset(Of UShort)(&HCC0C)

    ''' <summary>
    ''' UInteger reads the timestamp as unsigned 32-bit, 0 to 4294967295.
    ''' </summary>
    Dim ulTimeStamp0 As New FSUIPC.Offset(Of UInteger)(&HC024)
    Dim ulTimeStamp1 As New FSUIPC.Offset(Of UInteger)(&HC424)
    Dim ulTimeStamp2 As New FSUIPC.Offset(Of UInteger)(&HC824)
    Dim ulTimeStamp3 As New FSUIPC.Offset(Of UInteger)(&HCC24)

    Dim nTempCtr0 As New FSUIPC.Offset(Of Integer)(&HC034)
    Dim nTempCtr1 As New FSUIPC.Offset(Of Integer)(&HC434)
    Dim nTempCtr2 As New FSUIPC.Offset(Of Integer)(&HC834)
    Dim nTempCtr3 As New FSUIPC.Offset(Of Integer)(&HCC34)

    'BUG63  aircraft labels for multiplayer
    Dim nWindsCtr0 As New FSUIPC.Offset(Of Integer)(&HC0F8)
    ''' <summary>
    ''' Slot 1's winds field is &amp;HC400 + &amp;HF8 = &amp;HC4F8.
    ''' </summary>
    Dim nWindsCtr1 As New FSUIPC.Offset(Of Integer)(&HC4F8)
    Dim nWindsCtr2 As New FSUIPC.Offset(Of Integer)(&HC8F8)
    Dim nWindsCtr3 As New FSUIPC.Offset(Of Integer)(&HCCF8)

    Dim nCloudsCtr0 As New FSUIPC.Offset(Of Integer)(&HC27C)
    Dim nCloudsCtr1 As New FSUIPC.Offset(Of Integer)(&HC67C)
    ''' <summary>
    ''' Slot 2's clouds field is &amp;HC800 + &amp;H27C = &amp;HCA7C.
    ''' </summary>
    Dim nCloudsCtr2 As New FSUIPC.Offset(Of Integer)(&HCA7C)
    Dim nCloudsCtr3 As New FSUIPC.Offset(Of Integer)(&HCE7C)

    ''' <summary>
    ''' instreplay and instreplaytime are consecutive 4-byte integers at &amp;H628 and &amp;H62C.
    ''' </summary>
    Dim instreplay As New FSUIPC.Offset(Of Integer)(&H628)
    Dim instreplaytime As New FSUIPC.Offset(Of Integer)(&H62C)

End Class
