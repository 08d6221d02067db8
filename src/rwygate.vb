''' <summary>
''' The runway/gate start-position choice in a window of its own. It hands everything on to
''' Main's start-position page: the airport, runway, gate and start type go into Main's ICAO,
''' RWY, GATE and RadioButton20/19, each preset clicks Main's matching preset picture, and OK
''' runs Main's OK_Button_Click. GotSpeech calls the PictureBox, OK and Cancel handlers.
''' </summary>
Public Class rwygate
    Private selected As PictureBox

    Private Sub PushToMain()
        Main.ICAO.Text = ICAO.Text
        Main.RWY.Text = RWY.Text
        Main.GATE.Text = GATE.Text
        Main.RadioButton20.Checked = RadioButton1.Checked
        Main.RadioButton19.Checked = RadioButton2.Checked
    End Sub

    Private Sub ICAO_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ICAO.TextChanged
        If Not ICAO.Items.Contains(ICAO.Text) Then Exit Sub
        Main.ICAO.Text = ICAO.Text
        RWY.Items.Clear()
        For Each item In Main.RWY.Items
            RWY.Items.Add(item)
        Next
        GATE.Items.Clear()
        For Each item In Main.GATE.Items
            GATE.Items.Add(item)
        Next
    End Sub

    Private Sub RWY_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RWY.TextChanged
        If RWY.Text <> "" Then RadioButton1.Checked = True
    End Sub

    Private Sub GATE_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GATE.TextChanged
        If GATE.Text <> "" Then RadioButton2.Checked = True
    End Sub

    Private Sub Preset(ByVal own As PictureBox, ByVal mainBox As PictureBox)
        For Each box In New PictureBox() {PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, PictureBox7, PictureBox8, PictureBox9, PictureBox10, PictureBox11, PictureBox12, PictureBox13}
            box.BorderStyle = BorderStyle.None
        Next
        own.BorderStyle = BorderStyle.Fixed3D
        selected = mainBox
        PushToMain()
        InvokeOnClick(mainBox, EventArgs.Empty)
        lblPOS.Text = Main.lblPOS.Text
    End Sub

    Friend Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        Preset(PictureBox2, Main.PictureBox36) '4nm
    End Sub
    Friend Sub PictureBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.Click
        Preset(PictureBox3, Main.PictureBox45) '15nm OUT
    End Sub
    Friend Sub PictureBox4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox4.Click
        Preset(PictureBox4, Main.PictureBox35) '7nm
    End Sub
    Friend Sub PictureBox5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox5.Click
        Preset(PictureBox5, Main.PictureBox30) '10nm OUT
    End Sub
    Friend Sub PictureBox6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox6.Click
        Preset(PictureBox6, Main.PictureBox41) '18nm, LT intercept
    End Sub
    Friend Sub PictureBox7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox7.Click
        Preset(PictureBox7, Main.PictureBox44) 'Right Downwind 45º
    End Sub
    Friend Sub PictureBox8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox8.Click
        Preset(PictureBox8, Main.PictureBox43) 'Left Downwind 45º
    End Sub
    Friend Sub PictureBox9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox9.Click
        Preset(PictureBox9, Main.PictureBox38) '18nm, RT intercept
    End Sub
    Friend Sub PictureBox10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox10.Click
        Preset(PictureBox10, Main.PictureBox37) 'Cruise
    End Sub
    Friend Sub PictureBox11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox11.Click
        Preset(PictureBox11, Main.PictureBox39) 'Take Off
    End Sub
    Friend Sub PictureBox12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox12.Click
        Preset(PictureBox12, Main.PictureBox40) 'HOLD Left
    End Sub
    Friend Sub PictureBox13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox13.Click
        Preset(PictureBox13, Main.PictureBox42) 'HOLD Right
    End Sub

    ''' <summary>
    ''' The preset is clicked again once the runway is in Main, since Main's preset handlers take
    ''' the altitude from the runway chosen at that moment.
    ''' </summary>
    Friend Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        PushToMain()
        If selected IsNot Nothing Then InvokeOnClick(selected, EventArgs.Empty)
        Main.OK_Button_Click(sender, e)
        Close()
    End Sub

    Friend Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub
End Class
