<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlightDR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSTATUS = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtDATANAME = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.txtDATE = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbllogtime = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.playback = New System.Windows.Forms.GroupBox()
        Me.playbtn = New System.Windows.Forms.Button()
        Me.pausebtn = New System.Windows.Forms.Button()
        Me.Button146 = New System.Windows.Forms.Button()
        Me.Button144 = New System.Windows.Forms.Button()
        Me.Button143 = New System.Windows.Forms.Button()
        Me.playbackSlide = New System.Windows.Forms.TrackBar()
        Me.playbackTime = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chkCourse = New System.Windows.Forms.CheckBox()
        Me.chkGS = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cleanStall = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dirtyStall = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.depElev = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.depElev2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GeWebBrowser1 = New FC.GEPluginCtrls.GEWebBrowser()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbWARNINGS = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblAUDIO = New System.Windows.Forms.Label()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GeStatusStrip1 = New FC.GEPluginCtrls.GEStatusStrip()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.playback.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.playbackSlide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbllogtime)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtDATE)
        Me.GroupBox1.Controls.Add(Me.Label107)
        Me.GroupBox1.Controls.Add(Me.txtDATANAME)
        Me.GroupBox1.Controls.Add(Me.Label96)
        Me.GroupBox1.Controls.Add(Me.lblSTATUS)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button29)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 250)
        Me.GroupBox1.Text = "FLIGHT DATA"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(12, 22)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(170, 40)
        Me.Button29.Text = "LOAD FDR FILE (.csv)"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(190, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 40)
        Me.Button1.Text = "RESET AND CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.Text = "STATUS:"
        '
        'lblSTATUS
        '
        Me.lblSTATUS.BackColor = System.Drawing.Color.DarkSalmon
        Me.lblSTATUS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSTATUS.ForeColor = System.Drawing.Color.Black
        Me.lblSTATUS.Location = New System.Drawing.Point(88, 72)
        Me.lblSTATUS.Name = "lblSTATUS"
        Me.lblSTATUS.Size = New System.Drawing.Size(280, 26)
        Me.lblSTATUS.Text = "No data available."
        Me.lblSTATUS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(12, 108)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(72, 20)
        Me.Label96.Text = "NAME:"
        '
        'txtDATANAME
        '
        Me.txtDATANAME.Location = New System.Drawing.Point(88, 104)
        Me.txtDATANAME.Name = "txtDATANAME"
        Me.txtDATANAME.Size = New System.Drawing.Size(280, 22)
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(12, 140)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(72, 20)
        Me.Label107.Text = "DATE:"
        '
        'txtDATE
        '
        Me.txtDATE.Location = New System.Drawing.Point(88, 136)
        Me.txtDATE.Name = "txtDATE"
        Me.txtDATE.Size = New System.Drawing.Size(280, 22)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 20)
        Me.Label8.Text = "DURATION:"
        '
        'lbllogtime
        '
        Me.lbllogtime.Location = New System.Drawing.Point(88, 172)
        Me.lbllogtime.Name = "lbllogtime"
        Me.lbllogtime.Size = New System.Drawing.Size(120, 20)
        Me.lbllogtime.Text = "--- seconds"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(212, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 20)
        Me.Label7.Text = "DISTANCE:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(288, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 20)
        Me.Label6.Text = "--- NM"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 198)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(356, 40)
        Me.TextBox1.Text = "File name: <name>_HHMM_SS.csv (start time, UTC); audio: the same name with .caf"
        '
        'playback
        '
        Me.playback.Controls.Add(Me.Button2)
        Me.playback.Controls.Add(Me.Label3)
        Me.playback.Controls.Add(Me.Label5)
        Me.playback.Controls.Add(Me.Label2)
        Me.playback.Controls.Add(Me.Label4)
        Me.playback.Controls.Add(Me.Label18)
        Me.playback.Controls.Add(Me.Label17)
        Me.playback.Controls.Add(Me.playbackTime)
        Me.playback.Controls.Add(Me.playbackSlide)
        Me.playback.Controls.Add(Me.Button143)
        Me.playback.Controls.Add(Me.Button144)
        Me.playback.Controls.Add(Me.Button146)
        Me.playback.Controls.Add(Me.pausebtn)
        Me.playback.Controls.Add(Me.playbtn)
        Me.playback.Enabled = False
        Me.playback.Location = New System.Drawing.Point(8, 264)
        Me.playback.Name = "playback"
        Me.playback.Size = New System.Drawing.Size(380, 200)
        Me.playback.Text = "PLAYBACK"
        '
        'playbtn
        '
        Me.playbtn.Location = New System.Drawing.Point(12, 22)
        Me.playbtn.Name = "playbtn"
        Me.playbtn.Size = New System.Drawing.Size(80, 36)
        Me.playbtn.Text = "PLAY"
        Me.playbtn.UseVisualStyleBackColor = True
        '
        'pausebtn
        '
        Me.pausebtn.Location = New System.Drawing.Point(12, 22)
        Me.pausebtn.Name = "pausebtn"
        Me.pausebtn.Size = New System.Drawing.Size(80, 36)
        Me.pausebtn.Text = "PAUSE"
        Me.pausebtn.UseVisualStyleBackColor = True
        Me.pausebtn.Visible = False
        '
        'Button146
        '
        Me.Button146.Location = New System.Drawing.Point(102, 22)
        Me.Button146.Name = "Button146"
        Me.Button146.Size = New System.Drawing.Size(80, 36)
        Me.Button146.Text = "STOP"
        Me.Button146.UseVisualStyleBackColor = True
        '
        'Button144
        '
        Me.Button144.Location = New System.Drawing.Point(192, 22)
        Me.Button144.Name = "Button144"
        Me.Button144.Size = New System.Drawing.Size(80, 36)
        Me.Button144.Text = "MARK START"
        Me.Button144.UseVisualStyleBackColor = True
        '
        'Button143
        '
        Me.Button143.Location = New System.Drawing.Point(282, 22)
        Me.Button143.Name = "Button143"
        Me.Button143.Size = New System.Drawing.Size(80, 36)
        Me.Button143.Text = "MARK END"
        Me.Button143.UseVisualStyleBackColor = True
        '
        'playbackSlide
        '
        Me.playbackSlide.Location = New System.Drawing.Point(12, 64)
        Me.playbackSlide.Name = "playbackSlide"
        Me.playbackSlide.Size = New System.Drawing.Size(356, 45)
        Me.playbackSlide.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'playbackTime
        '
        Me.playbackTime.Location = New System.Drawing.Point(12, 112)
        Me.playbackTime.Name = "playbackTime"
        Me.playbackTime.Size = New System.Drawing.Size(170, 20)
        Me.playbackTime.Text = "0 seconds"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(190, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 20)
        Me.Label17.Text = "CLOCK (Z):"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(278, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.Text = "HH:mm:ss"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.Text = "START:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(76, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "HH:mm:ss"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(190, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 20)
        Me.Label5.Text = "END:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(278, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "HH:mm:ss"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 164)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(356, 30)
        Me.Button2.Text = "RE-PLOT MARKED SEGMENT ON THE GLOBE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.depElev2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.depElev)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.dirtyStall)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.cleanStall)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.chkGS)
        Me.GroupBox2.Controls.Add(Me.chkCourse)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 470)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 310)
        Me.GroupBox2.Text = "IMPORT TO DATA RECORDER"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 20)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(356, 22)
        Me.CheckBox2.Text = "Import only the marked segment"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'chkCourse
        '
        Me.chkCourse.Location = New System.Drawing.Point(12, 44)
        Me.chkCourse.Name = "chkCourse"
        Me.chkCourse.Size = New System.Drawing.Size(356, 22)
        Me.chkCourse.Text = "Heading from the corrected course"
        Me.chkCourse.UseVisualStyleBackColor = True
        '
        'chkGS
        '
        Me.chkGS.Location = New System.Drawing.Point(12, 68)
        Me.chkGS.Name = "chkGS"
        Me.chkGS.Size = New System.Drawing.Size(356, 22)
        Me.chkGS.Text = "IAS from the GPS ground speed"
        Me.chkGS.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.Label15.Text = "iPad recordings:"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(126, 92)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(242, 22)
        Me.CheckBox7.Text = "fill short gaps of zero pitch"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 118)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(170, 22)
        Me.CheckBox1.Text = "Set clean stall speed"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(186, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.Text = "Vs clean (kt):"
        Me.Label9.Visible = False
        '
        'cleanStall
        '
        Me.cleanStall.Location = New System.Drawing.Point(290, 118)
        Me.cleanStall.Name = "cleanStall"
        Me.cleanStall.Size = New System.Drawing.Size(78, 22)
        Me.cleanStall.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 144)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(170, 22)
        Me.CheckBox3.Text = "Set dirty stall speed"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(186, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.Text = "Vs dirty (kt):"
        Me.Label10.Visible = False
        '
        'dirtyStall
        '
        Me.dirtyStall.Location = New System.Drawing.Point(290, 144)
        Me.dirtyStall.Name = "dirtyStall"
        Me.dirtyStall.Size = New System.Drawing.Size(78, 22)
        Me.dirtyStall.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(12, 170)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(170, 22)
        Me.CheckBox4.Text = "Altitude from dep. elevation"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(186, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.Text = "Dep. elev. (ft):"
        Me.Label12.Visible = False
        '
        'depElev
        '
        Me.depElev.Location = New System.Drawing.Point(290, 170)
        Me.depElev.Name = "depElev"
        Me.depElev.Size = New System.Drawing.Size(78, 22)
        Me.depElev.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(12, 196)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(170, 22)
        Me.CheckBox5.Text = "Height from field elevation"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(186, 198)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.Text = "Field elev. (ft):"
        Me.Label13.Visible = False
        '
        'depElev2
        '
        Me.depElev2.Location = New System.Drawing.Point(290, 196)
        Me.depElev2.Name = "depElev2"
        Me.depElev2.Size = New System.Drawing.Size(78, 22)
        Me.depElev2.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 222)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(356, 20)
        Me.Label11.Text = "(unchecked: height above the globe terrain)"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(12, 244)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(356, 22)
        Me.CheckBox6.Text = "Raise altitude below the terrain to the terrain"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 270)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(356, 32)
        Me.Button3.Text = "IMPORT INTO THE DATA RECORDER"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GeWebBrowser1
        '
        Me.GeWebBrowser1.Location = New System.Drawing.Point(396, 8)
        Me.GeWebBrowser1.Name = "GeWebBrowser1"
        Me.GeWebBrowser1.Size = New System.Drawing.Size(656, 470)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(396, 484)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(596, 18)
        Me.ProgressBar1.Visible = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(1000, 484)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 18)
        Me.Label16.Text = "0%"
        Me.Label16.Visible = False
        '
        'lbWARNINGS
        '
        Me.lbWARNINGS.HorizontalScrollbar = True
        Me.lbWARNINGS.Location = New System.Drawing.Point(396, 508)
        Me.lbWARNINGS.Name = "lbWARNINGS"
        Me.lbWARNINGS.Size = New System.Drawing.Size(370, 272)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.GroupBox3.Controls.Add(Me.lblAUDIO)
        Me.GroupBox3.Location = New System.Drawing.Point(774, 502)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(278, 278)
        Me.GroupBox3.Text = "AUDIO"
        '
        'lblAUDIO
        '
        Me.lblAUDIO.BackColor = System.Drawing.Color.DarkSalmon
        Me.lblAUDIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAUDIO.ForeColor = System.Drawing.Color.Black
        Me.lblAUDIO.Location = New System.Drawing.Point(12, 22)
        Me.lblAUDIO.Name = "lblAUDIO"
        Me.lblAUDIO.Size = New System.Drawing.Size(254, 24)
        Me.lblAUDIO.Text = "No AUDIO available"
        Me.lblAUDIO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(12, 52)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(254, 46)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(254, 40)
        Me.Label14.Text = "No audio: no .caf file beside the CSV file"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 150)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        '
        'GeStatusStrip1
        '
        Me.GeStatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GeStatusStrip1.Name = "GeStatusStrip1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'FlightDR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 812)
        Me.Controls.Add(Me.GeStatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lbWARNINGS)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GeWebBrowser1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.playback)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FlightDR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FLIGHT DATA RECORDER"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.playback.ResumeLayout(False)
        Me.playback.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.playbackSlide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
