''' <summary>
''' A licensing dialog that keeps the main window disabled until a key is accepted, the user picks
''' demo mode, or the user closes it. It reads a machine code from the MAC addresses of the network
''' adapters. A timer starts one background check of the key saved in key.cfg, and the OK button
''' starts another for a typed key. Both checks fetch the current date through Daytime, test the
''' expiry date held in the key, and compare the rest of the key with keycalculation.
''' RunWorkerCompleted then reads the shared fields demomode, server and licenseExpired to decide
''' whether to unlock Main, start demo mode, or offer a retry.
''' </summary>
Public Class LoginForm1
#Region "Local Variables"
    ''' <summary>
    ''' Machine code shown to the user. codegen appends to it, and the key.cfg path overwrites it
    ''' with the file's first line.
    ''' </summary>
    Public code As String
    Public keycfg As String
    ''' <summary>
    ''' Expected key part built by keycalculation. It is appended to, so it has to be empty before
    ''' each fresh calculation.
    ''' </summary>
    Public calckey As String
    ''' <summary>
    ''' The whole key as typed or read, kept so the OK path can write it unchanged to key.cfg.
    ''' </summary>
    Public allkey As String
    ''' <summary>
    ''' Outcome flag: 5 is neutral and does nothing on completion, 0 means valid and -1 means demo
    ''' mode.
    ''' </summary>
    Public demomode As Integer
    Private DateTimeNow As Date
    Private day, year, month As String
    Private licensemaxdate As Date
    ''' <summary>
    ''' Counts timer ticks, so the first background check starts on the second tick after the timer
    ''' is enabled.
    ''' </summary>
    Private secondstocheck As Integer
    ''' <summary>
    ''' Chooses the DoWork branch: False checks key.cfg, and True checks the key typed in
    ''' PasswordTextBox.
    ''' </summary>
    Private ignoreKeyCFG As Boolean
    ''' <summary>
    ''' Empty after a check means the time lookup did not finish, which RunWorkerCompleted treats as
    ''' "could not verify". Any other value is treated as verified.
    ''' </summary>
    Private server As String
    Private licenseExpired As Boolean
#End Region

    ''' <summary>
    ''' Sets demomode to the neutral 5 so a finished check changes nothing unless DoWork sets 0 or
    ''' -1.
    ''' </summary>
    Private Sub loginform1_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        demomode = 5
        Main.Enabled = False
        UsernameTextBox.Text = codegen()
        ignoreKeyCFG = False
        secondstocheck = 0
        Timer1.Enabled = True
        licenseExpired = False
    End Sub
    Private Sub LoginForm1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ignoreKeyCFG = True  'User clicked OK button, so keycfg should be entirely ignored when initially loading the program.
        Try
            allkey = PasswordTextBox.Text
            ' Keeps only the compared part of the key: characters 2–7 plus the characters from
            ' index 10 up to the last four. For a 20-character key that is characters 2–7 and
            ' 10–15. Shorter keys leave keycfg as it was.
            If PasswordTextBox.Text.Length >= 15 Then
                keycfg = PasswordTextBox.Text.Substring(2, 6) & PasswordTextBox.Text.Substring(10, PasswordTextBox.Text.Length - 4 - 10)
            End If
            ' The string minus a number uses implicit numeric conversion. Non-numeric text, or a
            ' key too short for these substrings, throws and reaches the Catch.
            day = allkey.Substring(0, 2) - 37
            year = allkey.Substring(8, 2) - 65
            month = allkey.Substring(allkey.Length - 2, 2) - 70
            ' Builds "MM/dd/20yy". ParseExact throws on an impossible month or day, which also
            ' ends in the invalid-key message.
            Dim DateString As String = month.PadLeft(2, "0") & "/" & day.PadLeft(2, "0") & "/" & 20 & year
            licensemaxdate = Date.ParseExact(DateString, "MM/dd/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
            ' The license stays valid for 365 days after the date held in the key.
            licensemaxdate = licensemaxdate.AddDays(365)
            BackgroundWorker1.WorkerSupportsCancellation = False
            BackgroundWorker1.WorkerReportsProgress = False
            Label2.Visible = True
            PictureBox2.Visible = True
            ' Cleared so that only a successful time lookup in DoWork marks the check as
            ' completed.
            server = ""
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            MessageBox.Show("Invalid KEY. Please try again. For support: support@mail.example", "INVALID KEY", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Runs the same demo-mode steps as RunWorkerCompleted does for demomode -1, without any
        ' background check.
        demomode = -1
        If demomode = -1 Then
            MessageBox.Show("Program will run for 3 minutes in demo mode. After that, it will automatically shut down.", "Demo mode", MessageBoxButtons.OK)
            Main.Timer4.Enabled = True
            Main.ToolStripStatusLabel2.Text = "Welcome to Instructor Station!"
            Main.ToolStripStatusLabel1.Visible = True

            Main.lbxNETWORK.Items.Add(TimeOfDay & " No valid key detected, running in DEMO MODE ...")
            Main.Text = "INSTRUCTOR STATION -- DEMO MODE"
            Main.Enabled = True
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Joins the MAC addresses of IP-enabled adapters in WMI enumeration order.
    ''' </summary>
    Public Function codegen()
        Dim MC As New Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim MO As Management.ManagementObject
        Dim MOC As System.Management.ManagementObjectCollection = MC.GetInstances
        For Each MO In MOC
            If MO.Item("IPEnabled") = True Then
                code = code & MO.Item("MacAddress").ToString
            End If
        Next MO
        ' Seventeen characters is one MAC address in colon-separated form, so only the first
        ' adapter's address is kept.
        If code.Length > 17 Then
            code = code.Remove(17)
        End If
        ' The replacements run before ToLower, so they act on the uppercase hex letters of the
        ' address.
        code = code.Replace(":", "W")
        code = code.Replace("B", "K")
        code = code.Replace("0", "Z")
        code = code.Replace("C", "Y")
        code = code.ToLower()
        Return code
    End Function
    ''' <summary>
    ''' Builds the value a key must contain for this machine from the same first MAC address that
    ''' codegen uses.
    ''' </summary>
    Public Function keycalculation()
        Dim MC As New Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim MO As Management.ManagementObject
        Dim MOC As System.Management.ManagementObjectCollection = MC.GetInstances
        For Each MO In MOC
            If MO.Item("IPEnabled") = True Then
                calckey = calckey & MO.Item("MacAddress").ToString
            End If
        Next MO
        If calckey.Length > 17 Then
            calckey = calckey.Remove(17)
        End If
        ' Removing the colons from a 17-character address leaves 12 characters. Mapping the
        ' letters A–F to digits turns them into an all-digit string.
        calckey = calckey.Replace(":", "")
        calckey = calckey.Replace("A", "6")
        calckey = calckey.Replace("B", "6")
        calckey = calckey.Replace("C", "3")
        calckey = calckey.Replace("D", "4")
        calckey = calckey.Replace("E", "5")
        calckey = calckey.Replace("F", "8")
        ' The digit string is converted to a number implicitly. Fix truncates the scaled result
        ' toward zero before it is returned as text.
        calckey = Fix(calckey / 1977 * 2014)
        Return calckey
    End Function
    Private Sub LoginForm1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub
    ''' <summary>
    ''' Copies the machine code to the clipboard only when the box holds text.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        UsernameTextBox.SelectAll()
        If UsernameTextBox.SelectionLength > 0 Then
            UsernameTextBox.Copy()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the key box with the clipboard contents.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PasswordTextBox.Text = ""
        PasswordTextBox.Paste()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Prefills a key request with the machine code currently shown.
        OpenEmail("support@mail.example", "iStation3 - KEY Request", "I purchased a license at: XXXXXX (please state).  Please send KEY for CODE: [" & UsernameTextBox.Text & "].")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        System.Diagnostics.Process.Start("http://sites.example/instructorstation3")
    End Sub

    ''' <summary>
    ''' The timer only triggers the first check: once it has started the worker it disables itself,
    ''' and a Retry enables it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If secondstocheck = 1 Then
            BackgroundWorker1.WorkerSupportsCancellation = False
            BackgroundWorker1.WorkerReportsProgress = False
            server = ""
            BackgroundWorker1.RunWorkerAsync()
            Timer1.Enabled = False
        End If
        secondstocheck = secondstocheck + 1
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Its results reach RunWorkerCompleted only through the form's
    ''' fields.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If ignoreKeyCFG = False Then
            Dim keycfgfile As String = "key.cfg"
            If Not System.IO.File.Exists(keycfgfile) Then
                MessageBox.Show("KEY.cfg is missing. Please register Instructor Station, visit: http://pages.example/instructorstation. For support: support@mail.example", "Please Register", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ' A non-empty server with demomode still 5 makes the completion step do nothing
                ' more than hide the progress indicator. The form stays open for a key.
                server = "a"
            Else
                Dim objreadfile As System.IO.StreamReader
                objreadfile = System.IO.File.OpenText(keycfgfile)
                ' key.cfg holds two lines: the machine code, then the full key, in the order the
                ' OK path writes them.
                code = objreadfile.ReadLine
                keycfg = objreadfile.ReadLine
                objreadfile.Close()
                Try
                    allkey = keycfg
                    day = keycfg.Substring(0, 2) - 37
                    year = keycfg.Substring(8, 2) - 65
                    month = keycfg.Substring(keycfg.Length - 2, 2) - 70
                    ' Done after the date digits are read, because those come from positions that
                    ' this step drops.
                    keycfg = keycfg.Substring(2, 6) & keycfg.Substring(10, keycfg.Length - 4 - 10)
                    Dim DateString As String = month.PadLeft(2, "0") & "/" & day.PadLeft(2, "0") & "/" & 20 & year
                    licensemaxdate = Date.ParseExact(DateString, "MM/dd/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                    licensemaxdate = licensemaxdate.AddDays(365)
                    DateTimeNow = Daytime.GetTime()
                    server = Daytime.LastHost.ToString
                    ' Passes only when the expiry date is strictly after today's date from the
                    ' time source.
                    If Date.Compare(licensemaxdate, DateTimeNow.Date) > 0 Then

                        If keycfg = keycalculation() Then
                            demomode = 0
                        Else
                            MessageBox.Show("The key is incorrect. Please check your key. For support: support@mail.example", "Invalid Key", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            demomode = -1
                        End If
                    Else
                        licenseExpired = True
                    End If
                Catch ex As Exception
                    MessageBox.Show("Invalid KEY. Please try again. For support: support@mail.example", "INVALID KEY", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    server = "a"
                End Try
            End If
        Else
            DateTimeNow = Daytime.GetTime()
            server = Daytime.LastHost.ToString
            ' Cleared because keycalculation appends to this field, and a value left from an
            ' earlier check would break the comparison.
            calckey = ""
            If Date.Compare(licensemaxdate, DateTimeNow.Date) > 0 Then
                If keycfg = keycalculation() Then
                    Dim keycfgfile As String = "key.cfg"
                    Dim objwritefile As System.IO.StreamWriter
                    ' Saves the accepted key so later starts can verify it from the file without
                    ' typing it again.
                    objwritefile = System.IO.File.CreateText(keycfgfile)
                    objwritefile.WriteLine(UsernameTextBox.Text)
                    objwritefile.WriteLine(allkey)
                    objwritefile.Close()
                    demomode = 0
                Else
                    MessageBox.Show("The key is incorrect. Please check your key. For support: support@mail.example", "Invalid Key", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    demomode = -1
                End If
            Else
                licenseExpired = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork and applies its outcome to this form and to Main.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Gives Main the date from the time source rather than the local clock.
        If server <> "" Then
            Label2.Visible = False
            PictureBox2.Visible = False
            Main.day = DateTimeNow.Day
            Main.month = DateTimeNow.Month
            Main.year = DateTimeNow.Year
            If Not licenseExpired Then
                If demomode = -1 Then
                    MessageBox.Show("Program will run for 3 minutes in demo mode. After that, it will automatically shut down.", "Demo mode", MessageBoxButtons.OK)
                    Main.Timer4.Enabled = True
                    Main.ToolStripStatusLabel1.Visible = True
                    Main.lbxNETWORK.Items.Add(TimeOfDay & " No valid key detected, running in DEMO MODE ...")
                    Main.Text = "INSTRUCTOR STATION -- DEMO MODE"
                    Main.Enabled = True
                    Close()
                End If
                ' demomode goes back to 5, so a later check only acts on a fresh result.
                If demomode = 0 Then
                    demomode = 5
                    Main.lbxNETWORK.Items.Add(TimeOfDay & " Product CODE: " & UsernameTextBox.Text)
                    Main.lbxNETWORK.Items.Add(TimeOfDay & " Valid KEY. Full Registered Copy.")
                    Main.Enabled = True
                    Close()
                    Main.Show()
                End If
            Else
                MessageBox.Show("The License has expired. Please renew. For support: support@mail.example", "LICENSE EXPIRED", _
                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ' Reset so a retried check with a new key starts from a clean state.
                licenseExpired = False
            End If
        Else
            If MessageBox.Show("The License could not be verified. Please make sure you have internet connection and that if a Firewall (PC or Router) is used, it is properly configured. For support: support@mail.example", _
                "LICENSE CAN NOT BE VALIDATED", _
            MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Retry Then
                ' Retry reruns the same branch of DoWork, because ignoreKeyCFG keeps its value.
                secondstocheck = 0
                Timer1.Enabled = True
            Else
                Label2.Visible = False
                PictureBox2.Visible = False
            End If
        End If
        BackgroundWorker1.Dispose()
    End Sub

End Class
