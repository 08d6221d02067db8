Partial Class ATC
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ATC))
        Me.txtVoiceText = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnRate = New System.Windows.Forms.TrackBar()
        Me.btnVolume = New System.Windows.Forms.TrackBar()
        Me.cmbInstalled = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.clearedtoATC = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.controlATC = New System.Windows.Forms.ComboBox()
        Me.clearedATC = New System.Windows.Forms.TextBox()
        Me.xpndrATC = New System.Windows.Forms.TextBox()
        Me.freqATC = New System.Windows.Forms.TextBox()
        Me.altintimeATC = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.expectedaltATC = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.clearedaltATC = New System.Windows.Forms.TextBox()
        Me.routeATC = New System.Windows.Forms.TextBox()
        Me.rmkATC = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtVoiceText2 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.btnRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtVoiceText
        '
        Me.txtVoiceText.AcceptsReturn = True
        Me.txtVoiceText.BackColor = System.Drawing.Color.Black
        Me.txtVoiceText.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoiceText.ForeColor = System.Drawing.Color.Lime
        Me.txtVoiceText.Location = New System.Drawing.Point(12, 540)
        Me.txtVoiceText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVoiceText.Multiline = True
        Me.txtVoiceText.Name = "txtVoiceText"
        Me.txtVoiceText.Size = New System.Drawing.Size(918, 60)
        Me.txtVoiceText.TabIndex = 22
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnEnd)
        Me.GroupBox1.Controls.Add(Me.btnRate)
        Me.GroupBox1.Controls.Add(Me.btnVolume)
        Me.GroupBox1.Controls.Add(Me.cmbInstalled)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(13, 243)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(279, 288)
        Me.GroupBox1.TabIndex = 164
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Voice Options"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Speed"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Volume"
        '
        'btnEnd
        '
        Me.btnEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Font = New System.Drawing.Font("Glass Gauge", 16.30189!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnd.ForeColor = System.Drawing.Color.Black
        Me.btnEnd.Location = New System.Drawing.Point(12, 214)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(261, 59)
        Me.btnEnd.TabIndex = 168
        Me.btnEnd.Text = "STOP VOICE"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnRate
        '
        Me.btnRate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRate.Location = New System.Drawing.Point(103, 151)
        Me.btnRate.Minimum = -10
        Me.btnRate.Name = "btnRate"
        Me.btnRate.Size = New System.Drawing.Size(170, 50)
        Me.btnRate.TabIndex = 2
        Me.btnRate.Value = -1
        '
        'btnVolume
        '
        Me.btnVolume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVolume.Location = New System.Drawing.Point(103, 92)
        Me.btnVolume.Maximum = 100
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(170, 50)
        Me.btnVolume.TabIndex = 1
        Me.btnVolume.TickStyle = System.Windows.Forms.TickStyle.None
        Me.btnVolume.Value = 50
        '
        'cmbInstalled
        '
        Me.cmbInstalled.BackColor = System.Drawing.Color.Black
        Me.cmbInstalled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbInstalled.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInstalled.ForeColor = System.Drawing.Color.Cyan
        Me.cmbInstalled.FormattingEnabled = True
        Me.cmbInstalled.Location = New System.Drawing.Point(23, 32)
        Me.cmbInstalled.Name = "cmbInstalled"
        Me.cmbInstalled.Size = New System.Drawing.Size(250, 31)
        Me.cmbInstalled.TabIndex = 3
        Me.cmbInstalled.Text = "Select voice..."
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(17, 114)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(141, 28)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Synthetic Voice"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(17, 86)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(168, 28)
        Me.CheckBox2.TabIndex = 165
        Me.CheckBox2.Text = "Text to FS window"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.DimGray
        Me.btnStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStart.Font = New System.Drawing.Font("Glass Gauge", 27.84906!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.Cyan
        Me.btnStart.Location = New System.Drawing.Point(506, 629)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(424, 92)
        Me.btnStart.TabIndex = 17
        Me.btnStart.Text = "SEND"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DimGray
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Glass Gauge", 18.33962!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Cyan
        Me.Button2.Location = New System.Drawing.Point(215, 629)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(267, 92)
        Me.Button2.TabIndex = 167
        Me.Button2.Text = "CLEAR"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(461, 130)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(93, 24)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "AS FILED"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'clearedtoATC
        '
        Me.clearedtoATC.BackColor = System.Drawing.Color.Black
        Me.clearedtoATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearedtoATC.ForeColor = System.Drawing.Color.Cyan
        Me.clearedtoATC.Location = New System.Drawing.Point(145, 89)
        Me.clearedtoATC.Name = "clearedtoATC"
        Me.clearedtoATC.Size = New System.Drawing.Size(267, 30)
        Me.clearedtoATC.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.clearedtoATC, "Enter name of clearance point")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 315)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 24)
        Me.Label12.TabIndex = 195
        Me.Label12.Text = "Remarks"
        '
        'controlATC
        '
        Me.controlATC.BackColor = System.Drawing.Color.Black
        Me.controlATC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.controlATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.controlATC.ForeColor = System.Drawing.Color.Cyan
        Me.controlATC.FormattingEnabled = True
        Me.controlATC.Items.AddRange(New Object() {"ground", "departure", "tower", "center", "approach"})
        Me.controlATC.Location = New System.Drawing.Point(145, 203)
        Me.controlATC.MaxDropDownItems = 20
        Me.controlATC.Name = "controlATC"
        Me.controlATC.Size = New System.Drawing.Size(189, 31)
        Me.controlATC.TabIndex = 12
        '
        'clearedATC
        '
        Me.clearedATC.BackColor = System.Drawing.Color.Black
        Me.clearedATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearedATC.ForeColor = System.Drawing.Color.Cyan
        Me.clearedATC.Location = New System.Drawing.Point(430, 89)
        Me.clearedATC.Name = "clearedATC"
        Me.clearedATC.Size = New System.Drawing.Size(81, 30)
        Me.clearedATC.TabIndex = 5
        Me.clearedATC.Tag = ""
        Me.ToolTip1.SetToolTip(Me.clearedATC, "Enter destination ID, to be spelled out")
        '
        'xpndrATC
        '
        Me.xpndrATC.BackColor = System.Drawing.Color.Black
        Me.xpndrATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xpndrATC.ForeColor = System.Drawing.Color.Cyan
        Me.xpndrATC.Location = New System.Drawing.Point(145, 241)
        Me.xpndrATC.Name = "xpndrATC"
        Me.xpndrATC.Size = New System.Drawing.Size(100, 30)
        Me.xpndrATC.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.xpndrATC, "enter transponder code")
        '
        'freqATC
        '
        Me.freqATC.BackColor = System.Drawing.Color.Black
        Me.freqATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.freqATC.ForeColor = System.Drawing.Color.Cyan
        Me.freqATC.Location = New System.Drawing.Point(344, 203)
        Me.freqATC.Name = "freqATC"
        Me.freqATC.Size = New System.Drawing.Size(100, 30)
        Me.freqATC.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.freqATC, "enter frequency")
        '
        'altintimeATC
        '
        Me.altintimeATC.BackColor = System.Drawing.Color.Black
        Me.altintimeATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.altintimeATC.ForeColor = System.Drawing.Color.Cyan
        Me.altintimeATC.Location = New System.Drawing.Point(496, 165)
        Me.altintimeATC.Name = "altintimeATC"
        Me.altintimeATC.Size = New System.Drawing.Size(81, 30)
        Me.altintimeATC.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.altintimeATC, "minutes")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(458, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 20)
        Me.Label11.TabIndex = 189
        Me.Label11.Text = "in"
        '
        'expectedaltATC
        '
        Me.expectedaltATC.BackColor = System.Drawing.Color.Black
        Me.expectedaltATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.expectedaltATC.ForeColor = System.Drawing.Color.Cyan
        Me.expectedaltATC.Location = New System.Drawing.Point(344, 165)
        Me.expectedaltATC.Name = "expectedaltATC"
        Me.expectedaltATC.Size = New System.Drawing.Size(100, 30)
        Me.expectedaltATC.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.expectedaltATC, "enter final altitude")
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox3.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(251, 169)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(68, 24)
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.Text = "Expect"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'clearedaltATC
        '
        Me.clearedaltATC.BackColor = System.Drawing.Color.Black
        Me.clearedaltATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearedaltATC.ForeColor = System.Drawing.Color.Cyan
        Me.clearedaltATC.Location = New System.Drawing.Point(145, 165)
        Me.clearedaltATC.Name = "clearedaltATC"
        Me.clearedaltATC.Size = New System.Drawing.Size(100, 30)
        Me.clearedaltATC.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.clearedaltATC, "enter initial altitude")
        '
        'routeATC
        '
        Me.routeATC.BackColor = System.Drawing.Color.Black
        Me.routeATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.routeATC.ForeColor = System.Drawing.Color.Cyan
        Me.routeATC.Location = New System.Drawing.Point(145, 127)
        Me.routeATC.Name = "routeATC"
        Me.routeATC.Size = New System.Drawing.Size(299, 30)
        Me.routeATC.TabIndex = 6
        '
        'rmkATC
        '
        Me.rmkATC.BackColor = System.Drawing.Color.Black
        Me.rmkATC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rmkATC.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rmkATC.ForeColor = System.Drawing.Color.Cyan
        Me.rmkATC.FormattingEnabled = True
        Me.rmkATC.Items.AddRange(New Object() {"Advise when number one for takeoff", "Hold for release", "Released for takeoff"})
        Me.rmkATC.Location = New System.Drawing.Point(145, 312)
        Me.rmkATC.MaxDropDownItems = 20
        Me.rmkATC.Name = "rmkATC"
        Me.rmkATC.Size = New System.Drawing.Size(432, 31)
        Me.rmkATC.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 244)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 24)
        Me.Label10.TabIndex = 183
        Me.Label10.Text = "Transponder :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 24)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "Frequency :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 170)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 24)
        Me.Label8.TabIndex = 181
        Me.Label8.Text = "Altitude :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 24)
        Me.Label7.TabIndex = 180
        Me.Label7.Text = "Route :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 24)
        Me.Label6.TabIndex = 179
        Me.Label6.Text = "Cleared to :"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Font = New System.Drawing.Font("Glass Gauge", 14.26415!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(19, 396)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(268, 77)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "RESET"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Glass Gauge", 19.69811!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(293, 396)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(305, 77)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "BUILD"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Glass Gauge", 10.18868!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(168, 54)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(69, 24)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "Callsign"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Glass Gauge", 10.18868!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(168, 25)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(87, 24)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Tailnumber"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox1.Location = New System.Drawing.Point(13, 24)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(133, 52)
        Me.TextBox1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(12, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(316, 75)
        Me.Label13.TabIndex = 170
        Me.Label13.Text = "AIR TRAFFIC CONTROL COMMUNICATIONS"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVoiceText2
        '
        Me.txtVoiceText2.AcceptsReturn = True
        Me.txtVoiceText2.BackColor = System.Drawing.Color.Black
        Me.txtVoiceText2.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoiceText2.ForeColor = System.Drawing.Color.Lime
        Me.txtVoiceText2.Location = New System.Drawing.Point(12, 604)
        Me.txtVoiceText2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVoiceText2.Name = "txtVoiceText2"
        Me.txtVoiceText2.Size = New System.Drawing.Size(918, 30)
        Me.txtVoiceText2.TabIndex = 171
        Me.txtVoiceText2.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.DimGray
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Glass Gauge", 18.33962!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Cyan
        Me.Button4.Location = New System.Drawing.Point(12, 629)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(187, 92)
        Me.Button4.TabIndex = 172
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Black
        Me.TextBox4.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox4.Location = New System.Drawing.Point(23, 107)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(114, 30)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox4, "enter frequency")
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button9.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(23, 23)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(114, 74)
        Me.Button9.TabIndex = 203
        Me.Button9.Text = "CONTACT GROUND ON"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(298, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(632, 526)
        Me.TabControl1.TabIndex = 174
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DimGray
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.clearedtoATC)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.controlATC)
        Me.TabPage1.Controls.Add(Me.clearedATC)
        Me.TabPage1.Controls.Add(Me.xpndrATC)
        Me.TabPage1.Controls.Add(Me.freqATC)
        Me.TabPage1.Controls.Add(Me.altintimeATC)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.expectedaltATC)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.clearedaltATC)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.routeATC)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.rmkATC)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(624, 495)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Clearance Delivery"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DimGray
        Me.TabPage2.Controls.Add(Me.ComboBox3)
        Me.TabPage2.Controls.Add(Me.TextBox21)
        Me.TabPage2.Controls.Add(Me.CheckBox7)
        Me.TabPage2.Controls.Add(Me.Button24)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.TextBox6)
        Me.TabPage2.Controls.Add(Me.CheckBox5)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.TextBox4)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(624, 495)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "GND"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.Black
        Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox3.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.Cyan
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"TERMINAL", "FBO", "RAMP"})
        Me.ComboBox3.Location = New System.Drawing.Point(413, 107)
        Me.ComboBox3.MaxDropDownItems = 20
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(112, 31)
        Me.ComboBox3.TabIndex = 4
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.Black
        Me.TextBox21.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox21.Location = New System.Drawing.Point(413, 170)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(112, 30)
        Me.TextBox21.TabIndex = 214
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox21.Visible = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(451, 142)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(49, 22)
        Me.CheckBox7.TabIndex = 213
        Me.CheckBox7.Text = "VIA"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button24.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button24.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.Black
        Me.Button24.Location = New System.Drawing.Point(413, 23)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(112, 74)
        Me.Button24.TabIndex = 211
        Me.Button24.Text = "TAXI TO"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Black
        Me.TextBox7.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox7.Location = New System.Drawing.Point(282, 107)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 30)
        Me.TextBox7.TabIndex = 3
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button11
        '
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button11.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(282, 23)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(112, 74)
        Me.Button11.TabIndex = 209
        Me.Button11.Text = "HOLD SHORT RWY"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Black
        Me.TextBox6.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox6.Location = New System.Drawing.Point(153, 170)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(112, 30)
        Me.TextBox6.TabIndex = 208
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox6.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(191, 142)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(49, 22)
        Me.CheckBox5.TabIndex = 207
        Me.CheckBox5.Text = "VIA"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Black
        Me.TextBox5.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox5.Location = New System.Drawing.Point(153, 107)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(112, 30)
        Me.TextBox5.TabIndex = 2
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button10.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(153, 23)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(112, 74)
        Me.Button10.TabIndex = 205
        Me.Button10.Text = "TAXI TO RWY"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.DimGray
        Me.TabPage3.Controls.Add(Me.TextBox13)
        Me.TabPage3.Controls.Add(Me.CheckBox6)
        Me.TabPage3.Controls.Add(Me.TextBox12)
        Me.TabPage3.Controls.Add(Me.Button16)
        Me.TabPage3.Controls.Add(Me.TextBox11)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.TextBox10)
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Controls.Add(Me.TextBox9)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Controls.Add(Me.TextBox8)
        Me.TabPage3.Controls.Add(Me.Button12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(624, 495)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TWR"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.Black
        Me.TextBox13.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox13.Location = New System.Drawing.Point(175, 335)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(137, 30)
        Me.TextBox13.TabIndex = 222
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox13.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(205, 308)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(78, 22)
        Me.CheckBox6.TabIndex = 221
        Me.CheckBox6.Text = "EXIT VIA"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.Black
        Me.TextBox12.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox12.Location = New System.Drawing.Point(327, 108)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(137, 30)
        Me.TextBox12.TabIndex = 220
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox12, "enter frequency")
        '
        'Button16
        '
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button16.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(327, 23)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(137, 79)
        Me.Button16.TabIndex = 219
        Me.Button16.Text = "CONTACT DEPARTURE"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Black
        Me.TextBox11.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox11.Location = New System.Drawing.Point(327, 275)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(137, 30)
        Me.TextBox11.TabIndex = 218
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox11, "enter frequency")
        '
        'Button15
        '
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button15.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(327, 193)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(137, 76)
        Me.Button15.TabIndex = 217
        Me.Button15.Text = "CONTACT GROUND ON"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Black
        Me.TextBox10.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox10.Location = New System.Drawing.Point(175, 275)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(137, 30)
        Me.TextBox10.TabIndex = 216
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button14
        '
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button14.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(175, 193)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(137, 76)
        Me.Button14.TabIndex = 215
        Me.Button14.Text = "CLEARED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TO " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LAND"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.Black
        Me.TextBox9.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox9.Location = New System.Drawing.Point(172, 108)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(137, 30)
        Me.TextBox9.TabIndex = 214
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button13
        '
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button13.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(172, 23)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(137, 79)
        Me.Button13.TabIndex = 213
        Me.Button13.Text = "CLEARED FOR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TAKE-OFF"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Black
        Me.TextBox8.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox8.Location = New System.Drawing.Point(20, 108)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(137, 30)
        Me.TextBox8.TabIndex = 212
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button12
        '
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button12.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(20, 23)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(137, 79)
        Me.Button12.TabIndex = 211
        Me.Button12.Text = "TAXI &&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HOLD RWY"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.DimGray
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.ComboBox2)
        Me.TabPage4.Controls.Add(Me.TextBox20)
        Me.TabPage4.Controls.Add(Me.Button23)
        Me.TabPage4.Controls.Add(Me.TextBox19)
        Me.TabPage4.Controls.Add(Me.Button22)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Controls.Add(Me.TextBox18)
        Me.TabPage4.Controls.Add(Me.Button21)
        Me.TabPage4.Controls.Add(Me.Button20)
        Me.TabPage4.Controls.Add(Me.TextBox17)
        Me.TabPage4.Controls.Add(Me.TextBox16)
        Me.TabPage4.Controls.Add(Me.Button19)
        Me.TabPage4.Controls.Add(Me.TextBox15)
        Me.TabPage4.Controls.Add(Me.Button18)
        Me.TabPage4.Controls.Add(Me.TextBox14)
        Me.TabPage4.Controls.Add(Me.Button17)
        Me.TabPage4.Controls.Add(Me.TextBox3)
        Me.TabPage4.Controls.Add(Me.Button7)
        Me.TabPage4.Controls.Add(Me.Button5)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.TabPage4.Controls.Add(Me.TextBox2)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(624, 495)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "DEP/CTR/APP"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(57, 464)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 20)
        Me.Label18.TabIndex = 238
        Me.Label18.Text = "MISCELLANEOUS"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.Black
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox2.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Cyan
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Resume own navigation", "Please ident", "Radar contact", "Radar services terminated, squawk VFR", "IFR flight plan cancelled", "Change to traffic advisory frequency approved"})
        Me.ComboBox2.Location = New System.Drawing.Point(172, 458)
        Me.ComboBox2.MaxDropDownItems = 20
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(273, 31)
        Me.ComboBox2.TabIndex = 237
        '
        'TextBox20
        '
        Me.TextBox20.AcceptsReturn = True
        Me.TextBox20.BackColor = System.Drawing.Color.Black
        Me.TextBox20.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox20.Location = New System.Drawing.Point(468, 408)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(137, 30)
        Me.TextBox20.TabIndex = 236
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox20, "enter frequency")
        '
        'Button23
        '
        Me.Button23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button23.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button23.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.Black
        Me.Button23.Location = New System.Drawing.Point(468, 326)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(137, 76)
        Me.Button23.TabIndex = 235
        Me.Button23.Text = "CONTACT TOWER ON"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.Black
        Me.TextBox19.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox19.Location = New System.Drawing.Point(308, 328)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(137, 30)
        Me.TextBox19.TabIndex = 233
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button22
        '
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button22.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button22.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.Black
        Me.Button22.Location = New System.Drawing.Point(308, 193)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(137, 76)
        Me.Button22.TabIndex = 232
        Me.Button22.Text = "CLEARED FOR X APPROACH"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.Black
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Cyan
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"I L S", "V O R", "G P S", "N D B", "Localizer", "Localizer Back Course"})
        Me.ComboBox1.Location = New System.Drawing.Point(308, 277)
        Me.ComboBox1.MaxDropDownItems = 20
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(137, 31)
        Me.ComboBox1.TabIndex = 231
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.Black
        Me.TextBox18.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox18.Location = New System.Drawing.Point(468, 275)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(137, 30)
        Me.TextBox18.TabIndex = 230
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox18, "enter frequency")
        '
        'Button21
        '
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button21.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button21.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Button21.Location = New System.Drawing.Point(468, 193)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(137, 76)
        Me.Button21.TabIndex = 229
        Me.Button21.Text = "CONTACT APPROACH ON"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button20.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.Black
        Me.Button20.Location = New System.Drawing.Point(172, 245)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(114, 183)
        Me.Button20.TabIndex = 228
        Me.Button20.Text = "TRAFFIC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NO FACTOR"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.Black
        Me.TextBox17.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox17.Location = New System.Drawing.Point(32, 399)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(114, 30)
        Me.TextBox17.TabIndex = 225
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.Black
        Me.TextBox16.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox16.Location = New System.Drawing.Point(32, 346)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(114, 30)
        Me.TextBox16.TabIndex = 224
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button19
        '
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button19.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button19.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(32, 245)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(114, 76)
        Me.Button19.TabIndex = 223
        Me.Button19.Text = "TRAFFIC @ O'CLOCK"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.Black
        Me.TextBox15.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox15.Location = New System.Drawing.Point(308, 138)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(137, 30)
        Me.TextBox15.TabIndex = 222
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button18
        '
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button18.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(308, 56)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(137, 76)
        Me.Button18.TabIndex = 221
        Me.Button18.Text = "PROCEED DIRECT"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.Black
        Me.TextBox14.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox14.Location = New System.Drawing.Point(468, 138)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(137, 30)
        Me.TextBox14.TabIndex = 220
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox14, "enter frequency")
        '
        'Button17
        '
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button17.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(468, 56)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(137, 76)
        Me.Button17.TabIndex = 219
        Me.Button17.Text = "CONTACT CENTER ON"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Black
        Me.TextBox3.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox3.Location = New System.Drawing.Point(172, 175)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(114, 30)
        Me.TextBox3.TabIndex = 210
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button7.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(172, 95)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(114, 57)
        Me.Button7.TabIndex = 209
        Me.Button7.Text = "DESCEND"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(32, 32)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(114, 57)
        Me.Button5.TabIndex = 204
        Me.Button5.Text = "TURN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RIGHT"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button8.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(172, 32)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(114, 57)
        Me.Button8.TabIndex = 208
        Me.Button8.Text = "CLIMB"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(32, 95)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(114, 57)
        Me.Button6.TabIndex = 205
        Me.Button6.Text = "TURN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LEFT"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Black
        Me.TextBox2.Font = New System.Drawing.Font("Glass Gauge", 12.22642!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Cyan
        Me.TextBox2.Location = New System.Drawing.Point(32, 175)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(114, 30)
        Me.TextBox2.TabIndex = 206
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(55, 379)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 20)
        Me.Label16.TabIndex = 227
        Me.Label16.Text = "ALTITUDE"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(29, 326)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(122, 20)
        Me.Label15.TabIndex = 226
        Me.Label15.Text = "CLOCK POSITION"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 20)
        Me.Label3.TabIndex = 211
        Me.Label3.Text = "HEADING"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(197, 155)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 20)
        Me.Label14.TabIndex = 212
        Me.Label14.Text = "ALTITUDE"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Glass Gauge", 10.86792!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(345, 307)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 20)
        Me.Label17.TabIndex = 234
        Me.Label17.Text = "RUNWAY"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Window
        Me.GroupBox4.Location = New System.Drawing.Point(12, 149)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(280, 87)
        Me.GroupBox4.TabIndex = 175
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ACFT ID"
        '
        'ATC
        '
        Me.AcceptButton = Me.btnStart
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.CancelButton = Me.btnEnd
        Me.ClientSize = New System.Drawing.Size(951, 738)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txtVoiceText2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtVoiceText)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ATC"
        Me.Text = "Air Traffic Control"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.btnRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
