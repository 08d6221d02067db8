' Runs a demo countdown that shuts the application down, saves and restores a small set of
' instructor options in a text file named is.cfg in appPath, and colors a set of toggle checkboxes
' by their state. Save writes a fixed sequence of key lines, each followed by one value line and
' then a blank line. Load reads the same file back purely by position, so the two handlers must be
' changed together. Menu items reuse the button handlers. The clear buttons rely on each box's
' CheckedChanged handler to repaint it after it is unchecked.
Imports System.IO
Imports System.Net.Sockets
Imports System.Math
Imports System.Xml.XPath
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports InTheHand.Windows.Forms
Imports System.Speech.Synthesis

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts demo time one tick at a time and, once the count reaches 180, stops the program by
    ''' closing the listed forms and then this one. demotime is shared form state, so anything else
    ''' that resets or changes it moves the deadline.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        demotime = demotime + 1
        ' The label shows the ticks left, 180 minus the count. For example, after 30 ticks it
        ' reads ": 150 seconds - DEMO MODE".
        ToolStripStatusLabel3.Text = ": " & 180 - demotime & " seconds - DEMO MODE"
        ' The test uses >= rather than =, so the shutdown still runs if demotime was already past
        ' 180 when this tick arrives.
        If demotime >= 180 Then
            Timer4.Enabled = False
            ' Disabling the form and stopping Timer4 and Timer6 keeps the form from taking input,
            ' and keeps these timers from ticking, while the modal message is shown.
            Me.Enabled = False
            Timer6.Enabled = False
            ' The player is stopped only when the audio label holds exactly "AUDIO available.";
            ' any other text skips the call.
            If lblAUDIO.Text = "AUDIO available." Then AxWindowsMediaPlayer1.Ctlcontrols.stop()
            MessageBox.Show("Demo time elapsed. Please register the program for full version.", "DEMO TIME ELAPSED", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            ' Each secondary form is closed before Main so that none stays open after the main
            ' form goes away.
            Form1.Close()
            RefSpeeds.Close()
            Form3.Close()
            windrose.Close()
            Form5.Close()
            Form6.Close()
            Tracker.Close()
            IVAO.Close()
            sitsave.Close()
            loadsit.Close()
            rwygate.Close()
            kmlexport.Close()
            AboutBox1.Close()
            ATC.Close()
            Bluetooth.Close()
            ' The form is enabled again just before Close, restoring the state that was changed
            ' above.
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the current options to is.cfg as a header, a dashed rule and a blank line, then five
    ''' key lines. Each key line is followed by one value line and a blank line, except the last,
    ''' which has no trailing blank. Button60_Click depends on this exact line layout.
    ''' </summary>
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        Dim fil1 As String = appPath & "\is.cfg"
        ' File.CreateText creates the file or overwrites an existing one, so each save replaces
        ' the previous settings completely rather than appending.
        Dim customerWriter As StreamWriter = File.CreateText(fil1)
        ' The header carries the running product version. The loader skips it, so a file saved by
        ' another version loads the same way.
        customerWriter.WriteLine("Instructor Station " & System.Windows.Forms.Application.ProductVersion)
        customerWriter.WriteLine("---------------------------------------------------")
        customerWriter.WriteLine()
        customerWriter.WriteLine("Aircraft type=")
        ' One value line per checked radio button is written under the key. The loader reads
        ' exactly one line here, so the layout only holds when one of these five buttons is
        ' checked.
        If RadioButton7.Checked = True Then customerWriter.WriteLine("General")
        If RadioButton1.Checked = True Then customerWriter.WriteLine("A320")
        If RadioButton2.Checked = True Then customerWriter.WriteLine("B737")
        If RadioButton3.Checked = True Then customerWriter.WriteLine("AST")
        If RadioButton4.Checked = True Then customerWriter.WriteLine("A340")
        customerWriter.WriteLine()
        customerWriter.WriteLine("FO QNH equal to Capt=")
        ' Each checkbox option is stored as the literal text Yes or No on the line after its key.
        If chkFOqnh.Checked = True Then customerWriter.WriteLine("Yes") Else customerWriter.WriteLine("No")
        customerWriter.WriteLine()
        customerWriter.WriteLine("Airbus Flaps=")
        If CheckBox16.Checked = True Then customerWriter.WriteLine("Yes") Else customerWriter.WriteLine("No")
        customerWriter.WriteLine()
        customerWriter.WriteLine("Elevator Trim=")
        If CheckBox17.Checked = True Then customerWriter.WriteLine("Yes") Else customerWriter.WriteLine("No")
        customerWriter.WriteLine()
        customerWriter.WriteLine("Automatic Log Start=")
        If CheckBox15.Checked = True Then customerWriter.WriteLine("Yes") Else customerWriter.WriteLine("No")
        customerWriter.WriteLine()
        customerWriter.WriteLine("General Aviation Look=")
        If CheckBox127.Checked = True Then customerWriter.WriteLine("Yes") Else customerWriter.WriteLine("No")
        ' Closing the writer flushes the buffered lines to disk; nothing is guaranteed to be in
        ' the file before this call.
        customerWriter.Close()
        MessageBox.Show("Settings saved.", "SAVE", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' Restores the options from is.cfg by reading lines at fixed positions and ignoring the key
    ''' text. It shows a message for a missing file and a different one for any read or parse
    ''' failure.
    ''' </summary>
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        Dim fil1 As String
        Dim customerReader As StreamReader
        Dim line As String
        Try
            fil1 = appPath & "\is.cfg"
            ' A missing file is reported and the handler returns before any control is changed.
            If Not File.Exists(fil1) Then
                MessageBox.Show("is.cfg is missing. Settings could not be loaded.", "CFG FILE MISSING", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return
            End If
            customerReader = File.OpenText(fil1)
            ' These four reads skip the header, the dashed rule, the blank line and the "Aircraft
            ' type=" key, so the next read is the fifth line of the file.
            customerReader.ReadLine()
            customerReader.ReadLine()
            customerReader.ReadLine()
            customerReader.ReadLine()
            ' For a file saved with A320 selected, the fifth line is "A320", so RadioButton1 is
            ' checked. A value matching none of the five names leaves the current selection
            ' untouched.
            line = customerReader.ReadLine()
            If line = "General" Then RadioButton7.Checked = True
            If line = "A320" Then RadioButton1.Checked = True
            If line = "B737" Then RadioButton2.Checked = True
            If line = "AST" Then RadioButton3.Checked = True
            If line = "A340" Then RadioButton4.Checked = True
            ' Each option after the first is reached by skipping two lines: the blank line and the
            ' key line. The value is then read from the line that follows.
            customerReader.ReadLine()
            customerReader.ReadLine()
            line = customerReader.ReadLine()
            ' Any text other than Yes unchecks the box. This includes No, a misplaced line, or
            ' Nothing when the file ends early, because VB compares Nothing as an empty string.
            If line = "Yes" Then chkFOqnh.Checked = True Else chkFOqnh.Checked = False
            customerReader.ReadLine()
            customerReader.ReadLine()
            line = customerReader.ReadLine()
            If line = "Yes" Then CheckBox16.Checked = True Else CheckBox16.Checked = False
            customerReader.ReadLine()
            customerReader.ReadLine()
            line = customerReader.ReadLine()
            If line = "Yes" Then CheckBox17.Checked = True Else CheckBox17.Checked = False
            customerReader.ReadLine()
            customerReader.ReadLine()
            line = customerReader.ReadLine()
            If line = "Yes" Then CheckBox15.Checked = True Else CheckBox15.Checked = False
            customerReader.ReadLine()
            customerReader.ReadLine()
            line = customerReader.ReadLine()
            ' Like the other checkbox options, this one is set on every successful load, so a
            ' short file clears it rather than keeping the previous state.
            If line = "Yes" Then CheckBox127.Checked = True Else CheckBox127.Checked = False
            customerReader.Close()
            MessageBox.Show("Settings loaded.", "LOAD", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            ' Any exception raised while opening or reading the file ends up here, and controls
            ' already set before the failure keep their new values.
            MessageBox.Show("is.cfg could not be read. Settings could not be loaded.", "CFG FILE ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' The menu item runs the same load path as Button60, including its messages.
    ''' </summary>
    Private Sub LoadSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        Button60_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The menu item runs the same save path as Button61, including the confirmation message.
    ''' </summary>
    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        Button61_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Process.Start with a web address hands it to the shell, which opens it with the default
    ''' browser.
    ''' </summary>
    Private Sub FSUIPCWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FSUIPCWebsiteToolStripMenuItem.Click
        Process.Start("http://www.schiratti.com/dowson.html")
    End Sub

    Private Sub ProjectMagentaWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectMagentaWebsiteToolStripMenuItem.Click
        Process.Start("http://www.projectmagenta.com/")
    End Sub

    ''' <summary>
    ''' Colors the box by state: yellow background with black text when checked, dim gray with cyan
    ''' text when unchecked. IIf returns Object, so the Color is converted on assignment.
    ''' </summary>
    Private Sub CheckBox53_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox53.CheckedChanged
        CheckBox53.BackColor = IIf(CheckBox53.Checked, Color.Yellow, Color.DimGray)
        CheckBox53.ForeColor = IIf(CheckBox53.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox52_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox52.CheckedChanged
        CheckBox52.BackColor = IIf(CheckBox52.Checked, Color.Yellow, Color.DimGray)
        CheckBox52.ForeColor = IIf(CheckBox52.Checked, Color.Black, Color.Cyan)
    End Sub

    ''' <summary>
    ''' Setting Checked to False raises CheckedChanged only for boxes that were checked, and their
    ''' handlers then repaint them gray.
    ''' </summary>
    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        CheckBox52.Checked = False
        CheckBox53.Checked = False
    End Sub

    ''' <summary>
    ''' Unchecks this group of eleven boxes. Each one that was checked has its handler above switch
    ''' it back to the dim gray and cyan look.
    ''' </summary>
    Private Sub Button49_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox12.Checked = False
        CheckBox11.Checked = False
        CheckBox10.Checked = False
        CheckBox9.Checked = False
        CheckBox8.Checked = False
        CheckBox13.Checked = False
        CheckBox14.Checked = False
    End Sub

    ''' <summary>
    ''' This handler and the ten like it below each repaint only their own box, using the same
    ''' yellow and gray scheme as CheckBox53.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        CheckBox4.BackColor = IIf(CheckBox4.Checked, Color.Yellow, Color.DimGray)
        CheckBox4.ForeColor = IIf(CheckBox4.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox5_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        CheckBox5.BackColor = IIf(CheckBox5.Checked, Color.Yellow, Color.DimGray)
        CheckBox5.ForeColor = IIf(CheckBox5.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox6_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        CheckBox6.BackColor = IIf(CheckBox6.Checked, Color.Yellow, Color.DimGray)
        CheckBox6.ForeColor = IIf(CheckBox6.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox7_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        CheckBox7.BackColor = IIf(CheckBox7.Checked, Color.Yellow, Color.DimGray)
        CheckBox7.ForeColor = IIf(CheckBox7.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox12_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        CheckBox12.BackColor = IIf(CheckBox12.Checked, Color.Yellow, Color.DimGray)
        CheckBox12.ForeColor = IIf(CheckBox12.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox11_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        CheckBox11.BackColor = IIf(CheckBox11.Checked, Color.Yellow, Color.DimGray)
        CheckBox11.ForeColor = IIf(CheckBox11.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox10_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        CheckBox10.BackColor = IIf(CheckBox10.Checked, Color.Yellow, Color.DimGray)
        CheckBox10.ForeColor = IIf(CheckBox10.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox9_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        CheckBox9.BackColor = IIf(CheckBox9.Checked, Color.Yellow, Color.DimGray)
        CheckBox9.ForeColor = IIf(CheckBox9.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox8_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        CheckBox8.BackColor = IIf(CheckBox8.Checked, Color.Yellow, Color.DimGray)
        CheckBox8.ForeColor = IIf(CheckBox8.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox13_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        CheckBox13.BackColor = IIf(CheckBox13.Checked, Color.Yellow, Color.DimGray)
        CheckBox13.ForeColor = IIf(CheckBox13.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox14_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        CheckBox14.BackColor = IIf(CheckBox14.Checked, Color.Yellow, Color.DimGray)
        CheckBox14.ForeColor = IIf(CheckBox14.Checked, Color.Black, Color.Cyan)
    End Sub

    ''' <summary>
    ''' Unchecks sixteen boxes in one step. Boxes that were already unchecked raise no event and
    ''' keep their current colors.
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        CheckBox62.Checked = False
        CheckBox61.Checked = False
        CheckBox60.Checked = False
        CheckBox59.Checked = False
        CheckBox54.Checked = False
        CheckBox55.Checked = False
        CheckBox56.Checked = False
        CheckBox57.Checked = False
        CheckBox58.Checked = False
        CheckBox51.Checked = False
        CheckBox50.Checked = False
        CheckBox67.Checked = False
        CheckBox66.Checked = False
        CheckBox65.Checked = False
        CheckBox64.Checked = False
        CheckBox63.Checked = False
    End Sub

    ''' <summary>
    ''' Same coloring rule as the other toggles. It runs both when the user clicks the box and when
    ''' Button63_Click clears it.
    ''' </summary>
    Private Sub CheckBox61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox61.CheckedChanged
        CheckBox61.BackColor = IIf(CheckBox61.Checked, Color.Yellow, Color.DimGray)
        CheckBox61.ForeColor = IIf(CheckBox61.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox65_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox65.CheckedChanged
        CheckBox65.BackColor = IIf(CheckBox65.Checked, Color.Yellow, Color.DimGray)
        CheckBox65.ForeColor = IIf(CheckBox65.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox59_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox59.CheckedChanged
        CheckBox59.BackColor = IIf(CheckBox59.Checked, Color.Yellow, Color.DimGray)
        CheckBox59.ForeColor = IIf(CheckBox59.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox58_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox58.CheckedChanged
        CheckBox58.BackColor = IIf(CheckBox58.Checked, Color.Yellow, Color.DimGray)
        CheckBox58.ForeColor = IIf(CheckBox58.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox60_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox60.CheckedChanged
        CheckBox60.BackColor = IIf(CheckBox60.Checked, Color.Yellow, Color.DimGray)
        CheckBox60.ForeColor = IIf(CheckBox60.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox63_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox63.CheckedChanged
        CheckBox63.BackColor = IIf(CheckBox63.Checked, Color.Yellow, Color.DimGray)
        CheckBox63.ForeColor = IIf(CheckBox63.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox56_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox56.CheckedChanged
        CheckBox56.BackColor = IIf(CheckBox56.Checked, Color.Yellow, Color.DimGray)
        CheckBox56.ForeColor = IIf(CheckBox56.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox57_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox57.CheckedChanged
        CheckBox57.BackColor = IIf(CheckBox57.Checked, Color.Yellow, Color.DimGray)
        CheckBox57.ForeColor = IIf(CheckBox57.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox64_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox64.CheckedChanged
        CheckBox64.BackColor = IIf(CheckBox64.Checked, Color.Yellow, Color.DimGray)
        CheckBox64.ForeColor = IIf(CheckBox64.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox67_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox67.CheckedChanged
        CheckBox67.BackColor = IIf(CheckBox67.Checked, Color.Yellow, Color.DimGray)
        CheckBox67.ForeColor = IIf(CheckBox67.Checked, Color.Black, Color.Cyan)
    End Sub

    Private Sub CheckBox54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox54.CheckedChanged
        CheckBox54.BackColor = IIf(CheckBox54.Checked, Color.Yellow, Color.DimGray)
        CheckBox54.ForeColor = IIf(CheckBox54.Checked, Color.Black, Color.Cyan)
    End Sub

    ''' <summary>
    ''' Last of this group's color handlers. A newly added box needs its own handler like this one
    ''' to follow the yellow and gray scheme.
    ''' </summary>
    Private Sub CheckBox55_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox55.CheckedChanged
        CheckBox55.BackColor = IIf(CheckBox55.Checked, Color.Yellow, Color.DimGray)
        CheckBox55.ForeColor = IIf(CheckBox55.Checked, Color.Black, Color.Cyan)
    End Sub

End Class
