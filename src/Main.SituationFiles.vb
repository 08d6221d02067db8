' Saves and restores a training scenario as a line-based text file, and holds handlers for a group
' of small form controls. The PictureBox28 handler writes titled sections in a fixed order. The
' PictureBox29 handler reads them back by counting lines, not by matching titles, so the two
' handlers must change together. The loader takes its path from situationfilename and fills the
' manual-entry, weather and fuel-input controls. Only after a full read does it set timesituation
' and, when CheckBox144 is checked, the autosituation pair. The remaining handlers recolour check
' boxes, store fixed constants in key1 or open companion forms.
Imports System.Runtime.InteropServices
Imports FSUIPC
Imports System.IO
Imports System.Diagnostics
Imports System.Data.OleDb
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports System.Math
Imports MADRE_


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets Handles clauses bind to these controls' events, as the CheckBox
    ''' handlers below do.
    ''' </summary>
    Friend WithEvents CheckBox50 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox66 As System.Windows.Forms.CheckBox
    Public WithEvents txtOUTLK As System.Windows.Forms.TextBox
    Public WithEvents ENVIRONMENT As System.Windows.Forms.TabPage
    Public WithEvents txtLONG1 As System.Windows.Forms.TextBox
    Public WithEvents txtLAT1 As System.Windows.Forms.TextBox
    Public WithEvents txtLONG As System.Windows.Forms.TextBox
    Public WithEvents txtLAT As System.Windows.Forms.TextBox
    Public WithEvents txtIAS As System.Windows.Forms.TextBox
    Public WithEvents txtALT As System.Windows.Forms.TextBox


    ''' <summary>
    ''' A checked box turns yellow with black text, and a cleared box turns dim grey with cyan text.
    ''' IIf returns Object, so each result is converted back to Color on assignment. The next three
    ''' handlers repeat the same scheme.
    ''' </summary>
    Private Sub CheckBox51_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox51.CheckedChanged

        Me.CheckBox51.BackColor = IIf(CheckBox51.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox51.ForeColor = IIf(CheckBox51.Checked, Color.Black, Color.Cyan)

    End Sub


    Private Sub CheckBox50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox50.CheckedChanged

        Me.CheckBox50.BackColor = IIf(CheckBox50.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox50.ForeColor = IIf(CheckBox50.Checked, Color.Black, Color.Cyan)

    End Sub

    Private Sub CheckBox62_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox62.CheckedChanged

        Me.CheckBox62.BackColor = IIf(CheckBox62.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox62.ForeColor = IIf(CheckBox62.Checked, Color.Black, Color.Cyan)

    End Sub



    Private Sub CheckBox66_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox66.CheckedChanged

        Me.CheckBox66.BackColor = IIf(CheckBox66.Checked, Color.Yellow, Color.DimGray)
        Me.CheckBox66.ForeColor = IIf(CheckBox66.Checked, Color.Black, Color.Cyan)

    End Sub


    ''' <summary>
    ''' Each handler in this group does nothing but store its own fixed constant in key1.Value.
    ''' </summary>
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        key1.Value = 65567
    End Sub
    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        key1.Value = 65676
    End Sub
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        key1.Value = 65680
    End Sub
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        key1.Value = 65678
    End Sub
    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        key1.Value = 65674
    End Sub
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        key1.Value = 65677
    End Sub
    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        key1.Value = 65679
    End Sub
    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        key1.Value = 65675
    End Sub
    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        key1.Value = 65681
    End Sub

    ''' <summary>
    ''' This second group follows the same pattern, one constant per button.
    ''' </summary>
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        key1.Value = 65656
    End Sub
    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        key1.Value = 65754
    End Sub
    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        key1.Value = 65755
    End Sub
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        key1.Value = 65655
    End Sub
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        key1.Value = 65734
    End Sub
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        key1.Value = 65735
    End Sub
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        key1.Value = 65789
    End Sub
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        key1.Value = 65790
    End Sub

    ''' <summary>
    ''' Process.Start with a web address lets the shell open it in the default browser. The result
    ''' is not checked.
    ''' </summary>
    Private Sub PurchaseLicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseLicenseToolStripMenuItem.Click
        Process.Start("http://instructorstation.example/instructorstation3")
    End Sub

    ''' <summary>
    ''' distanceplot is 1 only for the duration of the Show call. Code that runs synchronously
    ''' inside Show, such as Form1's Load handler on first display, therefore sees 1, and the flag
    ''' is back to 0 once Show returns.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        distanceplot = 1

        Try
            Form1.Show()
        Catch ex As Exception
            ' Any exception raised while showing is reported as a bad data file, and distanceplot
            ' is still reset afterwards.
            MessageBox.Show("Invalid DATA file or corrupt data. Please select a valid .DAT file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

        distanceplot = 0

    End Sub

    ''' <summary>
    ''' Stores the state in the autolog setting and mirrors it onto CheckBox146. Changing
    ''' CheckBox146 raises that box's own CheckedChanged when its value actually changes.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        My.Settings.autolog = IIf(CheckBox15.Checked, True, False)
        CheckBox146.Checked = IIf(CheckBox15.Checked, True, False)
    End Sub

    Private Sub Button30_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Try
            Form3.Show()
        Catch ex As Exception
            MessageBox.Show("Invalid DATA file or corrupt data. Please select a valid .DAT file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' galtisit is taken from galti before the dialog, so the last section records the control's
    ''' value at click time. It is reset at the end whether or not anything was saved.
    ''' </summary>
    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click

        galtisit = galti.Value


        ' When CheckBox1 is checked, the time written below is rebuilt from the two combos with
        ' seconds fixed at 00. For example, 14 and 30 give 14:30:00, replacing whatever TextBox114
        ' held.
        If Me.CheckBox1.Checked = True Then
            TextBox114.Text = ComboBox1.Text & ":" & ComboBox2.Text & ":" & "00"

        End If

        SaveFileDialog1.Filter = "sit files (*.sit)|*.sit|All files (*.*)|*.*"
        SaveFileDialog1.Title = "Save a Situation File"

        ' Suggests a file name only when txtDATANAME is not empty. Otherwise the dialog keeps
        ' whatever FileName it already had.
        If txtDATANAME.Text <> "" Then SaveFileDialog1.FileName = txtDATANAME.Text & ".sit"


        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim filename As String = SaveFileDialog1.FileName
            ' CreateText replaces an existing file of the same name.
            Dim Writer As StreamWriter = System.IO.File.CreateText(filename)

            ' The loader skips exactly ten lines before the time. These are the four header lines,
            ' the two descriptions each followed by a blank, and the UTC TIME title and underline.
            ' Each description must therefore stay on one line.
            Writer.WriteLine("Instructor Station " & Application.ProductVersion)
            Writer.WriteLine("---------------------------------------------------")
            Writer.WriteLine("SITUATION FILE CREATED: " & System.DateTime.UtcNow & " (UTC)")
            Writer.WriteLine()

            Writer.WriteLine(TextBox116.Text)
            Writer.WriteLine()
            Writer.WriteLine(TextBox115.Text)
            Writer.WriteLine()
            Writer.WriteLine("UTC TIME")
            Writer.WriteLine("--------")
            Writer.WriteLine(TextBox114.Text)
            Writer.WriteLine()
            Writer.WriteLine("POSITION IN FS")
            Writer.WriteLine("--------------")

            ' The position block is always fifteen lines, in the order the loader reads them. With
            ' RadioButton26 checked, the current position fields are written with 0 in both
            ' seconds slots and No in the decimal and distance slots. Otherwise the manual entries
            ' are copied as typed.
            If RadioButton26.Checked = True Then

                Writer.WriteLine(txtLAT.Text)
                Writer.WriteLine(Label78.Text)
                Writer.WriteLine(txtLAT1.Text)
                Writer.WriteLine(0)
                Writer.WriteLine(txtLONG.Text)
                Writer.WriteLine(Label79.Text)
                Writer.WriteLine(txtLONG1.Text)
                Writer.WriteLine(0)
                Writer.WriteLine("No")
                Writer.WriteLine("No")
                Writer.WriteLine(txtHDG.Text)
                Writer.WriteLine(txtALT.Text)
                Writer.WriteLine(txtelevtrim.Text)
                Writer.WriteLine(txtIAS.Text)

                ' A gear value of 0 is written as 1, and any other value as 0. This matches the
                ' integer CheckState the other branch writes and the loader casts back into
                ' chkgear.
                If gear.Value = 0 Then
                    Writer.WriteLine(1)
                Else
                    Writer.WriteLine(0)


                End If

            Else

                Writer.WriteLine(txtLATin.Text)
                Writer.WriteLine(ComboBox4.Text)
                Writer.WriteLine(txtLAT1in.Text)
                Writer.WriteLine(txtLAT2in.Text)
                Writer.WriteLine(txtLONGin.Text)
                Writer.WriteLine(ComboBox5.Text)
                Writer.WriteLine(txtLONG1in.Text)
                Writer.WriteLine(txtLONG2in.Text)
                Writer.WriteLine(cbxDECIMAL.Text)
                Writer.WriteLine(cbxDIST.Text)
                Writer.WriteLine(txtHDGin.Text)
                Writer.WriteLine(txtALTIN.Text)
                Writer.WriteLine(txtelevtrimIN.Text)
                Writer.WriteLine(txtIASIN.Text)
                Writer.WriteLine(CInt(chkgear.CheckState))

            End If

            Writer.WriteLine()
            ' The environment block is 39 lines: five text values and two trackbars, then
            ' variation and wind altitude. Next comes the base cloud layer (six lines plus three
            ' precipitation lines), then two visibility values and a trackbar. Two more cloud
            ' layers of nine lines each complete it.
            Writer.WriteLine("ENVIRONMENT")
            Writer.WriteLine("-----------")
            Writer.WriteLine(txtT2TEMP.Text)
            Writer.WriteLine(txtP2QNH.Text)
            Writer.WriteLine(txtW2DIR.Text)
            Writer.WriteLine(txtW2SPD.Text)
            Writer.WriteLine(txtW2GUST.Text)
            Writer.WriteLine(TrackBar1.Value)
            Writer.WriteLine(TrackBar2.Value)
            Writer.WriteLine(txtW2VAR.Text)
            Writer.WriteLine(txtW2ALT.Text)
            Writer.WriteLine(txtC2UP.Text)
            Writer.WriteLine(txtC2LOW.Text)
            Writer.WriteLine(cbxC2COV.Text)
            Writer.WriteLine(cbxC2TYP.Text)
            Writer.WriteLine(cbxC2TURB.Text)
            Writer.WriteLine(cbxC2ICE.Text)

            Writer.WriteLine(txtC2PBASE.Text)
            Writer.WriteLine(cbxC2PTYPE.Text)
            Writer.WriteLine(cbxC2PRATE.Text)

            Writer.WriteLine(txtV2UP.Text)
            Writer.WriteLine(txtV2LOW.Text)
            Writer.WriteLine(TrackBar3.Value)


            Writer.WriteLine(txtC2_1UP.Text)
            Writer.WriteLine(txtC2_1LOW.Text)
            Writer.WriteLine(cbxC2_1COV.Text)
            Writer.WriteLine(cbxC2_1TYP.Text)
            Writer.WriteLine(cbxC2_1TURB.Text)
            Writer.WriteLine(cbxC2_1ICE.Text)

            Writer.WriteLine(txtC2_1PBASE.Text)
            Writer.WriteLine(cbxC2_1PTYPE.Text)
            Writer.WriteLine(cbxC2_1PRATE.Text)

            Writer.WriteLine(txtC2_2UP.Text)
            Writer.WriteLine(txtC2_2LOW.Text)
            Writer.WriteLine(cbxC2_2COV.Text)
            Writer.WriteLine(cbxC2_2TYP.Text)
            Writer.WriteLine(cbxC2_2TURB.Text)
            Writer.WriteLine(cbxC2_2ICE.Text)

            Writer.WriteLine(txtC2_2PBASE.Text)
            Writer.WriteLine(cbxC2_2PTYPE.Text)
            Writer.WriteLine(cbxC2_2PRATE.Text)

            ' One line names the weather scope: GLOBAL for RadioButton5, or the txtICAO text for
            ' RadioButton6. The loader reads exactly one line here.
            If RadioButton5.Checked = True Then
                Writer.WriteLine("GLOBAL")
            End If

            If RadioButton6.Checked = True Then
                Writer.WriteLine(txtICAO.Text)
            End If

            Writer.WriteLine()
            Writer.WriteLine("FUEL TANKS")
            Writer.WriteLine("----------")

            ' Five fuel lines are written from the K fields in the order OUTL, INL, CTR, INR,
            ' OUTR. The loader puts them into the matching input fields, not back into these.
            Writer.WriteLine(txtOUTLK.Text)
            Writer.WriteLine(txtINLK.Text)
            Writer.WriteLine(txtCTRK.Text)
            Writer.WriteLine(txtINRK.Text)
            Writer.WriteLine(txtOUTRK.Text)


            Writer.WriteLine()
            ' This title is only a marker. The loader skips it by count and parses the following
            ' line as a Double.
            Writer.WriteLine("Rwy Altitude (FSUIPC offset 0H20)")
            Writer.WriteLine("---------------------------------")
            Writer.WriteLine(galtisit)


            Writer.WriteLine()
            ' The end marker is never read back.
            Writer.WriteLine("END OF SITUATION FILE")
            Writer.Close()

            MessageBox.Show("Situation saved.", "SAVE", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)


        End If

        ' Reset after every click, including a cancelled dialog. A later successful load
        ' overwrites it with the saved value.
        galtisit = 0.01

    End Sub

    ''' <summary>
    ''' If the file at situationfilename is missing, the handler shows a message and puts a prompt
    ''' in TextBox119 instead of reading.
    ''' </summary>
    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click

        If Not System.IO.File.Exists(situationfilename) Then
            MessageBox.Show(situationfilename & " does not exist.")
            TextBox119.Text = "** Select .SIT file **"
            Exit Sub

        End If


        ' The reader is opened before Try so that Finally can close it on every path out of the
        ' block.
        Dim Reader As StreamReader = System.IO.File.OpenText(situationfilename)
        Try


        ' These ten skips cover the header, both descriptions, their blank lines and the UTC TIME
        ' title, so the descriptions themselves are not restored.
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()

        ' The saved time goes only into tiempoutc, not into any control.
        Dim tiempout As String = Reader.ReadLine()
        tiempoutc = tiempout

        ' After skipping the blank, title and underline, the fifteen position lines always fill
        ' the manual-entry fields. A file saved from the current position therefore reloads as a
        ' manual entry, with 0 seconds and No in both selections.
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        txtLATin.Text = Reader.ReadLine()
        ComboBox4.Text = Reader.ReadLine()
        txtLAT1in.Text = Reader.ReadLine()
        txtLAT2in.Text = Reader.ReadLine()
        txtLONGin.Text = Reader.ReadLine()
        ComboBox5.Text = Reader.ReadLine()
        txtLONG1in.Text = Reader.ReadLine()
        txtLONG2in.Text = Reader.ReadLine()
        cbxDECIMAL.Text = Reader.ReadLine()
        cbxDIST.Text = Reader.ReadLine()
        txtHDGin.Text = Reader.ReadLine()
        txtALTIN.Text = Reader.ReadLine()
        txtelevtrimIN.Text = Reader.ReadLine()
        txtIASIN.Text = Reader.ReadLine()
        ' CInt throws on non-numeric text, which jumps to the Catch. The number is cast directly
        ' to CheckState.
        chkgear.CheckState = CType(CInt(Reader.ReadLine()), CheckState)

        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        txtT2TEMP.Text = Reader.ReadLine()
        txtP2QNH.Text = Reader.ReadLine()
        txtW2DIR.Text = Reader.ReadLine()
        txtW2SPD.Text = Reader.ReadLine()
        txtW2GUST.Text = Reader.ReadLine()
        ' TrackBar.Value throws ArgumentOutOfRangeException outside Minimum to Maximum, so such a
        ' file is rejected. Controls filled before the failing line keep their new values.
        TrackBar1.Value = CInt(Reader.ReadLine())
        TrackBar2.Value = CInt(Reader.ReadLine())
        txtW2VAR.Text = Reader.ReadLine()
        txtW2ALT.Text = Reader.ReadLine()
        txtC2UP.Text = Reader.ReadLine()
        txtC2LOW.Text = Reader.ReadLine()
        cbxC2COV.Text = Reader.ReadLine()
        cbxC2TYP.Text = Reader.ReadLine()
        cbxC2TURB.Text = Reader.ReadLine()
        cbxC2ICE.Text = Reader.ReadLine()

        txtC2PBASE.Text = Reader.ReadLine()
        cbxC2PTYPE.Text = Reader.ReadLine()
        cbxC2PRATE.Text = Reader.ReadLine()

        txtV2UP.Text = Reader.ReadLine()
        txtV2LOW.Text = Reader.ReadLine()
        TrackBar3.Value = CInt(Reader.ReadLine())

        txtC2_1UP.Text = Reader.ReadLine()
        txtC2_1LOW.Text = Reader.ReadLine()
        cbxC2_1COV.Text = Reader.ReadLine()
        cbxC2_1TYP.Text = Reader.ReadLine()
        cbxC2_1TURB.Text = Reader.ReadLine()
        cbxC2_1ICE.Text = Reader.ReadLine()

        txtC2_1PBASE.Text = Reader.ReadLine()
        cbxC2_1PTYPE.Text = Reader.ReadLine()
        cbxC2_1PRATE.Text = Reader.ReadLine()

        txtC2_2UP.Text = Reader.ReadLine()
        txtC2_2LOW.Text = Reader.ReadLine()
        cbxC2_2COV.Text = Reader.ReadLine()
        cbxC2_2TYP.Text = Reader.ReadLine()
        cbxC2_2TURB.Text = Reader.ReadLine()
        cbxC2_2ICE.Text = Reader.ReadLine()

        txtC2_2PBASE.Text = Reader.ReadLine()
        cbxC2_2PTYPE.Text = Reader.ReadLine()
        cbxC2_2PRATE.Text = Reader.ReadLine()

        ' Any line other than exactly GLOBAL, including an empty one, selects station mode and
        ' becomes the ICAO text.
        Dim modeenv As String
        modeenv = Reader.ReadLine()

        If modeenv = "GLOBAL" Then
            RadioButton5.Checked = True
        Else
            RadioButton6.Checked = True
            txtICAO.Text = modeenv
        End If

        ' Skips the blank, FUEL TANKS title and underline before the five tank values.
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        Dim fuel1 As String

        fuel1 = Reader.ReadLine()
        txtOUTLinput.Text = fuel1

        fuel1 = Reader.ReadLine()
        txtINLinput.Text = fuel1

        fuel1 = Reader.ReadLine()
        txtCTRinput.Text = fuel1


        fuel1 = Reader.ReadLine()
        txtINRinput.Text = fuel1

        fuel1 = Reader.ReadLine()
        txtOUTRinput.Text = fuel1

        ' Skips the blank, altitude title and underline. CDbl parses the final line using the
        ' current culture, and a failure goes to the Catch.
        Reader.ReadLine()
        Reader.ReadLine()
        Reader.ReadLine()
        galtisit = CDbl(Reader.ReadLine())

        Catch ex As Exception
            ' Exit Sub here still runs Finally, so the reader is closed. It also skips the success
            ' message, timesituation and the autosituation updates below.
            MessageBox.Show("Invalid situation file or corrupt data. Please select a valid .SIT file.", "Invalid File", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Finally
            Reader.Close()
        End Try

        MessageBox.Show("Situation loaded.", "LOAD", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Reached only when every line parsed. The autosituation pair changes only when
        ' CheckBox144 is also checked.
        timesituation = 3

        If CheckBox144.Checked = True Then
            autosituation = 20001
            autosituation2 = 1
        End If

    End Sub
End Class
