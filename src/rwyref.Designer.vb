Partial Class rwyref
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ICAO = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RWY = New System.Windows.Forms.ComboBox()
        Me.lblTHR = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.Text = "Airport"
        '
        'ICAO
        '
        Me.ICAO.Location = New System.Drawing.Point(78, 12)
        Me.ICAO.Name = "ICAO"
        Me.ICAO.Size = New System.Drawing.Size(90, 21)
        Me.ICAO.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.Text = "Runway"
        '
        'RWY
        '
        Me.RWY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RWY.Location = New System.Drawing.Point(78, 41)
        Me.RWY.Name = "RWY"
        Me.RWY.Size = New System.Drawing.Size(90, 21)
        Me.RWY.TabIndex = 1
        '
        'lblTHR
        '
        Me.lblTHR.Location = New System.Drawing.Point(12, 72)
        Me.lblTHR.Name = "lblTHR"
        Me.lblTHR.Size = New System.Drawing.Size(296, 34)
        Me.lblTHR.Text = "Select the runway threshold the recorder measures the distance to."
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(152, 112)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(233, 112)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        '
        'rwyref
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(320, 149)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ICAO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RWY)
        Me.Controls.Add(Me.lblTHR)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "rwyref"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RWY THRESHOLD REFERENCE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ICAO As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RWY As System.Windows.Forms.ComboBox
    Friend WithEvents lblTHR As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
