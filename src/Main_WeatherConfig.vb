' Part of the main form that applies weather presets. One handler maps the category chosen in
' cbxCAT to a TrackBar3 position, a matching Label145 distance text and second cloud layer
' settings. Another handler shows the windrose form and starts its timer.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbxCAT As System.Windows.Forms.ComboBox

    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' If nothing is selected, or the item matches no case, every control keeps its current
        ' value.
        Select Case (cbxCAT.SelectedItem)
            Case "VFR" : TrackBar3.Value = 14 : If TrackBar3.Value = 14 Then Label145.Text = "10 sm"
                ' VFR sets no txtC2LOW value, so any earlier cloud base stays in the box.
                cbxC2COV.Text = "None" : cbxC2TYP.Text = "Cirrus"
            Case "MVFR" : TrackBar3.Value = 13 : If TrackBar3.Value = 13 Then Label145.Text = "5 sm"
                ' For example, galti.Value 7803 gives 7803/256/0.3048 ≈ 100, plus 1000, which is
                ' about 1100, written to the text box without rounding.
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 1000 : cbxC2COV.Text = "Overcast(8/8)" : cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT I" : TrackBar3.Value = 5 : If TrackBar3.Value = 5 Then Label145.Text = "1/2 sm"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 300 : cbxC2COV.Text = "Overcast(8/8)" : cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT II" : TrackBar3.Value = 4 : If TrackBar3.Value = 4 Then Label145.Text = "1/4 sm"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 200 : cbxC2COV.Text = "Overcast(8/8)" : cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT III A" : TrackBar3.Value = 3 : If TrackBar3.Value = 3 Then Label145.Text = "1/8 sm"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 50 : cbxC2COV.Text = "Overcast(8/8)" : cbxC2TYP.Text = "Cumulus"
            Case "ILS CAT III B" : TrackBar3.Value = 2 : If TrackBar3.Value = 2 Then Label145.Text = "1/16 sm"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 25 : cbxC2COV.Text = "Overcast(8/8)" : cbxC2TYP.Text = "Cumulus"
            ' CAT III C adds nothing, so the cloud base equals the converted galti value.
            Case "ILS CAT III C" : TrackBar3.Value = 0 : If TrackBar3.Value = 0 Then Label145.Text = "1/64 sm"
                txtC2LOW.Text = galti.Value / 256 / 0.3048 + 0 : cbxC2COV.Text = "Overcast(8/8)" : cbxC2TYP.Text = "Cumulus"
        End Select

    End Sub

    Private Sub Panel1_Click(sender As System.Object, e As System.EventArgs) Handles Panel1.Click
        ' The form is shown before its timer is enabled.
        windrose.Show()
        windrose.Timer1.Enabled = True


    End Sub
End Class
