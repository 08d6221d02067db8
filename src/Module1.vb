' Module-level public fields hold state shared across the program: large fixed-size Object tables
' named for logged data, runways, gates, navaids, fixes, airways and airports, plus scalar
' settings, counters and angle/length values. OpenEmail builds a mailto URI from its arguments and
' hands it to the shell, returning a Boolean for success.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Module Module1
    ''' <summary>
    ''' Declared without a type, so elements are Object; VB array bounds are inclusive, giving 91001
    ''' rows by 30 columns.
    ''' </summary>
    Public datalog(91000, 29)
    Public dltime As Integer
    Public dlvars As Integer
    Public fdrdatalog(91000, 41) As Object
    Public p As Integer
    Public loadedP As Integer
    Public distanceplot As Integer
    Public rwyalt, rwyalt2 As Integer
    Public rwythrlat, rwythrlong As Double
    Public rwymhdg As Integer
    Public rwymagvar As Single
    Public situationfilename As String
    Public tiempoutc As String
    Public runways(70000, 11) As Object
    Public gates(120000, 10) As Object
    Public navaids(100000, 8) As Object
    Public fixes(150000, 3) As Object
    Public airways(80000, 11) As Object
    Public airports(20000, 11) As Object
    Public airports2(36000, 11) As Object
    Public kml(6) As Integer
    Public autosituation As Integer
    Public autosituation2 As Integer
    Public timesituation As Integer
    Public galtisit As Double
    Public groundpos As Integer
    Public tcasalt As Double
    Public appPath As String
    Public audiofile As String
    Public myxAngel As Double
    Public myyAngel As Double
    Public myxMinAngel As Double
    Public myyMinAngel As Double

    Public myxHourAngel As Double
    Public myyHourAngel As Double
    Public myxLength As Double
    Public myyLength As Double
    Public myxMinLength As Double
    Public myyMinLength As Double
    Public myxHourLength As Double
    Public myyHourLength As Double
    Public mySec As Double
    Public myWind As Double
    Public irunways As Integer
    Public igates As Integer
    Public inavaids As Integer
    Public ifixes As Integer
    Public iairways As Integer
    Public iairports As Integer
    Public iairports2 As Integer
    Public comnavaids(100000, 12) As Object
    Public cycle As Single
    Public comtestarray(40)
    Public cominavaids As Integer
    ''' <summary>
    ''' The "mailto:" prefix is added unless already present (checked case-insensitively). Body is
    ''' joined with "?" or "&amp;" depending on whether a subject was added, e.g. "a@b", "Hi", "X"
    ''' gives "mailto:a@b?subject=Hi&amp;body=X". Subject and body are appended as given, without
    ''' escaping.
    ''' </summary>
    Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", Optional ByVal Body As String = "") As Boolean
        Dim strTemp As String
        OpenEmail = True
        strTemp = EmailAddress
        If LCase(Left$(strTemp, 7)) <> "mailto:" Then strTemp = "mailto:" & strTemp
        If Subject <> "" Then strTemp = strTemp & "?subject=" & Subject
        If Body <> "" Then
            strTemp = strTemp & IIf(Subject = "", "?", "&")
            strTemp = strTemp & "body=" & Body
        End If
        Try
            ' Any exception from starting the handler is swallowed and reported as False.
            System.Diagnostics.Process.Start(strTemp)
        Catch
            OpenEmail = False
        End Try
    End Function
End Module
