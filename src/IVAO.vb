''' <summary>
''' A form that uses Timer1 to poll shared values on Main and show IVAP run and connection state,
''' COM1/COM2 ATC flags, the active COM and ACARS status, and writes entries back into those same
''' values. Buttons store the entry box text (or the shown active COM) with "0" appended into
''' Main.txtwindow and set Main.acars to 1–4. CheckBox1 and the timer keep Main.transpmode and the
''' checkbox in step in both directions.
''' </summary>
Public Class IVAO

    Private Sub Form8_load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtENTRY.Text = ""
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' The timer is switched off before closing so no further Tick reads Main values into this
        ' form's labels.
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Main.ivaprun.Value = 0 Then
            Label1.Text = "IVAP NOT RUNNING"
        Else
            Label1.Text = "IVAP RUNNING"
        End If

        If Main.ivapconn.Value = 0 Then
            Label2.Text = "IVAP NOT CONNECTED"
        Else
            Label2.Text = "IVAP CONNECTED"
        End If

        If Main.com1atc.Value = 0 Then
            Label4.Visible = False
        Else
            Label4.Visible = True
        End If

        If Main.com2atc.Value = 0 Then
            Label5.Visible = False
        Else
            Label5.Visible = True
        End If

        ' A value of exactly "0" counts as nothing to show, so Label6 keeps the last real
        ' frequency.
        If Not Main.activeCOM.Value = "0" Then
            Label6.Text = Main.activeCOM.Value
        End If

        ' On every tick that txtwindow holds anything but "0", its current text is added to the
        ' list.
        If Not Main.txtwindow.Value = "0" Then ivapWINDOW.Items.Add(Main.txtwindow.Value)
        ' transpmode 1 means unchecked (STAND-BY) and 0 means checked (CHARLIE). Setting Checked
        ' here raises CheckedChanged, which writes back the same value, so the two stay
        ' consistent.
        If Main.transpmode.Value = 1 And CheckBox1.Checked = True Then CheckBox1.Checked = False
        If Main.transpmode.Value = 0 And CheckBox1.Checked = False Then CheckBox1.Checked = True

        Label7.Text = Main.acars.Value
        Label8.Text = Main.txtwindow.Value
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        CheckBox1.BackColor = IIf(CheckBox1.Checked = True, Color.DarkOrange, Color.DimGray)
        CheckBox1.ForeColor = IIf(CheckBox1.Checked = True, Color.Black, Color.Magenta)
        CheckBox1.Text = IIf(CheckBox1.Checked = True, "CHARLIE", "STAND-BY")
        Main.transpmode.Value = IIf(CheckBox1.Checked = True, 0, 1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' An empty entry becomes "0", the value the timer treats as empty.
        Main.txtwindow.Value = txtENTRY.Text & "0"
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Main.txtwindow.Value = Label6.Text & "0"
        Main.acars.Value = 4
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Main.txtwindow.Value = txtENTRY.Text & "0"
        Main.acars.Value = 1
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Main.txtwindow.Value = txtENTRY.Text & "0"
        Main.acars.Value = 2
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Main.txtwindow.Value = txtENTRY.Text & "0"
        Main.acars.Value = 3
    End Sub
End Class
