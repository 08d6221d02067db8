Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents txtFSDateTime As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents GENERAL As System.Windows.Forms.TabPage
    Friend WithEvents POSITION As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents txtFPS As System.Windows.Forms.TextBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FAILURES As System.Windows.Forms.TabPage
    Friend WithEvents FUELLOAD As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DATA_RECORDER As System.Windows.Forms.TabPage
    Private WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents Label58 As System.Windows.Forms.Label
    Private WithEvents txtFSUIPC As System.Windows.Forms.TextBox
    Private WithEvents Label57 As System.Windows.Forms.Label
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents TextBox2 As System.Windows.Forms.TextBox
    Private WithEvents TextBox3 As System.Windows.Forms.TextBox
    Private WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents TextBox4 As System.Windows.Forms.TextBox
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents TextBox5 As System.Windows.Forms.TextBox
    Private WithEvents Label24 As System.Windows.Forms.Label
    Private WithEvents TextBox6 As System.Windows.Forms.TextBox
    Private WithEvents Label25 As System.Windows.Forms.Label
    Private WithEvents Label26 As System.Windows.Forms.Label
    Private WithEvents Label27 As System.Windows.Forms.Label
    Private WithEvents Label28 As System.Windows.Forms.Label
    Private WithEvents TextBox7 As System.Windows.Forms.TextBox
    Private WithEvents Label29 As System.Windows.Forms.Label
    Private WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Private WithEvents Label30 As System.Windows.Forms.Label
    Private WithEvents Button3 As System.Windows.Forms.Button
    Private WithEvents TextBox8 As System.Windows.Forms.TextBox
    Private WithEvents TextBox9 As System.Windows.Forms.TextBox
    Private WithEvents Label31 As System.Windows.Forms.Label
    Private WithEvents Label32 As System.Windows.Forms.Label
    Private WithEvents TextBox10 As System.Windows.Forms.TextBox
    Private WithEvents Label33 As System.Windows.Forms.Label
    Private WithEvents TextBox11 As System.Windows.Forms.TextBox
    Private WithEvents TextBox12 As System.Windows.Forms.TextBox
    Private WithEvents TextBox13 As System.Windows.Forms.TextBox
    Private WithEvents Label34 As System.Windows.Forms.Label
    Private WithEvents TextBox14 As System.Windows.Forms.TextBox
    Private WithEvents Label35 As System.Windows.Forms.Label
    Private WithEvents TextBox15 As System.Windows.Forms.TextBox
    Private WithEvents Label36 As System.Windows.Forms.Label
    Private WithEvents TextBox16 As System.Windows.Forms.TextBox
    Private WithEvents Label37 As System.Windows.Forms.Label
    Private WithEvents Label38 As System.Windows.Forms.Label
    Private WithEvents Label39 As System.Windows.Forms.Label
    Private WithEvents Label40 As System.Windows.Forms.Label
    Private WithEvents TextBox17 As System.Windows.Forms.TextBox
    Private WithEvents Label41 As System.Windows.Forms.Label
    Private WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Private WithEvents Label42 As System.Windows.Forms.Label
    Private WithEvents Button4 As System.Windows.Forms.Button
    Private WithEvents TextBox18 As System.Windows.Forms.TextBox
    Private WithEvents TextBox19 As System.Windows.Forms.TextBox
    Private WithEvents Label43 As System.Windows.Forms.Label
    Private WithEvents Label44 As System.Windows.Forms.Label
    Private WithEvents TextBox20 As System.Windows.Forms.TextBox
    Private WithEvents Label45 As System.Windows.Forms.Label
    Private WithEvents TextBox21 As System.Windows.Forms.TextBox
    Private WithEvents TextBox22 As System.Windows.Forms.TextBox
    Private WithEvents TextBox23 As System.Windows.Forms.TextBox
    Private WithEvents Label46 As System.Windows.Forms.Label
    Private WithEvents TextBox24 As System.Windows.Forms.TextBox
    Private WithEvents Label47 As System.Windows.Forms.Label
    Private WithEvents TextBox25 As System.Windows.Forms.TextBox
    Private WithEvents Label48 As System.Windows.Forms.Label
    Private WithEvents TextBox26 As System.Windows.Forms.TextBox
    Private WithEvents Label49 As System.Windows.Forms.Label
    Private WithEvents Label50 As System.Windows.Forms.Label
    Private WithEvents Label51 As System.Windows.Forms.Label
    Private WithEvents Label52 As System.Windows.Forms.Label
    Private WithEvents TextBox27 As System.Windows.Forms.TextBox
    Private WithEvents Label53 As System.Windows.Forms.Label
    Private WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Private WithEvents Label54 As System.Windows.Forms.Label
    'Layout of the controls below: generated designer code.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtFSDateTime = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.GENERAL = New System.Windows.Forms.TabPage()
        Me.POSITION = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtFPS = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FAILURES = New System.Windows.Forms.TabPage()
        Me.FUELLOAD = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DATA_RECORDER = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtFSUIPC = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblSTN17 = New System.Windows.Forms.Label()
        Me.lblSTNwt16 = New System.Windows.Forms.Label()
        Me.lblSTN16 = New System.Windows.Forms.Label()
        Me.lblSTNwt15 = New System.Windows.Forms.Label()
        Me.lblSTN15 = New System.Windows.Forms.Label()
        Me.lblSTNwt14 = New System.Windows.Forms.Label()
        Me.lblSTN14 = New System.Windows.Forms.Label()
        Me.lblSTNwt13 = New System.Windows.Forms.Label()
        Me.lblSTN13 = New System.Windows.Forms.Label()
        Me.lblSTNwt12 = New System.Windows.Forms.Label()
        Me.lblSTN12 = New System.Windows.Forms.Label()
        Me.lblSTNwt11 = New System.Windows.Forms.Label()
        Me.lblSTN11 = New System.Windows.Forms.Label()
        Me.lblSTNwt10 = New System.Windows.Forms.Label()
        Me.lblSTN10 = New System.Windows.Forms.Label()
        Me.lblSTNwt9 = New System.Windows.Forms.Label()
        Me.lblSTN9 = New System.Windows.Forms.Label()
        Me.lblSTNwt8 = New System.Windows.Forms.Label()
        Me.lblSTN8 = New System.Windows.Forms.Label()
        Me.lblSTNwt7 = New System.Windows.Forms.Label()
        Me.lblSTN7 = New System.Windows.Forms.Label()
        Me.lblSTNwt6 = New System.Windows.Forms.Label()
        Me.lblSTN6 = New System.Windows.Forms.Label()
        Me.lblSTNwt5 = New System.Windows.Forms.Label()
        Me.lblSTN5 = New System.Windows.Forms.Label()
        Me.lblSTNwt4 = New System.Windows.Forms.Label()
        Me.lblSTN4 = New System.Windows.Forms.Label()
        Me.lblSTNwt3 = New System.Windows.Forms.Label()
        Me.lblSTN3 = New System.Windows.Forms.Label()
        Me.lblSTNwt2 = New System.Windows.Forms.Label()
        Me.lblSTN2 = New System.Windows.Forms.Label()
        Me.loadunits = New System.Windows.Forms.Label()
        Me.Button169 = New System.Windows.Forms.Button()
        Me.lblSTNwtSET1 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET18 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET17 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET16 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET15 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET14 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET13 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET12 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET11 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET10 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET9 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET8 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET7 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET6 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET5 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET4 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET3 = New System.Windows.Forms.TextBox()
        Me.lblSTNwtSET2 = New System.Windows.Forms.TextBox()
        Me.armFuel = New System.Windows.Forms.TextBox()
        Me.armEmpty = New System.Windows.Forms.TextBox()
        Me.arm18 = New System.Windows.Forms.TextBox()
        Me.arm17 = New System.Windows.Forms.TextBox()
        Me.arm16 = New System.Windows.Forms.TextBox()
        Me.arm15 = New System.Windows.Forms.TextBox()
        Me.arm14 = New System.Windows.Forms.TextBox()
        Me.arm13 = New System.Windows.Forms.TextBox()
        Me.arm12 = New System.Windows.Forms.TextBox()
        Me.arm11 = New System.Windows.Forms.TextBox()
        Me.arm10 = New System.Windows.Forms.TextBox()
        Me.arm9 = New System.Windows.Forms.TextBox()
        Me.arm8 = New System.Windows.Forms.TextBox()
        Me.arm7 = New System.Windows.Forms.TextBox()
        Me.arm6 = New System.Windows.Forms.TextBox()
        Me.arm5 = New System.Windows.Forms.TextBox()
        Me.arm4 = New System.Windows.Forms.TextBox()
        Me.arm3 = New System.Windows.Forms.TextBox()
        Me.arm2 = New System.Windows.Forms.TextBox()
        Me.arm1 = New System.Windows.Forms.TextBox()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Button170 = New System.Windows.Forms.Button()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.momFuel = New System.Windows.Forms.TextBox()
        Me.momEmpty = New System.Windows.Forms.TextBox()
        Me.mom18 = New System.Windows.Forms.TextBox()
        Me.mom17 = New System.Windows.Forms.TextBox()
        Me.mom16 = New System.Windows.Forms.TextBox()
        Me.mom15 = New System.Windows.Forms.TextBox()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.lbMETARS = New System.Windows.Forms.ListBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.Button173 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.lblCOM2 = New System.Windows.Forms.Label()
        Me.Button174 = New System.Windows.Forms.Button()
        Me.Button175 = New System.Windows.Forms.Button()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Button176 = New System.Windows.Forms.Button()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.lblMETAR = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Button177 = New System.Windows.Forms.Button()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.CheckBox130 = New System.Windows.Forms.CheckBox()
        Me.CheckBox131 = New System.Windows.Forms.CheckBox()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Button178 = New System.Windows.Forms.Button()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnRate = New System.Windows.Forms.TrackBar()
        Me.btnVolume = New System.Windows.Forms.TrackBar()
        Me.cmbInstalled = New System.Windows.Forms.ComboBox()
        Me.txtVoiceText2 = New System.Windows.Forms.TextBox()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.cbxC2_1ICE = New System.Windows.Forms.ComboBox()
        Me.txtC2_1UP = New System.Windows.Forms.TextBox()
        Me.txtC2_1PBASE = New System.Windows.Forms.TextBox()
        Me.txtC2_1LOW = New System.Windows.Forms.TextBox()
        Me.cbxC2_1COV = New System.Windows.Forms.ComboBox()
        Me.cbxC2_1TYP = New System.Windows.Forms.ComboBox()
        Me.cbxC2_1PTYPE = New System.Windows.Forms.ComboBox()
        Me.cbxC2_1PRATE = New System.Windows.Forms.ComboBox()
        Me.cbxC2_1TURB = New System.Windows.Forms.ComboBox()
        Me.cbxC2_2ICE = New System.Windows.Forms.ComboBox()
        Me.txtC2_2UP = New System.Windows.Forms.TextBox()
        Me.txtC2_2PBASE = New System.Windows.Forms.TextBox()
        Me.txtC2_2LOW = New System.Windows.Forms.TextBox()
        Me.cbxC2_2COV = New System.Windows.Forms.ComboBox()
        Me.cbxC2_2TYP = New System.Windows.Forms.ComboBox()
        Me.cbxC2_2PTYPE = New System.Windows.Forms.ComboBox()
        Me.cbxC2_2PRATE = New System.Windows.Forms.ComboBox()
        Me.cbxC2_2TURB = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button179 = New System.Windows.Forms.Button()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.Button180 = New System.Windows.Forms.Button()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.TabControl11 = New System.Windows.Forms.TabControl()
        Me.TabPage35 = New System.Windows.Forms.TabPage()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.TabPage36 = New System.Windows.Forms.TabPage()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.TabPage37 = New System.Windows.Forms.TabPage()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.TabPage38 = New System.Windows.Forms.TabPage()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Button181 = New System.Windows.Forms.Button()
        Me.Button182 = New System.Windows.Forms.Button()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.lbMETARSl = New System.Windows.Forms.ListView()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.TabControl12 = New System.Windows.Forms.TabControl()
        Me.TabPage34 = New System.Windows.Forms.TabPage()
        Me.TabPage41 = New System.Windows.Forms.TabPage()
        Me.TabPage42 = New System.Windows.Forms.TabPage()
        Me.TabPage43 = New System.Windows.Forms.TabPage()
        Me.TabPage44 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtGCver = New System.Windows.Forms.TextBox()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.txtPMSNDSver = New System.Windows.Forms.TextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txtMCDUver = New System.Windows.Forms.TextBox()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.txtFCUver = New System.Windows.Forms.TextBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.txtPMSYSver = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.CheckBox127 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.chkFOqnh = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.TabControl13 = New System.Windows.Forms.TabControl()
        Me.TabPage45 = New System.Windows.Forms.TabPage()
        Me.TabPage46 = New System.Windows.Forms.TabPage()
        Me.TabPage47 = New System.Windows.Forms.TabPage()
        Me.TabPage48 = New System.Windows.Forms.TabPage()
        Me.TabControl14 = New System.Windows.Forms.TabControl()
        Me.TabPage49 = New System.Windows.Forms.TabPage()
        Me.TabPage50 = New System.Windows.Forms.TabPage()
        Me.TabPage51 = New System.Windows.Forms.TabPage()
        Me.TabPage52 = New System.Windows.Forms.TabPage()
        Me.TabPage53 = New System.Windows.Forms.TabPage()
        Me.TabControl15 = New System.Windows.Forms.TabControl()
        Me.TabPage54 = New System.Windows.Forms.TabPage()
        Me.TabPage55 = New System.Windows.Forms.TabPage()
        Me.TabPage56 = New System.Windows.Forms.TabPage()
        Me.TabControl7 = New System.Windows.Forms.TabControl()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.txtC1UP = New System.Windows.Forms.TextBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.lblAUDIO = New System.Windows.Forms.Label()
        Me.CheckBox129 = New System.Windows.Forms.CheckBox()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.TabControl10 = New System.Windows.Forms.TabControl()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.TabPage30 = New System.Windows.Forms.TabPage()
        Me.TabPage31 = New System.Windows.Forms.TabPage()
        Me.TabPage32 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox132 = New System.Windows.Forms.CheckBox()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.GATE = New System.Windows.Forms.ComboBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblPOS = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.lblRWYALT = New System.Windows.Forms.Label()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.ICAO = New System.Windows.Forms.ComboBox()
        Me.RWY = New System.Windows.Forms.ComboBox()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.lblRUNWAY = New System.Windows.Forms.Label()
        Me.lblKXXX = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Button186 = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button187 = New System.Windows.Forms.Button()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.Button188 = New System.Windows.Forms.Button()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Button189 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LabelREC = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.LabelFail = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.ProgressBar8 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar7 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar6 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar5 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Button190 = New System.Windows.Forms.Button()
        Me.Button191 = New System.Windows.Forms.Button()
        Me.Button194 = New System.Windows.Forms.Button()
        Me.Button193 = New System.Windows.Forms.Button()
        Me.Button192 = New System.Windows.Forms.Button()
        Me.Button195 = New System.Windows.Forms.Button()
        Me.Button196 = New System.Windows.Forms.Button()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Button197 = New System.Windows.Forms.Button()
        Me.Button199 = New System.Windows.Forms.Button()
        Me.Button198 = New System.Windows.Forms.Button()
        Me.Button200 = New System.Windows.Forms.Button()
        Me.Button203 = New System.Windows.Forms.Button()
        Me.Button202 = New System.Windows.Forms.Button()
        Me.Button201 = New System.Windows.Forms.Button()
        Me.CheckBox134 = New System.Windows.Forms.CheckBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.CheckBox142 = New System.Windows.Forms.CheckBox()
        Me.CheckBox141 = New System.Windows.Forms.CheckBox()
        Me.CheckBox140 = New System.Windows.Forms.CheckBox()
        Me.CheckBox139 = New System.Windows.Forms.CheckBox()
        Me.CheckBox138 = New System.Windows.Forms.CheckBox()
        Me.CheckBox137 = New System.Windows.Forms.CheckBox()
        Me.CheckBox136 = New System.Windows.Forms.CheckBox()
        Me.CheckBox135 = New System.Windows.Forms.CheckBox()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.PictureBox63 = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.CheckBox143 = New System.Windows.Forms.CheckBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.CheckBox144 = New System.Windows.Forms.CheckBox()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.Button204 = New System.Windows.Forms.Button()
        Me.Button206 = New System.Windows.Forms.Button()
        Me.Button205 = New System.Windows.Forms.Button()
        Me.PictureBox64 = New System.Windows.Forms.PictureBox()
        Me.PictureBox65 = New System.Windows.Forms.PictureBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.Label425 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label427 = New System.Windows.Forms.Label()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.Label426 = New System.Windows.Forms.Label()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.Button207 = New System.Windows.Forms.Button()
        Me.Label428 = New System.Windows.Forms.Label()
        Me.Label429 = New System.Windows.Forms.Label()
        Me.PictureBox66 = New System.Windows.Forms.PictureBox()
        Me.Label430 = New System.Windows.Forms.Label()
        Me.Label431 = New System.Windows.Forms.Label()
        Me.Button208 = New System.Windows.Forms.Button()
        Me.PictureBox67 = New System.Windows.Forms.PictureBox()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.foreflighton = New System.Windows.Forms.CheckBox()
        Me.About = New System.Windows.Forms.ToolStripMenuItem()
        Me.Connect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FSUIPCWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLIGHTDATARECORDERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FLIGHTDATARECORDERToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlightDataRecorderWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlightDataRecorderWebsiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewFDRInITunesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectMagentaWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button171 = New System.Windows.Forms.Button()
        Me.Button172 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.CheckBox57 = New System.Windows.Forms.CheckBox()
        Me.CheckBox58 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox94 = New System.Windows.Forms.CheckBox()
        Me.CheckBox95 = New System.Windows.Forms.CheckBox()
        Me.CheckBox96 = New System.Windows.Forms.CheckBox()
        Me.CheckBox97 = New System.Windows.Forms.CheckBox()
        Me.CheckBox98 = New System.Windows.Forms.CheckBox()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.CheckBox106 = New System.Windows.Forms.CheckBox()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.CheckBox112 = New System.Windows.Forms.CheckBox()
        Me.CheckBox114 = New System.Windows.Forms.CheckBox()
        Me.CheckBox115 = New System.Windows.Forms.CheckBox()
        Me.CheckBox116 = New System.Windows.Forms.CheckBox()
        Me.chkBat737 = New System.Windows.Forms.CheckBox()
        Me.ChkAPU737 = New System.Windows.Forms.CheckBox()
        Me.ChkSU737 = New System.Windows.Forms.CheckBox()
        Me.ChkENG737 = New System.Windows.Forms.CheckBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.pb737AIRCOND = New System.Windows.Forms.PictureBox()
        Me.pb737ELEC = New System.Windows.Forms.PictureBox()
        Me.pb737FUEL = New System.Windows.Forms.PictureBox()
        Me.pb737HYD = New System.Windows.Forms.PictureBox()
        Me.pbAIRCOND = New System.Windows.Forms.PictureBox()
        Me.pbELEC = New System.Windows.Forms.PictureBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.cbxFUELMACH = New System.Windows.Forms.ComboBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.gbx1 = New System.Windows.Forms.GroupBox()
        Me.gbx3 = New System.Windows.Forms.GroupBox()
        Me.gbx4 = New System.Windows.Forms.GroupBox()
        Me.gbxAIRCOND = New System.Windows.Forms.GroupBox()
        Me.gbxCONTROL = New System.Windows.Forms.GroupBox()
        Me.gbxCTRL = New System.Windows.Forms.GroupBox()
        Me.gbxELEC = New System.Windows.Forms.GroupBox()
        Me.gbxFUEL = New System.Windows.Forms.GroupBox()
        Me.gbxHYD = New System.Windows.Forms.GroupBox()
        Me.gbxPANELFAIL = New System.Windows.Forms.GroupBox()
        Me.gbxPMELEC = New System.Windows.Forms.GroupBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.lblLW = New System.Windows.Forms.Label()
        Me.lblTOW = New System.Windows.Forms.Label()
        Me.lblTaxiW = New System.Windows.Forms.Label()
        Me.lblTAT = New System.Windows.Forms.Label()
        Me.lblWINDDIR = New System.Windows.Forms.Label()
        Me.lblWINDSPD = New System.Windows.Forms.Label()
        Me.lblpmSystems737 = New System.Windows.Forms.Label()
        Me.lblwxrhdg = New System.Windows.Forms.Label()
        Me.LW = New System.Windows.Forms.Label()
        Me.TAXIW = New System.Windows.Forms.Label()
        Me.TOW = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.txtBASEFuel = New System.Windows.Forms.TextBox()
        Me.txtFUEL2a = New System.Windows.Forms.TextBox()
        Me.rd600 = New System.Windows.Forms.RadioButton()
        Me.rd700 = New System.Windows.Forms.RadioButton()
        Me.rd800 = New System.Windows.Forms.RadioButton()
        Me.rd900 = New System.Windows.Forms.RadioButton()
        Me.tbALIERONS = New System.Windows.Forms.TrackBar()
        Me.tbELEV = New System.Windows.Forms.TrackBar()
        Me.tbRUDDER = New System.Windows.Forms.TrackBar()
        Me.txtT1DEW = New System.Windows.Forms.TextBox()
        Me.txtT1DAY = New System.Windows.Forms.TextBox()
        Me.txtP1QNH = New System.Windows.Forms.TextBox()
        Me.txtW1VARIANCE = New System.Windows.Forms.TextBox()
        Me.txtW1SHEAR = New System.Windows.Forms.TextBox()
        Me.txtW1TURB = New System.Windows.Forms.TextBox()
        Me.txtW1DIR = New System.Windows.Forms.TextBox()
        Me.txtW1GUST = New System.Windows.Forms.TextBox()
        Me.txtW1SPD = New System.Windows.Forms.TextBox()
        Me.txtW1UPALT = New System.Windows.Forms.TextBox()
        Me.txtC1PBASE = New System.Windows.Forms.TextBox()
        Me.txtC1PTYPE = New System.Windows.Forms.TextBox()
        Me.txtC1ICE = New System.Windows.Forms.TextBox()
        Me.txtC1TURB = New System.Windows.Forms.TextBox()
        Me.txtC1TYPE = New System.Windows.Forms.TextBox()
        Me.txtC1COV = New System.Windows.Forms.TextBox()
        Me.txtV1LOW = New System.Windows.Forms.TextBox()
        Me.txtC1LOW = New System.Windows.Forms.TextBox()
        Me.txtV1UP = New System.Windows.Forms.TextBox()
        Me.txtC1PRATE = New System.Windows.Forms.TextBox()
        Me.txtV1RANGE = New System.Windows.Forms.TextBox()
        Me.txtD1DYN = New System.Windows.Forms.TextBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.sandclock = New System.Windows.Forms.PictureBox()
        Me.pbGENERAL = New System.Windows.Forms.PictureBox()
        Me.pbB737 = New System.Windows.Forms.PictureBox()
        Me.gbxMCP = New System.Windows.Forms.GroupBox()
        Me.txtMHDG = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Labelpause = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtWIDEFS = New System.Windows.Forms.TextBox()
        Me.Labelwidefs = New System.Windows.Forms.Label()
        Me.gbxPMSYSTEMSa320 = New System.Windows.Forms.GroupBox()
        Me.chkSU = New System.Windows.Forms.CheckBox()
        Me.chkENG = New System.Windows.Forms.CheckBox()
        Me.chkAPU = New System.Windows.Forms.CheckBox()
        Me.chkBAT = New System.Windows.Forms.CheckBox()
        Me.lblSystems = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.NETWORK = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.chkgear = New System.Windows.Forms.CheckBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.chkfcuAP1 = New System.Windows.Forms.CheckBox()
        Me.chkfcufd1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.pboff = New System.Windows.Forms.Label()
        Me.pbstraight = New System.Windows.Forms.Label()
        Me.pbright = New System.Windows.Forms.Label()
        Me.pbleft = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cbxDECIMAL = New System.Windows.Forms.ComboBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.cbxDIST = New System.Windows.Forms.ComboBox()
        Me.pbA320 = New System.Windows.Forms.PictureBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.btnSTARTTIMER = New System.Windows.Forms.Button()
        Me.txtTIMER = New System.Windows.Forms.TextBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.pbHYD = New System.Windows.Forms.PictureBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.pbFUEL = New System.Windows.Forms.PictureBox()
        Me.ButtonGeneralSU = New System.Windows.Forms.Button()
        Me.gbxGENERALSU = New System.Windows.Forms.GroupBox()
        Me.cbxtod = New System.Windows.Forms.ComboBox()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.gbx5 = New System.Windows.Forms.GroupBox()
        Me.txtSEASON = New System.Windows.Forms.TextBox()
        Me.gbxAP = New System.Windows.Forms.GroupBox()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.gbx6 = New System.Windows.Forms.GroupBox()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.lblZFW = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.txtCG = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.LoadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.txtOUTLK = New System.Windows.Forms.TextBox()
        Me.ENVIRONMENT = New System.Windows.Forms.TabPage()
        Me.txtLONG1 = New System.Windows.Forms.TextBox()
        Me.txtLAT1 = New System.Windows.Forms.TextBox()
        Me.txtLONG = New System.Windows.Forms.TextBox()
        Me.txtLAT = New System.Windows.Forms.TextBox()
        Me.txtIAS = New System.Windows.Forms.TextBox()
        Me.txtALT = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.txtTOTALinput = New System.Windows.Forms.TextBox()
        Me.chkBATast = New System.Windows.Forms.CheckBox()
        Me.chkENGast = New System.Windows.Forms.CheckBox()
        Me.cbxTIMER = New System.Windows.Forms.ComboBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.clbVARS = New System.Windows.Forms.CheckedListBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblDATA = New System.Windows.Forms.Label()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lbxNETWORK = New System.Windows.Forms.ListBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtHDG = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtDATANAME = New System.Windows.Forms.TextBox()
        Me.lbllogtime = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.lbWARNINGS = New System.Windows.Forms.ListBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.cbWARNSOUND = New System.Windows.Forms.CheckBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.txtDATE = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.txtAircraftType = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.btnCANCEL = New System.Windows.Forms.Button()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Button147 = New System.Windows.Forms.Button()
        Me.Button148 = New System.Windows.Forms.Button()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.pnlAIRadar = New DoubleBufferPanel()
        Me.chkShowGroundAI = New System.Windows.Forms.CheckBox()
        Me.chkShowAirborneAI = New System.Windows.Forms.CheckBox()
        Me.cbxRadarRange = New System.Windows.Forms.ComboBox()
        Me.chkEnableAIRadar = New System.Windows.Forms.CheckBox()
        Me.AIRadarTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label281 = New System.Windows.Forms.Label()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.CheckBox126 = New System.Windows.Forms.CheckBox()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Label288 = New System.Windows.Forms.Label()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.mom14 = New System.Windows.Forms.TextBox()
        Me.mom13 = New System.Windows.Forms.TextBox()
        Me.mom12 = New System.Windows.Forms.TextBox()
        Me.mom11 = New System.Windows.Forms.TextBox()
        Me.mom10 = New System.Windows.Forms.TextBox()
        Me.mom9 = New System.Windows.Forms.TextBox()
        Me.mom8 = New System.Windows.Forms.TextBox()
        Me.mom7 = New System.Windows.Forms.TextBox()
        Me.mom6 = New System.Windows.Forms.TextBox()
        Me.mom5 = New System.Windows.Forms.TextBox()
        Me.mom4 = New System.Windows.Forms.TextBox()
        Me.mom3 = New System.Windows.Forms.TextBox()
        Me.mom2 = New System.Windows.Forms.TextBox()
        Me.mom1 = New System.Windows.Forms.TextBox()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.chkBeacon = New System.Windows.Forms.CheckBox()
        Me.chkLanding = New System.Windows.Forms.CheckBox()
        Me.chkTaxi = New System.Windows.Forms.CheckBox()
        Me.chkStrobes = New System.Windows.Forms.CheckBox()
        Me.chkNavigation = New System.Windows.Forms.CheckBox()
        Me.ONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoiceControlONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoiceControlOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.voiceBOX = New System.Windows.Forms.ToolStripTextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.CheckBox107 = New System.Windows.Forms.CheckBox()
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtSYSDateTime = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtOUTR = New System.Windows.Forms.TextBox()
        Me.txtOUTL = New System.Windows.Forms.TextBox()
        Me.txtINR = New System.Windows.Forms.TextBox()
        Me.txtINL = New System.Windows.Forms.TextBox()
        Me.txtCTR = New System.Windows.Forms.TextBox()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtINLcap = New System.Windows.Forms.TextBox()
        Me.txtCTRcap = New System.Windows.Forms.TextBox()
        Me.txtINRcap = New System.Windows.Forms.TextBox()
        Me.txtOUTRcap = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtOUTLcap = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.radFUEL321 = New System.Windows.Forms.RadioButton()
        Me.radFUEL320 = New System.Windows.Forms.RadioButton()
        Me.radFUEL319 = New System.Windows.Forms.RadioButton()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.txtTOTALFUEL = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.cbxFUEL = New System.Windows.Forms.ComboBox()
        Me.txtFUEL11 = New System.Windows.Forms.TextBox()
        Me.txtFUEL10 = New System.Windows.Forms.TextBox()
        Me.txtFUEL9 = New System.Windows.Forms.TextBox()
        Me.txtFUEL8 = New System.Windows.Forms.TextBox()
        Me.txtFUEL7 = New System.Windows.Forms.TextBox()
        Me.txtFUEL6 = New System.Windows.Forms.TextBox()
        Me.txtFUEL5 = New System.Windows.Forms.TextBox()
        Me.txtFUEL4 = New System.Windows.Forms.TextBox()
        Me.txtFUEL3 = New System.Windows.Forms.TextBox()
        Me.txtFUEL2 = New System.Windows.Forms.TextBox()
        Me.txtFUEL1 = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.txtBLOCKFUEL = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSAT = New System.Windows.Forms.TextBox()
        Me.txtFUEL9a = New System.Windows.Forms.TextBox()
        Me.txtFUEL10a = New System.Windows.Forms.TextBox()
        Me.txtFUEL4a = New System.Windows.Forms.TextBox()
        Me.txtFUEL8a = New System.Windows.Forms.TextBox()
        Me.txtFUEL7a = New System.Windows.Forms.TextBox()
        Me.txtFUEL6a = New System.Windows.Forms.TextBox()
        Me.txtFUEL5a = New System.Windows.Forms.TextBox()
        Me.txtFUEL3a = New System.Windows.Forms.TextBox()
        Me.txtFUEL1a = New System.Windows.Forms.TextBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.TabControl16 = New System.Windows.Forms.TabControl()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.TabPage33 = New System.Windows.Forms.TabPage()
        Me.TabPage57 = New System.Windows.Forms.TabPage()
        Me.TabControl8 = New System.Windows.Forms.TabControl()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.PictureBox59 = New System.Windows.Forms.PictureBox()
        Me.PictureBox60 = New System.Windows.Forms.PictureBox()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.PictureBox62 = New System.Windows.Forms.PictureBox()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.CheckBox133 = New System.Windows.Forms.CheckBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Button183 = New System.Windows.Forms.Button()
        Me.Button184 = New System.Windows.Forms.Button()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.Button185 = New System.Windows.Forms.Button()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.txtTAS = New System.Windows.Forms.TextBox()
        Me.txtGS = New System.Windows.Forms.TextBox()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.gbxIR = New System.Windows.Forms.GroupBox()
        Me.txtIR = New System.Windows.Forms.TextBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.txtSIMRATE = New System.Windows.Forms.TextBox()
        Me.PurchaseLicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.txtFSUTCDateTime = New System.Windows.Forms.TextBox()
        Me.txtALTIN = New System.Windows.Forms.TextBox()
        Me.txtIASIN = New System.Windows.Forms.TextBox()
        Me.txtHDGin = New System.Windows.Forms.TextBox()
        Me.txtelevtrimIN = New System.Windows.Forms.TextBox()
        Me.txtLONG1in = New System.Windows.Forms.TextBox()
        Me.txtLAT1in = New System.Windows.Forms.TextBox()
        Me.txtLONGin = New System.Windows.Forms.TextBox()
        Me.txtLATin = New System.Windows.Forms.TextBox()
        Me.txtLONG2in = New System.Windows.Forms.TextBox()
        Me.txtLAT2in = New System.Windows.Forms.TextBox()
        Me.cbxC2PTYPE = New System.Windows.Forms.ComboBox()
        Me.cbxC2PRATE = New System.Windows.Forms.ComboBox()
        Me.gbx2 = New System.Windows.Forms.GroupBox()
        Me.txtT2TEMP = New System.Windows.Forms.TextBox()
        Me.txtP2QNH = New System.Windows.Forms.TextBox()
        Me.txtICAO = New System.Windows.Forms.TextBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.txtW2SPD = New System.Windows.Forms.TextBox()
        Me.txtW2DIR = New System.Windows.Forms.TextBox()
        Me.txtW2GUST = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.txtV2LOW = New System.Windows.Forms.TextBox()
        Me.txtV2UP = New System.Windows.Forms.TextBox()
        Me.txtC2PBASE = New System.Windows.Forms.TextBox()
        Me.txtC2LOW = New System.Windows.Forms.TextBox()
        Me.txtC2UP = New System.Windows.Forms.TextBox()
        Me.txtW2ALT = New System.Windows.Forms.TextBox()
        Me.txtW2VAR = New System.Windows.Forms.TextBox()
        Me.cbxC2ICE = New System.Windows.Forms.ComboBox()
        Me.cbxC2TURB = New System.Windows.Forms.ComboBox()
        Me.cbxC2TYP = New System.Windows.Forms.ComboBox()
        Me.cbxC2COV = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.txtOUTRinput = New System.Windows.Forms.TextBox()
        Me.txtOUTLinput = New System.Windows.Forms.TextBox()
        Me.txtINRinput = New System.Windows.Forms.TextBox()
        Me.txtINLinput = New System.Windows.Forms.TextBox()
        Me.txtCTRinput = New System.Windows.Forms.TextBox()
        Me.txtOUTRK = New System.Windows.Forms.TextBox()
        Me.txtINRK = New System.Windows.Forms.TextBox()
        Me.txtCTRK = New System.Windows.Forms.TextBox()
        Me.txtINLK = New System.Windows.Forms.TextBox()
        Me.failureon = New System.Windows.Forms.CheckBox()
        Me.trafficon = New System.Windows.Forms.CheckBox()
        Me.navon = New System.Windows.Forms.CheckBox()
        Me.wxron = New System.Windows.Forms.CheckBox()
        Me.Button209 = New System.Windows.Forms.Button()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.CheckBox146 = New System.Windows.Forms.CheckBox()
        Me.CheckBox145 = New System.Windows.Forms.CheckBox()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.TabPage27 = New System.Windows.Forms.TabPage()
        Me.Button211 = New System.Windows.Forms.Button()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Button210 = New System.Windows.Forms.Button()
        Me.Button213 = New System.Windows.Forms.Button()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Button212 = New System.Windows.Forms.Button()
        Me.Button214 = New System.Windows.Forms.Button()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Button215 = New System.Windows.Forms.Button()
        Me.Button218 = New System.Windows.Forms.Button()
        Me.Button219 = New System.Windows.Forms.Button()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Button220 = New System.Windows.Forms.Button()
        Me.Button217 = New System.Windows.Forms.Button()
        Me.Button216 = New System.Windows.Forms.Button()
        Me.Label432 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label433 = New System.Windows.Forms.Label()
        Me.Button221 = New System.Windows.Forms.Button()
        Me.Label434 = New System.Windows.Forms.Label()
        Me.Button222 = New System.Windows.Forms.Button()
        Me.Label435 = New System.Windows.Forms.Label()
        Me.Button223 = New System.Windows.Forms.Button()
        Me.chkAPUast = New System.Windows.Forms.CheckBox()
        Me.chkSUast = New System.Windows.Forms.CheckBox()
        Me.gbxFCUast = New System.Windows.Forms.GroupBox()
        Me.CheckBox109 = New System.Windows.Forms.CheckBox()
        Me.CheckBox110 = New System.Windows.Forms.CheckBox()
        Me.Button122 = New System.Windows.Forms.Button()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button123 = New System.Windows.Forms.Button()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.lblunits = New System.Windows.Forms.Label()
        Me.CheckBox113 = New System.Windows.Forms.CheckBox()
        Me.CheckBox117 = New System.Windows.Forms.CheckBox()
        Me.CheckBox118 = New System.Windows.Forms.CheckBox()
        Me.CheckBox119 = New System.Windows.Forms.CheckBox()
        Me.CheckBox120 = New System.Windows.Forms.CheckBox()
        Me.CheckBox121 = New System.Windows.Forms.CheckBox()
        Me.CheckBox123 = New System.Windows.Forms.CheckBox()
        Me.CheckBox122 = New System.Windows.Forms.CheckBox()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.chkRECOV = New System.Windows.Forms.CheckBox()
        Me.CheckBox124 = New System.Windows.Forms.CheckBox()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadSettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FSUIPCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisconnectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructorStationWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseLicenseToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FSUIPCWebsiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoogleEarthToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NavigationDataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KEYBOARDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsOSKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreeVirtualKeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreeVirtualKeyboardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.txtRWYcond = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button124 = New System.Windows.Forms.Button()
        Me.txtENG3N2 = New System.Windows.Forms.TextBox()
        Me.txtENG4N2 = New System.Windows.Forms.TextBox()
        Me.txtENG3N1 = New System.Windows.Forms.TextBox()
        Me.txtENG4N1 = New System.Windows.Forms.TextBox()
        Me.txtSS = New System.Windows.Forms.TextBox()
        Me.Button125 = New System.Windows.Forms.Button()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.txtelevtrim = New System.Windows.Forms.TextBox()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.USAeronauticalChartOverlaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USSectionalChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USLowEnrouteChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button118 = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IVAOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkGND = New System.Windows.Forms.CheckBox()
        Me.NAVCOM = New System.Windows.Forms.TabPage()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.ID = New System.Windows.Forms.ComboBox()
        Me.Button127 = New System.Windows.Forms.Button()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Button128 = New System.Windows.Forms.Button()
        Me.lblFREQ = New System.Windows.Forms.Label()
        Me.lblDIST = New System.Windows.Forms.Label()
        Me.lblRANGE = New System.Windows.Forms.Label()
        Me.lblELEV = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.lblBEAR = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.lblRWY = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.lblSLOPE = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.chkNAV = New System.Windows.Forms.CheckBox()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.lblNAV1 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.chkFAIL = New System.Windows.Forms.CheckBox()
        Me.start737 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Button119 = New System.Windows.Forms.Button()
        Me.startAST = New System.Windows.Forms.GroupBox()
        Me.Button129 = New System.Windows.Forms.Button()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.lblCOM1 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Button131 = New System.Windows.Forms.Button()
        Me.lblADF1 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.Button130 = New System.Windows.Forms.Button()
        Me.lblNAV2 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Button133 = New System.Windows.Forms.Button()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.Button134 = New System.Windows.Forms.Button()
        Me.lblXPNDR = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.Button136 = New System.Windows.Forms.Button()
        Me.Button135 = New System.Windows.Forms.Button()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Button132 = New System.Windows.Forms.Button()
        Me.Button139 = New System.Windows.Forms.Button()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Button140 = New System.Windows.Forms.Button()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Button137 = New System.Windows.Forms.Button()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Button138 = New System.Windows.Forms.Button()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.eng1RPM = New System.Windows.Forms.TextBox()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.eng2RPM = New System.Windows.Forms.TextBox()
        Me.eng2man = New System.Windows.Forms.TextBox()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.eng1man = New System.Windows.Forms.TextBox()
        Me.CheckBox125 = New System.Windows.Forms.CheckBox()
        Me.Button141 = New System.Windows.Forms.Button()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Button142 = New System.Windows.Forms.Button()
        Me.playback = New System.Windows.Forms.GroupBox()
        Me.pausebtn = New System.Windows.Forms.Button()
        Me.playbtn = New System.Windows.Forms.Button()
        Me.playbackSlide = New System.Windows.Forms.TrackBar()
        Me.Button145 = New System.Windows.Forms.Button()
        Me.Button144 = New System.Windows.Forms.Button()
        Me.Button143 = New System.Windows.Forms.Button()
        Me.playbackTime = New System.Windows.Forms.Label()
        Me.Button146 = New System.Windows.Forms.Button()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Label258 = New System.Windows.Forms.Label()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.PAUSEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FREEZEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.Button149 = New System.Windows.Forms.Button()
        Me.Button150 = New System.Windows.Forms.Button()
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.CheckBox128 = New System.Windows.Forms.CheckBox()
        Me.eng4RPM = New System.Windows.Forms.TextBox()
        Me.eng3RPM = New System.Windows.Forms.TextBox()
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Label290 = New System.Windows.Forms.Label()
        Me.txtMSFS = New System.Windows.Forms.TextBox()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Button151 = New System.Windows.Forms.Button()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.Button152 = New System.Windows.Forms.Button()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Button153 = New System.Windows.Forms.Button()
        Me.Button154 = New System.Windows.Forms.Button()
        Me.Button156 = New System.Windows.Forms.Button()
        Me.Button155 = New System.Windows.Forms.Button()
        Me.Button161 = New System.Windows.Forms.Button()
        Me.Button162 = New System.Windows.Forms.Button()
        Me.Button163 = New System.Windows.Forms.Button()
        Me.Button164 = New System.Windows.Forms.Button()
        Me.Button157 = New System.Windows.Forms.Button()
        Me.Button158 = New System.Windows.Forms.Button()
        Me.Button159 = New System.Windows.Forms.Button()
        Me.Button160 = New System.Windows.Forms.Button()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Button165 = New System.Windows.Forms.Button()
        Me.Button166 = New System.Windows.Forms.Button()
        Me.Button167 = New System.Windows.Forms.Button()
        Me.Button168 = New System.Windows.Forms.Button()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.lblSTNwt1 = New System.Windows.Forms.Label()
        Me.lblSTN1 = New System.Windows.Forms.Label()
        Me.txtPLstations = New System.Windows.Forms.Label()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.FuelWT = New System.Windows.Forms.Label()
        Me.lblSTN20 = New System.Windows.Forms.Label()
        Me.emptyWT = New System.Windows.Forms.Label()
        Me.lblSTN19 = New System.Windows.Forms.Label()
        Me.lblSTNwt18 = New System.Windows.Forms.Label()
        Me.lblSTN18 = New System.Windows.Forms.Label()
        Me.lblSTNwt17 = New System.Windows.Forms.Label()
        Me.Disconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkMaster = New System.Windows.Forms.CheckBox()
        Me.chkAvionics = New System.Windows.Forms.CheckBox()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.SlewLabel = New System.Windows.Forms.Label()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button116 = New System.Windows.Forms.Button()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Button117 = New System.Windows.Forms.Button()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.GoogleEarthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseLicenseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NavigationDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.txtgforce = New System.Windows.Forms.TextBox()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.txtFFStll = New System.Windows.Forms.TextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.txtClnStll = New System.Windows.Forms.TextBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.txtBANK = New System.Windows.Forms.TextBox()
        Me.txtPITCH = New System.Windows.Forms.TextBox()
        Me.txtENG2N1 = New System.Windows.Forms.TextBox()
        Me.txtENG1N1 = New System.Windows.Forms.TextBox()
        Me.txtENG1N2 = New System.Windows.Forms.TextBox()
        Me.txtENG2N2 = New System.Windows.Forms.TextBox()
        Me.txtVS = New System.Windows.Forms.TextBox()
        Me.txtAGL = New System.Windows.Forms.TextBox()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.txtUTCDateTime = New System.Windows.Forms.TextBox()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.lblAST = New System.Windows.Forms.Label()
        Me.cbxCAT = New System.Windows.Forms.ComboBox()
        Me.Label1001 = New System.Windows.Forms.Label()
        Me.Label1002 = New System.Windows.Forms.Label()
        Me.Label1003 = New System.Windows.Forms.Label()
        Me.Label1004 = New System.Windows.Forms.Label()
        Me.Label1005 = New System.Windows.Forms.Label()
        Me.Label1006 = New System.Windows.Forms.Label()
        Me.Label1007 = New System.Windows.Forms.Label()
        Me.Label1008 = New System.Windows.Forms.Label()
        Me.Label1009 = New System.Windows.Forms.Label()
        Me.Label1010 = New System.Windows.Forms.Label()
        Me.Label1011 = New System.Windows.Forms.Label()
        Me.Label1012 = New System.Windows.Forms.Label()
        Me.Label1013 = New System.Windows.Forms.Label()
        Me.Label1014 = New System.Windows.Forms.Label()
        Me.Label1015 = New System.Windows.Forms.Label()
        Me.Label1016 = New System.Windows.Forms.Label()
        Me.Label1017 = New System.Windows.Forms.Label()
        Me.Label1018 = New System.Windows.Forms.Label()
        Me.Label1019 = New System.Windows.Forms.Label()
        Me.Label1020 = New System.Windows.Forms.Label()
        Me.Label1021 = New System.Windows.Forms.Label()
        Me.Label1022 = New System.Windows.Forms.Label()
        Me.Label1023 = New System.Windows.Forms.Label()
        Me.Label1024 = New System.Windows.Forms.Label()
        Me.Label1025 = New System.Windows.Forms.Label()
        Me.Label1026 = New System.Windows.Forms.Label()
        Me.Label1027 = New System.Windows.Forms.Label()
        Me.Label1028 = New System.Windows.Forms.Label()
        Me.Label1029 = New System.Windows.Forms.Label()
        Me.Label1030 = New System.Windows.Forms.Label()
        Me.Label1031 = New System.Windows.Forms.Label()
        Me.Label1032 = New System.Windows.Forms.Label()
        Me.Label1033 = New System.Windows.Forms.Label()
        Me.Label1034 = New System.Windows.Forms.Label()
        Me.Label1035 = New System.Windows.Forms.Label()
        Me.Label1036 = New System.Windows.Forms.Label()
        Me.Label1037 = New System.Windows.Forms.Label()
        Me.Label1038 = New System.Windows.Forms.Label()
        Me.Label1039 = New System.Windows.Forms.Label()
        Me.Label1040 = New System.Windows.Forms.Label()
        Me.Label1041 = New System.Windows.Forms.Label()
        Me.Label1042 = New System.Windows.Forms.Label()
        Me.Label1043 = New System.Windows.Forms.Label()
        Me.Label1044 = New System.Windows.Forms.Label()
        Me.Label1045 = New System.Windows.Forms.Label()
        Me.Label1046 = New System.Windows.Forms.Label()
        Me.Label1047 = New System.Windows.Forms.Label()
        Me.Label1048 = New System.Windows.Forms.Label()
        Me.Label1049 = New System.Windows.Forms.Label()
        Me.Label1050 = New System.Windows.Forms.Label()
        Me.Label1051 = New System.Windows.Forms.Label()
        Me.Label1052 = New System.Windows.Forms.Label()
        Me.Label1053 = New System.Windows.Forms.Label()
        Me.Label1054 = New System.Windows.Forms.Label()
        Me.Label1055 = New System.Windows.Forms.Label()
        Me.Label1056 = New System.Windows.Forms.Label()
        Me.Label1057 = New System.Windows.Forms.Label()
        Me.Label1058 = New System.Windows.Forms.Label()
        Me.Label1059 = New System.Windows.Forms.Label()
        Me.Label1060 = New System.Windows.Forms.Label()
        Me.Label1061 = New System.Windows.Forms.Label()
        Me.Label1062 = New System.Windows.Forms.Label()
        Me.Label1063 = New System.Windows.Forms.Label()
        Me.Label1064 = New System.Windows.Forms.Label()
        Me.Label1065 = New System.Windows.Forms.Label()
        Me.Label1066 = New System.Windows.Forms.Label()
        Me.Label1067 = New System.Windows.Forms.Label()
        Me.Label1068 = New System.Windows.Forms.Label()
        Me.Label1069 = New System.Windows.Forms.Label()
        Me.Label1070 = New System.Windows.Forms.Label()
        Me.Label1071 = New System.Windows.Forms.Label()
        Me.Label1072 = New System.Windows.Forms.Label()
        Me.Label1073 = New System.Windows.Forms.Label()
        Me.Label1074 = New System.Windows.Forms.Label()
        Me.Label1075 = New System.Windows.Forms.Label()
        Me.Label1076 = New System.Windows.Forms.Label()
        Me.Label1077 = New System.Windows.Forms.Label()
        Me.Label1078 = New System.Windows.Forms.Label()
        Me.Label1079 = New System.Windows.Forms.Label()
        Me.Label1080 = New System.Windows.Forms.Label()
        Me.Label1081 = New System.Windows.Forms.Label()
        Me.Label1082 = New System.Windows.Forms.Label()
        Me.Label1083 = New System.Windows.Forms.Label()
        Me.Label1084 = New System.Windows.Forms.Label()
        Me.Label1085 = New System.Windows.Forms.Label()
        Me.Label1086 = New System.Windows.Forms.Label()
        Me.Label1087 = New System.Windows.Forms.Label()
        Me.Label1088 = New System.Windows.Forms.Label()
        Me.Label1089 = New System.Windows.Forms.Label()
        Me.Label1090 = New System.Windows.Forms.Label()
        Me.Label1091 = New System.Windows.Forms.Label()
        Me.Label1092 = New System.Windows.Forms.Label()
        Me.Label1093 = New System.Windows.Forms.Label()
        Me.Label1094 = New System.Windows.Forms.Label()
        Me.Label1095 = New System.Windows.Forms.Label()
        Me.Label1096 = New System.Windows.Forms.Label()
        Me.Label1097 = New System.Windows.Forms.Label()
        Me.Label1098 = New System.Windows.Forms.Label()
        Me.Label1099 = New System.Windows.Forms.Label()
        Me.Label1100 = New System.Windows.Forms.Label()
        Me.Label1101 = New System.Windows.Forms.Label()
        Me.Label1102 = New System.Windows.Forms.Label()
        Me.Label1103 = New System.Windows.Forms.Label()
        Me.Label1104 = New System.Windows.Forms.Label()
        Me.Label1105 = New System.Windows.Forms.Label()
        Me.Label1106 = New System.Windows.Forms.Label()
        Me.Label1107 = New System.Windows.Forms.Label()
        Me.Label1108 = New System.Windows.Forms.Label()
        Me.Label1109 = New System.Windows.Forms.Label()
        Me.Label1110 = New System.Windows.Forms.Label()
        Me.Label1111 = New System.Windows.Forms.Label()
        Me.Label1112 = New System.Windows.Forms.Label()
        Me.Label1113 = New System.Windows.Forms.Label()
        Me.Label1114 = New System.Windows.Forms.Label()
        Me.Label1115 = New System.Windows.Forms.Label()
        Me.Label1116 = New System.Windows.Forms.Label()
        Me.Label1117 = New System.Windows.Forms.Label()
        Me.Label1118 = New System.Windows.Forms.Label()
        Me.Label1119 = New System.Windows.Forms.Label()
        Me.Label1120 = New System.Windows.Forms.Label()
        Me.Label1121 = New System.Windows.Forms.Label()
        Me.Label1122 = New System.Windows.Forms.Label()
        Me.Label1123 = New System.Windows.Forms.Label()
        Me.Label1124 = New System.Windows.Forms.Label()
        Me.Label1125 = New System.Windows.Forms.Label()
        Me.Label1126 = New System.Windows.Forms.Label()
        Me.Label1127 = New System.Windows.Forms.Label()
        Me.Label1128 = New System.Windows.Forms.Label()
        Me.Label1129 = New System.Windows.Forms.Label()
        Me.Label1130 = New System.Windows.Forms.Label()
        Me.Label1131 = New System.Windows.Forms.Label()
        Me.Label1132 = New System.Windows.Forms.Label()
        Me.Label1133 = New System.Windows.Forms.Label()
        Me.Label1134 = New System.Windows.Forms.Label()
        Me.Label1135 = New System.Windows.Forms.Label()
        Me.Label1136 = New System.Windows.Forms.Label()
        Me.Label1137 = New System.Windows.Forms.Label()
        Me.Label1138 = New System.Windows.Forms.Label()
        Me.Label1139 = New System.Windows.Forms.Label()
        Me.Label1140 = New System.Windows.Forms.Label()
        Me.Label1141 = New System.Windows.Forms.Label()
        Me.Label1142 = New System.Windows.Forms.Label()
        Me.Label1143 = New System.Windows.Forms.Label()
        Me.Label1144 = New System.Windows.Forms.Label()
        Me.Label1145 = New System.Windows.Forms.Label()
        Me.Label1146 = New System.Windows.Forms.Label()
        Me.Label1147 = New System.Windows.Forms.Label()
        Me.Label1148 = New System.Windows.Forms.Label()
        Me.GENERAL.SuspendLayout()
        Me.POSITION.SuspendLayout()
        Me.FAILURES.SuspendLayout()
        Me.FUELLOAD.SuspendLayout()
        Me.DATA_RECORDER.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TabControl11.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        Me.TabPage37.SuspendLayout()
        Me.TabPage38.SuspendLayout()
        Me.TabControl12.SuspendLayout()
        Me.TabPage34.SuspendLayout()
        Me.TabPage41.SuspendLayout()
        Me.TabPage42.SuspendLayout()
        Me.TabPage43.SuspendLayout()
        Me.TabPage44.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabControl13.SuspendLayout()
        Me.TabPage45.SuspendLayout()
        Me.TabPage46.SuspendLayout()
        Me.TabPage47.SuspendLayout()
        Me.TabPage48.SuspendLayout()
        Me.TabControl14.SuspendLayout()
        Me.TabPage49.SuspendLayout()
        Me.TabPage50.SuspendLayout()
        Me.TabPage51.SuspendLayout()
        Me.TabPage52.SuspendLayout()
        Me.TabPage53.SuspendLayout()
        Me.TabControl15.SuspendLayout()
        Me.TabPage54.SuspendLayout()
        Me.TabPage55.SuspendLayout()
        Me.TabPage56.SuspendLayout()
        Me.TabControl7.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.TabControl10.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.TabPage32.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.gbx1.SuspendLayout()
        Me.gbx3.SuspendLayout()
        Me.gbx4.SuspendLayout()
        Me.gbxAIRCOND.SuspendLayout()
        Me.gbxCONTROL.SuspendLayout()
        Me.gbxCTRL.SuspendLayout()
        Me.gbxELEC.SuspendLayout()
        Me.gbxFUEL.SuspendLayout()
        Me.gbxHYD.SuspendLayout()
        Me.gbxPANELFAIL.SuspendLayout()
        Me.gbxPMELEC.SuspendLayout()
        Me.gbxMCP.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbxPMSYSTEMSa320.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.NETWORK.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.gbxGENERALSU.SuspendLayout()
        Me.gbx5.SuspendLayout()
        Me.gbxAP.SuspendLayout()
        Me.gbx6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ENVIRONMENT.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.pnlAIRadar.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabControl16.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.TabPage57.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.gbxIR.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.gbx2.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.gbxFCUast.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.NAVCOM.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.start737.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.startAST.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.playback.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.btnRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb737AIRCOND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb737ELEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb737FUEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb737HYD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAIRCOND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbELEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbALIERONS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbELEV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbRUDDER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sandclock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGENERAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbB737, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbA320, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHYD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFUEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.playbackSlide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LoadSettingsToolStripMenuItem1
        '
        Me.LoadSettingsToolStripMenuItem1.Name = "LoadSettingsToolStripMenuItem1"
        Me.LoadSettingsToolStripMenuItem1.Text = "Load settings"
        '
        'SaveSettingsToolStripMenuItem1
        '
        Me.SaveSettingsToolStripMenuItem1.Name = "SaveSettingsToolStripMenuItem1"
        Me.SaveSettingsToolStripMenuItem1.Text = "Save settings"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'FLIGHTDATARECORDERToolStripMenuItem1
        '
        Me.FLIGHTDATARECORDERToolStripMenuItem1.Name = "FLIGHTDATARECORDERToolStripMenuItem1"
        Me.FLIGHTDATARECORDERToolStripMenuItem1.Text = "Flight Data Recorder..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Exit (close all windows)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadSettingsToolStripMenuItem1, Me.SaveSettingsToolStripMenuItem1, Me.ToolStripSeparator5, Me.FLIGHTDATARECORDERToolStripMenuItem1, Me.ExitToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "File"
        '
        'ConnectToolStripMenuItem1
        '
        Me.ConnectToolStripMenuItem1.Name = "ConnectToolStripMenuItem1"
        Me.ConnectToolStripMenuItem1.Text = "Connect"
        '
        'DisconnectToolStripMenuItem1
        '
        Me.DisconnectToolStripMenuItem1.Name = "DisconnectToolStripMenuItem1"
        Me.DisconnectToolStripMenuItem1.Text = "Disconnect"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Text = "Open FSUIPC link"
        '
        'DisconnectToolStripMenuItem
        '
        Me.DisconnectToolStripMenuItem.Name = "DisconnectToolStripMenuItem"
        Me.DisconnectToolStripMenuItem.Text = "Close FSUIPC link"
        '
        'Connect
        '
        Me.Connect.Name = "Connect"
        Me.Connect.Text = "Connect and check key"
        '
        'Disconnect
        '
        Me.Disconnect.Name = "Disconnect"
        Me.Disconnect.Text = "Disconnect and lock panels"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'FSUIPCWebsiteToolStripMenuItem1
        '
        Me.FSUIPCWebsiteToolStripMenuItem1.Name = "FSUIPCWebsiteToolStripMenuItem1"
        Me.FSUIPCWebsiteToolStripMenuItem1.Text = "FSUIPC website"
        '
        'FSUIPCWebsiteToolStripMenuItem
        '
        Me.FSUIPCWebsiteToolStripMenuItem.Name = "FSUIPCWebsiteToolStripMenuItem"
        Me.FSUIPCWebsiteToolStripMenuItem.Text = "FSUIPC web page"
        '
        'FSUIPCToolStripMenuItem1
        '
        Me.FSUIPCToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem1, Me.DisconnectToolStripMenuItem1, Me.ConnectToolStripMenuItem, Me.DisconnectToolStripMenuItem, Me.Connect, Me.Disconnect, Me.ToolStripSeparator6, Me.FSUIPCWebsiteToolStripMenuItem1, Me.FSUIPCWebsiteToolStripMenuItem})
        Me.FSUIPCToolStripMenuItem1.Name = "FSUIPCToolStripMenuItem1"
        Me.FSUIPCToolStripMenuItem1.Text = "FSUIPC"
        '
        'LoadSettingsToolStripMenuItem
        '
        Me.LoadSettingsToolStripMenuItem.Name = "LoadSettingsToolStripMenuItem"
        Me.LoadSettingsToolStripMenuItem.Text = "Load options (is.cfg)"
        '
        'SaveSettingsToolStripMenuItem
        '
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        Me.SaveSettingsToolStripMenuItem.Text = "Save options (is.cfg)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "Exit"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadSettingsToolStripMenuItem, Me.SaveSettingsToolStripMenuItem, Me.ToolStripSeparator4, Me.AboutToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "Options"
        '
        'FLIGHTDATARECORDERToolStripMenuItem
        '
        Me.FLIGHTDATARECORDERToolStripMenuItem.Name = "FLIGHTDATARECORDERToolStripMenuItem"
        Me.FLIGHTDATARECORDERToolStripMenuItem.Text = "Flight Data Recorder"
        '
        'VoiceControlONToolStripMenuItem
        '
        Me.VoiceControlONToolStripMenuItem.Name = "VoiceControlONToolStripMenuItem"
        Me.VoiceControlONToolStripMenuItem.Text = "Voice control ON"
        '
        'VoiceControlOFFToolStripMenuItem
        '
        Me.VoiceControlOFFToolStripMenuItem.Name = "VoiceControlOFFToolStripMenuItem"
        Me.VoiceControlOFFToolStripMenuItem.Text = "Voice control OFF"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'GoogleEarthToolStripMenuItem
        '
        Me.GoogleEarthToolStripMenuItem.Name = "GoogleEarthToolStripMenuItem"
        Me.GoogleEarthToolStripMenuItem.Text = "Google Earth"
        '
        'GoogleEarthToolStripMenuItem1
        '
        Me.GoogleEarthToolStripMenuItem1.Name = "GoogleEarthToolStripMenuItem1"
        Me.GoogleEarthToolStripMenuItem1.Text = "Google Earth website"
        '
        'NavigationDataToolStripMenuItem
        '
        Me.NavigationDataToolStripMenuItem.Name = "NavigationDataToolStripMenuItem"
        Me.NavigationDataToolStripMenuItem.Text = "Navigation data"
        '
        'NavigationDataToolStripMenuItem1
        '
        Me.NavigationDataToolStripMenuItem1.Name = "NavigationDataToolStripMenuItem1"
        Me.NavigationDataToolStripMenuItem1.Text = "Navigation data website"
        '
        'USSectionalChartsToolStripMenuItem
        '
        Me.USSectionalChartsToolStripMenuItem.Name = "USSectionalChartsToolStripMenuItem"
        Me.USSectionalChartsToolStripMenuItem.Text = "US sectional charts"
        '
        'USLowEnrouteChartsToolStripMenuItem
        '
        Me.USLowEnrouteChartsToolStripMenuItem.Name = "USLowEnrouteChartsToolStripMenuItem"
        Me.USLowEnrouteChartsToolStripMenuItem.Text = "US low enroute charts"
        '
        'USAeronauticalChartOverlaysToolStripMenuItem
        '
        Me.USAeronauticalChartOverlaysToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.USSectionalChartsToolStripMenuItem, Me.USLowEnrouteChartsToolStripMenuItem})
        Me.USAeronauticalChartOverlaysToolStripMenuItem.Name = "USAeronauticalChartOverlaysToolStripMenuItem"
        Me.USAeronauticalChartOverlaysToolStripMenuItem.Text = "US aeronautical chart overlays"
        '
        'WindowsOSKToolStripMenuItem
        '
        Me.WindowsOSKToolStripMenuItem.Name = "WindowsOSKToolStripMenuItem"
        Me.WindowsOSKToolStripMenuItem.Text = "Windows on-screen keyboard"
        '
        'FreeVirtualKeyboardToolStripMenuItem
        '
        Me.FreeVirtualKeyboardToolStripMenuItem.Name = "FreeVirtualKeyboardToolStripMenuItem"
        Me.FreeVirtualKeyboardToolStripMenuItem.Text = "Free Virtual Keyboard"
        '
        'FreeVirtualKeyboardToolStripMenuItem1
        '
        Me.FreeVirtualKeyboardToolStripMenuItem1.Name = "FreeVirtualKeyboardToolStripMenuItem1"
        Me.FreeVirtualKeyboardToolStripMenuItem1.Text = "Free Virtual Keyboard website"
        '
        'KEYBOARDToolStripMenuItem
        '
        Me.KEYBOARDToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowsOSKToolStripMenuItem, Me.FreeVirtualKeyboardToolStripMenuItem, Me.FreeVirtualKeyboardToolStripMenuItem1})
        Me.KEYBOARDToolStripMenuItem.Name = "KEYBOARDToolStripMenuItem"
        Me.KEYBOARDToolStripMenuItem.Text = "Keyboard"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FLIGHTDATARECORDERToolStripMenuItem, Me.VoiceControlONToolStripMenuItem, Me.VoiceControlOFFToolStripMenuItem, Me.ToolStripSeparator1, Me.GoogleEarthToolStripMenuItem, Me.GoogleEarthToolStripMenuItem1, Me.NavigationDataToolStripMenuItem, Me.NavigationDataToolStripMenuItem1, Me.USAeronauticalChartOverlaysToolStripMenuItem, Me.KEYBOARDToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Tools"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "IVAO / IVAP window"
        '
        'IVAOToolStripMenuItem
        '
        Me.IVAOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5})
        Me.IVAOToolStripMenuItem.Name = "IVAOToolStripMenuItem"
        Me.IVAOToolStripMenuItem.Text = "IVAO"
        '
        'PAUSEToolStripMenuItem
        '
        Me.PAUSEToolStripMenuItem.Name = "PAUSEToolStripMenuItem"
        Me.PAUSEToolStripMenuItem.Text = "PAUSE"
        '
        'FREEZEToolStripMenuItem
        '
        Me.FREEZEToolStripMenuItem.Name = "FREEZEToolStripMenuItem"
        Me.FREEZEToolStripMenuItem.Text = "FREEZE"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'ONToolStripMenuItem
        '
        Me.ONToolStripMenuItem.Name = "ONToolStripMenuItem"
        Me.ONToolStripMenuItem.Text = "Voice ON"
        '
        'OFFToolStripMenuItem
        '
        Me.OFFToolStripMenuItem.Name = "OFFToolStripMenuItem"
        Me.OFFToolStripMenuItem.Text = "Voice OFF"
        '
        'voiceBOX
        '
        Me.voiceBOX.Visible = False
        Me.voiceBOX.Name = "voiceBOX"
        Me.voiceBOX.Text = "Voice control"
        '
        'PurchaseLicenseToolStripMenuItem
        '
        Me.PurchaseLicenseToolStripMenuItem.Name = "PurchaseLicenseToolStripMenuItem"
        Me.PurchaseLicenseToolStripMenuItem.Text = "Purchase licence"
        '
        'PurchaseLicenseToolStripMenuItem1
        '
        Me.PurchaseLicenseToolStripMenuItem1.Name = "PurchaseLicenseToolStripMenuItem1"
        Me.PurchaseLicenseToolStripMenuItem1.Text = "Purchase licence (web shop)"
        '
        'PurchaseLicenseToolStripMenuItem2
        '
        Me.PurchaseLicenseToolStripMenuItem2.Name = "PurchaseLicenseToolStripMenuItem2"
        Me.PurchaseLicenseToolStripMenuItem2.Text = "Purchase licence online"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseLicenseToolStripMenuItem, Me.PurchaseLicenseToolStripMenuItem1, Me.PurchaseLicenseToolStripMenuItem2})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Licence"
        '
        'InstructorStationWebsiteToolStripMenuItem
        '
        Me.InstructorStationWebsiteToolStripMenuItem.Name = "InstructorStationWebsiteToolStripMenuItem"
        Me.InstructorStationWebsiteToolStripMenuItem.Text = "Instructor Station website"
        '
        'WebPageToolStripMenuItem
        '
        Me.WebPageToolStripMenuItem.Name = "WebPageToolStripMenuItem"
        Me.WebPageToolStripMenuItem.Text = "Web page"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Instructor Station on SimTools"
        '
        'ProjectMagentaWebsiteToolStripMenuItem
        '
        Me.ProjectMagentaWebsiteToolStripMenuItem.Name = "ProjectMagentaWebsiteToolStripMenuItem"
        Me.ProjectMagentaWebsiteToolStripMenuItem.Text = "Project Magenta website"
        '
        'FlightDataRecorderWebsiteToolStripMenuItem
        '
        Me.FlightDataRecorderWebsiteToolStripMenuItem.Name = "FlightDataRecorderWebsiteToolStripMenuItem"
        Me.FlightDataRecorderWebsiteToolStripMenuItem.Text = "Flight Data Recorder website"
        '
        'FlightDataRecorderWebsiteToolStripMenuItem1
        '
        Me.FlightDataRecorderWebsiteToolStripMenuItem1.Name = "FlightDataRecorderWebsiteToolStripMenuItem1"
        Me.FlightDataRecorderWebsiteToolStripMenuItem1.Text = "FDR web page"
        '
        'ViewFDRInITunesToolStripMenuItem
        '
        Me.ViewFDRInITunesToolStripMenuItem.Name = "ViewFDRInITunesToolStripMenuItem"
        Me.ViewFDRInITunesToolStripMenuItem.Text = "View FDR in iTunes"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'About
        '
        Me.About.Name = "About"
        Me.About.Text = "About"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Text = "About INSTRUCTOR STATION"
        '
        'AboutToolStripMenuItem2
        '
        Me.AboutToolStripMenuItem2.Name = "AboutToolStripMenuItem2"
        Me.AboutToolStripMenuItem2.Text = "About box"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstructorStationWebsiteToolStripMenuItem, Me.WebPageToolStripMenuItem, Me.ToolStripMenuItem1, Me.ProjectMagentaWebsiteToolStripMenuItem, Me.FlightDataRecorderWebsiteToolStripMenuItem, Me.FlightDataRecorderWebsiteToolStripMenuItem1, Me.ViewFDRInITunesToolStripMenuItem, Me.ToolStripSeparator7, Me.About, Me.AboutToolStripMenuItem1, Me.AboutToolStripMenuItem2})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.FSUIPCToolStripMenuItem1, Me.FileToolStripMenuItem, Me.ToolStripMenuItem4, Me.IVAOToolStripMenuItem, Me.PAUSEToolStripMenuItem, Me.FREEZEToolStripMenuItem, Me.ToolStripSeparator8, Me.ONToolStripMenuItem, Me.OFFToolStripMenuItem, Me.voiceBOX, Me.HelpToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 0
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = ""
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Text = ""
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(6, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(300, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "FSUIPC Status: Not connected !!"
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(314, 6)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(150, 26)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "CONNECT"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(472, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 26)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "EXIT"
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(630, 9)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(110, 20)
        Me.label3.TabIndex = 3
        Me.label3.Text = "SIM DATE/TIME"
        '
        'txtFSDateTime
        '
        Me.txtFSDateTime.Location = New System.Drawing.Point(744, 6)
        Me.txtFSDateTime.Name = "txtFSDateTime"
        Me.txtFSDateTime.Size = New System.Drawing.Size(110, 20)
        Me.txtFSDateTime.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(862, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "PC DATE/TIME"
        '
        'txtSYSDateTime
        '
        Me.txtSYSDateTime.Location = New System.Drawing.Point(976, 6)
        Me.txtSYSDateTime.Name = "txtSYSDateTime"
        Me.txtSYSDateTime.Size = New System.Drawing.Size(110, 20)
        Me.txtSYSDateTime.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(1094, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 20)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "SIM UTC"
        '
        'txtFSUTCDateTime
        '
        Me.txtFSUTCDateTime.Location = New System.Drawing.Point(1208, 6)
        Me.txtFSUTCDateTime.Name = "txtFSUTCDateTime"
        Me.txtFSUTCDateTime.Size = New System.Drawing.Size(110, 20)
        Me.txtFSUTCDateTime.TabIndex = 8
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(6, 35)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(110, 20)
        Me.Label74.TabIndex = 9
        Me.Label74.Text = "PC UTC"
        '
        'txtUTCDateTime
        '
        Me.txtUTCDateTime.Location = New System.Drawing.Point(120, 32)
        Me.txtUTCDateTime.Name = "txtUTCDateTime"
        Me.txtUTCDateTime.Size = New System.Drawing.Size(110, 20)
        Me.txtUTCDateTime.TabIndex = 10
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(630, 35)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(118, 20)
        Me.Label73.TabIndex = 11
        Me.Label73.Text = "FRAME RATE (FPS)"
        '
        'txtFPS
        '
        Me.txtFPS.Location = New System.Drawing.Point(752, 32)
        Me.txtFPS.Name = "txtFPS"
        Me.txtFPS.Size = New System.Drawing.Size(110, 20)
        Me.txtFPS.TabIndex = 12
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.Text = "GENERAL"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(106, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "A320"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(204, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "B737"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(302, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "AST"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(400, 20)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 20)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.Text = "A340"
        '
        'Label207
        '
        Me.Label207.Location = New System.Drawing.Point(8, 49)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(110, 20)
        Me.Label207.TabIndex = 5
        Me.Label207.Text = "SIM AIRCRAFT"
        '
        'txtAircraftType
        '
        Me.txtAircraftType.Location = New System.Drawing.Point(122, 46)
        Me.txtAircraftType.Name = "txtAircraftType"
        Me.txtAircraftType.Size = New System.Drawing.Size(110, 20)
        Me.txtAircraftType.TabIndex = 6
        '
        'pbGENERAL
        '
        Me.pbGENERAL.Location = New System.Drawing.Point(240, 46)
        Me.pbGENERAL.Name = "pbGENERAL"
        Me.pbGENERAL.Size = New System.Drawing.Size(90, 30)
        Me.pbGENERAL.TabIndex = 7
        '
        'pbA320
        '
        Me.pbA320.Location = New System.Drawing.Point(240, 46)
        Me.pbA320.Name = "pbA320"
        Me.pbA320.Size = New System.Drawing.Size(90, 30)
        Me.pbA320.TabIndex = 8
        '
        'pbB737
        '
        Me.pbB737.Location = New System.Drawing.Point(240, 46)
        Me.pbB737.Name = "pbB737"
        Me.pbB737.Size = New System.Drawing.Size(90, 30)
        Me.pbB737.TabIndex = 9
        '
        'Label208
        '
        Me.Label208.Location = New System.Drawing.Point(338, 46)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(150, 20)
        Me.Label208.TabIndex = 10
        Me.Label208.Text = ""
        '
        'Label211
        '
        Me.Label211.Location = New System.Drawing.Point(338, 46)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(150, 20)
        Me.Label211.TabIndex = 11
        Me.Label211.Text = ""
        '
        'Label210
        '
        Me.Label210.Location = New System.Drawing.Point(338, 46)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(150, 20)
        Me.Label210.TabIndex = 12
        Me.Label210.Text = ""
        '
        'Label209
        '
        Me.Label209.Location = New System.Drawing.Point(338, 46)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(150, 20)
        Me.Label209.TabIndex = 13
        Me.Label209.Text = ""
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(496, 46)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.TabIndex = 14
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadioButton7)
        Me.GroupBox17.Controls.Add(Me.RadioButton1)
        Me.GroupBox17.Controls.Add(Me.RadioButton2)
        Me.GroupBox17.Controls.Add(Me.RadioButton3)
        Me.GroupBox17.Controls.Add(Me.RadioButton4)
        Me.GroupBox17.Controls.Add(Me.txtAircraftType)
        Me.GroupBox17.Controls.Add(Me.Label207)
        Me.GroupBox17.Controls.Add(Me.pbGENERAL)
        Me.GroupBox17.Controls.Add(Me.pbA320)
        Me.GroupBox17.Controls.Add(Me.pbB737)
        Me.GroupBox17.Controls.Add(Me.Label208)
        Me.GroupBox17.Controls.Add(Me.Label211)
        Me.GroupBox17.Controls.Add(Me.Label210)
        Me.GroupBox17.Controls.Add(Me.Label209)
        Me.GroupBox17.Controls.Add(Me.PictureBox4)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 58)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(534, 84)
        Me.GroupBox17.TabIndex = 13
        Me.GroupBox17.Text = "AIRCRAFT TYPE"
        '
        'ButtonGeneralSU
        '
        Me.ButtonGeneralSU.Location = New System.Drawing.Point(8, 20)
        Me.ButtonGeneralSU.Name = "ButtonGeneralSU"
        Me.ButtonGeneralSU.Size = New System.Drawing.Size(150, 26)
        Me.ButtonGeneralSU.TabIndex = 0
        Me.ButtonGeneralSU.Text = "START-UP"
        '
        'gbxGENERALSU
        '
        Me.gbxGENERALSU.Controls.Add(Me.ButtonGeneralSU)
        Me.gbxGENERALSU.Enabled = False
        Me.gbxGENERALSU.Location = New System.Drawing.Point(870, 32)
        Me.gbxGENERALSU.Name = "gbxGENERALSU"
        Me.gbxGENERALSU.Size = New System.Drawing.Size(166, 54)
        Me.gbxGENERALSU.TabIndex = 14
        Me.gbxGENERALSU.Text = "GENERAL START-UP"
        '
        'lblSystems
        '
        Me.lblSystems.Location = New System.Drawing.Point(8, 20)
        Me.lblSystems.Name = "lblSystems"
        Me.lblSystems.Size = New System.Drawing.Size(150, 20)
        Me.lblSystems.TabIndex = 0
        Me.lblSystems.Text = ""
        '
        'chkBAT
        '
        Me.chkBAT.Location = New System.Drawing.Point(8, 46)
        Me.chkBAT.Name = "chkBAT"
        Me.chkBAT.Size = New System.Drawing.Size(190, 20)
        Me.chkBAT.TabIndex = 1
        Me.chkBAT.Text = "BAT"
        '
        'chkAPU
        '
        Me.chkAPU.Location = New System.Drawing.Point(8, 72)
        Me.chkAPU.Name = "chkAPU"
        Me.chkAPU.Size = New System.Drawing.Size(190, 20)
        Me.chkAPU.TabIndex = 2
        Me.chkAPU.Text = "APU"
        '
        'chkSU
        '
        Me.chkSU.Location = New System.Drawing.Point(8, 98)
        Me.chkSU.Name = "chkSU"
        Me.chkSU.Size = New System.Drawing.Size(190, 20)
        Me.chkSU.TabIndex = 3
        Me.chkSU.Text = "SU"
        '
        'chkENG
        '
        Me.chkENG.Location = New System.Drawing.Point(8, 124)
        Me.chkENG.Name = "chkENG"
        Me.chkENG.Size = New System.Drawing.Size(190, 20)
        Me.chkENG.TabIndex = 4
        Me.chkENG.Text = "ENG"
        '
        'gbxPMSYSTEMSa320
        '
        Me.gbxPMSYSTEMSa320.Controls.Add(Me.lblSystems)
        Me.gbxPMSYSTEMSa320.Controls.Add(Me.chkBAT)
        Me.gbxPMSYSTEMSa320.Controls.Add(Me.chkAPU)
        Me.gbxPMSYSTEMSa320.Controls.Add(Me.chkSU)
        Me.gbxPMSYSTEMSa320.Controls.Add(Me.chkENG)
        Me.gbxPMSYSTEMSa320.Enabled = False
        Me.gbxPMSYSTEMSa320.Location = New System.Drawing.Point(1044, 32)
        Me.gbxPMSYSTEMSa320.Name = "gbxPMSYSTEMSa320"
        Me.gbxPMSYSTEMSa320.Size = New System.Drawing.Size(206, 152)
        Me.gbxPMSYSTEMSa320.TabIndex = 15
        Me.gbxPMSYSTEMSa320.Text = "A320 START-UP"
        Me.gbxPMSYSTEMSa320.Visible = False
        '
        'lblpmSystems737
        '
        Me.lblpmSystems737.Location = New System.Drawing.Point(8, 20)
        Me.lblpmSystems737.Name = "lblpmSystems737"
        Me.lblpmSystems737.Size = New System.Drawing.Size(150, 20)
        Me.lblpmSystems737.TabIndex = 0
        Me.lblpmSystems737.Text = ""
        '
        'chkBat737
        '
        Me.chkBat737.Location = New System.Drawing.Point(8, 46)
        Me.chkBat737.Name = "chkBat737"
        Me.chkBat737.Size = New System.Drawing.Size(190, 20)
        Me.chkBat737.TabIndex = 1
        Me.chkBat737.Text = "BAT"
        '
        'ChkAPU737
        '
        Me.ChkAPU737.Location = New System.Drawing.Point(8, 72)
        Me.ChkAPU737.Name = "ChkAPU737"
        Me.ChkAPU737.Size = New System.Drawing.Size(190, 20)
        Me.ChkAPU737.TabIndex = 2
        Me.ChkAPU737.Text = "APU"
        '
        'ChkSU737
        '
        Me.ChkSU737.Location = New System.Drawing.Point(8, 98)
        Me.ChkSU737.Name = "ChkSU737"
        Me.ChkSU737.Size = New System.Drawing.Size(190, 20)
        Me.ChkSU737.TabIndex = 3
        Me.ChkSU737.Text = "SU"
        '
        'ChkENG737
        '
        Me.ChkENG737.Location = New System.Drawing.Point(8, 124)
        Me.ChkENG737.Name = "ChkENG737"
        Me.ChkENG737.Size = New System.Drawing.Size(190, 20)
        Me.ChkENG737.TabIndex = 4
        Me.ChkENG737.Text = "ENG"
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(8, 150)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(150, 26)
        Me.Button53.TabIndex = 5
        Me.Button53.Text = "AUTO START 737"
        '
        'start737
        '
        Me.start737.Controls.Add(Me.lblpmSystems737)
        Me.start737.Controls.Add(Me.chkBat737)
        Me.start737.Controls.Add(Me.ChkAPU737)
        Me.start737.Controls.Add(Me.ChkSU737)
        Me.start737.Controls.Add(Me.ChkENG737)
        Me.start737.Controls.Add(Me.Button53)
        Me.start737.Location = New System.Drawing.Point(1044, 32)
        Me.start737.Name = "start737"
        Me.start737.Size = New System.Drawing.Size(206, 184)
        Me.start737.TabIndex = 16
        Me.start737.Text = "B737 START-UP"
        '
        'lblAST
        '
        Me.lblAST.Location = New System.Drawing.Point(8, 20)
        Me.lblAST.Name = "lblAST"
        Me.lblAST.Size = New System.Drawing.Size(150, 20)
        Me.lblAST.TabIndex = 0
        Me.lblAST.Text = ""
        '
        'chkBATast
        '
        Me.chkBATast.Location = New System.Drawing.Point(8, 46)
        Me.chkBATast.Name = "chkBATast"
        Me.chkBATast.Size = New System.Drawing.Size(190, 20)
        Me.chkBATast.TabIndex = 1
        Me.chkBATast.Text = "BAT"
        '
        'chkAPUast
        '
        Me.chkAPUast.Location = New System.Drawing.Point(8, 72)
        Me.chkAPUast.Name = "chkAPUast"
        Me.chkAPUast.Size = New System.Drawing.Size(190, 20)
        Me.chkAPUast.TabIndex = 2
        Me.chkAPUast.Text = "APU"
        '
        'chkSUast
        '
        Me.chkSUast.Location = New System.Drawing.Point(8, 98)
        Me.chkSUast.Name = "chkSUast"
        Me.chkSUast.Size = New System.Drawing.Size(190, 20)
        Me.chkSUast.TabIndex = 3
        Me.chkSUast.Text = "SU"
        '
        'chkENGast
        '
        Me.chkENGast.Location = New System.Drawing.Point(8, 124)
        Me.chkENGast.Name = "chkENGast"
        Me.chkENGast.Size = New System.Drawing.Size(190, 20)
        Me.chkENGast.TabIndex = 4
        Me.chkENGast.Text = "ENG"
        '
        'Button120
        '
        Me.Button120.Location = New System.Drawing.Point(8, 150)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(150, 26)
        Me.Button120.TabIndex = 5
        Me.Button120.Text = "AUTO START AST"
        '
        'startAST
        '
        Me.startAST.Controls.Add(Me.lblAST)
        Me.startAST.Controls.Add(Me.chkBATast)
        Me.startAST.Controls.Add(Me.chkAPUast)
        Me.startAST.Controls.Add(Me.chkSUast)
        Me.startAST.Controls.Add(Me.chkENGast)
        Me.startAST.Controls.Add(Me.Button120)
        Me.startAST.Location = New System.Drawing.Point(1044, 32)
        Me.startAST.Name = "startAST"
        Me.startAST.Size = New System.Drawing.Size(206, 184)
        Me.startAST.TabIndex = 17
        Me.startAST.Text = "AST START-UP"
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(8, 20)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(150, 26)
        Me.Button55.TabIndex = 0
        Me.Button55.Text = "SET AP FOR APP"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 52)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 1
        '
        'gbxAP
        '
        Me.gbxAP.Controls.Add(Me.Button55)
        Me.gbxAP.Controls.Add(Me.PictureBox2)
        Me.gbxAP.Enabled = False
        Me.gbxAP.Location = New System.Drawing.Point(548, 58)
        Me.gbxAP.Name = "gbxAP"
        Me.gbxAP.Size = New System.Drawing.Size(166, 108)
        Me.gbxAP.TabIndex = 18
        Me.gbxAP.Text = "AUTOPILOT (GENERAL)"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(8, 20)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(150, 26)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "SET FCU FOR APP"
        '
        'chkfcuAP1
        '
        Me.chkfcuAP1.Location = New System.Drawing.Point(8, 52)
        Me.chkfcuAP1.Name = "chkfcuAP1"
        Me.chkfcuAP1.Size = New System.Drawing.Size(190, 20)
        Me.chkfcuAP1.TabIndex = 1
        Me.chkfcuAP1.Text = "AP1"
        '
        'chkfcufd1
        '
        Me.chkfcufd1.Location = New System.Drawing.Point(8, 78)
        Me.chkfcufd1.Name = "chkfcufd1"
        Me.chkfcufd1.Size = New System.Drawing.Size(190, 20)
        Me.chkfcufd1.TabIndex = 2
        Me.chkfcufd1.Text = "FD1"
        '
        'gbxMCP
        '
        Me.gbxMCP.Controls.Add(Me.Button14)
        Me.gbxMCP.Controls.Add(Me.chkfcuAP1)
        Me.gbxMCP.Controls.Add(Me.chkfcufd1)
        Me.gbxMCP.Location = New System.Drawing.Point(548, 58)
        Me.gbxMCP.Name = "gbxMCP"
        Me.gbxMCP.Size = New System.Drawing.Size(206, 106)
        Me.gbxMCP.TabIndex = 19
        Me.gbxMCP.Text = "MCP"
        '
        'Button122
        '
        Me.Button122.Location = New System.Drawing.Point(8, 20)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(150, 26)
        Me.Button122.TabIndex = 0
        Me.Button122.Text = "SET AST FCU"
        '
        'CheckBox109
        '
        Me.CheckBox109.Location = New System.Drawing.Point(8, 52)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox109.TabIndex = 1
        Me.CheckBox109.Text = "AST START"
        '
        'CheckBox110
        '
        Me.CheckBox110.Location = New System.Drawing.Point(8, 78)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox110.TabIndex = 2
        Me.CheckBox110.Text = "AST ENGINE"
        '
        'gbxFCUast
        '
        Me.gbxFCUast.Controls.Add(Me.Button122)
        Me.gbxFCUast.Controls.Add(Me.CheckBox109)
        Me.gbxFCUast.Controls.Add(Me.CheckBox110)
        Me.gbxFCUast.Location = New System.Drawing.Point(548, 58)
        Me.gbxFCUast.Name = "gbxFCUast"
        Me.gbxFCUast.Size = New System.Drawing.Size(206, 106)
        Me.gbxFCUast.TabIndex = 20
        Me.gbxFCUast.Text = "AST FCU"
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(8, 20)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(150, 26)
        Me.Button81.TabIndex = 0
        Me.Button81.Text = "SET FCU FOR APP"
        '
        'CheckBox68
        '
        Me.CheckBox68.Location = New System.Drawing.Point(8, 52)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox68.TabIndex = 1
        Me.CheckBox68.Text = "LOC"
        '
        'CheckBox69
        '
        Me.CheckBox69.Location = New System.Drawing.Point(8, 78)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox69.TabIndex = 2
        Me.CheckBox69.Text = "FD"
        '
        'CheckBox70
        '
        Me.CheckBox70.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox70.TabIndex = 3
        Me.CheckBox70.Text = "APPR"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button81)
        Me.GroupBox6.Controls.Add(Me.CheckBox68)
        Me.GroupBox6.Controls.Add(Me.CheckBox69)
        Me.GroupBox6.Controls.Add(Me.CheckBox70)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(548, 58)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(206, 132)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.Text = "A320 FCU"
        '
        'Labelpause
        '
        Me.Labelpause.Location = New System.Drawing.Point(8, 20)
        Me.Labelpause.Name = "Labelpause"
        Me.Labelpause.Size = New System.Drawing.Size(150, 20)
        Me.Labelpause.TabIndex = 0
        Me.Labelpause.Text = ""
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(8, 46)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(150, 26)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "PAUSE"
        '
        'Button125
        '
        Me.Button125.Location = New System.Drawing.Point(8, 78)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(150, 26)
        Me.Button125.TabIndex = 2
        Me.Button125.Text = "FREEZE"
        '
        'Label224
        '
        Me.Label224.Location = New System.Drawing.Point(8, 110)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(150, 20)
        Me.Label224.TabIndex = 3
        Me.Label224.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Labelpause)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button125)
        Me.GroupBox1.Controls.Add(Me.Label224)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(762, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(166, 138)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.Text = "PAUSE / FREEZE"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(8, 20)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(150, 26)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "AUTO SITUATION"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(8, 52)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(150, 26)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "AUTO START"
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Visible = False
        Me.btnCANCEL.Location = New System.Drawing.Point(8, 84)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(150, 26)
        Me.btnCANCEL.TabIndex = 2
        Me.btnCANCEL.Text = "CANCEL"
        '
        'Label77
        '
        Me.Label77.Visible = False
        Me.Label77.Location = New System.Drawing.Point(8, 116)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(150, 20)
        Me.Label77.TabIndex = 3
        Me.Label77.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = ""
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Button20)
        Me.GroupBox14.Controls.Add(Me.Button10)
        Me.GroupBox14.Controls.Add(Me.btnCANCEL)
        Me.GroupBox14.Controls.Add(Me.Label77)
        Me.GroupBox14.Controls.Add(Me.Label2)
        Me.GroupBox14.Enabled = False
        Me.GroupBox14.Location = New System.Drawing.Point(6, 148)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(166, 170)
        Me.GroupBox14.TabIndex = 23
        Me.GroupBox14.Text = "AUTO SITUATION"
        '
        'pboff
        '
        Me.pboff.Location = New System.Drawing.Point(8, 20)
        Me.pboff.Name = "pboff"
        Me.pboff.Size = New System.Drawing.Size(150, 20)
        Me.pboff.TabIndex = 0
        Me.pboff.Text = "PUSHBACK OFF"
        '
        'pbstraight
        '
        Me.pbstraight.Location = New System.Drawing.Point(8, 20)
        Me.pbstraight.Name = "pbstraight"
        Me.pbstraight.Size = New System.Drawing.Size(150, 20)
        Me.pbstraight.TabIndex = 1
        Me.pbstraight.Text = "PUSHING STRAIGHT"
        '
        'pbright
        '
        Me.pbright.Location = New System.Drawing.Point(8, 20)
        Me.pbright.Name = "pbright"
        Me.pbright.Size = New System.Drawing.Size(150, 20)
        Me.pbright.TabIndex = 2
        Me.pbright.Text = "PUSHING TAIL LEFT"
        '
        'pbleft
        '
        Me.pbleft.Location = New System.Drawing.Point(8, 20)
        Me.pbleft.Name = "pbleft"
        Me.pbleft.Size = New System.Drawing.Size(150, 20)
        Me.pbleft.TabIndex = 3
        Me.pbleft.Text = "PUSHING TAIL RIGHT"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(166, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(60, 8)
        Me.Panel2.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(166, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(60, 8)
        Me.Panel3.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(166, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(60, 8)
        Me.Panel4.TabIndex = 6
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(234, 20)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(150, 26)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "PUSH STRAIGHT"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(8, 52)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(150, 26)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "PUSH LEFT"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(166, 52)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(150, 26)
        Me.Button17.TabIndex = 9
        Me.Button17.Text = "PUSH RIGHT"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(324, 52)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(150, 26)
        Me.Button18.TabIndex = 10
        Me.Button18.Text = "STOP PUSHBACK"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.pboff)
        Me.GroupBox11.Controls.Add(Me.pbstraight)
        Me.GroupBox11.Controls.Add(Me.pbright)
        Me.GroupBox11.Controls.Add(Me.pbleft)
        Me.GroupBox11.Controls.Add(Me.Panel2)
        Me.GroupBox11.Controls.Add(Me.Panel3)
        Me.GroupBox11.Controls.Add(Me.Panel4)
        Me.GroupBox11.Controls.Add(Me.Button15)
        Me.GroupBox11.Controls.Add(Me.Button16)
        Me.GroupBox11.Controls.Add(Me.Button17)
        Me.GroupBox11.Controls.Add(Me.Button18)
        Me.GroupBox11.Enabled = False
        Me.GroupBox11.Location = New System.Drawing.Point(180, 196)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(482, 86)
        Me.GroupBox11.TabIndex = 24
        Me.GroupBox11.Text = "PUSHBACK"
        '
        'lblWINDDIR
        '
        Me.lblWINDDIR.Location = New System.Drawing.Point(6, 6)
        Me.lblWINDDIR.Name = "lblWINDDIR"
        Me.lblWINDDIR.Size = New System.Drawing.Size(150, 20)
        Me.lblWINDDIR.TabIndex = 0
        Me.lblWINDDIR.Text = "0"
        '
        'lblWINDSPD
        '
        Me.lblWINDSPD.Location = New System.Drawing.Point(6, 32)
        Me.lblWINDSPD.Name = "lblWINDSPD"
        Me.lblWINDSPD.Size = New System.Drawing.Size(150, 20)
        Me.lblWINDSPD.TabIndex = 1
        Me.lblWINDSPD.Text = "0"
        '
        'lblwxrhdg
        '
        Me.lblwxrhdg.Location = New System.Drawing.Point(6, 58)
        Me.lblwxrhdg.Name = "lblwxrhdg"
        Me.lblwxrhdg.Size = New System.Drawing.Size(150, 20)
        Me.lblwxrhdg.TabIndex = 2
        Me.lblwxrhdg.Text = "0"
        '
        'lblTAT
        '
        Me.lblTAT.Location = New System.Drawing.Point(6, 84)
        Me.lblTAT.Name = "lblTAT"
        Me.lblTAT.Size = New System.Drawing.Size(150, 20)
        Me.lblTAT.TabIndex = 3
        Me.lblTAT.Text = "---"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblWINDDIR)
        Me.Panel1.Controls.Add(Me.lblWINDSPD)
        Me.Panel1.Controls.Add(Me.lblwxrhdg)
        Me.Panel1.Controls.Add(Me.lblTAT)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(936, 222)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(162, 112)
        Me.Panel1.TabIndex = 25
        '
        'LabelREC
        '
        Me.LabelREC.Visible = False
        Me.LabelREC.ForeColor = System.Drawing.Color.Red
        Me.LabelREC.Location = New System.Drawing.Point(6, 6)
        Me.LabelREC.Name = "LabelREC"
        Me.LabelREC.Size = New System.Drawing.Size(150, 20)
        Me.LabelREC.TabIndex = 0
        Me.LabelREC.Text = "REC"
        '
        'Label387
        '
        Me.Label387.Location = New System.Drawing.Point(164, 9)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(110, 20)
        Me.Label387.TabIndex = 1
        Me.Label387.Text = "FAILURES"
        '
        'LabelFail
        '
        Me.LabelFail.Location = New System.Drawing.Point(278, 6)
        Me.LabelFail.Name = "LabelFail"
        Me.LabelFail.Size = New System.Drawing.Size(300, 20)
        Me.LabelFail.TabIndex = 2
        Me.LabelFail.Text = "---"
        '
        'Label389
        '
        Me.Label389.Location = New System.Drawing.Point(586, 9)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(110, 20)
        Me.Label389.TabIndex = 3
        Me.Label389.Text = "L OUTER TANK %"
        '
        'ProgressBar4
        '
        Me.ProgressBar4.Location = New System.Drawing.Point(700, 6)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar4.TabIndex = 4
        '
        'Label388
        '
        Me.Label388.Location = New System.Drawing.Point(6, 35)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(110, 20)
        Me.Label388.TabIndex = 5
        Me.Label388.Text = "L INNER TANK %"
        '
        'ProgressBar5
        '
        Me.ProgressBar5.Location = New System.Drawing.Point(120, 32)
        Me.ProgressBar5.Name = "ProgressBar5"
        Me.ProgressBar5.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar5.TabIndex = 6
        '
        'Label391
        '
        Me.Label391.Location = New System.Drawing.Point(278, 35)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(110, 20)
        Me.Label391.TabIndex = 7
        Me.Label391.Text = "CENTER TANK %"
        '
        'ProgressBar6
        '
        Me.ProgressBar6.Location = New System.Drawing.Point(392, 32)
        Me.ProgressBar6.Name = "ProgressBar6"
        Me.ProgressBar6.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar6.TabIndex = 8
        '
        'Label390
        '
        Me.Label390.Location = New System.Drawing.Point(550, 35)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(110, 20)
        Me.Label390.TabIndex = 9
        Me.Label390.Text = "R INNER TANK %"
        '
        'ProgressBar7
        '
        Me.ProgressBar7.Location = New System.Drawing.Point(664, 32)
        Me.ProgressBar7.Name = "ProgressBar7"
        Me.ProgressBar7.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar7.TabIndex = 10
        '
        'Label398
        '
        Me.Label398.Location = New System.Drawing.Point(6, 61)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(110, 20)
        Me.Label398.TabIndex = 11
        Me.Label398.Text = "R OUTER TANK %"
        '
        'ProgressBar8
        '
        Me.ProgressBar8.Location = New System.Drawing.Point(120, 58)
        Me.ProgressBar8.Name = "ProgressBar8"
        Me.ProgressBar8.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar8.TabIndex = 12
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.LabelREC)
        Me.Panel10.Controls.Add(Me.LabelFail)
        Me.Panel10.Controls.Add(Me.Label387)
        Me.Panel10.Controls.Add(Me.ProgressBar4)
        Me.Panel10.Controls.Add(Me.Label389)
        Me.Panel10.Controls.Add(Me.ProgressBar5)
        Me.Panel10.Controls.Add(Me.Label388)
        Me.Panel10.Controls.Add(Me.ProgressBar6)
        Me.Panel10.Controls.Add(Me.Label391)
        Me.Panel10.Controls.Add(Me.ProgressBar7)
        Me.Panel10.Controls.Add(Me.Label390)
        Me.Panel10.Controls.Add(Me.ProgressBar8)
        Me.Panel10.Controls.Add(Me.Label398)
        Me.Panel10.Location = New System.Drawing.Point(6, 324)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(856, 86)
        Me.Panel10.TabIndex = 26
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(6, 9)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(110, 20)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "IAS (kt)"
        '
        'txtIAS
        '
        Me.txtIAS.Location = New System.Drawing.Point(120, 6)
        Me.txtIAS.Name = "txtIAS"
        Me.txtIAS.Size = New System.Drawing.Size(110, 20)
        Me.txtIAS.TabIndex = 1
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(238, 9)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(110, 20)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "TAS (kt)"
        '
        'txtTAS
        '
        Me.txtTAS.Location = New System.Drawing.Point(352, 6)
        Me.txtTAS.Name = "txtTAS"
        Me.txtTAS.Size = New System.Drawing.Size(110, 20)
        Me.txtTAS.TabIndex = 3
        '
        'Label221
        '
        Me.Label221.Location = New System.Drawing.Point(470, 9)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(110, 20)
        Me.Label221.TabIndex = 4
        Me.Label221.Text = "GS (kt)"
        '
        'txtGS
        '
        Me.txtGS.Location = New System.Drawing.Point(584, 6)
        Me.txtGS.Name = "txtGS"
        Me.txtGS.Size = New System.Drawing.Size(110, 20)
        Me.txtGS.TabIndex = 5
        '
        'Label220
        '
        Me.Label220.Location = New System.Drawing.Point(702, 9)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(110, 20)
        Me.Label220.TabIndex = 6
        Me.Label220.Text = "ALT (ft)"
        '
        'txtALT
        '
        Me.txtALT.Location = New System.Drawing.Point(816, 6)
        Me.txtALT.Name = "txtALT"
        Me.txtALT.Size = New System.Drawing.Size(110, 20)
        Me.txtALT.TabIndex = 7
        '
        'Label202
        '
        Me.Label202.Location = New System.Drawing.Point(934, 9)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(110, 20)
        Me.Label202.TabIndex = 8
        Me.Label202.Text = "AGL (ft)"
        '
        'txtAGL
        '
        Me.txtAGL.Location = New System.Drawing.Point(1048, 6)
        Me.txtAGL.Name = "txtAGL"
        Me.txtAGL.Size = New System.Drawing.Size(110, 20)
        Me.txtAGL.TabIndex = 9
        '
        'Label204
        '
        Me.Label204.Location = New System.Drawing.Point(6, 35)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(110, 20)
        Me.Label204.TabIndex = 10
        Me.Label204.Text = "V/S (ft/min)"
        '
        'txtVS
        '
        Me.txtVS.Location = New System.Drawing.Point(120, 32)
        Me.txtVS.Name = "txtVS"
        Me.txtVS.Size = New System.Drawing.Size(110, 20)
        Me.txtVS.TabIndex = 11
        '
        'Label203
        '
        Me.Label203.Location = New System.Drawing.Point(238, 35)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(110, 20)
        Me.Label203.TabIndex = 12
        Me.Label203.Text = "TRUE HDG"
        '
        'txtHDG
        '
        Me.txtHDG.Location = New System.Drawing.Point(352, 32)
        Me.txtHDG.Name = "txtHDG"
        Me.txtHDG.Size = New System.Drawing.Size(110, 20)
        Me.txtHDG.TabIndex = 13
        '
        'Label205
        '
        Me.Label205.Location = New System.Drawing.Point(470, 35)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(110, 20)
        Me.Label205.TabIndex = 14
        Me.Label205.Text = "MAG HDG"
        '
        'txtMHDG
        '
        Me.txtMHDG.Location = New System.Drawing.Point(584, 32)
        Me.txtMHDG.Name = "txtMHDG"
        Me.txtMHDG.Size = New System.Drawing.Size(110, 20)
        Me.txtMHDG.TabIndex = 15
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(702, 35)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(110, 20)
        Me.Label72.TabIndex = 16
        Me.Label72.Text = "BANK (deg)"
        '
        'txtBANK
        '
        Me.txtBANK.Location = New System.Drawing.Point(816, 32)
        Me.txtBANK.Name = "txtBANK"
        Me.txtBANK.Size = New System.Drawing.Size(110, 20)
        Me.txtBANK.TabIndex = 17
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(934, 35)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(110, 20)
        Me.Label71.TabIndex = 18
        Me.Label71.Text = "PITCH (deg)"
        '
        'txtPITCH
        '
        Me.txtPITCH.Location = New System.Drawing.Point(1048, 32)
        Me.txtPITCH.Name = "txtPITCH"
        Me.txtPITCH.Size = New System.Drawing.Size(110, 20)
        Me.txtPITCH.TabIndex = 19
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(6, 61)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(110, 20)
        Me.Label94.TabIndex = 20
        Me.Label94.Text = "STALL SPEED"
        '
        'txtSS
        '
        Me.txtSS.Location = New System.Drawing.Point(120, 58)
        Me.txtSS.Name = "txtSS"
        Me.txtSS.Size = New System.Drawing.Size(110, 20)
        Me.txtSS.TabIndex = 21
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(238, 61)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(110, 20)
        Me.Label143.TabIndex = 22
        Me.Label143.Text = "G FORCE"
        '
        'txtgforce
        '
        Me.txtgforce.Location = New System.Drawing.Point(352, 58)
        Me.txtgforce.Name = "txtgforce"
        Me.txtgforce.Size = New System.Drawing.Size(110, 20)
        Me.txtgforce.TabIndex = 23
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(470, 61)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(110, 20)
        Me.Label147.TabIndex = 24
        Me.Label147.Text = "ELEV TRIM"
        '
        'txtelevtrim
        '
        Me.txtelevtrim.Location = New System.Drawing.Point(584, 58)
        Me.txtelevtrim.Name = "txtelevtrim"
        Me.txtelevtrim.Size = New System.Drawing.Size(110, 20)
        Me.txtelevtrim.TabIndex = 25
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(702, 61)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(111, 20)
        Me.Label96.TabIndex = 26
        Me.Label96.Text = "FULL FLAP STALL"
        '
        'txtFFStll
        '
        Me.txtFFStll.Location = New System.Drawing.Point(817, 58)
        Me.txtFFStll.Name = "txtFFStll"
        Me.txtFFStll.Size = New System.Drawing.Size(110, 20)
        Me.txtFFStll.TabIndex = 27
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(935, 61)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(110, 20)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "CLEAN STALL"
        '
        'txtClnStll
        '
        Me.txtClnStll.Location = New System.Drawing.Point(1049, 58)
        Me.txtClnStll.Name = "txtClnStll"
        Me.txtClnStll.Size = New System.Drawing.Size(110, 20)
        Me.txtClnStll.TabIndex = 29
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(6, 87)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(110, 20)
        Me.Label111.TabIndex = 30
        Me.Label111.Text = "LAT (deg)"
        '
        'txtLAT
        '
        Me.txtLAT.Location = New System.Drawing.Point(120, 84)
        Me.txtLAT.Name = "txtLAT"
        Me.txtLAT.Size = New System.Drawing.Size(110, 20)
        Me.txtLAT.TabIndex = 31
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(238, 87)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(110, 20)
        Me.Label110.TabIndex = 32
        Me.Label110.Text = "LAT (min)"
        '
        'txtLAT1
        '
        Me.txtLAT1.Location = New System.Drawing.Point(352, 84)
        Me.txtLAT1.Name = "txtLAT1"
        Me.txtLAT1.Size = New System.Drawing.Size(110, 20)
        Me.txtLAT1.TabIndex = 33
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(470, 87)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(110, 20)
        Me.Label109.TabIndex = 34
        Me.Label109.Text = "LON (deg)"
        '
        'txtLONG
        '
        Me.txtLONG.Location = New System.Drawing.Point(584, 84)
        Me.txtLONG.Name = "txtLONG"
        Me.txtLONG.Size = New System.Drawing.Size(110, 20)
        Me.txtLONG.TabIndex = 35
        '
        'Label206
        '
        Me.Label206.Location = New System.Drawing.Point(702, 87)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(110, 20)
        Me.Label206.TabIndex = 36
        Me.Label206.Text = "LON (min)"
        '
        'txtLONG1
        '
        Me.txtLONG1.Location = New System.Drawing.Point(816, 84)
        Me.txtLONG1.Name = "txtLONG1"
        Me.txtLONG1.Size = New System.Drawing.Size(110, 20)
        Me.txtLONG1.TabIndex = 37
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(934, 87)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(110, 20)
        Me.Label64.TabIndex = 38
        Me.Label64.Text = "SEASON"
        '
        'txtSEASON
        '
        Me.txtSEASON.Location = New System.Drawing.Point(1048, 84)
        Me.txtSEASON.Name = "txtSEASON"
        Me.txtSEASON.Size = New System.Drawing.Size(110, 20)
        Me.txtSEASON.TabIndex = 39
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(6, 113)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(110, 20)
        Me.Label76.TabIndex = 40
        Me.Label76.Text = "RUNWAY STATE"
        '
        'txtRWYcond
        '
        Me.txtRWYcond.Location = New System.Drawing.Point(120, 110)
        Me.txtRWYcond.Name = "txtRWYcond"
        Me.txtRWYcond.Size = New System.Drawing.Size(110, 20)
        Me.txtRWYcond.TabIndex = 41
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.txtIAS)
        Me.TabPage8.Controls.Add(Me.Label61)
        Me.TabPage8.Controls.Add(Me.txtTAS)
        Me.TabPage8.Controls.Add(Me.Label60)
        Me.TabPage8.Controls.Add(Me.txtGS)
        Me.TabPage8.Controls.Add(Me.Label221)
        Me.TabPage8.Controls.Add(Me.txtALT)
        Me.TabPage8.Controls.Add(Me.Label220)
        Me.TabPage8.Controls.Add(Me.txtAGL)
        Me.TabPage8.Controls.Add(Me.Label202)
        Me.TabPage8.Controls.Add(Me.txtVS)
        Me.TabPage8.Controls.Add(Me.Label204)
        Me.TabPage8.Controls.Add(Me.txtHDG)
        Me.TabPage8.Controls.Add(Me.Label203)
        Me.TabPage8.Controls.Add(Me.txtMHDG)
        Me.TabPage8.Controls.Add(Me.Label205)
        Me.TabPage8.Controls.Add(Me.txtBANK)
        Me.TabPage8.Controls.Add(Me.Label72)
        Me.TabPage8.Controls.Add(Me.txtPITCH)
        Me.TabPage8.Controls.Add(Me.Label71)
        Me.TabPage8.Controls.Add(Me.txtSS)
        Me.TabPage8.Controls.Add(Me.Label94)
        Me.TabPage8.Controls.Add(Me.txtgforce)
        Me.TabPage8.Controls.Add(Me.Label143)
        Me.TabPage8.Controls.Add(Me.txtelevtrim)
        Me.TabPage8.Controls.Add(Me.Label147)
        Me.TabPage8.Controls.Add(Me.txtFFStll)
        Me.TabPage8.Controls.Add(Me.Label96)
        Me.TabPage8.Controls.Add(Me.txtClnStll)
        Me.TabPage8.Controls.Add(Me.Label63)
        Me.TabPage8.Controls.Add(Me.txtLAT)
        Me.TabPage8.Controls.Add(Me.Label111)
        Me.TabPage8.Controls.Add(Me.txtLAT1)
        Me.TabPage8.Controls.Add(Me.Label110)
        Me.TabPage8.Controls.Add(Me.txtLONG)
        Me.TabPage8.Controls.Add(Me.Label109)
        Me.TabPage8.Controls.Add(Me.txtLONG1)
        Me.TabPage8.Controls.Add(Me.Label206)
        Me.TabPage8.Controls.Add(Me.txtSEASON)
        Me.TabPage8.Controls.Add(Me.Label64)
        Me.TabPage8.Controls.Add(Me.txtRWYcond)
        Me.TabPage8.Controls.Add(Me.Label76)
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1324, 142)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "FLIGHT"
        '
        'Label256
        '
        Me.Label256.Location = New System.Drawing.Point(6, 9)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(110, 20)
        Me.Label256.TabIndex = 0
        Me.Label256.Text = "ENG1 N1 %"
        '
        'txtENG1N1
        '
        Me.txtENG1N1.Location = New System.Drawing.Point(120, 6)
        Me.txtENG1N1.Name = "txtENG1N1"
        Me.txtENG1N1.Size = New System.Drawing.Size(110, 20)
        Me.txtENG1N1.TabIndex = 1
        '
        'Label257
        '
        Me.Label257.Location = New System.Drawing.Point(238, 9)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(110, 20)
        Me.Label257.TabIndex = 2
        Me.Label257.Text = "ENG2 N1 %"
        '
        'txtENG2N1
        '
        Me.txtENG2N1.Location = New System.Drawing.Point(352, 6)
        Me.txtENG2N1.Name = "txtENG2N1"
        Me.txtENG2N1.Size = New System.Drawing.Size(110, 20)
        Me.txtENG2N1.TabIndex = 3
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(470, 9)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(110, 20)
        Me.Label75.TabIndex = 4
        Me.Label75.Text = "ENG3 N1 %"
        '
        'txtENG3N1
        '
        Me.txtENG3N1.Location = New System.Drawing.Point(584, 6)
        Me.txtENG3N1.Name = "txtENG3N1"
        Me.txtENG3N1.Size = New System.Drawing.Size(110, 20)
        Me.txtENG3N1.TabIndex = 5
        '
        'Label397
        '
        Me.Label397.Location = New System.Drawing.Point(702, 9)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(110, 20)
        Me.Label397.TabIndex = 6
        Me.Label397.Text = "ENG4 N1 %"
        '
        'txtENG4N1
        '
        Me.txtENG4N1.Location = New System.Drawing.Point(816, 6)
        Me.txtENG4N1.Name = "txtENG4N1"
        Me.txtENG4N1.Size = New System.Drawing.Size(110, 20)
        Me.txtENG4N1.TabIndex = 7
        '
        'Label401
        '
        Me.Label401.Location = New System.Drawing.Point(934, 9)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(110, 20)
        Me.Label401.TabIndex = 8
        Me.Label401.Text = "ENG1 N2 %"
        '
        'txtENG1N2
        '
        Me.txtENG1N2.Location = New System.Drawing.Point(1048, 6)
        Me.txtENG1N2.Name = "txtENG1N2"
        Me.txtENG1N2.Size = New System.Drawing.Size(110, 20)
        Me.txtENG1N2.TabIndex = 9
        '
        'Label400
        '
        Me.Label400.Location = New System.Drawing.Point(6, 35)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(110, 20)
        Me.Label400.TabIndex = 10
        Me.Label400.Text = "ENG2 N2 %"
        '
        'txtENG2N2
        '
        Me.txtENG2N2.Location = New System.Drawing.Point(120, 32)
        Me.txtENG2N2.Name = "txtENG2N2"
        Me.txtENG2N2.Size = New System.Drawing.Size(110, 20)
        Me.txtENG2N2.TabIndex = 11
        '
        'Label399
        '
        Me.Label399.Location = New System.Drawing.Point(238, 35)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(110, 20)
        Me.Label399.TabIndex = 12
        Me.Label399.Text = "ENG3 N2 %"
        '
        'txtENG3N2
        '
        Me.txtENG3N2.Location = New System.Drawing.Point(352, 32)
        Me.txtENG3N2.Name = "txtENG3N2"
        Me.txtENG3N2.Size = New System.Drawing.Size(110, 20)
        Me.txtENG3N2.TabIndex = 13
        '
        'Label333
        '
        Me.Label333.Location = New System.Drawing.Point(470, 35)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(110, 20)
        Me.Label333.TabIndex = 14
        Me.Label333.Text = "ENG4 N2 %"
        '
        'txtENG4N2
        '
        Me.txtENG4N2.Location = New System.Drawing.Point(584, 32)
        Me.txtENG4N2.Name = "txtENG4N2"
        Me.txtENG4N2.Size = New System.Drawing.Size(110, 20)
        Me.txtENG4N2.TabIndex = 15
        '
        'Label330
        '
        Me.Label330.Location = New System.Drawing.Point(702, 35)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(110, 20)
        Me.Label330.TabIndex = 16
        Me.Label330.Text = "ENG1 RPM"
        '
        'eng1RPM
        '
        Me.eng1RPM.Location = New System.Drawing.Point(816, 32)
        Me.eng1RPM.Name = "eng1RPM"
        Me.eng1RPM.Size = New System.Drawing.Size(110, 20)
        Me.eng1RPM.TabIndex = 17
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(934, 35)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(110, 20)
        Me.Label85.TabIndex = 18
        Me.Label85.Text = "ENG2 RPM"
        '
        'eng2RPM
        '
        Me.eng2RPM.Location = New System.Drawing.Point(1048, 32)
        Me.eng2RPM.Name = "eng2RPM"
        Me.eng2RPM.Size = New System.Drawing.Size(110, 20)
        Me.eng2RPM.TabIndex = 19
        '
        'Label386
        '
        Me.Label386.Location = New System.Drawing.Point(6, 61)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(110, 20)
        Me.Label386.TabIndex = 20
        Me.Label386.Text = "ENG3 RPM"
        '
        'eng3RPM
        '
        Me.eng3RPM.Location = New System.Drawing.Point(120, 58)
        Me.eng3RPM.Name = "eng3RPM"
        Me.eng3RPM.Size = New System.Drawing.Size(110, 20)
        Me.eng3RPM.TabIndex = 21
        '
        'Label385
        '
        Me.Label385.Location = New System.Drawing.Point(238, 61)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(110, 20)
        Me.Label385.TabIndex = 22
        Me.Label385.Text = "ENG4 RPM"
        '
        'eng4RPM
        '
        Me.eng4RPM.Location = New System.Drawing.Point(352, 58)
        Me.eng4RPM.Name = "eng4RPM"
        Me.eng4RPM.Size = New System.Drawing.Size(110, 20)
        Me.eng4RPM.TabIndex = 23
        '
        'Label352
        '
        Me.Label352.Location = New System.Drawing.Point(470, 61)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(110, 20)
        Me.Label352.TabIndex = 24
        Me.Label352.Text = "ENG1 MANIFOLD"
        '
        'eng1man
        '
        Me.eng1man.Location = New System.Drawing.Point(584, 58)
        Me.eng1man.Name = "eng1man"
        Me.eng1man.Size = New System.Drawing.Size(110, 20)
        Me.eng1man.TabIndex = 25
        '
        'Label351
        '
        Me.Label351.Location = New System.Drawing.Point(702, 61)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(110, 20)
        Me.Label351.TabIndex = 26
        Me.Label351.Text = "ENG2 MANIFOLD"
        '
        'eng2man
        '
        Me.eng2man.Location = New System.Drawing.Point(816, 58)
        Me.eng2man.Name = "eng2man"
        Me.eng2man.Size = New System.Drawing.Size(110, 20)
        Me.eng2man.TabIndex = 27
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.txtENG1N1)
        Me.TabPage9.Controls.Add(Me.Label256)
        Me.TabPage9.Controls.Add(Me.txtENG2N1)
        Me.TabPage9.Controls.Add(Me.Label257)
        Me.TabPage9.Controls.Add(Me.txtENG3N1)
        Me.TabPage9.Controls.Add(Me.Label75)
        Me.TabPage9.Controls.Add(Me.txtENG4N1)
        Me.TabPage9.Controls.Add(Me.Label397)
        Me.TabPage9.Controls.Add(Me.txtENG1N2)
        Me.TabPage9.Controls.Add(Me.Label401)
        Me.TabPage9.Controls.Add(Me.txtENG2N2)
        Me.TabPage9.Controls.Add(Me.Label400)
        Me.TabPage9.Controls.Add(Me.txtENG3N2)
        Me.TabPage9.Controls.Add(Me.Label399)
        Me.TabPage9.Controls.Add(Me.txtENG4N2)
        Me.TabPage9.Controls.Add(Me.Label333)
        Me.TabPage9.Controls.Add(Me.eng1RPM)
        Me.TabPage9.Controls.Add(Me.Label330)
        Me.TabPage9.Controls.Add(Me.eng2RPM)
        Me.TabPage9.Controls.Add(Me.Label85)
        Me.TabPage9.Controls.Add(Me.eng3RPM)
        Me.TabPage9.Controls.Add(Me.Label386)
        Me.TabPage9.Controls.Add(Me.eng4RPM)
        Me.TabPage9.Controls.Add(Me.Label385)
        Me.TabPage9.Controls.Add(Me.eng1man)
        Me.TabPage9.Controls.Add(Me.Label352)
        Me.TabPage9.Controls.Add(Me.eng2man)
        Me.TabPage9.Controls.Add(Me.Label351)
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1324, 142)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "ENGINES"
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage8)
        Me.TabControl4.Controls.Add(Me.TabPage9)
        Me.TabControl4.Location = New System.Drawing.Point(6, 416)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.Size = New System.Drawing.Size(1332, 168)
        Me.TabControl4.TabIndex = 27
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(6, 6)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 20)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "FSUIPC version:"
        '
        'txtFSUIPC
        '
        Me.txtFSUIPC.Location = New System.Drawing.Point(164, 6)
        Me.txtFSUIPC.Name = "txtFSUIPC"
        Me.txtFSUIPC.Size = New System.Drawing.Size(110, 20)
        Me.txtFSUIPC.TabIndex = 1
        '
        'Label345
        '
        Me.Label345.Location = New System.Drawing.Point(282, 9)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(110, 20)
        Me.Label345.TabIndex = 2
        Me.Label345.Text = "SIMULATOR"
        '
        'txtMSFS
        '
        Me.txtMSFS.Location = New System.Drawing.Point(396, 6)
        Me.txtMSFS.Name = "txtMSFS"
        Me.txtMSFS.Size = New System.Drawing.Size(110, 20)
        Me.txtMSFS.TabIndex = 3
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 23)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(110, 20)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "WIDEFS VERSION"
        '
        'txtWIDEFS
        '
        Me.txtWIDEFS.Location = New System.Drawing.Point(122, 20)
        Me.txtWIDEFS.Name = "txtWIDEFS"
        Me.txtWIDEFS.Size = New System.Drawing.Size(110, 20)
        Me.txtWIDEFS.TabIndex = 1
        '
        'Labelwidefs
        '
        Me.Labelwidefs.Location = New System.Drawing.Point(8, 46)
        Me.Labelwidefs.Name = "Labelwidefs"
        Me.Labelwidefs.Size = New System.Drawing.Size(150, 20)
        Me.Labelwidefs.TabIndex = 2
        Me.Labelwidefs.Text = "---"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtWIDEFS)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.Labelwidefs)
        Me.GroupBox2.Location = New System.Drawing.Point(514, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 74)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "WIDEFS"
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.Label57)
        Me.TabPage34.Controls.Add(Me.txtFSUIPC)
        Me.TabPage34.Controls.Add(Me.txtMSFS)
        Me.TabPage34.Controls.Add(Me.Label345)
        Me.TabPage34.Controls.Add(Me.GroupBox2)
        Me.TabPage34.AutoScroll = True
        Me.TabPage34.Location = New System.Drawing.Point(4, 22)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Size = New System.Drawing.Size(1324, 200)
        Me.TabPage34.TabIndex = 0
        Me.TabPage34.Text = "SIM LINK"
        '
        'Label184
        '
        Me.Label184.Location = New System.Drawing.Point(8, 23)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(110, 20)
        Me.Label184.TabIndex = 0
        Me.Label184.Text = "PM SYSTEMS"
        '
        'txtPMSYSver
        '
        Me.txtPMSYSver.Location = New System.Drawing.Point(122, 20)
        Me.txtPMSYSver.Name = "txtPMSYSver"
        Me.txtPMSYSver.Size = New System.Drawing.Size(110, 20)
        Me.txtPMSYSver.TabIndex = 1
        '
        'Label183
        '
        Me.Label183.Location = New System.Drawing.Point(8, 49)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(110, 20)
        Me.Label183.TabIndex = 2
        Me.Label183.Text = "FCU"
        '
        'txtFCUver
        '
        Me.txtFCUver.Location = New System.Drawing.Point(122, 46)
        Me.txtFCUver.Name = "txtFCUver"
        Me.txtFCUver.Size = New System.Drawing.Size(110, 20)
        Me.txtFCUver.TabIndex = 3
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(8, 75)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(110, 20)
        Me.Label149.TabIndex = 4
        Me.Label149.Text = "MCDU"
        '
        'txtMCDUver
        '
        Me.txtMCDUver.Location = New System.Drawing.Point(122, 72)
        Me.txtMCDUver.Name = "txtMCDUver"
        Me.txtMCDUver.Size = New System.Drawing.Size(110, 20)
        Me.txtMCDUver.TabIndex = 5
        '
        'Label181
        '
        Me.Label181.Location = New System.Drawing.Point(8, 101)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(110, 20)
        Me.Label181.TabIndex = 6
        Me.Label181.Text = "GC"
        '
        'txtGCver
        '
        Me.txtGCver.Location = New System.Drawing.Point(122, 98)
        Me.txtGCver.Name = "txtGCver"
        Me.txtGCver.Size = New System.Drawing.Size(110, 20)
        Me.txtGCver.TabIndex = 7
        '
        'Label182
        '
        Me.Label182.Location = New System.Drawing.Point(8, 127)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(110, 20)
        Me.Label182.TabIndex = 8
        Me.Label182.Text = "PM SOUNDS"
        '
        'txtPMSNDSver
        '
        Me.txtPMSNDSver.Location = New System.Drawing.Point(122, 124)
        Me.txtPMSNDSver.Name = "txtPMSNDSver"
        Me.txtPMSNDSver.Size = New System.Drawing.Size(110, 20)
        Me.txtPMSNDSver.TabIndex = 9
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtPMSYSver)
        Me.GroupBox5.Controls.Add(Me.Label184)
        Me.GroupBox5.Controls.Add(Me.txtFCUver)
        Me.GroupBox5.Controls.Add(Me.Label183)
        Me.GroupBox5.Controls.Add(Me.txtMCDUver)
        Me.GroupBox5.Controls.Add(Me.Label149)
        Me.GroupBox5.Controls.Add(Me.txtGCver)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Controls.Add(Me.txtPMSNDSver)
        Me.GroupBox5.Controls.Add(Me.Label182)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(240, 152)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "PM VERSIONS"
        '
        'TabPage41
        '
        Me.TabPage41.Controls.Add(Me.GroupBox5)
        Me.TabPage41.AutoScroll = True
        Me.TabPage41.Location = New System.Drawing.Point(4, 22)
        Me.TabPage41.Name = "TabPage41"
        Me.TabPage41.Size = New System.Drawing.Size(1324, 200)
        Me.TabPage41.TabIndex = 1
        Me.TabPage41.Text = "VERSIONS"
        '
        'CheckBox127
        '
        Me.CheckBox127.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox127.TabIndex = 0
        Me.CheckBox127.Text = "GA LOOK"
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.Text = "AUTO LOG"
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Text = "AIRBUS FLAPS"
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox17.TabIndex = 3
        Me.CheckBox17.Text = "TRIM TO ZERO"
        '
        'chkFOqnh
        '
        Me.chkFOqnh.Location = New System.Drawing.Point(8, 72)
        Me.chkFOqnh.Name = "chkFOqnh"
        Me.chkFOqnh.Size = New System.Drawing.Size(190, 20)
        Me.chkFOqnh.TabIndex = 4
        Me.chkFOqnh.Text = "FO QNH"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(206, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 5
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(262, 72)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 6
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(318, 72)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 7
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(8, 126)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox15.TabIndex = 8
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox127)
        Me.GroupBox15.Controls.Add(Me.CheckBox15)
        Me.GroupBox15.Controls.Add(Me.CheckBox16)
        Me.GroupBox15.Controls.Add(Me.CheckBox17)
        Me.GroupBox15.Controls.Add(Me.chkFOqnh)
        Me.GroupBox15.Controls.Add(Me.PictureBox1)
        Me.GroupBox15.Controls.Add(Me.PictureBox5)
        Me.GroupBox15.Controls.Add(Me.PictureBox8)
        Me.GroupBox15.Controls.Add(Me.PictureBox15)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(404, 182)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.Text = "OPTIONS"
        '
        'wxron
        '
        Me.wxron.Location = New System.Drawing.Point(8, 20)
        Me.wxron.Name = "wxron"
        Me.wxron.Size = New System.Drawing.Size(190, 20)
        Me.wxron.TabIndex = 0
        Me.wxron.Text = "WEATHER ON"
        '
        'navon
        '
        Me.navon.Location = New System.Drawing.Point(206, 20)
        Me.navon.Name = "navon"
        Me.navon.Size = New System.Drawing.Size(190, 20)
        Me.navon.TabIndex = 1
        Me.navon.Text = "NAV DB ON"
        '
        'trafficon
        '
        Me.trafficon.Location = New System.Drawing.Point(8, 46)
        Me.trafficon.Name = "trafficon"
        Me.trafficon.Size = New System.Drawing.Size(190, 20)
        Me.trafficon.TabIndex = 2
        Me.trafficon.Text = "TRAFFIC ON"
        '
        'failureon
        '
        Me.failureon.Location = New System.Drawing.Point(206, 46)
        Me.failureon.Name = "failureon"
        Me.failureon.Size = New System.Drawing.Size(190, 20)
        Me.failureon.TabIndex = 3
        Me.failureon.Text = "FAILURES ON"
        '
        'foreflighton
        '
        Me.foreflighton.Location = New System.Drawing.Point(8, 72)
        Me.foreflighton.Name = "foreflighton"
        Me.foreflighton.Size = New System.Drawing.Size(190, 20)
        Me.foreflighton.TabIndex = 4
        Me.foreflighton.Text = "FOREFLIGHT ON"
        '
        'CheckBox145
        '
        Me.CheckBox145.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox145.Name = "CheckBox145"
        Me.CheckBox145.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox145.TabIndex = 5
        Me.CheckBox145.Text = "AUTO RECORD"
        '
        'CheckBox146
        '
        Me.CheckBox146.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox146.Name = "CheckBox146"
        Me.CheckBox146.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox146.TabIndex = 6
        Me.CheckBox146.Text = "NO ASK ON RECORD"
        '
        'Button209
        '
        Me.Button209.Location = New System.Drawing.Point(206, 98)
        Me.Button209.Name = "Button209"
        Me.Button209.Size = New System.Drawing.Size(150, 26)
        Me.Button209.TabIndex = 7
        Me.Button209.Text = "RESET DEFAULTS"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.wxron)
        Me.GroupBox53.Controls.Add(Me.navon)
        Me.GroupBox53.Controls.Add(Me.trafficon)
        Me.GroupBox53.Controls.Add(Me.failureon)
        Me.GroupBox53.Controls.Add(Me.foreflighton)
        Me.GroupBox53.Controls.Add(Me.CheckBox145)
        Me.GroupBox53.Controls.Add(Me.CheckBox146)
        Me.GroupBox53.Controls.Add(Me.Button209)
        Me.GroupBox53.Location = New System.Drawing.Point(418, 6)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(404, 132)
        Me.GroupBox53.TabIndex = 1
        Me.GroupBox53.Text = "DEFAULTS"
        '
        'TabPage42
        '
        Me.TabPage42.Controls.Add(Me.GroupBox15)
        Me.TabPage42.Controls.Add(Me.GroupBox53)
        Me.TabPage42.AutoScroll = True
        Me.TabPage42.Location = New System.Drawing.Point(4, 22)
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.Size = New System.Drawing.Size(1324, 200)
        Me.TabPage42.TabIndex = 2
        Me.TabPage42.Text = "OPTIONS"
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(8, 20)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(150, 26)
        Me.Button60.TabIndex = 0
        Me.Button60.Text = "LOAD IS.CFG"
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(8, 52)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(150, 26)
        Me.Button61.TabIndex = 1
        Me.Button61.Text = "SAVE IS.CFG"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button60)
        Me.GroupBox9.Controls.Add(Me.Button61)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(166, 86)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.Text = "SETTINGS FILE"
        '
        'TabPage43
        '
        Me.TabPage43.Controls.Add(Me.GroupBox9)
        Me.TabPage43.AutoScroll = True
        Me.TabPage43.Location = New System.Drawing.Point(4, 22)
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.Size = New System.Drawing.Size(1324, 200)
        Me.TabPage43.TabIndex = 3
        Me.TabPage43.Text = "IS.CFG"
        '
        'chkMaster
        '
        Me.chkMaster.Location = New System.Drawing.Point(6, 6)
        Me.chkMaster.Name = "chkMaster"
        Me.chkMaster.Size = New System.Drawing.Size(190, 20)
        Me.chkMaster.TabIndex = 0
        Me.chkMaster.Text = "MASTER OFF"
        '
        'chkAvionics
        '
        Me.chkAvionics.Location = New System.Drawing.Point(204, 6)
        Me.chkAvionics.Name = "chkAvionics"
        Me.chkAvionics.Size = New System.Drawing.Size(190, 20)
        Me.chkAvionics.TabIndex = 1
        Me.chkAvionics.Text = "AVIONICS OFF"
        '
        'chkBeacon
        '
        Me.chkBeacon.Location = New System.Drawing.Point(402, 6)
        Me.chkBeacon.Name = "chkBeacon"
        Me.chkBeacon.Size = New System.Drawing.Size(190, 20)
        Me.chkBeacon.TabIndex = 2
        Me.chkBeacon.Text = "BEACON"
        '
        'chkLanding
        '
        Me.chkLanding.Location = New System.Drawing.Point(600, 6)
        Me.chkLanding.Name = "chkLanding"
        Me.chkLanding.Size = New System.Drawing.Size(190, 20)
        Me.chkLanding.TabIndex = 3
        Me.chkLanding.Text = "LANDING"
        '
        'chkTaxi
        '
        Me.chkTaxi.Location = New System.Drawing.Point(798, 6)
        Me.chkTaxi.Name = "chkTaxi"
        Me.chkTaxi.Size = New System.Drawing.Size(190, 20)
        Me.chkTaxi.TabIndex = 4
        Me.chkTaxi.Text = "TAXI"
        '
        'chkStrobes
        '
        Me.chkStrobes.Location = New System.Drawing.Point(996, 6)
        Me.chkStrobes.Name = "chkStrobes"
        Me.chkStrobes.Size = New System.Drawing.Size(190, 20)
        Me.chkStrobes.TabIndex = 5
        Me.chkStrobes.Text = "STROBES"
        '
        'chkNavigation
        '
        Me.chkNavigation.Location = New System.Drawing.Point(6, 32)
        Me.chkNavigation.Name = "chkNavigation"
        Me.chkNavigation.Size = New System.Drawing.Size(190, 20)
        Me.chkNavigation.TabIndex = 6
        Me.chkNavigation.Text = "NAV"
        '
        'TabPage44
        '
        Me.TabPage44.Controls.Add(Me.chkMaster)
        Me.TabPage44.Controls.Add(Me.chkAvionics)
        Me.TabPage44.Controls.Add(Me.chkBeacon)
        Me.TabPage44.Controls.Add(Me.chkLanding)
        Me.TabPage44.Controls.Add(Me.chkTaxi)
        Me.TabPage44.Controls.Add(Me.chkStrobes)
        Me.TabPage44.Controls.Add(Me.chkNavigation)
        Me.TabPage44.AutoScroll = True
        Me.TabPage44.Location = New System.Drawing.Point(4, 22)
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.Size = New System.Drawing.Size(1324, 200)
        Me.TabPage44.TabIndex = 4
        Me.TabPage44.Text = "SWITCHES"
        '
        'TabControl12
        '
        Me.TabControl12.Controls.Add(Me.TabPage34)
        Me.TabControl12.Controls.Add(Me.TabPage41)
        Me.TabControl12.Controls.Add(Me.TabPage42)
        Me.TabControl12.Controls.Add(Me.TabPage43)
        Me.TabControl12.Controls.Add(Me.TabPage44)
        Me.TabControl12.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl12.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl12.Location = New System.Drawing.Point(6, 590)
        Me.TabControl12.Name = "TabControl12"
        Me.TabControl12.Size = New System.Drawing.Size(1332, 226)
        Me.TabControl12.TabIndex = 28
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(6, 822)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(150, 26)
        Me.Button19.TabIndex = 29
        Me.Button19.Text = "SYNC TIME (PC UTC)"
        '
        'GENERAL
        '
        Me.GENERAL.Controls.Add(Me.Label13)
        Me.GENERAL.Controls.Add(Me.btnStart)
        Me.GENERAL.Controls.Add(Me.Button1)
        Me.GENERAL.Controls.Add(Me.txtFSDateTime)
        Me.GENERAL.Controls.Add(Me.label3)
        Me.GENERAL.Controls.Add(Me.txtSYSDateTime)
        Me.GENERAL.Controls.Add(Me.Label8)
        Me.GENERAL.Controls.Add(Me.txtFSUTCDateTime)
        Me.GENERAL.Controls.Add(Me.Label19)
        Me.GENERAL.Controls.Add(Me.txtUTCDateTime)
        Me.GENERAL.Controls.Add(Me.Label74)
        Me.GENERAL.Controls.Add(Me.txtFPS)
        Me.GENERAL.Controls.Add(Me.Label73)
        Me.GENERAL.Controls.Add(Me.GroupBox17)
        Me.GENERAL.Controls.Add(Me.gbxGENERALSU)
        Me.GENERAL.Controls.Add(Me.gbxPMSYSTEMSa320)
        Me.GENERAL.Controls.Add(Me.start737)
        Me.GENERAL.Controls.Add(Me.startAST)
        Me.GENERAL.Controls.Add(Me.gbxAP)
        Me.GENERAL.Controls.Add(Me.gbxMCP)
        Me.GENERAL.Controls.Add(Me.gbxFCUast)
        Me.GENERAL.Controls.Add(Me.GroupBox6)
        Me.GENERAL.Controls.Add(Me.GroupBox1)
        Me.GENERAL.Controls.Add(Me.GroupBox14)
        Me.GENERAL.Controls.Add(Me.GroupBox11)
        Me.GENERAL.Controls.Add(Me.Panel1)
        Me.GENERAL.Controls.Add(Me.Panel10)
        Me.GENERAL.Controls.Add(Me.TabControl4)
        Me.GENERAL.Controls.Add(Me.TabControl12)
        Me.GENERAL.Controls.Add(Me.Button19)
        Me.GENERAL.AutoScroll = True
        Me.GENERAL.Location = New System.Drawing.Point(4, 22)
        Me.GENERAL.Name = "GENERAL"
        Me.GENERAL.TabIndex = 0
        Me.GENERAL.Text = "GENERAL"
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox11.TabIndex = 0
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(62, 6)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox12.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(8, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 150)
        Me.ListBox1.TabIndex = 0
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(8, 179)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(110, 20)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "WAKING"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(122, 176)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar1.TabIndex = 2
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(8, 202)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(150, 26)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "WAKE SELECTED PC"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(166, 202)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(150, 26)
        Me.Button13.TabIndex = 4
        Me.Button13.Text = "WAKE ALL PCs"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ListBox1)
        Me.GroupBox7.Controls.Add(Me.ProgressBar1)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.Button12)
        Me.GroupBox7.Controls.Add(Me.Button13)
        Me.GroupBox7.Location = New System.Drawing.Point(118, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(324, 236)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.Text = "WAKE ON LAN"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(8, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(150, 26)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "TURN PCs OFF"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(8, 52)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(150, 26)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "RESTART WIDECLIENT"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button7)
        Me.GroupBox12.Controls.Add(Me.Button9)
        Me.GroupBox12.Location = New System.Drawing.Point(450, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(166, 86)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.Text = "WIDECLIENT"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(8, 20)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(150, 26)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "START SIM + WAKE PCs"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(8, 52)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(150, 26)
        Me.Button23.TabIndex = 1
        Me.Button23.Text = "START SIMULATOR"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(8, 84)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(150, 26)
        Me.Button22.TabIndex = 2
        Me.Button22.Text = "STOP SIMULATOR"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button11)
        Me.GroupBox13.Controls.Add(Me.Button23)
        Me.GroupBox13.Controls.Add(Me.Button22)
        Me.GroupBox13.Location = New System.Drawing.Point(624, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(166, 118)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.Text = "SIMULATOR PCs"
        '
        'lbxNETWORK
        '
        Me.lbxNETWORK.Location = New System.Drawing.Point(450, 130)
        Me.lbxNETWORK.Name = "lbxNETWORK"
        Me.lbxNETWORK.Size = New System.Drawing.Size(600, 220)
        Me.lbxNETWORK.TabIndex = 5
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(1058, 6)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(150, 26)
        Me.Button32.TabIndex = 6
        Me.Button32.Text = "SAVE LOG"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(1058, 38)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(150, 26)
        Me.Button33.TabIndex = 7
        Me.Button33.Text = "CLEAR LOG"
        '
        'CheckBox128
        '
        Me.CheckBox128.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox128.TabIndex = 0
        Me.CheckBox128.Text = "FOREFLIGHT GPS"
        '
        'RadioButton17
        '
        Me.RadioButton17.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton17.TabIndex = 1
        Me.RadioButton17.Text = "BROADCAST"
        '
        'RadioButton18
        '
        Me.RadioButton18.Location = New System.Drawing.Point(8, 72)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton18.TabIndex = 2
        Me.RadioButton18.Text = "IP"
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(8, 101)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(110, 20)
        Me.Label118.TabIndex = 3
        Me.Label118.Text = "FOREFLIGHT IP"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(122, 98)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(110, 20)
        Me.txtIP.TabIndex = 4
        '
        'Label292
        '
        Me.Label292.Location = New System.Drawing.Point(8, 124)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(150, 20)
        Me.Label292.TabIndex = 5
        Me.Label292.Text = "---"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.CheckBox128)
        Me.GroupBox40.Controls.Add(Me.RadioButton17)
        Me.GroupBox40.Controls.Add(Me.RadioButton18)
        Me.GroupBox40.Controls.Add(Me.txtIP)
        Me.GroupBox40.Controls.Add(Me.Label118)
        Me.GroupBox40.Controls.Add(Me.Label292)
        Me.GroupBox40.Location = New System.Drawing.Point(1058, 70)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(240, 152)
        Me.GroupBox40.TabIndex = 8
        Me.GroupBox40.Text = "FOREFLIGHT GPS"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(1058, 231)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(110, 20)
        Me.Label90.TabIndex = 9
        Me.Label90.Text = "UDP FROM"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(1172, 228)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(110, 20)
        Me.TextBox85.TabIndex = 10
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(6, 251)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(110, 20)
        Me.Label91.TabIndex = 11
        Me.Label91.Text = "UDP DATA"
        '
        'TextBox86
        '
        Me.TextBox86.Multiline = True
        Me.TextBox86.Location = New System.Drawing.Point(120, 248)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(300, 60)
        Me.TextBox86.TabIndex = 12
        '
        'CheckBox107
        '
        Me.CheckBox107.Location = New System.Drawing.Point(1058, 254)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox107.TabIndex = 13
        Me.CheckBox107.Text = "UDP RECEIVE"
        '
        'NETWORK
        '
        Me.NETWORK.Controls.Add(Me.PictureBox11)
        Me.NETWORK.Controls.Add(Me.PictureBox12)
        Me.NETWORK.Controls.Add(Me.GroupBox7)
        Me.NETWORK.Controls.Add(Me.GroupBox12)
        Me.NETWORK.Controls.Add(Me.GroupBox13)
        Me.NETWORK.Controls.Add(Me.lbxNETWORK)
        Me.NETWORK.Controls.Add(Me.Button32)
        Me.NETWORK.Controls.Add(Me.Button33)
        Me.NETWORK.Controls.Add(Me.GroupBox40)
        Me.NETWORK.Controls.Add(Me.TextBox85)
        Me.NETWORK.Controls.Add(Me.Label90)
        Me.NETWORK.Controls.Add(Me.TextBox86)
        Me.NETWORK.Controls.Add(Me.Label91)
        Me.NETWORK.Controls.Add(Me.CheckBox107)
        Me.NETWORK.AutoScroll = True
        Me.NETWORK.Location = New System.Drawing.Point(4, 22)
        Me.NETWORK.Name = "NETWORK"
        Me.NETWORK.TabIndex = 1
        Me.NETWORK.Text = "NETWORK"
        '
        'Label358
        '
        Me.Label358.Location = New System.Drawing.Point(6, 9)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(110, 20)
        Me.Label358.TabIndex = 0
        Me.Label358.Text = "AIRPORT"
        '
        'ICAO
        '
        Me.ICAO.Location = New System.Drawing.Point(120, 6)
        Me.ICAO.Name = "ICAO"
        Me.ICAO.Size = New System.Drawing.Size(140, 21)
        Me.ICAO.TabIndex = 1
        '
        'Label359
        '
        Me.Label359.Location = New System.Drawing.Point(268, 9)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(110, 20)
        Me.Label359.TabIndex = 2
        Me.Label359.Text = "AIRPORT NAME"
        '
        'Label368
        '
        Me.Label368.Location = New System.Drawing.Point(382, 6)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(150, 20)
        Me.Label368.TabIndex = 3
        Me.Label368.Text = "---"
        '
        'Label360
        '
        Me.Label360.Location = New System.Drawing.Point(6, 36)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(110, 20)
        Me.Label360.TabIndex = 4
        Me.Label360.Text = "RUNWAY"
        '
        'RWY
        '
        Me.RWY.Location = New System.Drawing.Point(120, 33)
        Me.RWY.Name = "RWY"
        Me.RWY.Size = New System.Drawing.Size(140, 21)
        Me.RWY.TabIndex = 5
        '
        'Label361
        '
        Me.Label361.Location = New System.Drawing.Point(268, 36)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(110, 20)
        Me.Label361.TabIndex = 6
        Me.Label361.Text = "RWYALT"
        '
        'lblRWYALT
        '
        Me.lblRWYALT.Location = New System.Drawing.Point(382, 33)
        Me.lblRWYALT.Name = "lblRWYALT"
        Me.lblRWYALT.Size = New System.Drawing.Size(150, 20)
        Me.lblRWYALT.TabIndex = 7
        Me.lblRWYALT.Text = "---"
        '
        'Label366
        '
        Me.Label366.Location = New System.Drawing.Point(6, 63)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(110, 20)
        Me.Label366.TabIndex = 8
        Me.Label366.Text = "RWY HDG"
        '
        'Label365
        '
        Me.Label365.Location = New System.Drawing.Point(120, 60)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(150, 20)
        Me.Label365.TabIndex = 9
        Me.Label365.Text = "---"
        '
        'Label369
        '
        Me.Label369.Location = New System.Drawing.Point(278, 63)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(110, 20)
        Me.Label369.TabIndex = 10
        Me.Label369.Text = "ILS FREQ"
        '
        'Label367
        '
        Me.Label367.Location = New System.Drawing.Point(392, 60)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(150, 20)
        Me.Label367.TabIndex = 11
        Me.Label367.Text = "---"
        '
        'Label370
        '
        Me.Label370.Location = New System.Drawing.Point(6, 89)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(110, 20)
        Me.Label370.TabIndex = 12
        Me.Label370.Text = "GATE"
        '
        'GATE
        '
        Me.GATE.Location = New System.Drawing.Point(120, 86)
        Me.GATE.Name = "GATE"
        Me.GATE.Size = New System.Drawing.Size(140, 21)
        Me.GATE.TabIndex = 13
        '
        'RadioButton20
        '
        Me.RadioButton20.Location = New System.Drawing.Point(268, 86)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton20.TabIndex = 14
        Me.RadioButton20.Text = "RUNWAY"
        '
        'RadioButton19
        '
        Me.RadioButton19.Location = New System.Drawing.Point(6, 113)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton19.TabIndex = 15
        Me.RadioButton19.Text = "GATE"
        '
        'CheckBox132
        '
        Me.CheckBox132.Location = New System.Drawing.Point(204, 113)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox132.TabIndex = 16
        Me.CheckBox132.Text = "TUNE ILS"
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(402, 113)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox14.TabIndex = 17
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ICAO)
        Me.Panel5.Controls.Add(Me.Label358)
        Me.Panel5.Controls.Add(Me.Label368)
        Me.Panel5.Controls.Add(Me.Label359)
        Me.Panel5.Controls.Add(Me.RWY)
        Me.Panel5.Controls.Add(Me.Label360)
        Me.Panel5.Controls.Add(Me.lblRWYALT)
        Me.Panel5.Controls.Add(Me.Label361)
        Me.Panel5.Controls.Add(Me.Label365)
        Me.Panel5.Controls.Add(Me.Label366)
        Me.Panel5.Controls.Add(Me.Label367)
        Me.Panel5.Controls.Add(Me.Label369)
        Me.Panel5.Controls.Add(Me.GATE)
        Me.Panel5.Controls.Add(Me.Label370)
        Me.Panel5.Controls.Add(Me.RadioButton20)
        Me.Panel5.Controls.Add(Me.RadioButton19)
        Me.Panel5.Controls.Add(Me.CheckBox132)
        Me.Panel5.Controls.Add(Me.PictureBox14)
        Me.Panel5.Location = New System.Drawing.Point(6, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(548, 169)
        Me.Panel5.TabIndex = 0
        '
        'Label363
        '
        Me.Label363.Location = New System.Drawing.Point(6, 9)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(110, 20)
        Me.Label363.TabIndex = 0
        Me.Label363.Text = "POS"
        '
        'lblPOS
        '
        Me.lblPOS.Location = New System.Drawing.Point(120, 6)
        Me.lblPOS.Name = "lblPOS"
        Me.lblPOS.Size = New System.Drawing.Size(150, 20)
        Me.lblPOS.TabIndex = 1
        Me.lblPOS.Text = "Select aircraft position..."
        '
        'Label364
        '
        Me.Label364.Location = New System.Drawing.Point(6, 35)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(132, 20)
        Me.Label364.TabIndex = 2
        Me.Label364.Text = "RWY ALT +3000 (ft)"
        '
        'Label362
        '
        Me.Label362.Location = New System.Drawing.Point(142, 32)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(150, 20)
        Me.Label362.TabIndex = 3
        Me.Label362.Text = "---"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lblPOS)
        Me.Panel6.Controls.Add(Me.Label363)
        Me.Panel6.Controls.Add(Me.Label362)
        Me.Panel6.Controls.Add(Me.Label364)
        Me.Panel6.Location = New System.Drawing.Point(562, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(298, 60)
        Me.Panel6.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(868, 6)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(150, 26)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(1026, 6)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(150, 26)
        Me.Button93.TabIndex = 3
        Me.Button93.Text = "LIST RUNWAYS"
        '
        'Button188
        '
        Me.Button188.Location = New System.Drawing.Point(868, 38)
        Me.Button188.Name = "Button188"
        Me.Button188.Size = New System.Drawing.Size(150, 26)
        Me.Button188.TabIndex = 4
        Me.Button188.Text = "SKYVECTOR"
        '
        'Button189
        '
        Me.Button189.Location = New System.Drawing.Point(1026, 38)
        Me.Button189.Name = "Button189"
        Me.Button189.Size = New System.Drawing.Size(150, 26)
        Me.Button189.TabIndex = 5
        Me.Button189.Text = "AIRNAV"
        '
        'PictureBox47
        '
        Me.PictureBox47.Location = New System.Drawing.Point(1184, 6)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox47.TabIndex = 6
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.Panel5)
        Me.TabPage23.Controls.Add(Me.Panel6)
        Me.TabPage23.Controls.Add(Me.OK_Button)
        Me.TabPage23.Controls.Add(Me.Button93)
        Me.TabPage23.Controls.Add(Me.Button188)
        Me.TabPage23.Controls.Add(Me.Button189)
        Me.TabPage23.Controls.Add(Me.PictureBox47)
        Me.TabPage23.AutoScroll = True
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(1296, 296)
        Me.TabPage23.TabIndex = 0
        Me.TabPage23.Text = "RUNWAY / GATE"
        '
        'PictureBox30
        '
        Me.PictureBox30.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox30.TabIndex = 0
        '
        'PictureBox35
        '
        Me.PictureBox35.Location = New System.Drawing.Point(62, 6)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox35.TabIndex = 1
        '
        'PictureBox36
        '
        Me.PictureBox36.Location = New System.Drawing.Point(118, 6)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox36.TabIndex = 2
        '
        'PictureBox39
        '
        Me.PictureBox39.Location = New System.Drawing.Point(174, 6)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox39.TabIndex = 3
        '
        'PictureBox40
        '
        Me.PictureBox40.Location = New System.Drawing.Point(230, 6)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox40.TabIndex = 4
        '
        'PictureBox42
        '
        Me.PictureBox42.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox42.TabIndex = 5
        '
        'PictureBox43
        '
        Me.PictureBox43.Location = New System.Drawing.Point(62, 60)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox43.TabIndex = 6
        '
        'PictureBox44
        '
        Me.PictureBox44.Location = New System.Drawing.Point(118, 60)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox44.TabIndex = 7
        '
        'PictureBox41
        '
        Me.PictureBox41.Location = New System.Drawing.Point(174, 60)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox41.TabIndex = 8
        '
        'PictureBox38
        '
        Me.PictureBox38.Location = New System.Drawing.Point(230, 60)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox38.TabIndex = 9
        '
        'PictureBox45
        '
        Me.PictureBox45.Location = New System.Drawing.Point(6, 114)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox45.TabIndex = 10
        '
        'PictureBox37
        '
        Me.PictureBox37.Location = New System.Drawing.Point(62, 114)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox37.TabIndex = 11
        '
        'PictureBox21
        '
        Me.PictureBox21.Location = New System.Drawing.Point(118, 114)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox21.TabIndex = 12
        '
        'PictureBox22
        '
        Me.PictureBox22.Location = New System.Drawing.Point(174, 114)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox22.TabIndex = 13
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(230, 114)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.TabIndex = 14
        '
        'PictureBox20
        '
        Me.PictureBox20.Location = New System.Drawing.Point(6, 168)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox20.TabIndex = 15
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(62, 168)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox19.TabIndex = 16
        '
        'PictureBox46
        '
        Me.PictureBox46.Location = New System.Drawing.Point(118, 168)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox46.TabIndex = 17
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(174, 168)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox18.TabIndex = 18
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(230, 168)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox13.TabIndex = 19
        '
        'PictureBox24
        '
        Me.PictureBox24.Location = New System.Drawing.Point(6, 222)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox24.TabIndex = 20
        '
        'PictureBox25
        '
        Me.PictureBox25.Location = New System.Drawing.Point(62, 222)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox25.TabIndex = 21
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.PictureBox30)
        Me.Panel7.Controls.Add(Me.PictureBox35)
        Me.Panel7.Controls.Add(Me.PictureBox36)
        Me.Panel7.Controls.Add(Me.PictureBox39)
        Me.Panel7.Controls.Add(Me.PictureBox40)
        Me.Panel7.Controls.Add(Me.PictureBox42)
        Me.Panel7.Controls.Add(Me.PictureBox43)
        Me.Panel7.Controls.Add(Me.PictureBox44)
        Me.Panel7.Controls.Add(Me.PictureBox41)
        Me.Panel7.Controls.Add(Me.PictureBox38)
        Me.Panel7.Controls.Add(Me.PictureBox45)
        Me.Panel7.Controls.Add(Me.PictureBox37)
        Me.Panel7.Controls.Add(Me.PictureBox21)
        Me.Panel7.Controls.Add(Me.PictureBox22)
        Me.Panel7.Controls.Add(Me.PictureBox7)
        Me.Panel7.Controls.Add(Me.PictureBox20)
        Me.Panel7.Controls.Add(Me.PictureBox19)
        Me.Panel7.Controls.Add(Me.PictureBox46)
        Me.Panel7.Controls.Add(Me.PictureBox18)
        Me.Panel7.Controls.Add(Me.PictureBox13)
        Me.Panel7.Controls.Add(Me.PictureBox24)
        Me.Panel7.Controls.Add(Me.PictureBox25)
        Me.Panel7.Location = New System.Drawing.Point(6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(284, 278)
        Me.Panel7.TabIndex = 0
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.Panel7)
        Me.TabPage30.AutoScroll = True
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(1296, 296)
        Me.TabPage30.TabIndex = 1
        Me.TabPage30.Text = "PRESETS"
        '
        'TabPage31
        '
        Me.TabPage31.AutoScroll = True
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(1296, 296)
        Me.TabPage31.TabIndex = 2
        Me.TabPage31.Text = "MORE"
        '
        'TabPage32
        '
        Me.TabPage32.AutoScroll = True
        Me.TabPage32.Location = New System.Drawing.Point(4, 22)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Size = New System.Drawing.Size(1296, 296)
        Me.TabPage32.TabIndex = 3
        Me.TabPage32.Text = "OTHER"
        '
        'TabControl10
        '
        Me.TabControl10.Controls.Add(Me.TabPage23)
        Me.TabControl10.Controls.Add(Me.TabPage30)
        Me.TabControl10.Controls.Add(Me.TabPage31)
        Me.TabControl10.Controls.Add(Me.TabPage32)
        Me.TabControl10.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl10.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl10.Location = New System.Drawing.Point(6, 6)
        Me.TabControl10.Name = "TabControl10"
        Me.TabControl10.Size = New System.Drawing.Size(1304, 322)
        Me.TabControl10.TabIndex = 0
        '
        'TabPage49
        '
        Me.TabPage49.Controls.Add(Me.TabControl10)
        Me.TabPage49.AutoScroll = True
        Me.TabPage49.Location = New System.Drawing.Point(4, 22)
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.Size = New System.Drawing.Size(1324, 358)
        Me.TabPage49.TabIndex = 0
        Me.TabPage49.Text = "AIRPORT"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(6, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "N/S"
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"N", "S"})
        Me.ComboBox4.Location = New System.Drawing.Point(120, 6)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox4.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(268, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(110, 20)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "LAT (deg)"
        '
        'txtLATin
        '
        Me.txtLATin.Location = New System.Drawing.Point(382, 6)
        Me.txtLATin.Name = "txtLATin"
        Me.txtLATin.Size = New System.Drawing.Size(110, 20)
        Me.txtLATin.TabIndex = 3
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(500, 9)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(110, 20)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "LAT (min)"
        '
        'txtLAT1in
        '
        Me.txtLAT1in.Location = New System.Drawing.Point(614, 6)
        Me.txtLAT1in.Name = "txtLAT1in"
        Me.txtLAT1in.Size = New System.Drawing.Size(110, 20)
        Me.txtLAT1in.TabIndex = 5
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(732, 9)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(110, 20)
        Me.Label83.TabIndex = 6
        Me.Label83.Text = "LAT (sec)"
        '
        'txtLAT2in
        '
        Me.txtLAT2in.Location = New System.Drawing.Point(846, 6)
        Me.txtLAT2in.Name = "txtLAT2in"
        Me.txtLAT2in.Size = New System.Drawing.Size(110, 20)
        Me.txtLAT2in.TabIndex = 7
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(964, 9)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(110, 20)
        Me.Label80.TabIndex = 8
        Me.Label80.Text = "E/W"
        '
        'ComboBox5
        '
        Me.ComboBox5.Items.AddRange(New Object() {"E", "W"})
        Me.ComboBox5.Location = New System.Drawing.Point(1078, 6)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox5.TabIndex = 9
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(268, 35)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(110, 20)
        Me.Label81.TabIndex = 10
        Me.Label81.Text = "LON (deg)"
        '
        'txtLONGin
        '
        Me.txtLONGin.Location = New System.Drawing.Point(382, 32)
        Me.txtLONGin.Name = "txtLONGin"
        Me.txtLONGin.Size = New System.Drawing.Size(110, 20)
        Me.txtLONGin.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(500, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 20)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "LON (min)"
        '
        'txtLONG1in
        '
        Me.txtLONG1in.Location = New System.Drawing.Point(614, 32)
        Me.txtLONG1in.Name = "txtLONG1in"
        Me.txtLONG1in.Size = New System.Drawing.Size(110, 20)
        Me.txtLONG1in.TabIndex = 13
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(732, 35)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(110, 20)
        Me.label1.TabIndex = 14
        Me.label1.Text = "LON (sec)"
        '
        'txtLONG2in
        '
        Me.txtLONG2in.Location = New System.Drawing.Point(846, 32)
        Me.txtLONG2in.Name = "txtLONG2in"
        Me.txtLONG2in.Size = New System.Drawing.Size(110, 20)
        Me.txtLONG2in.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 20)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "DECIMAL MIN"
        '
        'cbxDECIMAL
        '
        Me.cbxDECIMAL.Items.AddRange(New Object() {"No", "Yes"})
        Me.cbxDECIMAL.Location = New System.Drawing.Point(120, 33)
        Me.cbxDECIMAL.Name = "cbxDECIMAL"
        Me.cbxDECIMAL.Size = New System.Drawing.Size(140, 21)
        Me.cbxDECIMAL.TabIndex = 17
        Me.cbxDECIMAL.Text = "No"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(964, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 20)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "START POSITION"
        '
        'cbxDIST
        '
        Me.cbxDIST.Items.AddRange(New Object() {"No", "5", "10", "15", "20", "18 (ILS - R)", "18 (ILS - L)", "HOLD R", "HOLD L", "R Downwind", "L Downwind"})
        Me.cbxDIST.Location = New System.Drawing.Point(1078, 33)
        Me.cbxDIST.Name = "cbxDIST"
        Me.cbxDIST.Size = New System.Drawing.Size(140, 21)
        Me.cbxDIST.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(268, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 20)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "IAS (kt)"
        '
        'txtIASIN
        '
        Me.txtIASIN.Location = New System.Drawing.Point(382, 58)
        Me.txtIASIN.Name = "txtIASIN"
        Me.txtIASIN.Size = New System.Drawing.Size(110, 20)
        Me.txtIASIN.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(500, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "ALT (ft)"
        '
        'txtALTIN
        '
        Me.txtALTIN.Location = New System.Drawing.Point(614, 58)
        Me.txtALTIN.Name = "txtALTIN"
        Me.txtALTIN.Size = New System.Drawing.Size(110, 20)
        Me.txtALTIN.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(732, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "HDG"
        '
        'txtHDGin
        '
        Me.txtHDGin.Location = New System.Drawing.Point(846, 58)
        Me.txtHDGin.Name = "txtHDGin"
        Me.txtHDGin.Size = New System.Drawing.Size(110, 20)
        Me.txtHDGin.TabIndex = 25
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(6, 63)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(110, 20)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "ELEV TRIM"
        '
        'txtelevtrimIN
        '
        Me.txtelevtrimIN.Location = New System.Drawing.Point(120, 60)
        Me.txtelevtrimIN.Name = "txtelevtrimIN"
        Me.txtelevtrimIN.Size = New System.Drawing.Size(110, 20)
        Me.txtelevtrimIN.TabIndex = 27
        '
        'chkGND
        '
        Me.chkGND.Location = New System.Drawing.Point(964, 60)
        Me.chkGND.Name = "chkGND"
        Me.chkGND.Size = New System.Drawing.Size(190, 20)
        Me.chkGND.TabIndex = 28
        Me.chkGND.Text = "ON GROUND"
        '
        'chkgear
        '
        Me.chkgear.Location = New System.Drawing.Point(238, 84)
        Me.chkgear.Name = "chkgear"
        Me.chkgear.Size = New System.Drawing.Size(190, 20)
        Me.chkgear.TabIndex = 29
        Me.chkgear.Text = "GEAR DOWN"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1162, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 26)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "SET POSITION"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(436, 84)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(150, 26)
        Me.Button21.TabIndex = 31
        Me.Button21.Text = "COPY CURRENT POSITION"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(594, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "KXXX"
        '
        'lblKXXX
        '
        Me.lblKXXX.Location = New System.Drawing.Point(708, 84)
        Me.lblKXXX.Name = "lblKXXX"
        Me.lblKXXX.Size = New System.Drawing.Size(150, 20)
        Me.lblKXXX.TabIndex = 33
        Me.lblKXXX.Text = "---"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(866, 89)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(110, 20)
        Me.Label62.TabIndex = 34
        Me.Label62.Text = "RUNWAY"
        '
        'lblRUNWAY
        '
        Me.lblRUNWAY.Location = New System.Drawing.Point(980, 86)
        Me.lblRUNWAY.Name = "lblRUNWAY"
        Me.lblRUNWAY.Size = New System.Drawing.Size(150, 20)
        Me.lblRUNWAY.TabIndex = 35
        Me.lblRUNWAY.Text = "---"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "E/W"
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(120, 110)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(150, 20)
        Me.Label79.TabIndex = 37
        Me.Label79.Text = "---"
        '
        'Label223
        '
        Me.Label223.Location = New System.Drawing.Point(594, 113)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(110, 20)
        Me.Label223.TabIndex = 38
        Me.Label223.Text = "N/S"
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(708, 110)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(150, 20)
        Me.Label78.TabIndex = 39
        Me.Label78.Text = "---"
        '
        'Label290
        '
        Me.Label290.Location = New System.Drawing.Point(1138, 92)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(150, 20)
        Me.Label290.TabIndex = 40
        Me.Label290.Text = "---"
        '
        'TabPage50
        '
        Me.TabPage50.Controls.Add(Me.ComboBox4)
        Me.TabPage50.Controls.Add(Me.Label20)
        Me.TabPage50.Controls.Add(Me.txtLATin)
        Me.TabPage50.Controls.Add(Me.Label58)
        Me.TabPage50.Controls.Add(Me.txtLAT1in)
        Me.TabPage50.Controls.Add(Me.Label82)
        Me.TabPage50.Controls.Add(Me.txtLAT2in)
        Me.TabPage50.Controls.Add(Me.Label83)
        Me.TabPage50.Controls.Add(Me.ComboBox5)
        Me.TabPage50.Controls.Add(Me.Label80)
        Me.TabPage50.Controls.Add(Me.txtLONGin)
        Me.TabPage50.Controls.Add(Me.Label81)
        Me.TabPage50.Controls.Add(Me.txtLONG1in)
        Me.TabPage50.Controls.Add(Me.Label10)
        Me.TabPage50.Controls.Add(Me.txtLONG2in)
        Me.TabPage50.Controls.Add(Me.label1)
        Me.TabPage50.Controls.Add(Me.cbxDECIMAL)
        Me.TabPage50.Controls.Add(Me.Label11)
        Me.TabPage50.Controls.Add(Me.cbxDIST)
        Me.TabPage50.Controls.Add(Me.Label12)
        Me.TabPage50.Controls.Add(Me.txtIASIN)
        Me.TabPage50.Controls.Add(Me.Label16)
        Me.TabPage50.Controls.Add(Me.txtALTIN)
        Me.TabPage50.Controls.Add(Me.Label14)
        Me.TabPage50.Controls.Add(Me.txtHDGin)
        Me.TabPage50.Controls.Add(Me.Label15)
        Me.TabPage50.Controls.Add(Me.txtelevtrimIN)
        Me.TabPage50.Controls.Add(Me.Label89)
        Me.TabPage50.Controls.Add(Me.chkGND)
        Me.TabPage50.Controls.Add(Me.chkgear)
        Me.TabPage50.Controls.Add(Me.Button2)
        Me.TabPage50.Controls.Add(Me.Button21)
        Me.TabPage50.Controls.Add(Me.lblKXXX)
        Me.TabPage50.Controls.Add(Me.Label5)
        Me.TabPage50.Controls.Add(Me.lblRUNWAY)
        Me.TabPage50.Controls.Add(Me.Label62)
        Me.TabPage50.Controls.Add(Me.Label79)
        Me.TabPage50.Controls.Add(Me.Label9)
        Me.TabPage50.Controls.Add(Me.Label78)
        Me.TabPage50.Controls.Add(Me.Label223)
        Me.TabPage50.Controls.Add(Me.Label290)
        Me.TabPage50.AutoScroll = True
        Me.TabPage50.Location = New System.Drawing.Point(4, 22)
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.Size = New System.Drawing.Size(1324, 358)
        Me.TabPage50.TabIndex = 1
        Me.TabPage50.Text = "MANUAL POSITION"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "SAVED TIME FROM LISTS"
        '
        'PictureBox28
        '
        Me.PictureBox28.Location = New System.Drawing.Point(204, 6)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox28.TabIndex = 1
        '
        'PictureBox29
        '
        Me.PictureBox29.Location = New System.Drawing.Point(260, 6)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox29.TabIndex = 2
        '
        'RadioButton26
        '
        Me.RadioButton26.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.Text = "LOAD WEATHER"
        '
        'RadioButton27
        '
        Me.RadioButton27.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.Text = "LOAD POSITION ONLY"
        '
        'CheckBox144
        '
        Me.CheckBox144.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox144.Name = "CheckBox144"
        Me.CheckBox144.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox144.TabIndex = 2
        Me.CheckBox144.Text = "AUTO SITUATION"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.RadioButton26)
        Me.GroupBox48.Controls.Add(Me.RadioButton27)
        Me.GroupBox48.Controls.Add(Me.CheckBox144)
        Me.GroupBox48.Enabled = False
        Me.GroupBox48.Location = New System.Drawing.Point(316, 6)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(206, 100)
        Me.GroupBox48.TabIndex = 3
        Me.GroupBox48.Text = "LOAD OPTIONS"
        '
        'Label409
        '
        Me.Label409.Location = New System.Drawing.Point(530, 9)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(110, 20)
        Me.Label409.TabIndex = 4
        Me.Label409.Text = "SAVED TIME"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(644, 6)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(110, 20)
        Me.TextBox114.TabIndex = 5
        '
        'Label410
        '
        Me.Label410.Location = New System.Drawing.Point(762, 9)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(110, 20)
        Me.Label410.TabIndex = 6
        Me.Label410.Text = "SIT NAME"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(876, 6)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(110, 20)
        Me.TextBox115.TabIndex = 7
        '
        'Label411
        '
        Me.Label411.Location = New System.Drawing.Point(994, 9)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(111, 20)
        Me.Label411.TabIndex = 8
        Me.Label411.Text = "SIT DESCRIPTION"
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(1109, 6)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(110, 20)
        Me.TextBox116.TabIndex = 9
        '
        'Label412
        '
        Me.Label412.Location = New System.Drawing.Point(530, 35)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(110, 20)
        Me.Label412.TabIndex = 10
        Me.Label412.Text = "SIT LINE 1"
        '
        'TextBox117
        '
        Me.TextBox117.Location = New System.Drawing.Point(644, 32)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(110, 20)
        Me.TextBox117.TabIndex = 11
        '
        'Label413
        '
        Me.Label413.Location = New System.Drawing.Point(762, 35)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(110, 20)
        Me.Label413.TabIndex = 12
        Me.Label413.Text = "SIT LINE 2"
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(876, 32)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(110, 20)
        Me.TextBox118.TabIndex = 13
        '
        'Label414
        '
        Me.Label414.Location = New System.Drawing.Point(994, 35)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(110, 20)
        Me.Label414.TabIndex = 14
        Me.Label414.Text = ".SIT FILE"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(1108, 32)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(110, 20)
        Me.TextBox119.TabIndex = 15
        '
        'Button204
        '
        Me.Button204.Location = New System.Drawing.Point(6, 32)
        Me.Button204.Name = "Button204"
        Me.Button204.Size = New System.Drawing.Size(150, 26)
        Me.Button204.TabIndex = 16
        Me.Button204.Text = "OPEN .SIT"
        '
        'Button205
        '
        Me.Button205.Location = New System.Drawing.Point(530, 58)
        Me.Button205.Name = "Button205"
        Me.Button205.Size = New System.Drawing.Size(150, 26)
        Me.Button205.TabIndex = 17
        Me.Button205.Text = "SAVE .SIT"
        '
        'Button206
        '
        Me.Button206.Location = New System.Drawing.Point(688, 58)
        Me.Button206.Name = "Button206"
        Me.Button206.Size = New System.Drawing.Size(150, 26)
        Me.Button206.TabIndex = 18
        Me.Button206.Text = "LOAD .SIT"
        '
        'TabPage51
        '
        Me.TabPage51.Controls.Add(Me.CheckBox1)
        Me.TabPage51.Controls.Add(Me.PictureBox28)
        Me.TabPage51.Controls.Add(Me.PictureBox29)
        Me.TabPage51.Controls.Add(Me.GroupBox48)
        Me.TabPage51.Controls.Add(Me.TextBox114)
        Me.TabPage51.Controls.Add(Me.Label409)
        Me.TabPage51.Controls.Add(Me.TextBox115)
        Me.TabPage51.Controls.Add(Me.Label410)
        Me.TabPage51.Controls.Add(Me.TextBox116)
        Me.TabPage51.Controls.Add(Me.Label411)
        Me.TabPage51.Controls.Add(Me.TextBox117)
        Me.TabPage51.Controls.Add(Me.Label412)
        Me.TabPage51.Controls.Add(Me.TextBox118)
        Me.TabPage51.Controls.Add(Me.Label413)
        Me.TabPage51.Controls.Add(Me.TextBox119)
        Me.TabPage51.Controls.Add(Me.Label414)
        Me.TabPage51.Controls.Add(Me.Button204)
        Me.TabPage51.Controls.Add(Me.Button205)
        Me.TabPage51.Controls.Add(Me.Button206)
        Me.TabPage51.AutoScroll = True
        Me.TabPage51.Location = New System.Drawing.Point(4, 22)
        Me.TabPage51.Name = "TabPage51"
        Me.TabPage51.Size = New System.Drawing.Size(1324, 358)
        Me.TabPage51.TabIndex = 2
        Me.TabPage51.Text = "SITUATION"
        '
        'Label417
        '
        Me.Label417.Location = New System.Drawing.Point(8, 23)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(110, 20)
        Me.Label417.TabIndex = 0
        Me.Label417.Text = "HOLD FIX"
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(122, 20)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(110, 20)
        Me.TextBox120.TabIndex = 1
        '
        'Label418
        '
        Me.Label418.Location = New System.Drawing.Point(240, 23)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(110, 20)
        Me.Label418.TabIndex = 2
        Me.Label418.Text = "INBOUND CRS"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(354, 20)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(110, 20)
        Me.TextBox121.TabIndex = 3
        '
        'Label419
        '
        Me.Label419.Location = New System.Drawing.Point(472, 23)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(118, 20)
        Me.Label419.TabIndex = 4
        Me.Label419.Text = "HOLD SIDE OF FIX"
        '
        'ComboBox15
        '
        Me.ComboBox15.Items.AddRange(New Object() {"N - NORTH", "NE - NORTHEAST", "E - EAST", "SE - SOUTHEAST", "S - SOUTH", "SW - SOUTHWEST", "W - WEST", "NW - NORTHWEST"})
        Me.ComboBox15.Location = New System.Drawing.Point(594, 20)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox15.TabIndex = 5
        '
        'Label420
        '
        Me.Label420.Location = New System.Drawing.Point(8, 50)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(110, 20)
        Me.Label420.TabIndex = 6
        Me.Label420.Text = "AIRCRAFT HDG"
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(122, 47)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(110, 20)
        Me.TextBox126.TabIndex = 7
        '
        'Label421
        '
        Me.Label421.Location = New System.Drawing.Point(240, 50)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(110, 20)
        Me.Label421.TabIndex = 8
        Me.Label421.Text = "TURNS"
        '
        'ComboBox16
        '
        Me.ComboBox16.Items.AddRange(New Object() {"LEFT", "RIGHT"})
        Me.ComboBox16.Location = New System.Drawing.Point(354, 47)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox16.TabIndex = 9
        '
        'Label422
        '
        Me.Label422.Location = New System.Drawing.Point(502, 50)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(111, 20)
        Me.Label422.TabIndex = 10
        Me.Label422.Text = "HOLD SPEED (kt)"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(617, 47)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(110, 20)
        Me.TextBox122.TabIndex = 11
        '
        'Label423
        '
        Me.Label423.Location = New System.Drawing.Point(8, 77)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(110, 20)
        Me.Label423.TabIndex = 12
        Me.Label423.Text = "HOLD ALT (ft)"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(122, 74)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(110, 20)
        Me.TextBox123.TabIndex = 13
        '
        'Label424
        '
        Me.Label424.Location = New System.Drawing.Point(240, 77)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(110, 20)
        Me.Label424.TabIndex = 14
        Me.Label424.Text = "FIX NAME"
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(354, 74)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(110, 20)
        Me.TextBox124.TabIndex = 15
        '
        'Label425
        '
        Me.Label425.Location = New System.Drawing.Point(472, 77)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(110, 20)
        Me.Label425.TabIndex = 16
        Me.Label425.Text = "DIST TO FIX"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(586, 74)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(110, 20)
        Me.TextBox125.TabIndex = 17
        '
        'Button207
        '
        Me.Button207.Location = New System.Drawing.Point(8, 100)
        Me.Button207.Name = "Button207"
        Me.Button207.Size = New System.Drawing.Size(150, 26)
        Me.Button207.TabIndex = 18
        Me.Button207.Text = "HOLD ENTRY"
        '
        'Label426
        '
        Me.Label426.Location = New System.Drawing.Point(166, 103)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(110, 20)
        Me.Label426.TabIndex = 19
        Me.Label426.Text = "ENTRY"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(280, 100)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(110, 20)
        Me.TextBox128.TabIndex = 20
        '
        'Label428
        '
        Me.Label428.Location = New System.Drawing.Point(398, 103)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(110, 20)
        Me.Label428.TabIndex = 21
        Me.Label428.Text = "OUTBOUND CRS"
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(512, 100)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(110, 20)
        Me.TextBox127.TabIndex = 22
        '
        'Button208
        '
        Me.Button208.Location = New System.Drawing.Point(630, 100)
        Me.Button208.Name = "Button208"
        Me.Button208.Size = New System.Drawing.Size(150, 26)
        Me.Button208.TabIndex = 23
        Me.Button208.Text = "HOLD KML"
        '
        'PictureBox66
        '
        Me.PictureBox66.Location = New System.Drawing.Point(8, 132)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox66.TabIndex = 24
        '
        'PictureBox67
        '
        Me.PictureBox67.Location = New System.Drawing.Point(216, 132)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox67.TabIndex = 25
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.TextBox120)
        Me.GroupBox24.Controls.Add(Me.Label417)
        Me.GroupBox24.Controls.Add(Me.TextBox121)
        Me.GroupBox24.Controls.Add(Me.Label418)
        Me.GroupBox24.Controls.Add(Me.ComboBox15)
        Me.GroupBox24.Controls.Add(Me.Label419)
        Me.GroupBox24.Controls.Add(Me.TextBox126)
        Me.GroupBox24.Controls.Add(Me.Label420)
        Me.GroupBox24.Controls.Add(Me.ComboBox16)
        Me.GroupBox24.Controls.Add(Me.Label421)
        Me.GroupBox24.Controls.Add(Me.TextBox122)
        Me.GroupBox24.Controls.Add(Me.Label422)
        Me.GroupBox24.Controls.Add(Me.TextBox123)
        Me.GroupBox24.Controls.Add(Me.Label423)
        Me.GroupBox24.Controls.Add(Me.TextBox124)
        Me.GroupBox24.Controls.Add(Me.Label424)
        Me.GroupBox24.Controls.Add(Me.TextBox125)
        Me.GroupBox24.Controls.Add(Me.Label425)
        Me.GroupBox24.Controls.Add(Me.Button207)
        Me.GroupBox24.Controls.Add(Me.TextBox128)
        Me.GroupBox24.Controls.Add(Me.Label426)
        Me.GroupBox24.Controls.Add(Me.TextBox127)
        Me.GroupBox24.Controls.Add(Me.Label428)
        Me.GroupBox24.Controls.Add(Me.Button208)
        Me.GroupBox24.Controls.Add(Me.PictureBox66)
        Me.GroupBox24.Controls.Add(Me.PictureBox67)
        Me.GroupBox24.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(788, 340)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.Text = "HOLDING ENTRY"
        '
        'TabPage52
        '
        Me.TabPage52.Controls.Add(Me.GroupBox24)
        Me.TabPage52.AutoScroll = True
        Me.TabPage52.Location = New System.Drawing.Point(4, 22)
        Me.TabPage52.Name = "TabPage52"
        Me.TabPage52.Size = New System.Drawing.Size(1324, 358)
        Me.TabPage52.TabIndex = 3
        Me.TabPage52.Text = "HOLDING"
        '
        'SlewLabel
        '
        Me.SlewLabel.Location = New System.Drawing.Point(6, 6)
        Me.SlewLabel.Name = "SlewLabel"
        Me.SlewLabel.Size = New System.Drawing.Size(150, 20)
        Me.SlewLabel.TabIndex = 0
        Me.SlewLabel.Text = ""
        '
        'Button100
        '
        Me.Button100.Location = New System.Drawing.Point(164, 6)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(150, 26)
        Me.Button100.TabIndex = 1
        Me.Button100.Text = "CONTROL 65632"
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(322, 6)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(150, 26)
        Me.Button101.TabIndex = 2
        Me.Button101.Text = "CONTROL 65633"
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(480, 6)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(150, 26)
        Me.Button103.TabIndex = 3
        Me.Button103.Text = "CONTROL 65621"
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(638, 6)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(150, 26)
        Me.Button104.TabIndex = 4
        Me.Button104.Text = "CONTROL 65623"
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(796, 6)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(150, 26)
        Me.Button105.TabIndex = 5
        Me.Button105.Text = "CONTROL 65740"
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(954, 6)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(150, 26)
        Me.Button106.TabIndex = 6
        Me.Button106.Text = "CONTROL 65738"
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(1112, 6)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(150, 26)
        Me.Button107.TabIndex = 7
        Me.Button107.Text = "CONTROL 65620"
        '
        'Button108
        '
        Me.Button108.Location = New System.Drawing.Point(6, 32)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(150, 26)
        Me.Button108.TabIndex = 8
        Me.Button108.Text = "CONTROL 65624"
        '
        'Button109
        '
        Me.Button109.Location = New System.Drawing.Point(164, 38)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(150, 26)
        Me.Button109.TabIndex = 9
        Me.Button109.Text = "CONTROL 65796"
        '
        'Button110
        '
        Me.Button110.Location = New System.Drawing.Point(322, 38)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(150, 26)
        Me.Button110.TabIndex = 10
        Me.Button110.Text = "CONTROL 65752"
        '
        'Button111
        '
        Me.Button111.Location = New System.Drawing.Point(480, 38)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(150, 26)
        Me.Button111.TabIndex = 11
        Me.Button111.Text = "CONTROL 65570"
        '
        'PictureBox31
        '
        Me.PictureBox31.Location = New System.Drawing.Point(638, 38)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox31.TabIndex = 12
        '
        'PictureBox32
        '
        Me.PictureBox32.Location = New System.Drawing.Point(694, 38)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox32.TabIndex = 13
        '
        'PictureBox33
        '
        Me.PictureBox33.Location = New System.Drawing.Point(750, 38)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox33.TabIndex = 14
        '
        'TabPage53
        '
        Me.TabPage53.Controls.Add(Me.SlewLabel)
        Me.TabPage53.Controls.Add(Me.Button100)
        Me.TabPage53.Controls.Add(Me.Button101)
        Me.TabPage53.Controls.Add(Me.Button103)
        Me.TabPage53.Controls.Add(Me.Button104)
        Me.TabPage53.Controls.Add(Me.Button105)
        Me.TabPage53.Controls.Add(Me.Button106)
        Me.TabPage53.Controls.Add(Me.Button107)
        Me.TabPage53.Controls.Add(Me.Button108)
        Me.TabPage53.Controls.Add(Me.Button109)
        Me.TabPage53.Controls.Add(Me.Button110)
        Me.TabPage53.Controls.Add(Me.Button111)
        Me.TabPage53.Controls.Add(Me.PictureBox31)
        Me.TabPage53.Controls.Add(Me.PictureBox32)
        Me.TabPage53.Controls.Add(Me.PictureBox33)
        Me.TabPage53.AutoScroll = True
        Me.TabPage53.Location = New System.Drawing.Point(4, 22)
        Me.TabPage53.Name = "TabPage53"
        Me.TabPage53.Size = New System.Drawing.Size(1324, 358)
        Me.TabPage53.TabIndex = 4
        Me.TabPage53.Text = "SLEW"
        '
        'TabControl14
        '
        Me.TabControl14.Controls.Add(Me.TabPage49)
        Me.TabControl14.Controls.Add(Me.TabPage50)
        Me.TabControl14.Controls.Add(Me.TabPage51)
        Me.TabControl14.Controls.Add(Me.TabPage52)
        Me.TabControl14.Controls.Add(Me.TabPage53)
        Me.TabControl14.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl14.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl14.Location = New System.Drawing.Point(6, 6)
        Me.TabControl14.Name = "TabControl14"
        Me.TabControl14.Size = New System.Drawing.Size(1332, 384)
        Me.TabControl14.TabIndex = 0
        '
        'POSITION
        '
        Me.POSITION.Controls.Add(Me.TabControl14)
        Me.POSITION.AutoScroll = True
        Me.POSITION.Location = New System.Drawing.Point(4, 22)
        Me.POSITION.Name = "POSITION"
        Me.POSITION.TabIndex = 2
        Me.POSITION.Text = "POSITION"
        '
        'CheckBox18
        '
        Me.CheckBox18.Enabled = False
        Me.CheckBox18.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox18.TabIndex = 0
        Me.CheckBox18.Text = "WEATHER ENGINE"
        '
        'Label392
        '
        Me.Label392.Location = New System.Drawing.Point(204, 9)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(110, 20)
        Me.Label392.TabIndex = 1
        Me.Label392.Text = "WX ENGINE"
        '
        'Label291
        '
        Me.Label291.Location = New System.Drawing.Point(318, 6)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(150, 20)
        Me.Label291.TabIndex = 2
        Me.Label291.Text = "---"
        '
        'RadioButton5
        '
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(476, 6)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton5.TabIndex = 3
        Me.RadioButton5.Text = "GLOBAL"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(674, 6)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.Text = "STATION"
        '
        'Label353
        '
        Me.Label353.Location = New System.Drawing.Point(872, 9)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(110, 20)
        Me.Label353.TabIndex = 5
        Me.Label353.Text = "STATION"
        '
        'txtICAO
        '
        Me.txtICAO.Location = New System.Drawing.Point(986, 6)
        Me.txtICAO.Name = "txtICAO"
        Me.txtICAO.Size = New System.Drawing.Size(110, 20)
        Me.txtICAO.TabIndex = 6
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(1104, 6)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(150, 26)
        Me.Button37.TabIndex = 7
        Me.Button37.Text = "SET WEATHER"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(6, 32)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(150, 26)
        Me.Button38.TabIndex = 8
        Me.Button38.Text = "CLEAR WEATHER"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(164, 32)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(150, 26)
        Me.Button36.TabIndex = 9
        Me.Button36.Text = "SET DYNAMICS"
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(322, 32)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(150, 26)
        Me.Button39.TabIndex = 10
        Me.Button39.Text = "CROSSWIND"
        '
        'Button180
        '
        Me.Button180.Location = New System.Drawing.Point(480, 32)
        Me.Button180.Name = "Button180"
        Me.Button180.Size = New System.Drawing.Size(150, 26)
        Me.Button180.TabIndex = 11
        Me.Button180.Text = "METAR FROM SIM"
        '
        'sandclock
        '
        Me.sandclock.Visible = False
        Me.sandclock.Location = New System.Drawing.Point(1262, 6)
        Me.sandclock.Name = "sandclock"
        Me.sandclock.Size = New System.Drawing.Size(48, 48)
        Me.sandclock.TabIndex = 12
        '
        'Label383
        '
        Me.Label383.Location = New System.Drawing.Point(6, 9)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(110, 20)
        Me.Label383.TabIndex = 0
        Me.Label383.Text = "HOUR"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Maximum = 23
        Me.NumericUpDown1.Location = New System.Drawing.Point(120, 6)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown1.TabIndex = 1
        '
        'Label382
        '
        Me.Label382.Location = New System.Drawing.Point(198, 9)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(110, 20)
        Me.Label382.TabIndex = 2
        Me.Label382.Text = "MINUTE"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Maximum = 59
        Me.NumericUpDown2.Location = New System.Drawing.Point(312, 6)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown2.TabIndex = 3
        '
        'RadioButton25
        '
        Me.RadioButton25.Location = New System.Drawing.Point(390, 6)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton25.TabIndex = 4
        Me.RadioButton25.Text = "UTC"
        '
        'RadioButton24
        '
        Me.RadioButton24.Location = New System.Drawing.Point(588, 6)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton24.TabIndex = 5
        Me.RadioButton24.Text = "LOCAL"
        '
        'Button185
        '
        Me.Button185.Location = New System.Drawing.Point(786, 6)
        Me.Button185.Name = "Button185"
        Me.Button185.Size = New System.Drawing.Size(150, 26)
        Me.Button185.TabIndex = 6
        Me.Button185.Text = "SET TIME"
        '
        'Label384
        '
        Me.Label384.Location = New System.Drawing.Point(944, 9)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(110, 20)
        Me.Label384.TabIndex = 7
        Me.Label384.Text = "DATE"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(1058, 6)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 8
        '
        'Button187
        '
        Me.Button187.Location = New System.Drawing.Point(6, 32)
        Me.Button187.Name = "Button187"
        Me.Button187.Size = New System.Drawing.Size(150, 26)
        Me.Button187.TabIndex = 9
        Me.Button187.Text = "SET DATE"
        '
        'Button186
        '
        Me.Button186.Location = New System.Drawing.Point(164, 32)
        Me.Button186.Name = "Button186"
        Me.Button186.Size = New System.Drawing.Size(150, 26)
        Me.Button186.TabIndex = 10
        Me.Button186.Text = "SYNC UTC TIME (internet)"
        '
        'Label350
        '
        Me.Label350.Location = New System.Drawing.Point(322, 35)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(110, 20)
        Me.Label350.TabIndex = 11
        Me.Label350.Text = "TIME SERVER"
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(436, 32)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar3.TabIndex = 12
        '
        'PictureBox65
        '
        Me.PictureBox65.Location = New System.Drawing.Point(1266, 6)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox65.TabIndex = 13
        '
        'Label354
        '
        Me.Label354.Location = New System.Drawing.Point(594, 41)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(111, 20)
        Me.Label354.TabIndex = 14
        Me.Label354.Text = "TIME SERVER LOG"
        '
        'TextBox112
        '
        Me.TextBox112.Multiline = True
        Me.TextBox112.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox112.Location = New System.Drawing.Point(709, 38)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(400, 80)
        Me.TextBox112.TabIndex = 15
        '
        'Label349
        '
        Me.Label349.Location = New System.Drawing.Point(8, 23)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(110, 20)
        Me.Label349.TabIndex = 0
        Me.Label349.Text = "TIME OF DAY"
        '
        'cbxtod
        '
        Me.cbxtod.Items.AddRange(New Object() {"DAY", "DUSK", "DAWN", "NIGHT"})
        Me.cbxtod.Location = New System.Drawing.Point(122, 20)
        Me.cbxtod.Name = "cbxtod"
        Me.cbxtod.Size = New System.Drawing.Size(140, 21)
        Me.cbxtod.TabIndex = 1
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(8, 47)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(150, 26)
        Me.Button54.TabIndex = 2
        Me.Button54.Text = "SET TIME OF DAY"
        '
        'Button200
        '
        Me.Button200.Location = New System.Drawing.Point(8, 79)
        Me.Button200.Name = "Button200"
        Me.Button200.Size = New System.Drawing.Size(150, 26)
        Me.Button200.TabIndex = 3
        Me.Button200.Text = "SUNRISE +1H"
        '
        'Button201
        '
        Me.Button201.Location = New System.Drawing.Point(8, 111)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(150, 26)
        Me.Button201.TabIndex = 4
        Me.Button201.Text = "SUNRISE"
        '
        'Button202
        '
        Me.Button202.Location = New System.Drawing.Point(8, 143)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(150, 26)
        Me.Button202.TabIndex = 5
        Me.Button202.Text = "SUNSET"
        '
        'Button203
        '
        Me.Button203.Location = New System.Drawing.Point(8, 175)
        Me.Button203.Name = "Button203"
        Me.Button203.Size = New System.Drawing.Size(150, 26)
        Me.Button203.TabIndex = 6
        Me.Button203.Text = "SUNSET +1H"
        '
        'gbx5
        '
        Me.gbx5.Controls.Add(Me.cbxtod)
        Me.gbx5.Controls.Add(Me.Label349)
        Me.gbx5.Controls.Add(Me.Button54)
        Me.gbx5.Controls.Add(Me.Button200)
        Me.gbx5.Controls.Add(Me.Button201)
        Me.gbx5.Controls.Add(Me.Button202)
        Me.gbx5.Controls.Add(Me.Button203)
        Me.gbx5.Location = New System.Drawing.Point(6, 64)
        Me.gbx5.Name = "gbx5"
        Me.gbx5.Size = New System.Drawing.Size(270, 209)
        Me.gbx5.TabIndex = 16
        Me.gbx5.Text = "TIME OF DAY"
        '
        'Label355
        '
        Me.Label355.Location = New System.Drawing.Point(8, 23)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(110, 20)
        Me.Label355.TabIndex = 0
        Me.Label355.Text = "MOON PHASE"
        '
        'ComboBox11
        '
        Me.ComboBox11.Items.AddRange(New Object() {"NEW MOON", "FIRST QUARTER", "FULL MOON", "LAST QUARTER"})
        Me.ComboBox11.Location = New System.Drawing.Point(122, 20)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox11.TabIndex = 1
        '
        'Button183
        '
        Me.Button183.Location = New System.Drawing.Point(270, 20)
        Me.Button183.Name = "Button183"
        Me.Button183.Size = New System.Drawing.Size(150, 26)
        Me.Button183.TabIndex = 2
        Me.Button183.Text = "MOON (PC DATE)"
        '
        'Button184
        '
        Me.Button184.Location = New System.Drawing.Point(8, 52)
        Me.Button184.Name = "Button184"
        Me.Button184.Size = New System.Drawing.Size(150, 26)
        Me.Button184.TabIndex = 3
        Me.Button184.Text = "MOON (SIM DATE)"
        '
        'Label348
        '
        Me.Label348.Location = New System.Drawing.Point(166, 55)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(110, 20)
        Me.Label348.TabIndex = 4
        Me.Label348.Text = "MOON"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(280, 52)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(110, 20)
        Me.TextBox106.TabIndex = 5
        '
        'Label356
        '
        Me.Label356.Location = New System.Drawing.Point(8, 87)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(110, 20)
        Me.Label356.TabIndex = 6
        Me.Label356.Text = "MOONRISE"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(122, 84)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(110, 20)
        Me.TextBox107.TabIndex = 7
        '
        'Label347
        '
        Me.Label347.Location = New System.Drawing.Point(240, 87)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(110, 20)
        Me.Label347.TabIndex = 8
        Me.Label347.Text = "MOONSET"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(354, 84)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(110, 20)
        Me.TextBox108.TabIndex = 9
        '
        'Label346
        '
        Me.Label346.Location = New System.Drawing.Point(8, 113)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(110, 20)
        Me.Label346.TabIndex = 10
        Me.Label346.Text = "MOON UP"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(122, 110)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(110, 20)
        Me.TextBox109.TabIndex = 11
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.ComboBox11)
        Me.GroupBox16.Controls.Add(Me.Label355)
        Me.GroupBox16.Controls.Add(Me.Button183)
        Me.GroupBox16.Controls.Add(Me.Button184)
        Me.GroupBox16.Controls.Add(Me.TextBox106)
        Me.GroupBox16.Controls.Add(Me.Label348)
        Me.GroupBox16.Controls.Add(Me.TextBox107)
        Me.GroupBox16.Controls.Add(Me.Label356)
        Me.GroupBox16.Controls.Add(Me.TextBox108)
        Me.GroupBox16.Controls.Add(Me.Label347)
        Me.GroupBox16.Controls.Add(Me.TextBox109)
        Me.GroupBox16.Controls.Add(Me.Label346)
        Me.GroupBox16.Location = New System.Drawing.Point(284, 124)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(472, 138)
        Me.GroupBox16.TabIndex = 17
        Me.GroupBox16.Text = "MOON PHASE"
        '
        'TabPage54
        '
        Me.TabPage54.Controls.Add(Me.NumericUpDown1)
        Me.TabPage54.Controls.Add(Me.Label383)
        Me.TabPage54.Controls.Add(Me.NumericUpDown2)
        Me.TabPage54.Controls.Add(Me.Label382)
        Me.TabPage54.Controls.Add(Me.RadioButton25)
        Me.TabPage54.Controls.Add(Me.RadioButton24)
        Me.TabPage54.Controls.Add(Me.Button185)
        Me.TabPage54.Controls.Add(Me.DateTimePicker1)
        Me.TabPage54.Controls.Add(Me.Label384)
        Me.TabPage54.Controls.Add(Me.Button187)
        Me.TabPage54.Controls.Add(Me.Button186)
        Me.TabPage54.Controls.Add(Me.ProgressBar3)
        Me.TabPage54.Controls.Add(Me.Label350)
        Me.TabPage54.Controls.Add(Me.PictureBox65)
        Me.TabPage54.Controls.Add(Me.TextBox112)
        Me.TabPage54.Controls.Add(Me.Label354)
        Me.TabPage54.Controls.Add(Me.gbx5)
        Me.TabPage54.Controls.Add(Me.GroupBox16)
        Me.TabPage54.AutoScroll = True
        Me.TabPage54.Location = New System.Drawing.Point(4, 22)
        Me.TabPage54.Name = "TabPage54"
        Me.TabPage54.Size = New System.Drawing.Size(1324, 681)
        Me.TabPage54.TabIndex = 0
        Me.TabPage54.Text = "TIME & DATE"
        '
        'Label357
        '
        Me.Label357.Location = New System.Drawing.Point(8, 23)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(110, 20)
        Me.Label357.TabIndex = 0
        Me.Label357.Text = "WIND TOP (ft)"
        '
        'txtW1UPALT
        '
        Me.txtW1UPALT.Location = New System.Drawing.Point(122, 20)
        Me.txtW1UPALT.Name = "txtW1UPALT"
        Me.txtW1UPALT.Size = New System.Drawing.Size(110, 20)
        Me.txtW1UPALT.TabIndex = 1
        '
        'Label415
        '
        Me.Label415.Location = New System.Drawing.Point(240, 23)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(110, 20)
        Me.Label415.TabIndex = 2
        Me.Label415.Text = "WIND DIR"
        '
        'txtW1DIR
        '
        Me.txtW1DIR.Location = New System.Drawing.Point(354, 20)
        Me.txtW1DIR.Name = "txtW1DIR"
        Me.txtW1DIR.Size = New System.Drawing.Size(110, 20)
        Me.txtW1DIR.TabIndex = 3
        '
        'Label427
        '
        Me.Label427.Location = New System.Drawing.Point(472, 23)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(110, 20)
        Me.Label427.TabIndex = 4
        Me.Label427.Text = "WIND SPD (kt)"
        '
        'txtW1SPD
        '
        Me.txtW1SPD.Location = New System.Drawing.Point(586, 20)
        Me.txtW1SPD.Name = "txtW1SPD"
        Me.txtW1SPD.Size = New System.Drawing.Size(110, 20)
        Me.txtW1SPD.TabIndex = 5
        '
        'Label430
        '
        Me.Label430.Location = New System.Drawing.Point(8, 49)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(110, 20)
        Me.Label430.TabIndex = 6
        Me.Label430.Text = "GUST (kt)"
        '
        'txtW1GUST
        '
        Me.txtW1GUST.Location = New System.Drawing.Point(122, 46)
        Me.txtW1GUST.Name = "txtW1GUST"
        Me.txtW1GUST.Size = New System.Drawing.Size(110, 20)
        Me.txtW1GUST.TabIndex = 7
        '
        'Label328
        '
        Me.Label328.Location = New System.Drawing.Point(240, 49)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(110, 20)
        Me.Label328.TabIndex = 8
        Me.Label328.Text = "WIND TURB"
        '
        'txtW1TURB
        '
        Me.txtW1TURB.Location = New System.Drawing.Point(354, 46)
        Me.txtW1TURB.Name = "txtW1TURB"
        Me.txtW1TURB.Size = New System.Drawing.Size(110, 20)
        Me.txtW1TURB.TabIndex = 9
        '
        'Label196
        '
        Me.Label196.Location = New System.Drawing.Point(472, 49)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(110, 20)
        Me.Label196.TabIndex = 10
        Me.Label196.Text = "WIND SHEAR"
        '
        'txtW1SHEAR
        '
        Me.txtW1SHEAR.Location = New System.Drawing.Point(586, 46)
        Me.txtW1SHEAR.Name = "txtW1SHEAR"
        Me.txtW1SHEAR.Size = New System.Drawing.Size(110, 20)
        Me.txtW1SHEAR.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "DIR VARIANCE"
        '
        'txtW1VARIANCE
        '
        Me.txtW1VARIANCE.Location = New System.Drawing.Point(122, 72)
        Me.txtW1VARIANCE.Name = "txtW1VARIANCE"
        Me.txtW1VARIANCE.Size = New System.Drawing.Size(110, 20)
        Me.txtW1VARIANCE.TabIndex = 13
        '
        'Label404
        '
        Me.Label404.Location = New System.Drawing.Point(240, 75)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(110, 20)
        Me.Label404.TabIndex = 14
        Me.Label404.Text = "VIS TOP (ft)"
        '
        'txtV1UP
        '
        Me.txtV1UP.Location = New System.Drawing.Point(354, 72)
        Me.txtV1UP.Name = "txtV1UP"
        Me.txtV1UP.Size = New System.Drawing.Size(110, 20)
        Me.txtV1UP.TabIndex = 15
        '
        'Label405
        '
        Me.Label405.Location = New System.Drawing.Point(472, 75)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(110, 20)
        Me.Label405.TabIndex = 16
        Me.Label405.Text = "VIS BASE (ft)"
        '
        'txtV1LOW
        '
        Me.txtV1LOW.Location = New System.Drawing.Point(586, 72)
        Me.txtV1LOW.Name = "txtV1LOW"
        Me.txtV1LOW.Size = New System.Drawing.Size(110, 20)
        Me.txtV1LOW.TabIndex = 17
        '
        'Label406
        '
        Me.Label406.Location = New System.Drawing.Point(8, 101)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(111, 20)
        Me.Label406.TabIndex = 18
        Me.Label406.Text = "VISIBILITY (SM)"
        '
        'txtV1RANGE
        '
        Me.txtV1RANGE.Location = New System.Drawing.Point(123, 98)
        Me.txtV1RANGE.Name = "txtV1RANGE"
        Me.txtV1RANGE.Size = New System.Drawing.Size(110, 20)
        Me.txtV1RANGE.TabIndex = 19
        '
        'Label275
        '
        Me.Label275.Location = New System.Drawing.Point(241, 101)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(110, 20)
        Me.Label275.TabIndex = 20
        Me.Label275.Text = "CLOUD COVER"
        '
        'txtC1COV
        '
        Me.txtC1COV.Location = New System.Drawing.Point(355, 98)
        Me.txtC1COV.Name = "txtC1COV"
        Me.txtC1COV.Size = New System.Drawing.Size(110, 20)
        Me.txtC1COV.TabIndex = 21
        '
        'Label274
        '
        Me.Label274.Location = New System.Drawing.Point(473, 101)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(110, 20)
        Me.Label274.TabIndex = 22
        Me.Label274.Text = "CLOUD TYPE"
        '
        'txtC1TYPE
        '
        Me.txtC1TYPE.Location = New System.Drawing.Point(587, 98)
        Me.txtC1TYPE.Name = "txtC1TYPE"
        Me.txtC1TYPE.Size = New System.Drawing.Size(110, 20)
        Me.txtC1TYPE.TabIndex = 23
        '
        'Label155
        '
        Me.Label155.Location = New System.Drawing.Point(8, 127)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(111, 20)
        Me.Label155.TabIndex = 24
        Me.Label155.Text = "CLOUD BASE (ft)"
        '
        'txtC1LOW
        '
        Me.txtC1LOW.Location = New System.Drawing.Point(123, 124)
        Me.txtC1LOW.Name = "txtC1LOW"
        Me.txtC1LOW.Size = New System.Drawing.Size(110, 20)
        Me.txtC1LOW.TabIndex = 25
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(241, 127)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(110, 20)
        Me.Label172.TabIndex = 26
        Me.Label172.Text = "CLOUD TURB"
        '
        'txtC1TURB
        '
        Me.txtC1TURB.Location = New System.Drawing.Point(355, 124)
        Me.txtC1TURB.Name = "txtC1TURB"
        Me.txtC1TURB.Size = New System.Drawing.Size(110, 20)
        Me.txtC1TURB.TabIndex = 27
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(473, 127)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(110, 20)
        Me.Label98.TabIndex = 28
        Me.Label98.Text = "ICING"
        '
        'txtC1ICE
        '
        Me.txtC1ICE.Location = New System.Drawing.Point(587, 124)
        Me.txtC1ICE.Name = "txtC1ICE"
        Me.txtC1ICE.Size = New System.Drawing.Size(110, 20)
        Me.txtC1ICE.TabIndex = 29
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(8, 153)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(110, 20)
        Me.Label102.TabIndex = 30
        Me.Label102.Text = "PRECIP"
        '
        'txtC1PTYPE
        '
        Me.txtC1PTYPE.Location = New System.Drawing.Point(122, 150)
        Me.txtC1PTYPE.Name = "txtC1PTYPE"
        Me.txtC1PTYPE.Size = New System.Drawing.Size(110, 20)
        Me.txtC1PTYPE.TabIndex = 31
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(240, 153)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(110, 20)
        Me.Label106.TabIndex = 32
        Me.Label106.Text = "PRECIP RATE"
        '
        'txtC1PRATE
        '
        Me.txtC1PRATE.Location = New System.Drawing.Point(354, 150)
        Me.txtC1PRATE.Name = "txtC1PRATE"
        Me.txtC1PRATE.Size = New System.Drawing.Size(110, 20)
        Me.txtC1PRATE.TabIndex = 33
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(472, 153)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(118, 20)
        Me.Label105.TabIndex = 34
        Me.Label105.Text = "PRECIP BASE (ft)"
        '
        'txtC1PBASE
        '
        Me.txtC1PBASE.Location = New System.Drawing.Point(594, 150)
        Me.txtC1PBASE.Name = "txtC1PBASE"
        Me.txtC1PBASE.Size = New System.Drawing.Size(110, 20)
        Me.txtC1PBASE.TabIndex = 35
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(8, 179)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(110, 20)
        Me.Label104.TabIndex = 36
        Me.Label104.Text = "TEMP (C)"
        '
        'txtT1DAY
        '
        Me.txtT1DAY.Location = New System.Drawing.Point(122, 176)
        Me.txtT1DAY.Name = "txtT1DAY"
        Me.txtT1DAY.Size = New System.Drawing.Size(110, 20)
        Me.txtT1DAY.TabIndex = 37
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(240, 179)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(110, 20)
        Me.Label103.TabIndex = 38
        Me.Label103.Text = "DEWPOINT (C)"
        '
        'txtT1DEW
        '
        Me.txtT1DEW.Location = New System.Drawing.Point(354, 176)
        Me.txtT1DEW.Name = "txtT1DEW"
        Me.txtT1DEW.Size = New System.Drawing.Size(110, 20)
        Me.txtT1DEW.TabIndex = 39
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(472, 179)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(110, 20)
        Me.Label107.TabIndex = 40
        Me.Label107.Text = "QNH (hPa)"
        '
        'txtP1QNH
        '
        Me.txtP1QNH.Location = New System.Drawing.Point(586, 176)
        Me.txtP1QNH.Name = "txtP1QNH"
        Me.txtP1QNH.Size = New System.Drawing.Size(110, 20)
        Me.txtP1QNH.TabIndex = 41
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(8, 205)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(110, 20)
        Me.Label108.TabIndex = 42
        Me.Label108.Text = "DYNAMICS"
        '
        'txtD1DYN
        '
        Me.txtD1DYN.Location = New System.Drawing.Point(122, 202)
        Me.txtD1DYN.Name = "txtD1DYN"
        Me.txtD1DYN.Size = New System.Drawing.Size(110, 20)
        Me.txtD1DYN.TabIndex = 43
        '
        'Label200
        '
        Me.Label200.Location = New System.Drawing.Point(240, 205)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(110, 20)
        Me.Label200.TabIndex = 44
        Me.Label200.Text = "CLOUD TOP (ft)"
        '
        'txtC1UP
        '
        Me.txtC1UP.Location = New System.Drawing.Point(354, 202)
        Me.txtC1UP.Name = "txtC1UP"
        Me.txtC1UP.Size = New System.Drawing.Size(110, 20)
        Me.txtC1UP.TabIndex = 45
        '
        'gbx1
        '
        Me.gbx1.Controls.Add(Me.txtW1UPALT)
        Me.gbx1.Controls.Add(Me.Label357)
        Me.gbx1.Controls.Add(Me.txtW1DIR)
        Me.gbx1.Controls.Add(Me.Label415)
        Me.gbx1.Controls.Add(Me.txtW1SPD)
        Me.gbx1.Controls.Add(Me.Label427)
        Me.gbx1.Controls.Add(Me.txtW1GUST)
        Me.gbx1.Controls.Add(Me.Label430)
        Me.gbx1.Controls.Add(Me.txtW1TURB)
        Me.gbx1.Controls.Add(Me.Label328)
        Me.gbx1.Controls.Add(Me.txtW1SHEAR)
        Me.gbx1.Controls.Add(Me.Label196)
        Me.gbx1.Controls.Add(Me.txtW1VARIANCE)
        Me.gbx1.Controls.Add(Me.Label7)
        Me.gbx1.Controls.Add(Me.txtV1UP)
        Me.gbx1.Controls.Add(Me.Label404)
        Me.gbx1.Controls.Add(Me.txtV1LOW)
        Me.gbx1.Controls.Add(Me.Label405)
        Me.gbx1.Controls.Add(Me.txtV1RANGE)
        Me.gbx1.Controls.Add(Me.Label406)
        Me.gbx1.Controls.Add(Me.txtC1COV)
        Me.gbx1.Controls.Add(Me.Label275)
        Me.gbx1.Controls.Add(Me.txtC1TYPE)
        Me.gbx1.Controls.Add(Me.Label274)
        Me.gbx1.Controls.Add(Me.txtC1LOW)
        Me.gbx1.Controls.Add(Me.Label155)
        Me.gbx1.Controls.Add(Me.txtC1TURB)
        Me.gbx1.Controls.Add(Me.Label172)
        Me.gbx1.Controls.Add(Me.txtC1ICE)
        Me.gbx1.Controls.Add(Me.Label98)
        Me.gbx1.Controls.Add(Me.txtC1PTYPE)
        Me.gbx1.Controls.Add(Me.Label102)
        Me.gbx1.Controls.Add(Me.txtC1PRATE)
        Me.gbx1.Controls.Add(Me.Label106)
        Me.gbx1.Controls.Add(Me.txtC1PBASE)
        Me.gbx1.Controls.Add(Me.Label105)
        Me.gbx1.Controls.Add(Me.txtT1DAY)
        Me.gbx1.Controls.Add(Me.Label104)
        Me.gbx1.Controls.Add(Me.txtT1DEW)
        Me.gbx1.Controls.Add(Me.Label103)
        Me.gbx1.Controls.Add(Me.txtP1QNH)
        Me.gbx1.Controls.Add(Me.Label107)
        Me.gbx1.Controls.Add(Me.txtD1DYN)
        Me.gbx1.Controls.Add(Me.Label108)
        Me.gbx1.Controls.Add(Me.txtC1UP)
        Me.gbx1.Controls.Add(Me.Label200)
        Me.gbx1.Location = New System.Drawing.Point(6, 6)
        Me.gbx1.Name = "gbx1"
        Me.gbx1.Size = New System.Drawing.Size(712, 230)
        Me.gbx1.TabIndex = 0
        Me.gbx1.Text = "CURRENT WEATHER"
        '
        'TabPage45
        '
        Me.TabPage45.Controls.Add(Me.gbx1)
        Me.TabPage45.AutoScroll = True
        Me.TabPage45.Location = New System.Drawing.Point(4, 22)
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.Size = New System.Drawing.Size(1296, 616)
        Me.TabPage45.TabIndex = 0
        Me.TabPage45.Text = "CURRENT"
        '
        'Label201
        '
        Me.Label201.Location = New System.Drawing.Point(8, 23)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(110, 20)
        Me.Label201.TabIndex = 0
        Me.Label201.Text = "WIND TOP (ft)"
        '
        'txtW2ALT
        '
        Me.txtW2ALT.Location = New System.Drawing.Point(122, 20)
        Me.txtW2ALT.Name = "txtW2ALT"
        Me.txtW2ALT.Size = New System.Drawing.Size(110, 20)
        Me.txtW2ALT.TabIndex = 1
        '
        'Label326
        '
        Me.Label326.Location = New System.Drawing.Point(240, 23)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(110, 20)
        Me.Label326.TabIndex = 2
        Me.Label326.Text = "WIND DIR"
        '
        'txtW2DIR
        '
        Me.txtW2DIR.Location = New System.Drawing.Point(354, 20)
        Me.txtW2DIR.Name = "txtW2DIR"
        Me.txtW2DIR.Size = New System.Drawing.Size(110, 20)
        Me.txtW2DIR.TabIndex = 3
        '
        'Label218
        '
        Me.Label218.Location = New System.Drawing.Point(8, 49)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(110, 20)
        Me.Label218.TabIndex = 4
        Me.Label218.Text = "WIND SPD (kt)"
        '
        'txtW2SPD
        '
        Me.txtW2SPD.Location = New System.Drawing.Point(122, 46)
        Me.txtW2SPD.Name = "txtW2SPD"
        Me.txtW2SPD.Size = New System.Drawing.Size(110, 20)
        Me.txtW2SPD.TabIndex = 5
        '
        'Label219
        '
        Me.Label219.Location = New System.Drawing.Point(240, 49)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(110, 20)
        Me.Label219.TabIndex = 6
        Me.Label219.Text = "GUST (kt)"
        '
        'txtW2GUST
        '
        Me.txtW2GUST.Location = New System.Drawing.Point(354, 46)
        Me.txtW2GUST.Name = "txtW2GUST"
        Me.txtW2GUST.Size = New System.Drawing.Size(110, 20)
        Me.txtW2GUST.TabIndex = 7
        '
        'Label216
        '
        Me.Label216.Location = New System.Drawing.Point(8, 75)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(110, 20)
        Me.Label216.TabIndex = 8
        Me.Label216.Text = "DIR VARIANCE"
        '
        'txtW2VAR
        '
        Me.txtW2VAR.Location = New System.Drawing.Point(122, 72)
        Me.txtW2VAR.Name = "txtW2VAR"
        Me.txtW2VAR.Size = New System.Drawing.Size(110, 20)
        Me.txtW2VAR.TabIndex = 9
        '
        'Label217
        '
        Me.Label217.Location = New System.Drawing.Point(240, 75)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(111, 20)
        Me.Label217.TabIndex = 10
        Me.Label217.Text = "WIND TURBULENCE"
        '
        'TrackBar1
        '
        Me.TrackBar1.Maximum = 4
        Me.TrackBar1.Location = New System.Drawing.Point(355, 72)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar1.TabIndex = 11
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(8, 123)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(150, 20)
        Me.Label141.TabIndex = 12
        Me.Label141.Text = "---"
        '
        'Label212
        '
        Me.Label212.Location = New System.Drawing.Point(166, 126)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(110, 20)
        Me.Label212.TabIndex = 13
        Me.Label212.Text = "WIND SHEAR"
        '
        'TrackBar2
        '
        Me.TrackBar2.Maximum = 3
        Me.TrackBar2.Location = New System.Drawing.Point(280, 123)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar2.TabIndex = 14
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(8, 174)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(150, 20)
        Me.Label69.TabIndex = 15
        Me.Label69.Text = "---"
        '
        'Label213
        '
        Me.Label213.Location = New System.Drawing.Point(166, 177)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(110, 20)
        Me.Label213.TabIndex = 16
        Me.Label213.Text = "TEMP (C)"
        '
        'txtT2TEMP
        '
        Me.txtT2TEMP.Location = New System.Drawing.Point(280, 174)
        Me.txtT2TEMP.Name = "txtT2TEMP"
        Me.txtT2TEMP.Size = New System.Drawing.Size(110, 20)
        Me.txtT2TEMP.TabIndex = 17
        '
        'Label435
        '
        Me.Label435.Location = New System.Drawing.Point(8, 203)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(110, 20)
        Me.Label435.TabIndex = 18
        Me.Label435.Text = "QNH (hPa)"
        '
        'txtP2QNH
        '
        Me.txtP2QNH.Location = New System.Drawing.Point(122, 200)
        Me.txtP2QNH.Name = "txtP2QNH"
        Me.txtP2QNH.Size = New System.Drawing.Size(110, 20)
        Me.txtP2QNH.TabIndex = 19
        '
        'Label301
        '
        Me.Label301.Location = New System.Drawing.Point(240, 203)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(110, 20)
        Me.Label301.TabIndex = 20
        Me.Label301.Text = "DYNAMICS"
        '
        'TrackBar4
        '
        Me.TrackBar4.Maximum = 4
        Me.TrackBar4.Location = New System.Drawing.Point(354, 200)
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar4.TabIndex = 21
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(8, 251)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(150, 20)
        Me.Label144.TabIndex = 22
        Me.Label144.Text = "---"
        '
        'gbx2
        '
        Me.gbx2.Controls.Add(Me.txtW2ALT)
        Me.gbx2.Controls.Add(Me.Label201)
        Me.gbx2.Controls.Add(Me.txtW2DIR)
        Me.gbx2.Controls.Add(Me.Label326)
        Me.gbx2.Controls.Add(Me.txtW2SPD)
        Me.gbx2.Controls.Add(Me.Label218)
        Me.gbx2.Controls.Add(Me.txtW2GUST)
        Me.gbx2.Controls.Add(Me.Label219)
        Me.gbx2.Controls.Add(Me.txtW2VAR)
        Me.gbx2.Controls.Add(Me.Label216)
        Me.gbx2.Controls.Add(Me.TrackBar1)
        Me.gbx2.Controls.Add(Me.Label217)
        Me.gbx2.Controls.Add(Me.Label141)
        Me.gbx2.Controls.Add(Me.TrackBar2)
        Me.gbx2.Controls.Add(Me.Label212)
        Me.gbx2.Controls.Add(Me.Label69)
        Me.gbx2.Controls.Add(Me.txtT2TEMP)
        Me.gbx2.Controls.Add(Me.Label213)
        Me.gbx2.Controls.Add(Me.txtP2QNH)
        Me.gbx2.Controls.Add(Me.Label435)
        Me.gbx2.Controls.Add(Me.TrackBar4)
        Me.gbx2.Controls.Add(Me.Label301)
        Me.gbx2.Controls.Add(Me.Label144)
        Me.gbx2.Location = New System.Drawing.Point(6, 6)
        Me.gbx2.Name = "gbx2"
        Me.gbx2.Size = New System.Drawing.Size(513, 279)
        Me.gbx2.TabIndex = 0
        Me.gbx2.Text = "WIND / TEMP / QNH"
        '
        'Label300
        '
        Me.Label300.Location = New System.Drawing.Point(8, 23)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(110, 20)
        Me.Label300.TabIndex = 0
        Me.Label300.Text = "VISIBILITY"
        '
        'TrackBar3
        '
        Me.TrackBar3.Maximum = 18
        Me.TrackBar3.Location = New System.Drawing.Point(122, 20)
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar3.TabIndex = 1
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(8, 71)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(150, 20)
        Me.Label145.TabIndex = 2
        Me.Label145.Text = "---"
        '
        'Label299
        '
        Me.Label299.Location = New System.Drawing.Point(8, 100)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(110, 20)
        Me.Label299.TabIndex = 3
        Me.Label299.Text = "VIS TOP (ft)"
        '
        'txtV2UP
        '
        Me.txtV2UP.Location = New System.Drawing.Point(122, 97)
        Me.txtV2UP.Name = "txtV2UP"
        Me.txtV2UP.Size = New System.Drawing.Size(110, 20)
        Me.txtV2UP.TabIndex = 4
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(8, 126)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(110, 20)
        Me.Label113.TabIndex = 5
        Me.Label113.Text = "VIS BASE (ft)"
        '
        'txtV2LOW
        '
        Me.txtV2LOW.Location = New System.Drawing.Point(122, 123)
        Me.txtV2LOW.Name = "txtV2LOW"
        Me.txtV2LOW.Size = New System.Drawing.Size(110, 20)
        Me.txtV2LOW.TabIndex = 6
        '
        'gbx3
        '
        Me.gbx3.Controls.Add(Me.TrackBar3)
        Me.gbx3.Controls.Add(Me.Label300)
        Me.gbx3.Controls.Add(Me.Label145)
        Me.gbx3.Controls.Add(Me.txtV2UP)
        Me.gbx3.Controls.Add(Me.Label299)
        Me.gbx3.Controls.Add(Me.txtV2LOW)
        Me.gbx3.Controls.Add(Me.Label113)
        Me.gbx3.Location = New System.Drawing.Point(527, 6)
        Me.gbx3.Name = "gbx3"
        Me.gbx3.Size = New System.Drawing.Size(280, 151)
        Me.gbx3.TabIndex = 1
        Me.gbx3.Text = "VISIBILITY"
        '
        'Label312
        '
        Me.Label312.Location = New System.Drawing.Point(8, 23)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(110, 20)
        Me.Label312.TabIndex = 0
        Me.Label312.Text = "L1 COVER"
        '
        'cbxC2COV
        '
        Me.cbxC2COV.Items.AddRange(New Object() {"None", "Few(1/8)", "Few(2/8)", "Scattered(3/8)", "Scattered(4/8)", "Broken(5/8)", "Broken(6/8)", "Broken(7/8)", "Overcast(8/8)"})
        Me.cbxC2COV.Location = New System.Drawing.Point(122, 20)
        Me.cbxC2COV.Name = "cbxC2COV"
        Me.cbxC2COV.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2COV.TabIndex = 1
        '
        'Label281
        '
        Me.Label281.Location = New System.Drawing.Point(270, 23)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(110, 20)
        Me.Label281.TabIndex = 2
        Me.Label281.Text = "L2 COVER"
        '
        'cbxC2_1COV
        '
        Me.cbxC2_1COV.Items.AddRange(New Object() {"None", "Few(1/8)", "Few(2/8)", "Scattered(3/8)", "Scattered(4/8)", "Broken(5/8)", "Broken(6/8)", "Broken(7/8)", "Overcast(8/8)"})
        Me.cbxC2_1COV.Location = New System.Drawing.Point(384, 20)
        Me.cbxC2_1COV.Name = "cbxC2_1COV"
        Me.cbxC2_1COV.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_1COV.TabIndex = 3
        '
        'Label375
        '
        Me.Label375.Location = New System.Drawing.Point(532, 23)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(110, 20)
        Me.Label375.TabIndex = 4
        Me.Label375.Text = "L3 COVER"
        '
        'cbxC2_2COV
        '
        Me.cbxC2_2COV.Items.AddRange(New Object() {"None", "Few(1/8)", "Few(2/8)", "Scattered(3/8)", "Scattered(4/8)", "Broken(5/8)", "Broken(6/8)", "Broken(7/8)", "Overcast(8/8)"})
        Me.cbxC2_2COV.Location = New System.Drawing.Point(646, 20)
        Me.cbxC2_2COV.Name = "cbxC2_2COV"
        Me.cbxC2_2COV.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_2COV.TabIndex = 5
        '
        'Label381
        '
        Me.Label381.Location = New System.Drawing.Point(8, 50)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(110, 20)
        Me.Label381.TabIndex = 6
        Me.Label381.Text = "L1 TYPE"
        '
        'cbxC2TYP
        '
        Me.cbxC2TYP.Items.AddRange(New Object() {"Cirrus", "Cumulus", "Stratus", "Thunderstorm"})
        Me.cbxC2TYP.Location = New System.Drawing.Point(122, 47)
        Me.cbxC2TYP.Name = "cbxC2TYP"
        Me.cbxC2TYP.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2TYP.TabIndex = 7
        '
        'Label402
        '
        Me.Label402.Location = New System.Drawing.Point(270, 50)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(110, 20)
        Me.Label402.TabIndex = 8
        Me.Label402.Text = "L2 TYPE"
        '
        'cbxC2_1TYP
        '
        Me.cbxC2_1TYP.Items.AddRange(New Object() {"Cirrus", "Cumulus", "Stratus", "Thunderstorm"})
        Me.cbxC2_1TYP.Location = New System.Drawing.Point(384, 47)
        Me.cbxC2_1TYP.Name = "cbxC2_1TYP"
        Me.cbxC2_1TYP.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_1TYP.TabIndex = 9
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(532, 50)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(110, 20)
        Me.Label51.TabIndex = 10
        Me.Label51.Text = "L3 TYPE"
        '
        'cbxC2_2TYP
        '
        Me.cbxC2_2TYP.Items.AddRange(New Object() {"Cirrus", "Cumulus", "Stratus", "Thunderstorm"})
        Me.cbxC2_2TYP.Location = New System.Drawing.Point(646, 47)
        Me.cbxC2_2TYP.Name = "cbxC2_2TYP"
        Me.cbxC2_2TYP.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_2TYP.TabIndex = 11
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(8, 77)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(110, 20)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "L1 BASE (ft)"
        '
        'txtC2LOW
        '
        Me.txtC2LOW.Location = New System.Drawing.Point(122, 74)
        Me.txtC2LOW.Name = "txtC2LOW"
        Me.txtC2LOW.Size = New System.Drawing.Size(110, 20)
        Me.txtC2LOW.TabIndex = 13
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(240, 77)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(110, 20)
        Me.Label53.TabIndex = 14
        Me.Label53.Text = "L2 BASE (ft)"
        '
        'txtC2_1LOW
        '
        Me.txtC2_1LOW.Location = New System.Drawing.Point(354, 74)
        Me.txtC2_1LOW.Name = "txtC2_1LOW"
        Me.txtC2_1LOW.Size = New System.Drawing.Size(110, 20)
        Me.txtC2_1LOW.TabIndex = 15
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(472, 77)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(110, 20)
        Me.Label54.TabIndex = 16
        Me.Label54.Text = "L3 BASE (ft)"
        '
        'txtC2_2LOW
        '
        Me.txtC2_2LOW.Location = New System.Drawing.Point(586, 74)
        Me.txtC2_2LOW.Name = "txtC2_2LOW"
        Me.txtC2_2LOW.Size = New System.Drawing.Size(110, 20)
        Me.txtC2_2LOW.TabIndex = 17
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(8, 103)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(110, 20)
        Me.Label55.TabIndex = 18
        Me.Label55.Text = "L1 TOP (ft)"
        '
        'txtC2UP
        '
        Me.txtC2UP.Location = New System.Drawing.Point(122, 100)
        Me.txtC2UP.Name = "txtC2UP"
        Me.txtC2UP.Size = New System.Drawing.Size(110, 20)
        Me.txtC2UP.TabIndex = 19
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(240, 103)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 20)
        Me.Label56.TabIndex = 20
        Me.Label56.Text = "L2 TOP (ft)"
        '
        'txtC2_1UP
        '
        Me.txtC2_1UP.Location = New System.Drawing.Point(354, 100)
        Me.txtC2_1UP.Name = "txtC2_1UP"
        Me.txtC2_1UP.Size = New System.Drawing.Size(110, 20)
        Me.txtC2_1UP.TabIndex = 21
        '
        'Label1114
        '
        Me.Label1114.Location = New System.Drawing.Point(472, 103)
        Me.Label1114.Name = "Label1114"
        Me.Label1114.Size = New System.Drawing.Size(110, 20)
        Me.Label1114.TabIndex = 22
        Me.Label1114.Text = "L3 TOP (ft)"
        '
        'txtC2_2UP
        '
        Me.txtC2_2UP.Location = New System.Drawing.Point(586, 100)
        Me.txtC2_2UP.Name = "txtC2_2UP"
        Me.txtC2_2UP.Size = New System.Drawing.Size(110, 20)
        Me.txtC2_2UP.TabIndex = 23
        '
        'Label1061
        '
        Me.Label1061.Location = New System.Drawing.Point(8, 129)
        Me.Label1061.Name = "Label1061"
        Me.Label1061.Size = New System.Drawing.Size(110, 20)
        Me.Label1061.TabIndex = 24
        Me.Label1061.Text = "L1 TURB"
        '
        'cbxC2TURB
        '
        Me.cbxC2TURB.Items.AddRange(New Object() {"None", "Light", "Moderate", "Heavy", "Severe"})
        Me.cbxC2TURB.Location = New System.Drawing.Point(122, 126)
        Me.cbxC2TURB.Name = "cbxC2TURB"
        Me.cbxC2TURB.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2TURB.TabIndex = 25
        '
        'Label1065
        '
        Me.Label1065.Location = New System.Drawing.Point(270, 129)
        Me.Label1065.Name = "Label1065"
        Me.Label1065.Size = New System.Drawing.Size(110, 20)
        Me.Label1065.TabIndex = 26
        Me.Label1065.Text = "L2 TURB"
        '
        'cbxC2_1TURB
        '
        Me.cbxC2_1TURB.Items.AddRange(New Object() {"None", "Light", "Moderate", "Heavy", "Severe"})
        Me.cbxC2_1TURB.Location = New System.Drawing.Point(384, 126)
        Me.cbxC2_1TURB.Name = "cbxC2_1TURB"
        Me.cbxC2_1TURB.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_1TURB.TabIndex = 27
        '
        'Label1069
        '
        Me.Label1069.Location = New System.Drawing.Point(532, 129)
        Me.Label1069.Name = "Label1069"
        Me.Label1069.Size = New System.Drawing.Size(110, 20)
        Me.Label1069.TabIndex = 28
        Me.Label1069.Text = "L3 TURB"
        '
        'cbxC2_2TURB
        '
        Me.cbxC2_2TURB.Items.AddRange(New Object() {"None", "Light", "Moderate", "Heavy", "Severe"})
        Me.cbxC2_2TURB.Location = New System.Drawing.Point(646, 126)
        Me.cbxC2_2TURB.Name = "cbxC2_2TURB"
        Me.cbxC2_2TURB.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_2TURB.TabIndex = 29
        '
        'Label1058
        '
        Me.Label1058.Location = New System.Drawing.Point(8, 156)
        Me.Label1058.Name = "Label1058"
        Me.Label1058.Size = New System.Drawing.Size(110, 20)
        Me.Label1058.TabIndex = 30
        Me.Label1058.Text = "L1 ICING"
        '
        'cbxC2ICE
        '
        Me.cbxC2ICE.Items.AddRange(New Object() {"None", "Trace", "Light", "Moderate", "Severe"})
        Me.cbxC2ICE.Location = New System.Drawing.Point(122, 153)
        Me.cbxC2ICE.Name = "cbxC2ICE"
        Me.cbxC2ICE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2ICE.TabIndex = 31
        '
        'Label1062
        '
        Me.Label1062.Location = New System.Drawing.Point(270, 156)
        Me.Label1062.Name = "Label1062"
        Me.Label1062.Size = New System.Drawing.Size(110, 20)
        Me.Label1062.TabIndex = 32
        Me.Label1062.Text = "L2 ICING"
        '
        'cbxC2_1ICE
        '
        Me.cbxC2_1ICE.Items.AddRange(New Object() {"None", "Trace", "Light", "Moderate", "Severe"})
        Me.cbxC2_1ICE.Location = New System.Drawing.Point(384, 153)
        Me.cbxC2_1ICE.Name = "cbxC2_1ICE"
        Me.cbxC2_1ICE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_1ICE.TabIndex = 33
        '
        'Label1066
        '
        Me.Label1066.Location = New System.Drawing.Point(532, 156)
        Me.Label1066.Name = "Label1066"
        Me.Label1066.Size = New System.Drawing.Size(110, 20)
        Me.Label1066.TabIndex = 34
        Me.Label1066.Text = "L3 ICING"
        '
        'cbxC2_2ICE
        '
        Me.cbxC2_2ICE.Items.AddRange(New Object() {"None", "Trace", "Light", "Moderate", "Severe"})
        Me.cbxC2_2ICE.Location = New System.Drawing.Point(646, 153)
        Me.cbxC2_2ICE.Name = "cbxC2_2ICE"
        Me.cbxC2_2ICE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_2ICE.TabIndex = 35
        '
        'Label1060
        '
        Me.Label1060.Location = New System.Drawing.Point(8, 183)
        Me.Label1060.Name = "Label1060"
        Me.Label1060.Size = New System.Drawing.Size(110, 20)
        Me.Label1060.TabIndex = 36
        Me.Label1060.Text = "L1 PRECIP"
        '
        'cbxC2PTYPE
        '
        Me.cbxC2PTYPE.Items.AddRange(New Object() {"None", "Rain", "Snow"})
        Me.cbxC2PTYPE.Location = New System.Drawing.Point(122, 180)
        Me.cbxC2PTYPE.Name = "cbxC2PTYPE"
        Me.cbxC2PTYPE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2PTYPE.TabIndex = 37
        '
        'Label1064
        '
        Me.Label1064.Location = New System.Drawing.Point(270, 183)
        Me.Label1064.Name = "Label1064"
        Me.Label1064.Size = New System.Drawing.Size(110, 20)
        Me.Label1064.TabIndex = 38
        Me.Label1064.Text = "L2 PRECIP"
        '
        'cbxC2_1PTYPE
        '
        Me.cbxC2_1PTYPE.Items.AddRange(New Object() {"None", "Rain", "Snow"})
        Me.cbxC2_1PTYPE.Location = New System.Drawing.Point(384, 180)
        Me.cbxC2_1PTYPE.Name = "cbxC2_1PTYPE"
        Me.cbxC2_1PTYPE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_1PTYPE.TabIndex = 39
        '
        'Label1068
        '
        Me.Label1068.Location = New System.Drawing.Point(532, 183)
        Me.Label1068.Name = "Label1068"
        Me.Label1068.Size = New System.Drawing.Size(110, 20)
        Me.Label1068.TabIndex = 40
        Me.Label1068.Text = "L3 PRECIP"
        '
        'cbxC2_2PTYPE
        '
        Me.cbxC2_2PTYPE.Items.AddRange(New Object() {"None", "Rain", "Snow"})
        Me.cbxC2_2PTYPE.Location = New System.Drawing.Point(646, 180)
        Me.cbxC2_2PTYPE.Name = "cbxC2_2PTYPE"
        Me.cbxC2_2PTYPE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_2PTYPE.TabIndex = 41
        '
        'Label1059
        '
        Me.Label1059.Location = New System.Drawing.Point(8, 210)
        Me.Label1059.Name = "Label1059"
        Me.Label1059.Size = New System.Drawing.Size(110, 20)
        Me.Label1059.TabIndex = 42
        Me.Label1059.Text = "L1 RATE"
        '
        'cbxC2PRATE
        '
        Me.cbxC2PRATE.Items.AddRange(New Object() {"None", "Very Light", "Light", "Moderate", "Heavy", "Very Heavy"})
        Me.cbxC2PRATE.Location = New System.Drawing.Point(122, 207)
        Me.cbxC2PRATE.Name = "cbxC2PRATE"
        Me.cbxC2PRATE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2PRATE.TabIndex = 43
        '
        'Label1063
        '
        Me.Label1063.Location = New System.Drawing.Point(270, 210)
        Me.Label1063.Name = "Label1063"
        Me.Label1063.Size = New System.Drawing.Size(110, 20)
        Me.Label1063.TabIndex = 44
        Me.Label1063.Text = "L2 RATE"
        '
        'cbxC2_1PRATE
        '
        Me.cbxC2_1PRATE.Items.AddRange(New Object() {"None", "Very Light", "Light", "Moderate", "Heavy", "Very Heavy"})
        Me.cbxC2_1PRATE.Location = New System.Drawing.Point(384, 207)
        Me.cbxC2_1PRATE.Name = "cbxC2_1PRATE"
        Me.cbxC2_1PRATE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_1PRATE.TabIndex = 45
        '
        'Label1067
        '
        Me.Label1067.Location = New System.Drawing.Point(532, 210)
        Me.Label1067.Name = "Label1067"
        Me.Label1067.Size = New System.Drawing.Size(110, 20)
        Me.Label1067.TabIndex = 46
        Me.Label1067.Text = "L3 RATE"
        '
        'cbxC2_2PRATE
        '
        Me.cbxC2_2PRATE.Items.AddRange(New Object() {"None", "Very Light", "Light", "Moderate", "Heavy", "Very Heavy"})
        Me.cbxC2_2PRATE.Location = New System.Drawing.Point(646, 207)
        Me.cbxC2_2PRATE.Name = "cbxC2_2PRATE"
        Me.cbxC2_2PRATE.Size = New System.Drawing.Size(140, 21)
        Me.cbxC2_2PRATE.TabIndex = 47
        '
        'Label1111
        '
        Me.Label1111.Location = New System.Drawing.Point(8, 237)
        Me.Label1111.Name = "Label1111"
        Me.Label1111.Size = New System.Drawing.Size(110, 20)
        Me.Label1111.TabIndex = 48
        Me.Label1111.Text = "L1 PRECIP BASE"
        '
        'txtC2PBASE
        '
        Me.txtC2PBASE.Location = New System.Drawing.Point(122, 234)
        Me.txtC2PBASE.Name = "txtC2PBASE"
        Me.txtC2PBASE.Size = New System.Drawing.Size(110, 20)
        Me.txtC2PBASE.TabIndex = 49
        '
        'Label1112
        '
        Me.Label1112.Location = New System.Drawing.Point(240, 237)
        Me.Label1112.Name = "Label1112"
        Me.Label1112.Size = New System.Drawing.Size(110, 20)
        Me.Label1112.TabIndex = 50
        Me.Label1112.Text = "L2 PRECIP BASE"
        '
        'txtC2_1PBASE
        '
        Me.txtC2_1PBASE.Location = New System.Drawing.Point(354, 234)
        Me.txtC2_1PBASE.Name = "txtC2_1PBASE"
        Me.txtC2_1PBASE.Size = New System.Drawing.Size(110, 20)
        Me.txtC2_1PBASE.TabIndex = 51
        '
        'Label1113
        '
        Me.Label1113.Location = New System.Drawing.Point(472, 237)
        Me.Label1113.Name = "Label1113"
        Me.Label1113.Size = New System.Drawing.Size(110, 20)
        Me.Label1113.TabIndex = 52
        Me.Label1113.Text = "L3 PRECIP BASE"
        '
        'txtC2_2PBASE
        '
        Me.txtC2_2PBASE.Location = New System.Drawing.Point(586, 234)
        Me.txtC2_2PBASE.Name = "txtC2_2PBASE"
        Me.txtC2_2PBASE.Size = New System.Drawing.Size(110, 20)
        Me.txtC2_2PBASE.TabIndex = 53
        '
        'Label1038
        '
        Me.Label1038.Location = New System.Drawing.Point(8, 263)
        Me.Label1038.Name = "Label1038"
        Me.Label1038.Size = New System.Drawing.Size(110, 20)
        Me.Label1038.TabIndex = 54
        Me.Label1038.Text = "WIND DIR (x10)"
        '
        'TrackBar5
        '
        Me.TrackBar5.Maximum = 35
        Me.TrackBar5.Location = New System.Drawing.Point(122, 260)
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar5.TabIndex = 55
        '
        'gbx4
        '
        Me.gbx4.Controls.Add(Me.cbxC2COV)
        Me.gbx4.Controls.Add(Me.Label312)
        Me.gbx4.Controls.Add(Me.cbxC2_1COV)
        Me.gbx4.Controls.Add(Me.Label281)
        Me.gbx4.Controls.Add(Me.cbxC2_2COV)
        Me.gbx4.Controls.Add(Me.Label375)
        Me.gbx4.Controls.Add(Me.cbxC2TYP)
        Me.gbx4.Controls.Add(Me.Label381)
        Me.gbx4.Controls.Add(Me.cbxC2_1TYP)
        Me.gbx4.Controls.Add(Me.Label402)
        Me.gbx4.Controls.Add(Me.cbxC2_2TYP)
        Me.gbx4.Controls.Add(Me.Label51)
        Me.gbx4.Controls.Add(Me.txtC2LOW)
        Me.gbx4.Controls.Add(Me.Label52)
        Me.gbx4.Controls.Add(Me.txtC2_1LOW)
        Me.gbx4.Controls.Add(Me.Label53)
        Me.gbx4.Controls.Add(Me.txtC2_2LOW)
        Me.gbx4.Controls.Add(Me.Label54)
        Me.gbx4.Controls.Add(Me.txtC2UP)
        Me.gbx4.Controls.Add(Me.Label55)
        Me.gbx4.Controls.Add(Me.txtC2_1UP)
        Me.gbx4.Controls.Add(Me.Label56)
        Me.gbx4.Controls.Add(Me.txtC2_2UP)
        Me.gbx4.Controls.Add(Me.Label1114)
        Me.gbx4.Controls.Add(Me.cbxC2TURB)
        Me.gbx4.Controls.Add(Me.Label1061)
        Me.gbx4.Controls.Add(Me.cbxC2_1TURB)
        Me.gbx4.Controls.Add(Me.Label1065)
        Me.gbx4.Controls.Add(Me.cbxC2_2TURB)
        Me.gbx4.Controls.Add(Me.Label1069)
        Me.gbx4.Controls.Add(Me.cbxC2ICE)
        Me.gbx4.Controls.Add(Me.Label1058)
        Me.gbx4.Controls.Add(Me.cbxC2_1ICE)
        Me.gbx4.Controls.Add(Me.Label1062)
        Me.gbx4.Controls.Add(Me.cbxC2_2ICE)
        Me.gbx4.Controls.Add(Me.Label1066)
        Me.gbx4.Controls.Add(Me.cbxC2PTYPE)
        Me.gbx4.Controls.Add(Me.Label1060)
        Me.gbx4.Controls.Add(Me.cbxC2_1PTYPE)
        Me.gbx4.Controls.Add(Me.Label1064)
        Me.gbx4.Controls.Add(Me.cbxC2_2PTYPE)
        Me.gbx4.Controls.Add(Me.Label1068)
        Me.gbx4.Controls.Add(Me.cbxC2PRATE)
        Me.gbx4.Controls.Add(Me.Label1059)
        Me.gbx4.Controls.Add(Me.cbxC2_1PRATE)
        Me.gbx4.Controls.Add(Me.Label1063)
        Me.gbx4.Controls.Add(Me.cbxC2_2PRATE)
        Me.gbx4.Controls.Add(Me.Label1067)
        Me.gbx4.Controls.Add(Me.txtC2PBASE)
        Me.gbx4.Controls.Add(Me.Label1111)
        Me.gbx4.Controls.Add(Me.txtC2_1PBASE)
        Me.gbx4.Controls.Add(Me.Label1112)
        Me.gbx4.Controls.Add(Me.txtC2_2PBASE)
        Me.gbx4.Controls.Add(Me.Label1113)
        Me.gbx4.Controls.Add(Me.TrackBar5)
        Me.gbx4.Controls.Add(Me.Label1038)
        Me.gbx4.Location = New System.Drawing.Point(6, 291)
        Me.gbx4.Name = "gbx4"
        Me.gbx4.Size = New System.Drawing.Size(794, 313)
        Me.gbx4.TabIndex = 2
        Me.gbx4.Text = "CLOUD LAYERS"
        '
        'TabPage46
        '
        Me.TabPage46.Controls.Add(Me.gbx2)
        Me.TabPage46.Controls.Add(Me.gbx3)
        Me.TabPage46.Controls.Add(Me.gbx4)
        Me.TabPage46.AutoScroll = True
        Me.TabPage46.Location = New System.Drawing.Point(4, 22)
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.Size = New System.Drawing.Size(1296, 616)
        Me.TabPage46.TabIndex = 1
        Me.TabPage46.Text = "SET LAYERS"
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(8, 20)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(150, 26)
        Me.Button56.TabIndex = 0
        Me.Button56.Text = "THUNDERSTORM"
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(8, 52)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(150, 26)
        Me.Button57.TabIndex = 1
        Me.Button57.Text = "SNOW"
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(8, 84)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(150, 26)
        Me.Button58.TabIndex = 2
        Me.Button58.Text = "RAIN"
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(8, 116)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(150, 26)
        Me.Button59.TabIndex = 3
        Me.Button59.Text = "1/2 SM VIS"
        '
        'gbx6
        '
        Me.gbx6.Controls.Add(Me.Button56)
        Me.gbx6.Controls.Add(Me.Button57)
        Me.gbx6.Controls.Add(Me.Button58)
        Me.gbx6.Controls.Add(Me.Button59)
        Me.gbx6.Location = New System.Drawing.Point(6, 6)
        Me.gbx6.Name = "gbx6"
        Me.gbx6.Size = New System.Drawing.Size(166, 150)
        Me.gbx6.TabIndex = 0
        Me.gbx6.Text = "PRESETS"
        '
        'Label403
        '
        Me.Label403.Location = New System.Drawing.Point(180, 9)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(118, 20)
        Me.Label403.TabIndex = 1
        Me.Label403.Text = "WEATHER CATEGORY"
        '
        'cbxCAT
        '
        Me.cbxCAT.Items.AddRange(New Object() {"VFR", "MVFR", "IFR", "LIFR", "ILS CAT I", "ILS CAT II", "ILS CAT III A", "ILS CAT III B", "ILS CAT III C"})
        Me.cbxCAT.Location = New System.Drawing.Point(302, 6)
        Me.cbxCAT.Name = "cbxCAT"
        Me.cbxCAT.Size = New System.Drawing.Size(140, 21)
        Me.cbxCAT.TabIndex = 2
        '
        'Button126
        '
        Me.Button126.Location = New System.Drawing.Point(450, 6)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(150, 26)
        Me.Button126.TabIndex = 3
        Me.Button126.Text = "RESET ENTRIES"
        '
        'Panel11
        '
        Me.Panel11.Location = New System.Drawing.Point(608, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(60, 8)
        Me.Panel11.TabIndex = 4
        '
        'Button118
        '
        Me.Button118.Location = New System.Drawing.Point(676, 6)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(150, 26)
        Me.Button118.TabIndex = 5
        Me.Button118.Text = "(not used)"
        '
        'TabPage47
        '
        Me.TabPage47.Controls.Add(Me.gbx6)
        Me.TabPage47.Controls.Add(Me.cbxCAT)
        Me.TabPage47.Controls.Add(Me.Label403)
        Me.TabPage47.Controls.Add(Me.Button126)
        Me.TabPage47.Controls.Add(Me.Panel11)
        Me.TabPage47.Controls.Add(Me.Button118)
        Me.TabPage47.AutoScroll = True
        Me.TabPage47.Location = New System.Drawing.Point(4, 22)
        Me.TabPage47.Name = "TabPage47"
        Me.TabPage47.Size = New System.Drawing.Size(1296, 616)
        Me.TabPage47.TabIndex = 2
        Me.TabPage47.Text = "PRESETS"
        '
        'Label1002
        '
        Me.Label1002.Location = New System.Drawing.Point(6, 9)
        Me.Label1002.Name = "Label1002"
        Me.Label1002.Size = New System.Drawing.Size(110, 20)
        Me.Label1002.TabIndex = 0
        Me.Label1002.Text = "RUNWAY STATE"
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"DRY", "WET", "WET 6mm", "SLUSH 6mm", "SLUSH 13mm", "SNOW 5cm", "ICE"})
        Me.ComboBox2.Location = New System.Drawing.Point(120, 6)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'Button124
        '
        Me.Button124.Location = New System.Drawing.Point(268, 6)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(150, 26)
        Me.Button124.TabIndex = 2
        Me.Button124.Text = "SET RWY STATE"
        '
        'TabPage48
        '
        Me.TabPage48.Controls.Add(Me.ComboBox2)
        Me.TabPage48.Controls.Add(Me.Label1002)
        Me.TabPage48.Controls.Add(Me.Button124)
        Me.TabPage48.AutoScroll = True
        Me.TabPage48.Location = New System.Drawing.Point(4, 22)
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.Size = New System.Drawing.Size(1296, 616)
        Me.TabPage48.TabIndex = 3
        Me.TabPage48.Text = "RUNWAY STATE"
        '
        'TabControl13
        '
        Me.TabControl13.Controls.Add(Me.TabPage45)
        Me.TabControl13.Controls.Add(Me.TabPage46)
        Me.TabControl13.Controls.Add(Me.TabPage47)
        Me.TabControl13.Controls.Add(Me.TabPage48)
        Me.TabControl13.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl13.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl13.Location = New System.Drawing.Point(6, 6)
        Me.TabControl13.Name = "TabControl13"
        Me.TabControl13.Size = New System.Drawing.Size(1304, 642)
        Me.TabControl13.TabIndex = 0
        '
        'TabPage55
        '
        Me.TabPage55.Controls.Add(Me.TabControl13)
        Me.TabPage55.AutoScroll = True
        Me.TabPage55.Location = New System.Drawing.Point(4, 22)
        Me.TabPage55.Name = "TabPage55"
        Me.TabPage55.Size = New System.Drawing.Size(1324, 681)
        Me.TabPage55.TabIndex = 1
        Me.TabPage55.Text = "WEATHER"
        '
        'Label371
        '
        Me.Label371.Location = New System.Drawing.Point(8, 23)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(110, 20)
        Me.Label371.TabIndex = 0
        Me.Label371.Text = "STATIONS"
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(122, 20)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(110, 20)
        Me.TextBox88.TabIndex = 1
        '
        'Button173
        '
        Me.Button173.Location = New System.Drawing.Point(240, 20)
        Me.Button173.Name = "Button173"
        Me.Button173.Size = New System.Drawing.Size(150, 26)
        Me.Button173.TabIndex = 2
        Me.Button173.Text = "GET"
        '
        'Label416
        '
        Me.Label416.Location = New System.Drawing.Point(398, 23)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(110, 20)
        Me.Label416.TabIndex = 3
        Me.Label416.Text = "RADIUS (NM)"
        '
        'ComboBox14
        '
        Me.ComboBox14.Items.AddRange(New Object() {"10", "25", "50", "75", "100", "150", "200"})
        Me.ComboBox14.Location = New System.Drawing.Point(512, 20)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox14.TabIndex = 4
        '
        'Button179
        '
        Me.Button179.Location = New System.Drawing.Point(660, 20)
        Me.Button179.Name = "Button179"
        Me.Button179.Size = New System.Drawing.Size(150, 26)
        Me.Button179.TabIndex = 5
        Me.Button179.Text = "GET NEARBY"
        '
        'Label1010
        '
        Me.Label1010.Location = New System.Drawing.Point(818, 23)
        Me.Label1010.Name = "Label1010"
        Me.Label1010.Size = New System.Drawing.Size(110, 20)
        Me.Label1010.TabIndex = 6
        Me.Label1010.Text = "DOWNLOAD"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(932, 20)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(150, 18)
        Me.ProgressBar2.TabIndex = 7
        '
        'lbMETARS
        '
        Me.lbMETARS.Location = New System.Drawing.Point(8, 52)
        Me.lbMETARS.Name = "lbMETARS"
        Me.lbMETARS.Size = New System.Drawing.Size(300, 120)
        Me.lbMETARS.TabIndex = 8
        '
        'lbMETARSl
        '
        Me.lbMETARSl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lbMETARSl.View = System.Windows.Forms.View.Details
        Me.lbMETARSl.FullRowSelect = True
        Me.lbMETARSl.Location = New System.Drawing.Point(316, 52)
        Me.lbMETARSl.Name = "lbMETARSl"
        Me.lbMETARSl.Size = New System.Drawing.Size(700, 200)
        Me.lbMETARSl.TabIndex = 9
        '
        'Label313
        '
        Me.Label313.Location = New System.Drawing.Point(1024, 52)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(150, 20)
        Me.Label313.TabIndex = 10
        Me.Label313.Text = "---"
        '
        'Label325
        '
        Me.Label325.Location = New System.Drawing.Point(8, 258)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(150, 20)
        Me.Label325.TabIndex = 11
        Me.Label325.Text = "---"
        '
        'PictureBox64
        '
        Me.PictureBox64.Location = New System.Drawing.Point(166, 258)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox64.TabIndex = 12
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox88)
        Me.GroupBox3.Controls.Add(Me.Label371)
        Me.GroupBox3.Controls.Add(Me.Button173)
        Me.GroupBox3.Controls.Add(Me.ComboBox14)
        Me.GroupBox3.Controls.Add(Me.Label416)
        Me.GroupBox3.Controls.Add(Me.Button179)
        Me.GroupBox3.Controls.Add(Me.ProgressBar2)
        Me.GroupBox3.Controls.Add(Me.Label1010)
        Me.GroupBox3.Controls.Add(Me.lbMETARS)
        Me.GroupBox3.Controls.Add(Me.lbMETARSl)
        Me.GroupBox3.Controls.Add(Me.Label313)
        Me.GroupBox3.Controls.Add(Me.Label325)
        Me.GroupBox3.Controls.Add(Me.PictureBox64)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1182, 314)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "METAR DOWNLOAD"
        '
        'lblMETAR
        '
        Me.lblMETAR.Location = New System.Drawing.Point(8, 20)
        Me.lblMETAR.Name = "lblMETAR"
        Me.lblMETAR.Size = New System.Drawing.Size(700, 40)
        Me.lblMETAR.TabIndex = 0
        Me.lblMETAR.Text = "---"
        '
        'Label332
        '
        Me.Label332.Location = New System.Drawing.Point(8, 66)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(700, 40)
        Me.Label332.TabIndex = 1
        Me.Label332.Text = "---"
        '
        'Label324
        '
        Me.Label324.Location = New System.Drawing.Point(716, 69)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(110, 20)
        Me.Label324.TabIndex = 2
        Me.Label324.Text = "AIRPORT NAME"
        '
        'Label323
        '
        Me.Label323.Location = New System.Drawing.Point(830, 66)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(150, 20)
        Me.Label323.TabIndex = 3
        Me.Label323.Text = "---"
        '
        'Label317
        '
        Me.Label317.Location = New System.Drawing.Point(988, 69)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(110, 20)
        Me.Label317.TabIndex = 4
        Me.Label317.Text = "CATEGORY"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(1102, 66)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(110, 20)
        Me.TextBox110.TabIndex = 5
        '
        'Label380
        '
        Me.Label380.Location = New System.Drawing.Point(8, 115)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(110, 20)
        Me.Label380.TabIndex = 6
        Me.Label380.Text = "METAR AGE"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(122, 112)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(110, 20)
        Me.TextBox111.TabIndex = 7
        '
        'Button177
        '
        Me.Button177.Location = New System.Drawing.Point(240, 112)
        Me.Button177.Name = "Button177"
        Me.Button177.Size = New System.Drawing.Size(150, 26)
        Me.Button177.TabIndex = 8
        Me.Button177.Text = "USE METAR"
        '
        'Label1036
        '
        Me.Label1036.Location = New System.Drawing.Point(398, 115)
        Me.Label1036.Name = "Label1036"
        Me.Label1036.Size = New System.Drawing.Size(118, 20)
        Me.Label1036.TabIndex = 9
        Me.Label1036.Text = "ALTIMETER (inHg)"
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(520, 112)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(110, 20)
        Me.TextBox91.TabIndex = 10
        '
        'Label1037
        '
        Me.Label1037.Location = New System.Drawing.Point(638, 115)
        Me.Label1037.Name = "Label1037"
        Me.Label1037.Size = New System.Drawing.Size(110, 20)
        Me.Label1037.TabIndex = 11
        Me.Label1037.Text = "STATION (ICAO)"
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(752, 112)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(110, 20)
        Me.TextBox92.TabIndex = 12
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.lblMETAR)
        Me.GroupBox31.Controls.Add(Me.Label332)
        Me.GroupBox31.Controls.Add(Me.Label323)
        Me.GroupBox31.Controls.Add(Me.Label324)
        Me.GroupBox31.Controls.Add(Me.TextBox110)
        Me.GroupBox31.Controls.Add(Me.Label317)
        Me.GroupBox31.Controls.Add(Me.TextBox111)
        Me.GroupBox31.Controls.Add(Me.Label380)
        Me.GroupBox31.Controls.Add(Me.Button177)
        Me.GroupBox31.Controls.Add(Me.TextBox91)
        Me.GroupBox31.Controls.Add(Me.Label1036)
        Me.GroupBox31.Controls.Add(Me.TextBox92)
        Me.GroupBox31.Controls.Add(Me.Label1037)
        Me.GroupBox31.Location = New System.Drawing.Point(6, 326)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(1220, 146)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.Text = "SELECTED METAR"
        '
        'Label316
        '
        Me.Label316.Location = New System.Drawing.Point(8, 23)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(110, 20)
        Me.Label316.TabIndex = 0
        Me.Label316.Text = "ATIS FREQ"
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(122, 20)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(110, 20)
        Me.TextBox90.TabIndex = 1
        '
        'CheckBox130
        '
        Me.CheckBox130.Location = New System.Drawing.Point(240, 20)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox130.TabIndex = 2
        Me.CheckBox130.Text = "SEND TO SIM"
        '
        'CheckBox131
        '
        Me.CheckBox131.Location = New System.Drawing.Point(438, 20)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox131.TabIndex = 3
        Me.CheckBox131.Text = "SPEAK"
        '
        'Button178
        '
        Me.Button178.Location = New System.Drawing.Point(636, 20)
        Me.Button178.Name = "Button178"
        Me.Button178.Size = New System.Drawing.Size(150, 26)
        Me.Button178.TabIndex = 4
        Me.Button178.Text = "BRIEFING"
        '
        'Label319
        '
        Me.Label319.Location = New System.Drawing.Point(794, 23)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(110, 20)
        Me.Label319.TabIndex = 5
        Me.Label319.Text = "VOICE"
        '
        'cmbInstalled
        '
        Me.cmbInstalled.Location = New System.Drawing.Point(908, 20)
        Me.cmbInstalled.Name = "cmbInstalled"
        Me.cmbInstalled.Size = New System.Drawing.Size(140, 21)
        Me.cmbInstalled.TabIndex = 6
        '
        'Label320
        '
        Me.Label320.Location = New System.Drawing.Point(8, 55)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(110, 20)
        Me.Label320.TabIndex = 7
        Me.Label320.Text = "VOLUME"
        '
        'btnVolume
        '
        Me.btnVolume.Maximum = 100
        Me.btnVolume.TickFrequency = 10
        Me.btnVolume.Location = New System.Drawing.Point(122, 52)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(150, 45)
        Me.btnVolume.TabIndex = 8
        '
        'Label321
        '
        Me.Label321.Location = New System.Drawing.Point(280, 55)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(110, 20)
        Me.Label321.TabIndex = 9
        Me.Label321.Text = "RATE"
        '
        'btnRate
        '
        Me.btnRate.Minimum = -10
        Me.btnRate.TickFrequency = 2
        Me.btnRate.Location = New System.Drawing.Point(394, 52)
        Me.btnRate.Name = "btnRate"
        Me.btnRate.Size = New System.Drawing.Size(150, 45)
        Me.btnRate.TabIndex = 10
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(552, 52)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(150, 26)
        Me.btnEnd.TabIndex = 11
        Me.btnEnd.Text = "STOP SPEECH"
        '
        'Label322
        '
        Me.Label322.Location = New System.Drawing.Point(8, 106)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(110, 20)
        Me.Label322.TabIndex = 12
        Me.Label322.Text = "ATIS TEXT"
        '
        'txtVoiceText2
        '
        Me.txtVoiceText2.Multiline = True
        Me.txtVoiceText2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVoiceText2.Location = New System.Drawing.Point(122, 103)
        Me.txtVoiceText2.Name = "txtVoiceText2"
        Me.txtVoiceText2.Size = New System.Drawing.Size(500, 80)
        Me.txtVoiceText2.TabIndex = 13
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.TextBox90)
        Me.GroupBox18.Controls.Add(Me.Label316)
        Me.GroupBox18.Controls.Add(Me.CheckBox130)
        Me.GroupBox18.Controls.Add(Me.CheckBox131)
        Me.GroupBox18.Controls.Add(Me.Button178)
        Me.GroupBox18.Controls.Add(Me.cmbInstalled)
        Me.GroupBox18.Controls.Add(Me.Label319)
        Me.GroupBox18.Controls.Add(Me.btnVolume)
        Me.GroupBox18.Controls.Add(Me.Label320)
        Me.GroupBox18.Controls.Add(Me.btnRate)
        Me.GroupBox18.Controls.Add(Me.Label321)
        Me.GroupBox18.Controls.Add(Me.btnEnd)
        Me.GroupBox18.Controls.Add(Me.txtVoiceText2)
        Me.GroupBox18.Controls.Add(Me.Label322)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 478)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(1056, 191)
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.Text = "ATIS VOICE"
        '
        'TabPage56
        '
        Me.TabPage56.Controls.Add(Me.GroupBox3)
        Me.TabPage56.Controls.Add(Me.GroupBox31)
        Me.TabPage56.Controls.Add(Me.GroupBox18)
        Me.TabPage56.AutoScroll = True
        Me.TabPage56.Location = New System.Drawing.Point(4, 22)
        Me.TabPage56.Name = "TabPage56"
        Me.TabPage56.Size = New System.Drawing.Size(1324, 681)
        Me.TabPage56.TabIndex = 2
        Me.TabPage56.Text = "METAR / ATIS"
        '
        'TabControl15
        '
        Me.TabControl15.Controls.Add(Me.TabPage54)
        Me.TabControl15.Controls.Add(Me.TabPage55)
        Me.TabControl15.Controls.Add(Me.TabPage56)
        Me.TabControl15.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl15.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl15.Location = New System.Drawing.Point(6, 64)
        Me.TabControl15.Name = "TabControl15"
        Me.TabControl15.Size = New System.Drawing.Size(1332, 707)
        Me.TabControl15.TabIndex = 13
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(6, 777)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(150, 20)
        Me.Label93.TabIndex = 14
        Me.Label93.Text = "---"
        '
        'ENVIRONMENT
        '
        Me.ENVIRONMENT.Controls.Add(Me.CheckBox18)
        Me.ENVIRONMENT.Controls.Add(Me.Label291)
        Me.ENVIRONMENT.Controls.Add(Me.Label392)
        Me.ENVIRONMENT.Controls.Add(Me.RadioButton5)
        Me.ENVIRONMENT.Controls.Add(Me.RadioButton6)
        Me.ENVIRONMENT.Controls.Add(Me.txtICAO)
        Me.ENVIRONMENT.Controls.Add(Me.Label353)
        Me.ENVIRONMENT.Controls.Add(Me.Button37)
        Me.ENVIRONMENT.Controls.Add(Me.Button38)
        Me.ENVIRONMENT.Controls.Add(Me.Button36)
        Me.ENVIRONMENT.Controls.Add(Me.Button39)
        Me.ENVIRONMENT.Controls.Add(Me.Button180)
        Me.ENVIRONMENT.Controls.Add(Me.sandclock)
        Me.ENVIRONMENT.Controls.Add(Me.TabControl15)
        Me.ENVIRONMENT.Controls.Add(Me.Label93)
        Me.ENVIRONMENT.AutoScroll = True
        Me.ENVIRONMENT.Location = New System.Drawing.Point(4, 22)
        Me.ENVIRONMENT.Name = "ENVIRONMENT"
        Me.ENVIRONMENT.TabIndex = 3
        Me.ENVIRONMENT.Text = "ENVIRONMENT"
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(6, 6)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.Text = "KG"
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(204, 6)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.Text = "LBS"
        '
        'RadioButton16
        '
        Me.RadioButton16.Location = New System.Drawing.Point(402, 6)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton16.TabIndex = 2
        Me.RadioButton16.Text = "GAL"
        '
        'Label276
        '
        Me.Label276.Location = New System.Drawing.Point(600, 9)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(110, 20)
        Me.Label276.TabIndex = 3
        Me.Label276.Text = "LBS PER GAL"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(714, 6)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(110, 20)
        Me.TextBox55.TabIndex = 4
        Me.TextBox55.Text = "6.7"
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(6, 6)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(220, 20)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "TOTAL FUEL ON BOARD:"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(234, 6)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(150, 20)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "---"
        '
        'Label259
        '
        Me.Label259.Location = New System.Drawing.Point(392, 9)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(110, 20)
        Me.Label259.TabIndex = 2
        Me.Label259.Text = "L OUTER CAP"
        '
        'txtOUTLcap
        '
        Me.txtOUTLcap.Location = New System.Drawing.Point(506, 6)
        Me.txtOUTLcap.Name = "txtOUTLcap"
        Me.txtOUTLcap.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTLcap.TabIndex = 3
        '
        'Label260
        '
        Me.Label260.Location = New System.Drawing.Point(624, 9)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(110, 20)
        Me.Label260.TabIndex = 4
        Me.Label260.Text = "L INNER CAP"
        '
        'txtINLcap
        '
        Me.txtINLcap.Location = New System.Drawing.Point(738, 6)
        Me.txtINLcap.Name = "txtINLcap"
        Me.txtINLcap.Size = New System.Drawing.Size(110, 20)
        Me.txtINLcap.TabIndex = 5
        '
        'Label1117
        '
        Me.Label1117.Location = New System.Drawing.Point(856, 9)
        Me.Label1117.Name = "Label1117"
        Me.Label1117.Size = New System.Drawing.Size(110, 20)
        Me.Label1117.TabIndex = 6
        Me.Label1117.Text = "CENTER CAP"
        '
        'txtCTRcap
        '
        Me.txtCTRcap.Location = New System.Drawing.Point(970, 6)
        Me.txtCTRcap.Name = "txtCTRcap"
        Me.txtCTRcap.Size = New System.Drawing.Size(110, 20)
        Me.txtCTRcap.TabIndex = 7
        '
        'Label1134
        '
        Me.Label1134.Location = New System.Drawing.Point(1088, 9)
        Me.Label1134.Name = "Label1134"
        Me.Label1134.Size = New System.Drawing.Size(110, 20)
        Me.Label1134.TabIndex = 8
        Me.Label1134.Text = "R INNER CAP"
        '
        'txtINRcap
        '
        Me.txtINRcap.Location = New System.Drawing.Point(1202, 6)
        Me.txtINRcap.Name = "txtINRcap"
        Me.txtINRcap.Size = New System.Drawing.Size(110, 20)
        Me.txtINRcap.TabIndex = 9
        '
        'Label1142
        '
        Me.Label1142.Location = New System.Drawing.Point(6, 35)
        Me.Label1142.Name = "Label1142"
        Me.Label1142.Size = New System.Drawing.Size(110, 20)
        Me.Label1142.TabIndex = 10
        Me.Label1142.Text = "R OUTER CAP"
        '
        'txtOUTRcap
        '
        Me.txtOUTRcap.Location = New System.Drawing.Point(120, 32)
        Me.txtOUTRcap.Name = "txtOUTRcap"
        Me.txtOUTRcap.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTRcap.TabIndex = 11
        '
        'Label1137
        '
        Me.Label1137.Location = New System.Drawing.Point(238, 35)
        Me.Label1137.Name = "Label1137"
        Me.Label1137.Size = New System.Drawing.Size(110, 20)
        Me.Label1137.TabIndex = 12
        Me.Label1137.Text = "L OUTER %"
        '
        'txtOUTL
        '
        Me.txtOUTL.Location = New System.Drawing.Point(352, 32)
        Me.txtOUTL.Name = "txtOUTL"
        Me.txtOUTL.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTL.TabIndex = 13
        '
        'Label1129
        '
        Me.Label1129.Location = New System.Drawing.Point(470, 35)
        Me.Label1129.Name = "Label1129"
        Me.Label1129.Size = New System.Drawing.Size(110, 20)
        Me.Label1129.TabIndex = 14
        Me.Label1129.Text = "L INNER %"
        '
        'txtINL
        '
        Me.txtINL.Location = New System.Drawing.Point(584, 32)
        Me.txtINL.Name = "txtINL"
        Me.txtINL.Size = New System.Drawing.Size(110, 20)
        Me.txtINL.TabIndex = 15
        '
        'Label1115
        '
        Me.Label1115.Location = New System.Drawing.Point(702, 35)
        Me.Label1115.Name = "Label1115"
        Me.Label1115.Size = New System.Drawing.Size(110, 20)
        Me.Label1115.TabIndex = 16
        Me.Label1115.Text = "CENTER %"
        '
        'txtCTR
        '
        Me.txtCTR.Location = New System.Drawing.Point(816, 32)
        Me.txtCTR.Name = "txtCTR"
        Me.txtCTR.Size = New System.Drawing.Size(110, 20)
        Me.txtCTR.TabIndex = 17
        '
        'Label1132
        '
        Me.Label1132.Location = New System.Drawing.Point(934, 35)
        Me.Label1132.Name = "Label1132"
        Me.Label1132.Size = New System.Drawing.Size(110, 20)
        Me.Label1132.TabIndex = 18
        Me.Label1132.Text = "R INNER %"
        '
        'txtINR
        '
        Me.txtINR.Location = New System.Drawing.Point(1048, 32)
        Me.txtINR.Name = "txtINR"
        Me.txtINR.Size = New System.Drawing.Size(110, 20)
        Me.txtINR.TabIndex = 19
        '
        'Label1140
        '
        Me.Label1140.Location = New System.Drawing.Point(6, 61)
        Me.Label1140.Name = "Label1140"
        Me.Label1140.Size = New System.Drawing.Size(110, 20)
        Me.Label1140.TabIndex = 20
        Me.Label1140.Text = "R OUTER %"
        '
        'txtOUTR
        '
        Me.txtOUTR.Location = New System.Drawing.Point(120, 58)
        Me.txtOUTR.Name = "txtOUTR"
        Me.txtOUTR.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTR.TabIndex = 21
        '
        'Label1139
        '
        Me.Label1139.Location = New System.Drawing.Point(238, 61)
        Me.Label1139.Name = "Label1139"
        Me.Label1139.Size = New System.Drawing.Size(110, 20)
        Me.Label1139.TabIndex = 22
        Me.Label1139.Text = "SET L OUTER"
        '
        'txtOUTLinput
        '
        Me.txtOUTLinput.Location = New System.Drawing.Point(352, 58)
        Me.txtOUTLinput.Name = "txtOUTLinput"
        Me.txtOUTLinput.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTLinput.TabIndex = 23
        '
        'Label1131
        '
        Me.Label1131.Location = New System.Drawing.Point(470, 61)
        Me.Label1131.Name = "Label1131"
        Me.Label1131.Size = New System.Drawing.Size(110, 20)
        Me.Label1131.TabIndex = 24
        Me.Label1131.Text = "SET L INNER"
        '
        'txtINLinput
        '
        Me.txtINLinput.Location = New System.Drawing.Point(584, 58)
        Me.txtINLinput.Name = "txtINLinput"
        Me.txtINLinput.Size = New System.Drawing.Size(110, 20)
        Me.txtINLinput.TabIndex = 25
        '
        'Label1118
        '
        Me.Label1118.Location = New System.Drawing.Point(702, 61)
        Me.Label1118.Name = "Label1118"
        Me.Label1118.Size = New System.Drawing.Size(110, 20)
        Me.Label1118.TabIndex = 26
        Me.Label1118.Text = "SET CENTER"
        '
        'txtCTRinput
        '
        Me.txtCTRinput.Location = New System.Drawing.Point(816, 58)
        Me.txtCTRinput.Name = "txtCTRinput"
        Me.txtCTRinput.Size = New System.Drawing.Size(110, 20)
        Me.txtCTRinput.TabIndex = 27
        '
        'Label1135
        '
        Me.Label1135.Location = New System.Drawing.Point(934, 61)
        Me.Label1135.Name = "Label1135"
        Me.Label1135.Size = New System.Drawing.Size(110, 20)
        Me.Label1135.TabIndex = 28
        Me.Label1135.Text = "SET R INNER"
        '
        'txtINRinput
        '
        Me.txtINRinput.Location = New System.Drawing.Point(1048, 58)
        Me.txtINRinput.Name = "txtINRinput"
        Me.txtINRinput.Size = New System.Drawing.Size(110, 20)
        Me.txtINRinput.TabIndex = 29
        '
        'Label1143
        '
        Me.Label1143.Location = New System.Drawing.Point(6, 87)
        Me.Label1143.Name = "Label1143"
        Me.Label1143.Size = New System.Drawing.Size(110, 20)
        Me.Label1143.TabIndex = 30
        Me.Label1143.Text = "SET R OUTER"
        '
        'txtOUTRinput
        '
        Me.txtOUTRinput.Location = New System.Drawing.Point(120, 84)
        Me.txtOUTRinput.Name = "txtOUTRinput"
        Me.txtOUTRinput.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTRinput.TabIndex = 31
        '
        'Label1138
        '
        Me.Label1138.Location = New System.Drawing.Point(238, 87)
        Me.Label1138.Name = "Label1138"
        Me.Label1138.Size = New System.Drawing.Size(110, 20)
        Me.Label1138.TabIndex = 32
        Me.Label1138.Text = "L OUTER QTY"
        '
        'txtOUTLK
        '
        Me.txtOUTLK.Location = New System.Drawing.Point(352, 84)
        Me.txtOUTLK.Name = "txtOUTLK"
        Me.txtOUTLK.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTLK.TabIndex = 33
        '
        'Label1130
        '
        Me.Label1130.Location = New System.Drawing.Point(470, 87)
        Me.Label1130.Name = "Label1130"
        Me.Label1130.Size = New System.Drawing.Size(110, 20)
        Me.Label1130.TabIndex = 34
        Me.Label1130.Text = "L INNER QTY"
        '
        'txtINLK
        '
        Me.txtINLK.Location = New System.Drawing.Point(584, 84)
        Me.txtINLK.Name = "txtINLK"
        Me.txtINLK.Size = New System.Drawing.Size(110, 20)
        Me.txtINLK.TabIndex = 35
        '
        'Label1116
        '
        Me.Label1116.Location = New System.Drawing.Point(702, 87)
        Me.Label1116.Name = "Label1116"
        Me.Label1116.Size = New System.Drawing.Size(110, 20)
        Me.Label1116.TabIndex = 36
        Me.Label1116.Text = "CENTER QTY"
        '
        'txtCTRK
        '
        Me.txtCTRK.Location = New System.Drawing.Point(816, 84)
        Me.txtCTRK.Name = "txtCTRK"
        Me.txtCTRK.Size = New System.Drawing.Size(110, 20)
        Me.txtCTRK.TabIndex = 37
        '
        'Label1133
        '
        Me.Label1133.Location = New System.Drawing.Point(934, 87)
        Me.Label1133.Name = "Label1133"
        Me.Label1133.Size = New System.Drawing.Size(110, 20)
        Me.Label1133.TabIndex = 38
        Me.Label1133.Text = "R INNER QTY"
        '
        'txtINRK
        '
        Me.txtINRK.Location = New System.Drawing.Point(1048, 84)
        Me.txtINRK.Name = "txtINRK"
        Me.txtINRK.Size = New System.Drawing.Size(110, 20)
        Me.txtINRK.TabIndex = 39
        '
        'Label1141
        '
        Me.Label1141.Location = New System.Drawing.Point(6, 113)
        Me.Label1141.Name = "Label1141"
        Me.Label1141.Size = New System.Drawing.Size(110, 20)
        Me.Label1141.TabIndex = 40
        Me.Label1141.Text = "R OUTER QTY"
        '
        'txtOUTRK
        '
        Me.txtOUTRK.Location = New System.Drawing.Point(120, 110)
        Me.txtOUTRK.Name = "txtOUTRK"
        Me.txtOUTRK.Size = New System.Drawing.Size(110, 20)
        Me.txtOUTRK.TabIndex = 41
        '
        'Label1148
        '
        Me.Label1148.Location = New System.Drawing.Point(238, 113)
        Me.Label1148.Name = "Label1148"
        Me.Label1148.Size = New System.Drawing.Size(110, 20)
        Me.Label1148.TabIndex = 42
        Me.Label1148.Text = "TOTAL TO LOAD"
        '
        'txtTOTALinput
        '
        Me.txtTOTALinput.Location = New System.Drawing.Point(352, 110)
        Me.txtTOTALinput.Name = "txtTOTALinput"
        Me.txtTOTALinput.Size = New System.Drawing.Size(110, 20)
        Me.txtTOTALinput.TabIndex = 43
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(470, 110)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(150, 26)
        Me.Button40.TabIndex = 44
        Me.Button40.Text = "LOAD FUEL"
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(628, 110)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(150, 26)
        Me.Button42.TabIndex = 45
        Me.Button42.Text = "SPLIT TOTAL"
        '
        'Button121
        '
        Me.Button121.Location = New System.Drawing.Point(786, 110)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(150, 26)
        Me.Button121.TabIndex = 46
        Me.Button121.Text = "LOAD TOTAL"
        '
        'Button148
        '
        Me.Button148.Location = New System.Drawing.Point(944, 110)
        Me.Button148.Name = "Button148"
        Me.Button148.Size = New System.Drawing.Size(150, 26)
        Me.Button148.TabIndex = 47
        Me.Button148.Text = "LOAD PLANNED"
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(1102, 110)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(150, 26)
        Me.Button43.TabIndex = 48
        Me.Button43.Text = "FULL TANKS"
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(6, 136)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(150, 26)
        Me.Button44.TabIndex = 49
        Me.Button44.Text = "EMPTY TANKS"
        '
        'Button197
        '
        Me.Button197.Location = New System.Drawing.Point(164, 136)
        Me.Button197.Name = "Button197"
        Me.Button197.Size = New System.Drawing.Size(150, 26)
        Me.Button197.TabIndex = 50
        Me.Button197.Text = "FUEL 75%"
        '
        'Button198
        '
        Me.Button198.Location = New System.Drawing.Point(322, 142)
        Me.Button198.Name = "Button198"
        Me.Button198.Size = New System.Drawing.Size(150, 26)
        Me.Button198.TabIndex = 51
        Me.Button198.Text = "FUEL 25%"
        '
        'Button199
        '
        Me.Button199.Location = New System.Drawing.Point(480, 142)
        Me.Button199.Name = "Button199"
        Me.Button199.Size = New System.Drawing.Size(150, 26)
        Me.Button199.TabIndex = 52
        Me.Button199.Text = "FUEL 50%"
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(638, 142)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(150, 20)
        Me.Label153.TabIndex = 53
        Me.Label153.Text = "---"
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(796, 142)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(150, 20)
        Me.Label154.TabIndex = 54
        Me.Label154.Text = "---"
        '
        'Label150
        '
        Me.Label150.Location = New System.Drawing.Point(954, 142)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(150, 20)
        Me.Label150.TabIndex = 55
        Me.Label150.Text = "---"
        '
        'Label151
        '
        Me.Label151.Location = New System.Drawing.Point(1112, 142)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(150, 20)
        Me.Label151.TabIndex = 56
        Me.Label151.Text = "---"
        '
        'Label152
        '
        Me.Label152.Location = New System.Drawing.Point(6, 168)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(150, 20)
        Me.Label152.TabIndex = 57
        Me.Label152.Text = "---"
        '
        'Label185
        '
        Me.Label185.Location = New System.Drawing.Point(164, 168)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(150, 20)
        Me.Label185.TabIndex = 58
        Me.Label185.Text = "---"
        '
        'Label1024
        '
        Me.Label1024.Location = New System.Drawing.Point(638, 171)
        Me.Label1024.Name = "Label1024"
        Me.Label1024.Size = New System.Drawing.Size(110, 20)
        Me.Label1024.TabIndex = 59
        Me.Label1024.Text = "UNIT"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(752, 168)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(110, 20)
        Me.TextBox47.TabIndex = 60
        '
        'Label1023
        '
        Me.Label1023.Location = New System.Drawing.Point(870, 171)
        Me.Label1023.Name = "Label1023"
        Me.Label1023.Size = New System.Drawing.Size(110, 20)
        Me.Label1023.TabIndex = 61
        Me.Label1023.Text = "UNIT"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(984, 168)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(110, 20)
        Me.TextBox46.TabIndex = 62
        '
        'Label1022
        '
        Me.Label1022.Location = New System.Drawing.Point(322, 177)
        Me.Label1022.Name = "Label1022"
        Me.Label1022.Size = New System.Drawing.Size(110, 20)
        Me.Label1022.TabIndex = 63
        Me.Label1022.Text = "UNIT"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(436, 174)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(110, 20)
        Me.TextBox45.TabIndex = 64
        '
        'Label1021
        '
        Me.Label1021.Location = New System.Drawing.Point(6, 197)
        Me.Label1021.Name = "Label1021"
        Me.Label1021.Size = New System.Drawing.Size(110, 20)
        Me.Label1021.TabIndex = 65
        Me.Label1021.Text = "UNIT"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(120, 194)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(110, 20)
        Me.TextBox44.TabIndex = 66
        '
        'Label1020
        '
        Me.Label1020.Location = New System.Drawing.Point(554, 197)
        Me.Label1020.Name = "Label1020"
        Me.Label1020.Size = New System.Drawing.Size(110, 20)
        Me.Label1020.TabIndex = 67
        Me.Label1020.Text = "UNIT"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(668, 194)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(110, 20)
        Me.TextBox43.TabIndex = 68
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(1102, 168)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(150, 20)
        Me.Label148.TabIndex = 69
        Me.Label148.Text = "---"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(786, 194)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(150, 20)
        Me.Label92.TabIndex = 70
        Me.Label92.Text = "---"
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(944, 194)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(150, 20)
        Me.Label84.TabIndex = 71
        Me.Label84.Text = "---"
        '
        'PictureBox23
        '
        Me.PictureBox23.Location = New System.Drawing.Point(1260, 168)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox23.TabIndex = 72
        '
        'Label1019
        '
        Me.Label1019.Location = New System.Drawing.Point(238, 203)
        Me.Label1019.Name = "Label1019"
        Me.Label1019.Size = New System.Drawing.Size(110, 20)
        Me.Label1019.TabIndex = 73
        Me.Label1019.Text = "(not used)"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(352, 200)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(110, 20)
        Me.TextBox42.TabIndex = 74
        '
        'Label1017
        '
        Me.Label1017.Location = New System.Drawing.Point(6, 223)
        Me.Label1017.Name = "Label1017"
        Me.Label1017.Size = New System.Drawing.Size(110, 20)
        Me.Label1017.TabIndex = 75
        Me.Label1017.Text = "(not used)"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(120, 220)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(110, 20)
        Me.TextBox40.TabIndex = 76
        '
        'Label1016
        '
        Me.Label1016.Location = New System.Drawing.Point(470, 223)
        Me.Label1016.Name = "Label1016"
        Me.Label1016.Size = New System.Drawing.Size(110, 20)
        Me.Label1016.TabIndex = 77
        Me.Label1016.Text = "(not used)"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(584, 220)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(110, 20)
        Me.TextBox38.TabIndex = 78
        '
        'Label1014
        '
        Me.Label1014.Location = New System.Drawing.Point(702, 223)
        Me.Label1014.Name = "Label1014"
        Me.Label1014.Size = New System.Drawing.Size(110, 20)
        Me.Label1014.TabIndex = 79
        Me.Label1014.Text = "(not used)"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(816, 220)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(110, 20)
        Me.TextBox36.TabIndex = 80
        '
        'Label1011
        '
        Me.Label1011.Location = New System.Drawing.Point(934, 223)
        Me.Label1011.Name = "Label1011"
        Me.Label1011.Size = New System.Drawing.Size(110, 20)
        Me.Label1011.TabIndex = 81
        Me.Label1011.Text = "(not used)"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(1048, 220)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(110, 20)
        Me.TextBox31.TabIndex = 82
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label100)
        Me.TabPage1.Controls.Add(Me.Label101)
        Me.TabPage1.Controls.Add(Me.txtOUTLcap)
        Me.TabPage1.Controls.Add(Me.Label259)
        Me.TabPage1.Controls.Add(Me.txtINLcap)
        Me.TabPage1.Controls.Add(Me.Label260)
        Me.TabPage1.Controls.Add(Me.txtCTRcap)
        Me.TabPage1.Controls.Add(Me.Label1117)
        Me.TabPage1.Controls.Add(Me.txtINRcap)
        Me.TabPage1.Controls.Add(Me.Label1134)
        Me.TabPage1.Controls.Add(Me.txtOUTRcap)
        Me.TabPage1.Controls.Add(Me.Label1142)
        Me.TabPage1.Controls.Add(Me.txtOUTL)
        Me.TabPage1.Controls.Add(Me.Label1137)
        Me.TabPage1.Controls.Add(Me.txtINL)
        Me.TabPage1.Controls.Add(Me.Label1129)
        Me.TabPage1.Controls.Add(Me.txtCTR)
        Me.TabPage1.Controls.Add(Me.Label1115)
        Me.TabPage1.Controls.Add(Me.txtINR)
        Me.TabPage1.Controls.Add(Me.Label1132)
        Me.TabPage1.Controls.Add(Me.txtOUTR)
        Me.TabPage1.Controls.Add(Me.Label1140)
        Me.TabPage1.Controls.Add(Me.txtOUTLinput)
        Me.TabPage1.Controls.Add(Me.Label1139)
        Me.TabPage1.Controls.Add(Me.txtINLinput)
        Me.TabPage1.Controls.Add(Me.Label1131)
        Me.TabPage1.Controls.Add(Me.txtCTRinput)
        Me.TabPage1.Controls.Add(Me.Label1118)
        Me.TabPage1.Controls.Add(Me.txtINRinput)
        Me.TabPage1.Controls.Add(Me.Label1135)
        Me.TabPage1.Controls.Add(Me.txtOUTRinput)
        Me.TabPage1.Controls.Add(Me.Label1143)
        Me.TabPage1.Controls.Add(Me.txtOUTLK)
        Me.TabPage1.Controls.Add(Me.Label1138)
        Me.TabPage1.Controls.Add(Me.txtINLK)
        Me.TabPage1.Controls.Add(Me.Label1130)
        Me.TabPage1.Controls.Add(Me.txtCTRK)
        Me.TabPage1.Controls.Add(Me.Label1116)
        Me.TabPage1.Controls.Add(Me.txtINRK)
        Me.TabPage1.Controls.Add(Me.Label1133)
        Me.TabPage1.Controls.Add(Me.txtOUTRK)
        Me.TabPage1.Controls.Add(Me.Label1141)
        Me.TabPage1.Controls.Add(Me.txtTOTALinput)
        Me.TabPage1.Controls.Add(Me.Label1148)
        Me.TabPage1.Controls.Add(Me.Button40)
        Me.TabPage1.Controls.Add(Me.Button42)
        Me.TabPage1.Controls.Add(Me.Button121)
        Me.TabPage1.Controls.Add(Me.Button148)
        Me.TabPage1.Controls.Add(Me.Button43)
        Me.TabPage1.Controls.Add(Me.Button44)
        Me.TabPage1.Controls.Add(Me.Button197)
        Me.TabPage1.Controls.Add(Me.Button198)
        Me.TabPage1.Controls.Add(Me.Button199)
        Me.TabPage1.Controls.Add(Me.Label153)
        Me.TabPage1.Controls.Add(Me.Label154)
        Me.TabPage1.Controls.Add(Me.Label150)
        Me.TabPage1.Controls.Add(Me.Label151)
        Me.TabPage1.Controls.Add(Me.Label152)
        Me.TabPage1.Controls.Add(Me.Label185)
        Me.TabPage1.Controls.Add(Me.TextBox47)
        Me.TabPage1.Controls.Add(Me.Label1024)
        Me.TabPage1.Controls.Add(Me.TextBox46)
        Me.TabPage1.Controls.Add(Me.Label1023)
        Me.TabPage1.Controls.Add(Me.TextBox45)
        Me.TabPage1.Controls.Add(Me.Label1022)
        Me.TabPage1.Controls.Add(Me.TextBox44)
        Me.TabPage1.Controls.Add(Me.Label1021)
        Me.TabPage1.Controls.Add(Me.TextBox43)
        Me.TabPage1.Controls.Add(Me.Label1020)
        Me.TabPage1.Controls.Add(Me.Label148)
        Me.TabPage1.Controls.Add(Me.Label92)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.PictureBox23)
        Me.TabPage1.Controls.Add(Me.TextBox42)
        Me.TabPage1.Controls.Add(Me.Label1019)
        Me.TabPage1.Controls.Add(Me.TextBox40)
        Me.TabPage1.Controls.Add(Me.Label1017)
        Me.TabPage1.Controls.Add(Me.TextBox38)
        Me.TabPage1.Controls.Add(Me.Label1016)
        Me.TabPage1.Controls.Add(Me.TextBox36)
        Me.TabPage1.Controls.Add(Me.Label1014)
        Me.TabPage1.Controls.Add(Me.TextBox31)
        Me.TabPage1.Controls.Add(Me.Label1011)
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1324, 584)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TANKS"
        '
        'radFUEL319
        '
        Me.radFUEL319.Location = New System.Drawing.Point(8, 20)
        Me.radFUEL319.Name = "radFUEL319"
        Me.radFUEL319.Size = New System.Drawing.Size(190, 20)
        Me.radFUEL319.TabIndex = 0
        Me.radFUEL319.Text = "A319"
        '
        'radFUEL320
        '
        Me.radFUEL320.Location = New System.Drawing.Point(206, 20)
        Me.radFUEL320.Name = "radFUEL320"
        Me.radFUEL320.Size = New System.Drawing.Size(190, 20)
        Me.radFUEL320.TabIndex = 1
        Me.radFUEL320.Text = "A320"
        '
        'radFUEL321
        '
        Me.radFUEL321.Location = New System.Drawing.Point(404, 20)
        Me.radFUEL321.Name = "radFUEL321"
        Me.radFUEL321.Size = New System.Drawing.Size(190, 20)
        Me.radFUEL321.TabIndex = 2
        Me.radFUEL321.Text = "A321"
        '
        'Label162
        '
        Me.Label162.Location = New System.Drawing.Point(8, 49)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(110, 20)
        Me.Label162.TabIndex = 3
        Me.Label162.Text = "WIND H/T"
        '
        'cbxFUEL
        '
        Me.cbxFUEL.Items.AddRange(New Object() {"H", "T"})
        Me.cbxFUEL.Location = New System.Drawing.Point(122, 46)
        Me.cbxFUEL.Name = "cbxFUEL"
        Me.cbxFUEL.Size = New System.Drawing.Size(140, 21)
        Me.cbxFUEL.TabIndex = 4
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(270, 49)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(132, 20)
        Me.Label161.TabIndex = 5
        Me.Label161.Text = "TRIP DIST (x10 NM)"
        '
        'txtFUEL1
        '
        Me.txtFUEL1.Location = New System.Drawing.Point(406, 46)
        Me.txtFUEL1.Name = "txtFUEL1"
        Me.txtFUEL1.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL1.TabIndex = 6
        '
        'Label160
        '
        Me.Label160.Location = New System.Drawing.Point(524, 49)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(110, 20)
        Me.Label160.TabIndex = 7
        Me.Label160.Text = "FLIGHT LEVEL"
        '
        'txtFUEL2
        '
        Me.txtFUEL2.Location = New System.Drawing.Point(638, 46)
        Me.txtFUEL2.Name = "txtFUEL2"
        Me.txtFUEL2.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL2.TabIndex = 8
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(8, 76)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(110, 20)
        Me.Label159.TabIndex = 9
        Me.Label159.Text = "ZFW"
        '
        'txtFUEL3
        '
        Me.txtFUEL3.Location = New System.Drawing.Point(122, 73)
        Me.txtFUEL3.Name = "txtFUEL3"
        Me.txtFUEL3.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL3.TabIndex = 10
        '
        'Label158
        '
        Me.Label158.Location = New System.Drawing.Point(240, 76)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(110, 20)
        Me.Label158.TabIndex = 11
        Me.Label158.Text = "TAXI (min)"
        '
        'txtFUEL4
        '
        Me.txtFUEL4.Location = New System.Drawing.Point(354, 73)
        Me.txtFUEL4.Name = "txtFUEL4"
        Me.txtFUEL4.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL4.TabIndex = 12
        '
        'Label157
        '
        Me.Label157.Location = New System.Drawing.Point(472, 76)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(110, 20)
        Me.Label157.TabIndex = 13
        Me.Label157.Text = "HOLD (min)"
        '
        'txtFUEL5
        '
        Me.txtFUEL5.Location = New System.Drawing.Point(586, 73)
        Me.txtFUEL5.Name = "txtFUEL5"
        Me.txtFUEL5.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL5.TabIndex = 14
        '
        'Label156
        '
        Me.Label156.Location = New System.Drawing.Point(8, 102)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(132, 20)
        Me.Label156.TabIndex = 15
        Me.Label156.Text = "ALTN DIST (x10 NM)"
        '
        'txtFUEL6
        '
        Me.txtFUEL6.Location = New System.Drawing.Point(144, 99)
        Me.txtFUEL6.Name = "txtFUEL6"
        Me.txtFUEL6.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL6.TabIndex = 16
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(262, 102)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(110, 20)
        Me.Label169.TabIndex = 17
        Me.Label169.Text = "CONTINGENCY"
        '
        'txtFUEL7
        '
        Me.txtFUEL7.Location = New System.Drawing.Point(376, 99)
        Me.txtFUEL7.Name = "txtFUEL7"
        Me.txtFUEL7.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL7.TabIndex = 18
        '
        'Label167
        '
        Me.Label167.Location = New System.Drawing.Point(494, 102)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(110, 20)
        Me.Label167.TabIndex = 19
        Me.Label167.Text = "EXTRA (min)"
        '
        'txtFUEL8
        '
        Me.txtFUEL8.Location = New System.Drawing.Point(608, 99)
        Me.txtFUEL8.Name = "txtFUEL8"
        Me.txtFUEL8.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL8.TabIndex = 20
        '
        'Label166
        '
        Me.Label166.Location = New System.Drawing.Point(8, 128)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(110, 20)
        Me.Label166.TabIndex = 21
        Me.Label166.Text = "EXTRA FUEL"
        '
        'txtFUEL9
        '
        Me.txtFUEL9.Location = New System.Drawing.Point(122, 125)
        Me.txtFUEL9.Name = "txtFUEL9"
        Me.txtFUEL9.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL9.TabIndex = 22
        '
        'Label165
        '
        Me.Label165.Location = New System.Drawing.Point(240, 128)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(110, 20)
        Me.Label165.TabIndex = 23
        Me.Label165.Text = "WIND (kt)"
        '
        'txtFUEL10
        '
        Me.txtFUEL10.Location = New System.Drawing.Point(354, 125)
        Me.txtFUEL10.Name = "txtFUEL10"
        Me.txtFUEL10.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL10.TabIndex = 24
        '
        'Label164
        '
        Me.Label164.Location = New System.Drawing.Point(472, 128)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(110, 20)
        Me.Label164.TabIndex = 25
        Me.Label164.Text = "TAS (kt)"
        '
        'txtFUEL11
        '
        Me.txtFUEL11.Location = New System.Drawing.Point(586, 125)
        Me.txtFUEL11.Name = "txtFUEL11"
        Me.txtFUEL11.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL11.TabIndex = 26
        '
        'Label163
        '
        Me.Label163.Location = New System.Drawing.Point(8, 154)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(110, 20)
        Me.Label163.TabIndex = 27
        Me.Label163.Text = "TOTALFUEL"
        '
        'txtTOTALFUEL
        '
        Me.txtTOTALFUEL.Location = New System.Drawing.Point(122, 151)
        Me.txtTOTALFUEL.Name = "txtTOTALFUEL"
        Me.txtTOTALFUEL.Size = New System.Drawing.Size(150, 20)
        Me.txtTOTALFUEL.TabIndex = 28
        Me.txtTOTALFUEL.Text = "---"
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(280, 154)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(110, 20)
        Me.Label170.TabIndex = 29
        Me.Label170.Text = "BLOCKFUEL"
        '
        'txtBLOCKFUEL
        '
        Me.txtBLOCKFUEL.Location = New System.Drawing.Point(394, 151)
        Me.txtBLOCKFUEL.Name = "txtBLOCKFUEL"
        Me.txtBLOCKFUEL.Size = New System.Drawing.Size(150, 20)
        Me.txtBLOCKFUEL.TabIndex = 30
        Me.txtBLOCKFUEL.Text = "---"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.radFUEL319)
        Me.GroupBox10.Controls.Add(Me.radFUEL320)
        Me.GroupBox10.Controls.Add(Me.radFUEL321)
        Me.GroupBox10.Controls.Add(Me.cbxFUEL)
        Me.GroupBox10.Controls.Add(Me.Label162)
        Me.GroupBox10.Controls.Add(Me.txtFUEL1)
        Me.GroupBox10.Controls.Add(Me.Label161)
        Me.GroupBox10.Controls.Add(Me.txtFUEL2)
        Me.GroupBox10.Controls.Add(Me.Label160)
        Me.GroupBox10.Controls.Add(Me.txtFUEL3)
        Me.GroupBox10.Controls.Add(Me.Label159)
        Me.GroupBox10.Controls.Add(Me.txtFUEL4)
        Me.GroupBox10.Controls.Add(Me.Label158)
        Me.GroupBox10.Controls.Add(Me.txtFUEL5)
        Me.GroupBox10.Controls.Add(Me.Label157)
        Me.GroupBox10.Controls.Add(Me.txtFUEL6)
        Me.GroupBox10.Controls.Add(Me.Label156)
        Me.GroupBox10.Controls.Add(Me.txtFUEL7)
        Me.GroupBox10.Controls.Add(Me.Label169)
        Me.GroupBox10.Controls.Add(Me.txtFUEL8)
        Me.GroupBox10.Controls.Add(Me.Label167)
        Me.GroupBox10.Controls.Add(Me.txtFUEL9)
        Me.GroupBox10.Controls.Add(Me.Label166)
        Me.GroupBox10.Controls.Add(Me.txtFUEL10)
        Me.GroupBox10.Controls.Add(Me.Label165)
        Me.GroupBox10.Controls.Add(Me.txtFUEL11)
        Me.GroupBox10.Controls.Add(Me.Label164)
        Me.GroupBox10.Controls.Add(Me.txtTOTALFUEL)
        Me.GroupBox10.Controls.Add(Me.Label163)
        Me.GroupBox10.Controls.Add(Me.txtBLOCKFUEL)
        Me.GroupBox10.Controls.Add(Me.Label170)
        Me.GroupBox10.Enabled = False
        Me.GroupBox10.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(756, 179)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.Text = "A32X FUEL"
        '
        'Label1070
        '
        Me.Label1070.Location = New System.Drawing.Point(8, 23)
        Me.Label1070.Name = "Label1070"
        Me.Label1070.Size = New System.Drawing.Size(110, 20)
        Me.Label1070.TabIndex = 0
        Me.Label1070.Text = "CRUISE MACH"
        '
        'cbxFUELMACH
        '
        Me.cbxFUELMACH.Items.AddRange(New Object() {"0.4", "0.5", "0.6", "0.7", "0.72", "0.74"})
        Me.cbxFUELMACH.Location = New System.Drawing.Point(122, 20)
        Me.cbxFUELMACH.Name = "cbxFUELMACH"
        Me.cbxFUELMACH.Size = New System.Drawing.Size(140, 21)
        Me.cbxFUELMACH.TabIndex = 1
        '
        'Label1120
        '
        Me.Label1120.Location = New System.Drawing.Point(270, 23)
        Me.Label1120.Name = "Label1120"
        Me.Label1120.Size = New System.Drawing.Size(110, 20)
        Me.Label1120.TabIndex = 2
        Me.Label1120.Text = "TRIP FUEL"
        '
        'txtFUEL1a
        '
        Me.txtFUEL1a.Location = New System.Drawing.Point(384, 20)
        Me.txtFUEL1a.Name = "txtFUEL1a"
        Me.txtFUEL1a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL1a.TabIndex = 3
        '
        'Label1121
        '
        Me.Label1121.Location = New System.Drawing.Point(8, 50)
        Me.Label1121.Name = "Label1121"
        Me.Label1121.Size = New System.Drawing.Size(110, 20)
        Me.Label1121.TabIndex = 4
        Me.Label1121.Text = "FL CORRECTION"
        '
        'txtFUEL2a
        '
        Me.txtFUEL2a.Location = New System.Drawing.Point(122, 47)
        Me.txtFUEL2a.Name = "txtFUEL2a"
        Me.txtFUEL2a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL2a.TabIndex = 5
        '
        'Label1122
        '
        Me.Label1122.Location = New System.Drawing.Point(240, 50)
        Me.Label1122.Name = "Label1122"
        Me.Label1122.Size = New System.Drawing.Size(110, 20)
        Me.Label1122.TabIndex = 6
        Me.Label1122.Text = "ZFW CORRECTION"
        '
        'txtFUEL3a
        '
        Me.txtFUEL3a.Location = New System.Drawing.Point(354, 47)
        Me.txtFUEL3a.Name = "txtFUEL3a"
        Me.txtFUEL3a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL3a.TabIndex = 7
        '
        'Label1123
        '
        Me.Label1123.Location = New System.Drawing.Point(8, 76)
        Me.Label1123.Name = "Label1123"
        Me.Label1123.Size = New System.Drawing.Size(110, 20)
        Me.Label1123.TabIndex = 8
        Me.Label1123.Text = "TAXI FUEL"
        '
        'txtFUEL4a
        '
        Me.txtFUEL4a.Location = New System.Drawing.Point(122, 73)
        Me.txtFUEL4a.Name = "txtFUEL4a"
        Me.txtFUEL4a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL4a.TabIndex = 9
        '
        'Label1124
        '
        Me.Label1124.Location = New System.Drawing.Point(240, 76)
        Me.Label1124.Name = "Label1124"
        Me.Label1124.Size = New System.Drawing.Size(110, 20)
        Me.Label1124.TabIndex = 10
        Me.Label1124.Text = "HOLD FUEL"
        '
        'txtFUEL5a
        '
        Me.txtFUEL5a.Location = New System.Drawing.Point(354, 73)
        Me.txtFUEL5a.Name = "txtFUEL5a"
        Me.txtFUEL5a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL5a.TabIndex = 11
        '
        'Label1125
        '
        Me.Label1125.Location = New System.Drawing.Point(8, 102)
        Me.Label1125.Name = "Label1125"
        Me.Label1125.Size = New System.Drawing.Size(110, 20)
        Me.Label1125.TabIndex = 12
        Me.Label1125.Text = "ALTN FUEL"
        '
        'txtFUEL6a
        '
        Me.txtFUEL6a.Location = New System.Drawing.Point(122, 99)
        Me.txtFUEL6a.Name = "txtFUEL6a"
        Me.txtFUEL6a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL6a.TabIndex = 13
        '
        'Label1126
        '
        Me.Label1126.Location = New System.Drawing.Point(240, 102)
        Me.Label1126.Name = "Label1126"
        Me.Label1126.Size = New System.Drawing.Size(118, 20)
        Me.Label1126.TabIndex = 14
        Me.Label1126.Text = "CONTINGENCY FUEL"
        '
        'txtFUEL7a
        '
        Me.txtFUEL7a.Location = New System.Drawing.Point(362, 99)
        Me.txtFUEL7a.Name = "txtFUEL7a"
        Me.txtFUEL7a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL7a.TabIndex = 15
        '
        'Label1127
        '
        Me.Label1127.Location = New System.Drawing.Point(8, 128)
        Me.Label1127.Name = "Label1127"
        Me.Label1127.Size = New System.Drawing.Size(110, 20)
        Me.Label1127.TabIndex = 16
        Me.Label1127.Text = "EXTRA FUEL"
        '
        'txtFUEL8a
        '
        Me.txtFUEL8a.Location = New System.Drawing.Point(122, 125)
        Me.txtFUEL8a.Name = "txtFUEL8a"
        Me.txtFUEL8a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL8a.TabIndex = 17
        '
        'Label1128
        '
        Me.Label1128.Location = New System.Drawing.Point(240, 128)
        Me.Label1128.Name = "Label1128"
        Me.Label1128.Size = New System.Drawing.Size(111, 20)
        Me.Label1128.TabIndex = 18
        Me.Label1128.Text = "WIND CORRECTION"
        '
        'txtFUEL9a
        '
        Me.txtFUEL9a.Location = New System.Drawing.Point(355, 125)
        Me.txtFUEL9a.Name = "txtFUEL9a"
        Me.txtFUEL9a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL9a.TabIndex = 19
        '
        'Label1119
        '
        Me.Label1119.Location = New System.Drawing.Point(8, 154)
        Me.Label1119.Name = "Label1119"
        Me.Label1119.Size = New System.Drawing.Size(110, 20)
        Me.Label1119.TabIndex = 20
        Me.Label1119.Text = "ISA CORRECTION"
        '
        'txtFUEL10a
        '
        Me.txtFUEL10a.Location = New System.Drawing.Point(122, 151)
        Me.txtFUEL10a.Name = "txtFUEL10a"
        Me.txtFUEL10a.Size = New System.Drawing.Size(110, 20)
        Me.txtFUEL10a.TabIndex = 21
        '
        'Label1145
        '
        Me.Label1145.Location = New System.Drawing.Point(240, 154)
        Me.Label1145.Name = "Label1145"
        Me.Label1145.Size = New System.Drawing.Size(110, 20)
        Me.Label1145.TabIndex = 22
        Me.Label1145.Text = "SAT (C)"
        '
        'txtSAT
        '
        Me.txtSAT.Location = New System.Drawing.Point(354, 151)
        Me.txtSAT.Name = "txtSAT"
        Me.txtSAT.Size = New System.Drawing.Size(110, 20)
        Me.txtSAT.TabIndex = 23
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(8, 177)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(150, 26)
        Me.Button41.TabIndex = 24
        Me.Button41.Text = "CALCULATE"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.cbxFUELMACH)
        Me.GroupBox19.Controls.Add(Me.Label1070)
        Me.GroupBox19.Controls.Add(Me.txtFUEL1a)
        Me.GroupBox19.Controls.Add(Me.Label1120)
        Me.GroupBox19.Controls.Add(Me.txtFUEL2a)
        Me.GroupBox19.Controls.Add(Me.Label1121)
        Me.GroupBox19.Controls.Add(Me.txtFUEL3a)
        Me.GroupBox19.Controls.Add(Me.Label1122)
        Me.GroupBox19.Controls.Add(Me.txtFUEL4a)
        Me.GroupBox19.Controls.Add(Me.Label1123)
        Me.GroupBox19.Controls.Add(Me.txtFUEL5a)
        Me.GroupBox19.Controls.Add(Me.Label1124)
        Me.GroupBox19.Controls.Add(Me.txtFUEL6a)
        Me.GroupBox19.Controls.Add(Me.Label1125)
        Me.GroupBox19.Controls.Add(Me.txtFUEL7a)
        Me.GroupBox19.Controls.Add(Me.Label1126)
        Me.GroupBox19.Controls.Add(Me.txtFUEL8a)
        Me.GroupBox19.Controls.Add(Me.Label1127)
        Me.GroupBox19.Controls.Add(Me.txtFUEL9a)
        Me.GroupBox19.Controls.Add(Me.Label1128)
        Me.GroupBox19.Controls.Add(Me.txtFUEL10a)
        Me.GroupBox19.Controls.Add(Me.Label1119)
        Me.GroupBox19.Controls.Add(Me.txtSAT)
        Me.GroupBox19.Controls.Add(Me.Label1145)
        Me.GroupBox19.Controls.Add(Me.Button41)
        Me.GroupBox19.Enabled = False
        Me.GroupBox19.Location = New System.Drawing.Point(770, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(502, 211)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.Text = "A32X WEIGHTS"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox19)
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1324, 584)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "A32X PLANNER"
        '
        'Label176
        '
        Me.Label176.Location = New System.Drawing.Point(6, 9)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(110, 20)
        Me.Label176.TabIndex = 0
        Me.Label176.Text = "WIND H/T"
        '
        'ComboBox9
        '
        Me.ComboBox9.Items.AddRange(New Object() {"H", "T"})
        Me.ComboBox9.Location = New System.Drawing.Point(120, 6)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox9.TabIndex = 1
        '
        'Label168
        '
        Me.Label168.Location = New System.Drawing.Point(268, 9)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(110, 20)
        Me.Label168.TabIndex = 2
        Me.Label168.Text = "TAS (kt)"
        '
        'ComboBox10
        '
        Me.ComboBox10.Items.AddRange(New Object() {"250", "280", "300", "320", "350"})
        Me.ComboBox10.Location = New System.Drawing.Point(382, 6)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox10.TabIndex = 3
        '
        'Label273
        '
        Me.Label273.Location = New System.Drawing.Point(530, 9)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(110, 20)
        Me.Label273.TabIndex = 4
        Me.Label273.Text = "TAXI FUEL"
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(644, 6)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(110, 20)
        Me.TextBox58.TabIndex = 5
        '
        'Label272
        '
        Me.Label272.Location = New System.Drawing.Point(762, 9)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(110, 20)
        Me.Label272.TabIndex = 6
        Me.Label272.Text = "TRIP FUEL"
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(876, 6)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(110, 20)
        Me.TextBox60.TabIndex = 7
        '
        'Label271
        '
        Me.Label271.Location = New System.Drawing.Point(994, 9)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(110, 20)
        Me.Label271.TabIndex = 8
        Me.Label271.Text = "RESERVE FUEL"
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(1108, 6)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(110, 20)
        Me.TextBox63.TabIndex = 9
        '
        'Label270
        '
        Me.Label270.Location = New System.Drawing.Point(530, 35)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(110, 20)
        Me.Label270.TabIndex = 10
        Me.Label270.Text = "WIND (kt)"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(644, 32)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(110, 20)
        Me.TextBox64.TabIndex = 11
        '
        'Label261
        '
        Me.Label261.Location = New System.Drawing.Point(762, 35)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(110, 20)
        Me.Label261.TabIndex = 12
        Me.Label261.Text = "TAXI (min)"
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(876, 32)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(110, 20)
        Me.TextBox65.TabIndex = 13
        '
        'Label263
        '
        Me.Label263.Location = New System.Drawing.Point(994, 35)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(110, 20)
        Me.Label263.TabIndex = 14
        Me.Label263.Text = "HOLD (min)"
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(1108, 32)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(110, 20)
        Me.TextBox66.TabIndex = 15
        '
        'Label264
        '
        Me.Label264.Location = New System.Drawing.Point(6, 36)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(110, 20)
        Me.Label264.TabIndex = 16
        Me.Label264.Text = "TRIP DIST (NM)"
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(120, 33)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(110, 20)
        Me.TextBox67.TabIndex = 17
        '
        'Label265
        '
        Me.Label265.Location = New System.Drawing.Point(238, 36)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(125, 20)
        Me.Label265.TabIndex = 18
        Me.Label265.Text = "RESERVE DIST (NM)"
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(367, 33)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(110, 20)
        Me.TextBox68.TabIndex = 19
        '
        'Label266
        '
        Me.Label266.Location = New System.Drawing.Point(485, 61)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(125, 20)
        Me.Label266.TabIndex = 20
        Me.Label266.Text = "TAS FOR PLAN (kt)"
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(614, 58)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(110, 20)
        Me.TextBox69.TabIndex = 21
        '
        'Label267
        '
        Me.Label267.Location = New System.Drawing.Point(732, 61)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(110, 20)
        Me.Label267.TabIndex = 22
        Me.Label267.Text = "BURN (per h)"
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(846, 58)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(110, 20)
        Me.TextBox70.TabIndex = 23
        '
        'Label268
        '
        Me.Label268.Location = New System.Drawing.Point(964, 61)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(110, 20)
        Me.Label268.TabIndex = 24
        Me.Label268.Text = "POWER %"
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(1078, 58)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(110, 20)
        Me.TextBox71.TabIndex = 25
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(6, 62)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(110, 20)
        Me.Label269.TabIndex = 26
        Me.Label269.Text = "GROUND SPEED"
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(120, 59)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(110, 20)
        Me.TextBox72.TabIndex = 27
        '
        'Label279
        '
        Me.Label279.Location = New System.Drawing.Point(238, 62)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(110, 20)
        Me.Label279.TabIndex = 28
        Me.Label279.Text = "HOLD FUEL"
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(352, 59)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(110, 20)
        Me.TextBox73.TabIndex = 29
        '
        'Label278
        '
        Me.Label278.Location = New System.Drawing.Point(470, 87)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(110, 20)
        Me.Label278.TabIndex = 30
        Me.Label278.Text = "FUEL FLOW /h"
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(584, 84)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(110, 20)
        Me.TextBox74.TabIndex = 31
        '
        'Label277
        '
        Me.Label277.Location = New System.Drawing.Point(702, 87)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(118, 20)
        Me.Label277.TabIndex = 32
        Me.Label277.Text = "MAX TAXI WT (lb)"
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(824, 84)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(110, 20)
        Me.TextBox75.TabIndex = 33
        '
        'Label280
        '
        Me.Label280.Location = New System.Drawing.Point(942, 87)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(110, 20)
        Me.Label280.TabIndex = 34
        Me.Label280.Text = "MTOW (lb)"
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(1056, 84)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(110, 20)
        Me.TextBox76.TabIndex = 35
        '
        'Label1035
        '
        Me.Label1035.Location = New System.Drawing.Point(6, 88)
        Me.Label1035.Name = "Label1035"
        Me.Label1035.Size = New System.Drawing.Size(110, 20)
        Me.Label1035.TabIndex = 36
        Me.Label1035.Text = "MLW (lb)"
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(120, 85)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(110, 20)
        Me.TextBox77.TabIndex = 37
        '
        'Button147
        '
        Me.Button147.Location = New System.Drawing.Point(238, 85)
        Me.Button147.Name = "Button147"
        Me.Button147.Size = New System.Drawing.Size(150, 26)
        Me.Button147.TabIndex = 38
        Me.Button147.Text = "PLAN"
        '
        'Label262
        '
        Me.Label262.Location = New System.Drawing.Point(396, 110)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(150, 20)
        Me.Label262.TabIndex = 39
        Me.Label262.Text = "---"
        '
        'Label191
        '
        Me.Label191.Location = New System.Drawing.Point(554, 110)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(150, 20)
        Me.Label191.TabIndex = 40
        Me.Label191.Text = "Planned Taxi W"
        '
        'lblTaxiW
        '
        Me.lblTaxiW.Location = New System.Drawing.Point(712, 110)
        Me.lblTaxiW.Name = "lblTaxiW"
        Me.lblTaxiW.Size = New System.Drawing.Size(150, 20)
        Me.lblTaxiW.TabIndex = 41
        Me.lblTaxiW.Text = "---"
        '
        'TAXIW
        '
        Me.TAXIW.Visible = False
        Me.TAXIW.Location = New System.Drawing.Point(870, 110)
        Me.TAXIW.Name = "TAXIW"
        Me.TAXIW.Size = New System.Drawing.Size(150, 20)
        Me.TAXIW.TabIndex = 42
        Me.TAXIW.Text = "---"
        '
        'Label187
        '
        Me.Label187.Location = New System.Drawing.Point(1028, 110)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(150, 20)
        Me.Label187.TabIndex = 43
        Me.Label187.Text = "Planned TOW"
        '
        'lblTOW
        '
        Me.lblTOW.Location = New System.Drawing.Point(6, 111)
        Me.lblTOW.Name = "lblTOW"
        Me.lblTOW.Size = New System.Drawing.Size(150, 20)
        Me.lblTOW.TabIndex = 44
        Me.lblTOW.Text = "---"
        '
        'TOW
        '
        Me.TOW.Visible = False
        Me.TOW.Location = New System.Drawing.Point(164, 117)
        Me.TOW.Name = "TOW"
        Me.TOW.Size = New System.Drawing.Size(150, 20)
        Me.TOW.TabIndex = 45
        Me.TOW.Text = "---"
        '
        'Label194
        '
        Me.Label194.Location = New System.Drawing.Point(322, 136)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(150, 20)
        Me.Label194.TabIndex = 46
        Me.Label194.Text = "Planned LW"
        '
        'lblLW
        '
        Me.lblLW.Location = New System.Drawing.Point(480, 136)
        Me.lblLW.Name = "lblLW"
        Me.lblLW.Size = New System.Drawing.Size(150, 20)
        Me.lblLW.TabIndex = 47
        Me.lblLW.Text = "---"
        '
        'LW
        '
        Me.LW.Visible = False
        Me.LW.Location = New System.Drawing.Point(638, 136)
        Me.LW.Name = "LW"
        Me.LW.Size = New System.Drawing.Size(150, 20)
        Me.LW.TabIndex = 48
        Me.LW.Text = "---"
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(8, 23)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(110, 20)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "ZFW"
        '
        'lblZFW
        '
        Me.lblZFW.Location = New System.Drawing.Point(122, 20)
        Me.lblZFW.Name = "lblZFW"
        Me.lblZFW.Size = New System.Drawing.Size(150, 20)
        Me.lblZFW.TabIndex = 1
        Me.lblZFW.Text = "---"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(8, 49)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(110, 20)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "CG % MAC"
        '
        'txtCG
        '
        Me.txtCG.Location = New System.Drawing.Point(122, 46)
        Me.txtCG.Name = "txtCG"
        Me.txtCG.Size = New System.Drawing.Size(110, 20)
        Me.txtCG.TabIndex = 3
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblZFW)
        Me.GroupBox8.Controls.Add(Me.Label70)
        Me.GroupBox8.Controls.Add(Me.txtCG)
        Me.GroupBox8.Controls.Add(Me.Label95)
        Me.GroupBox8.Location = New System.Drawing.Point(796, 136)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(280, 74)
        Me.GroupBox8.TabIndex = 49
        Me.GroupBox8.Text = "ZFW / CG"
        '
        'rd600
        '
        Me.rd600.Location = New System.Drawing.Point(8, 20)
        Me.rd600.Name = "rd600"
        Me.rd600.Size = New System.Drawing.Size(190, 20)
        Me.rd600.TabIndex = 0
        Me.rd600.Text = "ATR 600"
        '
        'rd700
        '
        Me.rd700.Location = New System.Drawing.Point(206, 20)
        Me.rd700.Name = "rd700"
        Me.rd700.Size = New System.Drawing.Size(190, 20)
        Me.rd700.TabIndex = 1
        Me.rd700.Text = "ATR 700"
        '
        'rd800
        '
        Me.rd800.Location = New System.Drawing.Point(404, 20)
        Me.rd800.Name = "rd800"
        Me.rd800.Size = New System.Drawing.Size(190, 20)
        Me.rd800.TabIndex = 2
        Me.rd800.Text = "ATR 800"
        '
        'rd900
        '
        Me.rd900.Location = New System.Drawing.Point(602, 20)
        Me.rd900.Name = "rd900"
        Me.rd900.Size = New System.Drawing.Size(190, 20)
        Me.rd900.TabIndex = 3
        Me.rd900.Text = "ATR 900"
        '
        'Label1003
        '
        Me.Label1003.Location = New System.Drawing.Point(8, 49)
        Me.Label1003.Name = "Label1003"
        Me.Label1003.Size = New System.Drawing.Size(110, 20)
        Me.Label1003.TabIndex = 4
        Me.Label1003.Text = "WIND H/T"
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"H", "T"})
        Me.ComboBox3.Location = New System.Drawing.Point(122, 46)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox3.TabIndex = 5
        '
        'Label1110
        '
        Me.Label1110.Location = New System.Drawing.Point(270, 49)
        Me.Label1110.Name = "Label1110"
        Me.Label1110.Size = New System.Drawing.Size(110, 20)
        Me.Label1110.TabIndex = 6
        Me.Label1110.Text = "TRIP FUEL"
        '
        'txtBASEFuel
        '
        Me.txtBASEFuel.Location = New System.Drawing.Point(384, 46)
        Me.txtBASEFuel.Name = "txtBASEFuel"
        Me.txtBASEFuel.Size = New System.Drawing.Size(110, 20)
        Me.txtBASEFuel.TabIndex = 7
        '
        'Label1012
        '
        Me.Label1012.Location = New System.Drawing.Point(502, 49)
        Me.Label1012.Name = "Label1012"
        Me.Label1012.Size = New System.Drawing.Size(110, 20)
        Me.Label1012.TabIndex = 8
        Me.Label1012.Text = "WIND FACTOR"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(616, 46)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(110, 20)
        Me.TextBox32.TabIndex = 9
        '
        'Label1013
        '
        Me.Label1013.Location = New System.Drawing.Point(8, 76)
        Me.Label1013.Name = "Label1013"
        Me.Label1013.Size = New System.Drawing.Size(110, 20)
        Me.Label1013.TabIndex = 10
        Me.Label1013.Text = "WIND DIST (NM)"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(122, 73)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(110, 20)
        Me.TextBox34.TabIndex = 11
        '
        'Label1015
        '
        Me.Label1015.Location = New System.Drawing.Point(240, 76)
        Me.Label1015.Name = "Label1015"
        Me.Label1015.Size = New System.Drawing.Size(110, 20)
        Me.Label1015.TabIndex = 12
        Me.Label1015.Text = "TAXI FUEL"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(354, 73)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(110, 20)
        Me.TextBox37.TabIndex = 13
        '
        'Label1018
        '
        Me.Label1018.Location = New System.Drawing.Point(472, 76)
        Me.Label1018.Name = "Label1018"
        Me.Label1018.Size = New System.Drawing.Size(110, 20)
        Me.Label1018.TabIndex = 14
        Me.Label1018.Text = "HOLD FUEL"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(586, 73)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(110, 20)
        Me.TextBox41.TabIndex = 15
        '
        'Label1025
        '
        Me.Label1025.Location = New System.Drawing.Point(8, 102)
        Me.Label1025.Name = "Label1025"
        Me.Label1025.Size = New System.Drawing.Size(110, 20)
        Me.Label1025.TabIndex = 16
        Me.Label1025.Text = "ALTN FUEL"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(122, 99)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(110, 20)
        Me.TextBox48.TabIndex = 17
        '
        'Label1028
        '
        Me.Label1028.Location = New System.Drawing.Point(240, 102)
        Me.Label1028.Name = "Label1028"
        Me.Label1028.Size = New System.Drawing.Size(110, 20)
        Me.Label1028.TabIndex = 18
        Me.Label1028.Text = "WIND (kt)"
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(354, 99)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(110, 20)
        Me.TextBox53.TabIndex = 19
        '
        'Label1029
        '
        Me.Label1029.Location = New System.Drawing.Point(472, 102)
        Me.Label1029.Name = "Label1029"
        Me.Label1029.Size = New System.Drawing.Size(110, 20)
        Me.Label1029.TabIndex = 20
        Me.Label1029.Text = "EXTRA FUEL"
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(586, 99)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(110, 20)
        Me.TextBox54.TabIndex = 21
        '
        'Label1030
        '
        Me.Label1030.Location = New System.Drawing.Point(8, 128)
        Me.Label1030.Name = "Label1030"
        Me.Label1030.Size = New System.Drawing.Size(110, 20)
        Me.Label1030.TabIndex = 22
        Me.Label1030.Text = "HOLD (min)"
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(122, 125)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(110, 20)
        Me.TextBox56.TabIndex = 23
        '
        'Label1031
        '
        Me.Label1031.Location = New System.Drawing.Point(240, 128)
        Me.Label1031.Name = "Label1031"
        Me.Label1031.Size = New System.Drawing.Size(110, 20)
        Me.Label1031.TabIndex = 24
        Me.Label1031.Text = "ALTN DIST (NM)"
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(354, 125)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(110, 20)
        Me.TextBox57.TabIndex = 25
        '
        'Label1032
        '
        Me.Label1032.Location = New System.Drawing.Point(472, 128)
        Me.Label1032.Name = "Label1032"
        Me.Label1032.Size = New System.Drawing.Size(110, 20)
        Me.Label1032.TabIndex = 26
        Me.Label1032.Text = "TAXI (min)"
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(586, 125)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(110, 20)
        Me.TextBox59.TabIndex = 27
        '
        'Label1033
        '
        Me.Label1033.Location = New System.Drawing.Point(8, 154)
        Me.Label1033.Name = "Label1033"
        Me.Label1033.Size = New System.Drawing.Size(110, 20)
        Me.Label1033.TabIndex = 28
        Me.Label1033.Text = "FLIGHT LEVEL"
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(122, 151)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(110, 20)
        Me.TextBox61.TabIndex = 29
        '
        'Label1034
        '
        Me.Label1034.Location = New System.Drawing.Point(240, 154)
        Me.Label1034.Name = "Label1034"
        Me.Label1034.Size = New System.Drawing.Size(110, 20)
        Me.Label1034.TabIndex = 30
        Me.Label1034.Text = "TRIP DIST (NM)"
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(354, 151)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(110, 20)
        Me.TextBox62.TabIndex = 31
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(472, 151)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 20)
        Me.Label88.TabIndex = 32
        Me.Label88.Text = "---"
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(630, 151)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(150, 26)
        Me.Button91.TabIndex = 33
        Me.Button91.Text = "PLAN FUEL"
        '
        'Label186
        '
        Me.Label186.Location = New System.Drawing.Point(8, 183)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(150, 20)
        Me.Label186.TabIndex = 34
        Me.Label186.Text = "---"
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(166, 183)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(150, 26)
        Me.Button92.TabIndex = 35
        Me.Button92.Text = "LOAD PLANNED FUEL"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.rd600)
        Me.GroupBox30.Controls.Add(Me.rd700)
        Me.GroupBox30.Controls.Add(Me.rd800)
        Me.GroupBox30.Controls.Add(Me.rd900)
        Me.GroupBox30.Controls.Add(Me.ComboBox3)
        Me.GroupBox30.Controls.Add(Me.Label1003)
        Me.GroupBox30.Controls.Add(Me.txtBASEFuel)
        Me.GroupBox30.Controls.Add(Me.Label1110)
        Me.GroupBox30.Controls.Add(Me.TextBox32)
        Me.GroupBox30.Controls.Add(Me.Label1012)
        Me.GroupBox30.Controls.Add(Me.TextBox34)
        Me.GroupBox30.Controls.Add(Me.Label1013)
        Me.GroupBox30.Controls.Add(Me.TextBox37)
        Me.GroupBox30.Controls.Add(Me.Label1015)
        Me.GroupBox30.Controls.Add(Me.TextBox41)
        Me.GroupBox30.Controls.Add(Me.Label1018)
        Me.GroupBox30.Controls.Add(Me.TextBox48)
        Me.GroupBox30.Controls.Add(Me.Label1025)
        Me.GroupBox30.Controls.Add(Me.TextBox53)
        Me.GroupBox30.Controls.Add(Me.Label1028)
        Me.GroupBox30.Controls.Add(Me.TextBox54)
        Me.GroupBox30.Controls.Add(Me.Label1029)
        Me.GroupBox30.Controls.Add(Me.TextBox56)
        Me.GroupBox30.Controls.Add(Me.Label1030)
        Me.GroupBox30.Controls.Add(Me.TextBox57)
        Me.GroupBox30.Controls.Add(Me.Label1031)
        Me.GroupBox30.Controls.Add(Me.TextBox59)
        Me.GroupBox30.Controls.Add(Me.Label1032)
        Me.GroupBox30.Controls.Add(Me.TextBox61)
        Me.GroupBox30.Controls.Add(Me.Label1033)
        Me.GroupBox30.Controls.Add(Me.TextBox62)
        Me.GroupBox30.Controls.Add(Me.Label1034)
        Me.GroupBox30.Controls.Add(Me.Label88)
        Me.GroupBox30.Controls.Add(Me.Button91)
        Me.GroupBox30.Controls.Add(Me.Label186)
        Me.GroupBox30.Controls.Add(Me.Button92)
        Me.GroupBox30.Enabled = False
        Me.GroupBox30.Location = New System.Drawing.Point(6, 216)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(800, 217)
        Me.GroupBox30.TabIndex = 50
        Me.GroupBox30.Text = "TURBOPROP PLANNER"
        '
        'Label178
        '
        Me.Label178.Location = New System.Drawing.Point(1084, 136)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(150, 20)
        Me.Label178.TabIndex = 51
        Me.Label178.Text = "---"
        '
        'Label177
        '
        Me.Label177.Location = New System.Drawing.Point(1084, 162)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(150, 20)
        Me.Label177.TabIndex = 52
        Me.Label177.Text = "---"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.ComboBox9)
        Me.TabPage10.Controls.Add(Me.Label176)
        Me.TabPage10.Controls.Add(Me.ComboBox10)
        Me.TabPage10.Controls.Add(Me.Label168)
        Me.TabPage10.Controls.Add(Me.TextBox58)
        Me.TabPage10.Controls.Add(Me.Label273)
        Me.TabPage10.Controls.Add(Me.TextBox60)
        Me.TabPage10.Controls.Add(Me.Label272)
        Me.TabPage10.Controls.Add(Me.TextBox63)
        Me.TabPage10.Controls.Add(Me.Label271)
        Me.TabPage10.Controls.Add(Me.TextBox64)
        Me.TabPage10.Controls.Add(Me.Label270)
        Me.TabPage10.Controls.Add(Me.TextBox65)
        Me.TabPage10.Controls.Add(Me.Label261)
        Me.TabPage10.Controls.Add(Me.TextBox66)
        Me.TabPage10.Controls.Add(Me.Label263)
        Me.TabPage10.Controls.Add(Me.TextBox67)
        Me.TabPage10.Controls.Add(Me.Label264)
        Me.TabPage10.Controls.Add(Me.TextBox68)
        Me.TabPage10.Controls.Add(Me.Label265)
        Me.TabPage10.Controls.Add(Me.TextBox69)
        Me.TabPage10.Controls.Add(Me.Label266)
        Me.TabPage10.Controls.Add(Me.TextBox70)
        Me.TabPage10.Controls.Add(Me.Label267)
        Me.TabPage10.Controls.Add(Me.TextBox71)
        Me.TabPage10.Controls.Add(Me.Label268)
        Me.TabPage10.Controls.Add(Me.TextBox72)
        Me.TabPage10.Controls.Add(Me.Label269)
        Me.TabPage10.Controls.Add(Me.TextBox73)
        Me.TabPage10.Controls.Add(Me.Label279)
        Me.TabPage10.Controls.Add(Me.TextBox74)
        Me.TabPage10.Controls.Add(Me.Label278)
        Me.TabPage10.Controls.Add(Me.TextBox75)
        Me.TabPage10.Controls.Add(Me.Label277)
        Me.TabPage10.Controls.Add(Me.TextBox76)
        Me.TabPage10.Controls.Add(Me.Label280)
        Me.TabPage10.Controls.Add(Me.TextBox77)
        Me.TabPage10.Controls.Add(Me.Label1035)
        Me.TabPage10.Controls.Add(Me.Button147)
        Me.TabPage10.Controls.Add(Me.Label262)
        Me.TabPage10.Controls.Add(Me.Label191)
        Me.TabPage10.Controls.Add(Me.lblTaxiW)
        Me.TabPage10.Controls.Add(Me.TAXIW)
        Me.TabPage10.Controls.Add(Me.Label187)
        Me.TabPage10.Controls.Add(Me.lblTOW)
        Me.TabPage10.Controls.Add(Me.TOW)
        Me.TabPage10.Controls.Add(Me.Label194)
        Me.TabPage10.Controls.Add(Me.lblLW)
        Me.TabPage10.Controls.Add(Me.LW)
        Me.TabPage10.Controls.Add(Me.GroupBox8)
        Me.TabPage10.Controls.Add(Me.GroupBox30)
        Me.TabPage10.Controls.Add(Me.Label178)
        Me.TabPage10.Controls.Add(Me.Label177)
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(1324, 584)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "FUEL PLAN"
        '
        'lblSTN1
        '
        Me.lblSTN1.Location = New System.Drawing.Point(6, 6)
        Me.lblSTN1.Name = "lblSTN1"
        Me.lblSTN1.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN1.TabIndex = 0
        Me.lblSTN1.Text = "---"
        '
        'lblSTNwt1
        '
        Me.lblSTNwt1.Location = New System.Drawing.Point(238, 6)
        Me.lblSTNwt1.Name = "lblSTNwt1"
        Me.lblSTNwt1.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt1.TabIndex = 1
        Me.lblSTNwt1.Text = "---"
        '
        'Label304
        '
        Me.Label304.Location = New System.Drawing.Point(470, 9)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(110, 20)
        Me.Label304.TabIndex = 2
        Me.Label304.Text = "STN 1 SET WT"
        '
        'lblSTNwtSET1
        '
        Me.lblSTNwtSET1.Location = New System.Drawing.Point(584, 6)
        Me.lblSTNwtSET1.Name = "lblSTNwtSET1"
        Me.lblSTNwtSET1.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET1.TabIndex = 3
        '
        'Label302
        '
        Me.Label302.Location = New System.Drawing.Point(702, 9)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(110, 20)
        Me.Label302.TabIndex = 4
        Me.Label302.Text = "STN 1 ARM"
        '
        'arm1
        '
        Me.arm1.Location = New System.Drawing.Point(816, 6)
        Me.arm1.Name = "arm1"
        Me.arm1.Size = New System.Drawing.Size(110, 20)
        Me.arm1.TabIndex = 5
        '
        'Label306
        '
        Me.Label306.Location = New System.Drawing.Point(934, 9)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(110, 20)
        Me.Label306.TabIndex = 6
        Me.Label306.Text = "STN 1 MOMENT"
        '
        'mom1
        '
        Me.mom1.Location = New System.Drawing.Point(1048, 6)
        Me.mom1.Name = "mom1"
        Me.mom1.Size = New System.Drawing.Size(110, 20)
        Me.mom1.TabIndex = 7
        '
        'lblSTN2
        '
        Me.lblSTN2.Location = New System.Drawing.Point(6, 32)
        Me.lblSTN2.Name = "lblSTN2"
        Me.lblSTN2.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN2.TabIndex = 8
        Me.lblSTN2.Text = "---"
        '
        'lblSTNwt2
        '
        Me.lblSTNwt2.Location = New System.Drawing.Point(238, 32)
        Me.lblSTNwt2.Name = "lblSTNwt2"
        Me.lblSTNwt2.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt2.TabIndex = 9
        Me.lblSTNwt2.Text = "---"
        '
        'Label303
        '
        Me.Label303.Location = New System.Drawing.Point(470, 35)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(110, 20)
        Me.Label303.TabIndex = 10
        Me.Label303.Text = "STN 2 SET WT"
        '
        'lblSTNwtSET2
        '
        Me.lblSTNwtSET2.Location = New System.Drawing.Point(584, 32)
        Me.lblSTNwtSET2.Name = "lblSTNwtSET2"
        Me.lblSTNwtSET2.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET2.TabIndex = 11
        '
        'lblSTN20
        '
        Me.lblSTN20.Location = New System.Drawing.Point(702, 35)
        Me.lblSTN20.Name = "lblSTN20"
        Me.lblSTN20.Size = New System.Drawing.Size(110, 20)
        Me.lblSTN20.TabIndex = 12
        Me.lblSTN20.Text = "STN 2 ARM"
        '
        'arm2
        '
        Me.arm2.Location = New System.Drawing.Point(816, 32)
        Me.arm2.Name = "arm2"
        Me.arm2.Size = New System.Drawing.Size(110, 20)
        Me.arm2.TabIndex = 13
        '
        'lblSTN19
        '
        Me.lblSTN19.Location = New System.Drawing.Point(934, 35)
        Me.lblSTN19.Name = "lblSTN19"
        Me.lblSTN19.Size = New System.Drawing.Size(110, 20)
        Me.lblSTN19.TabIndex = 14
        Me.lblSTN19.Text = "STN 2 MOMENT"
        '
        'mom2
        '
        Me.mom2.Location = New System.Drawing.Point(1048, 32)
        Me.mom2.Name = "mom2"
        Me.mom2.Size = New System.Drawing.Size(110, 20)
        Me.mom2.TabIndex = 15
        '
        'lblSTN3
        '
        Me.lblSTN3.Location = New System.Drawing.Point(6, 58)
        Me.lblSTN3.Name = "lblSTN3"
        Me.lblSTN3.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN3.TabIndex = 16
        Me.lblSTN3.Text = "---"
        '
        'lblSTNwt3
        '
        Me.lblSTNwt3.Location = New System.Drawing.Point(238, 58)
        Me.lblSTNwt3.Name = "lblSTNwt3"
        Me.lblSTNwt3.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt3.TabIndex = 17
        Me.lblSTNwt3.Text = "---"
        '
        'Label1081
        '
        Me.Label1081.Location = New System.Drawing.Point(470, 61)
        Me.Label1081.Name = "Label1081"
        Me.Label1081.Size = New System.Drawing.Size(110, 20)
        Me.Label1081.TabIndex = 18
        Me.Label1081.Text = "STN 3 SET WT"
        '
        'lblSTNwtSET3
        '
        Me.lblSTNwtSET3.Location = New System.Drawing.Point(584, 58)
        Me.lblSTNwtSET3.Name = "lblSTNwtSET3"
        Me.lblSTNwtSET3.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET3.TabIndex = 19
        '
        'Label1049
        '
        Me.Label1049.Location = New System.Drawing.Point(702, 61)
        Me.Label1049.Name = "Label1049"
        Me.Label1049.Size = New System.Drawing.Size(110, 20)
        Me.Label1049.TabIndex = 20
        Me.Label1049.Text = "STN 3 ARM"
        '
        'arm3
        '
        Me.arm3.Location = New System.Drawing.Point(816, 58)
        Me.arm3.Name = "arm3"
        Me.arm3.Size = New System.Drawing.Size(110, 20)
        Me.arm3.TabIndex = 21
        '
        'Label1098
        '
        Me.Label1098.Location = New System.Drawing.Point(934, 61)
        Me.Label1098.Name = "Label1098"
        Me.Label1098.Size = New System.Drawing.Size(110, 20)
        Me.Label1098.TabIndex = 22
        Me.Label1098.Text = "STN 3 MOMENT"
        '
        'mom3
        '
        Me.mom3.Location = New System.Drawing.Point(1048, 58)
        Me.mom3.Name = "mom3"
        Me.mom3.Size = New System.Drawing.Size(110, 20)
        Me.mom3.TabIndex = 23
        '
        'lblSTN4
        '
        Me.lblSTN4.Location = New System.Drawing.Point(6, 84)
        Me.lblSTN4.Name = "lblSTN4"
        Me.lblSTN4.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN4.TabIndex = 24
        Me.lblSTN4.Text = "---"
        '
        'lblSTNwt4
        '
        Me.lblSTNwt4.Location = New System.Drawing.Point(238, 84)
        Me.lblSTNwt4.Name = "lblSTNwt4"
        Me.lblSTNwt4.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt4.TabIndex = 25
        Me.lblSTNwt4.Text = "---"
        '
        'Label1082
        '
        Me.Label1082.Location = New System.Drawing.Point(470, 87)
        Me.Label1082.Name = "Label1082"
        Me.Label1082.Size = New System.Drawing.Size(110, 20)
        Me.Label1082.TabIndex = 26
        Me.Label1082.Text = "STN 4 SET WT"
        '
        'lblSTNwtSET4
        '
        Me.lblSTNwtSET4.Location = New System.Drawing.Point(584, 84)
        Me.lblSTNwtSET4.Name = "lblSTNwtSET4"
        Me.lblSTNwtSET4.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET4.TabIndex = 27
        '
        'Label1050
        '
        Me.Label1050.Location = New System.Drawing.Point(702, 87)
        Me.Label1050.Name = "Label1050"
        Me.Label1050.Size = New System.Drawing.Size(110, 20)
        Me.Label1050.TabIndex = 28
        Me.Label1050.Text = "STN 4 ARM"
        '
        'arm4
        '
        Me.arm4.Location = New System.Drawing.Point(816, 84)
        Me.arm4.Name = "arm4"
        Me.arm4.Size = New System.Drawing.Size(110, 20)
        Me.arm4.TabIndex = 29
        '
        'Label1099
        '
        Me.Label1099.Location = New System.Drawing.Point(934, 87)
        Me.Label1099.Name = "Label1099"
        Me.Label1099.Size = New System.Drawing.Size(110, 20)
        Me.Label1099.TabIndex = 30
        Me.Label1099.Text = "STN 4 MOMENT"
        '
        'mom4
        '
        Me.mom4.Location = New System.Drawing.Point(1048, 84)
        Me.mom4.Name = "mom4"
        Me.mom4.Size = New System.Drawing.Size(110, 20)
        Me.mom4.TabIndex = 31
        '
        'lblSTN5
        '
        Me.lblSTN5.Location = New System.Drawing.Point(6, 110)
        Me.lblSTN5.Name = "lblSTN5"
        Me.lblSTN5.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN5.TabIndex = 32
        Me.lblSTN5.Text = "---"
        '
        'lblSTNwt5
        '
        Me.lblSTNwt5.Location = New System.Drawing.Point(238, 110)
        Me.lblSTNwt5.Name = "lblSTNwt5"
        Me.lblSTNwt5.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt5.TabIndex = 33
        Me.lblSTNwt5.Text = "---"
        '
        'Label1083
        '
        Me.Label1083.Location = New System.Drawing.Point(470, 113)
        Me.Label1083.Name = "Label1083"
        Me.Label1083.Size = New System.Drawing.Size(110, 20)
        Me.Label1083.TabIndex = 34
        Me.Label1083.Text = "STN 5 SET WT"
        '
        'lblSTNwtSET5
        '
        Me.lblSTNwtSET5.Location = New System.Drawing.Point(584, 110)
        Me.lblSTNwtSET5.Name = "lblSTNwtSET5"
        Me.lblSTNwtSET5.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET5.TabIndex = 35
        '
        'Label1051
        '
        Me.Label1051.Location = New System.Drawing.Point(702, 113)
        Me.Label1051.Name = "Label1051"
        Me.Label1051.Size = New System.Drawing.Size(110, 20)
        Me.Label1051.TabIndex = 36
        Me.Label1051.Text = "STN 5 ARM"
        '
        'arm5
        '
        Me.arm5.Location = New System.Drawing.Point(816, 110)
        Me.arm5.Name = "arm5"
        Me.arm5.Size = New System.Drawing.Size(110, 20)
        Me.arm5.TabIndex = 37
        '
        'Label1100
        '
        Me.Label1100.Location = New System.Drawing.Point(934, 113)
        Me.Label1100.Name = "Label1100"
        Me.Label1100.Size = New System.Drawing.Size(110, 20)
        Me.Label1100.TabIndex = 38
        Me.Label1100.Text = "STN 5 MOMENT"
        '
        'mom5
        '
        Me.mom5.Location = New System.Drawing.Point(1048, 110)
        Me.mom5.Name = "mom5"
        Me.mom5.Size = New System.Drawing.Size(110, 20)
        Me.mom5.TabIndex = 39
        '
        'lblSTN6
        '
        Me.lblSTN6.Location = New System.Drawing.Point(6, 136)
        Me.lblSTN6.Name = "lblSTN6"
        Me.lblSTN6.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN6.TabIndex = 40
        Me.lblSTN6.Text = "---"
        '
        'lblSTNwt6
        '
        Me.lblSTNwt6.Location = New System.Drawing.Point(238, 136)
        Me.lblSTNwt6.Name = "lblSTNwt6"
        Me.lblSTNwt6.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt6.TabIndex = 41
        Me.lblSTNwt6.Text = "---"
        '
        'Label1084
        '
        Me.Label1084.Location = New System.Drawing.Point(470, 139)
        Me.Label1084.Name = "Label1084"
        Me.Label1084.Size = New System.Drawing.Size(110, 20)
        Me.Label1084.TabIndex = 42
        Me.Label1084.Text = "STN 6 SET WT"
        '
        'lblSTNwtSET6
        '
        Me.lblSTNwtSET6.Location = New System.Drawing.Point(584, 136)
        Me.lblSTNwtSET6.Name = "lblSTNwtSET6"
        Me.lblSTNwtSET6.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET6.TabIndex = 43
        '
        'Label1052
        '
        Me.Label1052.Location = New System.Drawing.Point(702, 139)
        Me.Label1052.Name = "Label1052"
        Me.Label1052.Size = New System.Drawing.Size(110, 20)
        Me.Label1052.TabIndex = 44
        Me.Label1052.Text = "STN 6 ARM"
        '
        'arm6
        '
        Me.arm6.Location = New System.Drawing.Point(816, 136)
        Me.arm6.Name = "arm6"
        Me.arm6.Size = New System.Drawing.Size(110, 20)
        Me.arm6.TabIndex = 45
        '
        'Label1101
        '
        Me.Label1101.Location = New System.Drawing.Point(934, 139)
        Me.Label1101.Name = "Label1101"
        Me.Label1101.Size = New System.Drawing.Size(110, 20)
        Me.Label1101.TabIndex = 46
        Me.Label1101.Text = "STN 6 MOMENT"
        '
        'mom6
        '
        Me.mom6.Location = New System.Drawing.Point(1048, 136)
        Me.mom6.Name = "mom6"
        Me.mom6.Size = New System.Drawing.Size(110, 20)
        Me.mom6.TabIndex = 47
        '
        'lblSTN7
        '
        Me.lblSTN7.Location = New System.Drawing.Point(6, 162)
        Me.lblSTN7.Name = "lblSTN7"
        Me.lblSTN7.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN7.TabIndex = 48
        Me.lblSTN7.Text = "---"
        '
        'lblSTNwt7
        '
        Me.lblSTNwt7.Location = New System.Drawing.Point(238, 162)
        Me.lblSTNwt7.Name = "lblSTNwt7"
        Me.lblSTNwt7.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt7.TabIndex = 49
        Me.lblSTNwt7.Text = "---"
        '
        'Label1085
        '
        Me.Label1085.Location = New System.Drawing.Point(470, 165)
        Me.Label1085.Name = "Label1085"
        Me.Label1085.Size = New System.Drawing.Size(110, 20)
        Me.Label1085.TabIndex = 50
        Me.Label1085.Text = "STN 7 SET WT"
        '
        'lblSTNwtSET7
        '
        Me.lblSTNwtSET7.Location = New System.Drawing.Point(584, 162)
        Me.lblSTNwtSET7.Name = "lblSTNwtSET7"
        Me.lblSTNwtSET7.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET7.TabIndex = 51
        '
        'Label1053
        '
        Me.Label1053.Location = New System.Drawing.Point(702, 165)
        Me.Label1053.Name = "Label1053"
        Me.Label1053.Size = New System.Drawing.Size(110, 20)
        Me.Label1053.TabIndex = 52
        Me.Label1053.Text = "STN 7 ARM"
        '
        'arm7
        '
        Me.arm7.Location = New System.Drawing.Point(816, 162)
        Me.arm7.Name = "arm7"
        Me.arm7.Size = New System.Drawing.Size(110, 20)
        Me.arm7.TabIndex = 53
        '
        'Label1102
        '
        Me.Label1102.Location = New System.Drawing.Point(934, 165)
        Me.Label1102.Name = "Label1102"
        Me.Label1102.Size = New System.Drawing.Size(110, 20)
        Me.Label1102.TabIndex = 54
        Me.Label1102.Text = "STN 7 MOMENT"
        '
        'mom7
        '
        Me.mom7.Location = New System.Drawing.Point(1048, 162)
        Me.mom7.Name = "mom7"
        Me.mom7.Size = New System.Drawing.Size(110, 20)
        Me.mom7.TabIndex = 55
        '
        'lblSTN8
        '
        Me.lblSTN8.Location = New System.Drawing.Point(6, 188)
        Me.lblSTN8.Name = "lblSTN8"
        Me.lblSTN8.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN8.TabIndex = 56
        Me.lblSTN8.Text = "---"
        '
        'lblSTNwt8
        '
        Me.lblSTNwt8.Location = New System.Drawing.Point(238, 188)
        Me.lblSTNwt8.Name = "lblSTNwt8"
        Me.lblSTNwt8.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt8.TabIndex = 57
        Me.lblSTNwt8.Text = "---"
        '
        'Label1086
        '
        Me.Label1086.Location = New System.Drawing.Point(470, 191)
        Me.Label1086.Name = "Label1086"
        Me.Label1086.Size = New System.Drawing.Size(110, 20)
        Me.Label1086.TabIndex = 58
        Me.Label1086.Text = "STN 8 SET WT"
        '
        'lblSTNwtSET8
        '
        Me.lblSTNwtSET8.Location = New System.Drawing.Point(584, 188)
        Me.lblSTNwtSET8.Name = "lblSTNwtSET8"
        Me.lblSTNwtSET8.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET8.TabIndex = 59
        '
        'Label1054
        '
        Me.Label1054.Location = New System.Drawing.Point(702, 191)
        Me.Label1054.Name = "Label1054"
        Me.Label1054.Size = New System.Drawing.Size(110, 20)
        Me.Label1054.TabIndex = 60
        Me.Label1054.Text = "STN 8 ARM"
        '
        'arm8
        '
        Me.arm8.Location = New System.Drawing.Point(816, 188)
        Me.arm8.Name = "arm8"
        Me.arm8.Size = New System.Drawing.Size(110, 20)
        Me.arm8.TabIndex = 61
        '
        'Label1103
        '
        Me.Label1103.Location = New System.Drawing.Point(934, 191)
        Me.Label1103.Name = "Label1103"
        Me.Label1103.Size = New System.Drawing.Size(110, 20)
        Me.Label1103.TabIndex = 62
        Me.Label1103.Text = "STN 8 MOMENT"
        '
        'mom8
        '
        Me.mom8.Location = New System.Drawing.Point(1048, 188)
        Me.mom8.Name = "mom8"
        Me.mom8.Size = New System.Drawing.Size(110, 20)
        Me.mom8.TabIndex = 63
        '
        'lblSTN9
        '
        Me.lblSTN9.Location = New System.Drawing.Point(6, 214)
        Me.lblSTN9.Name = "lblSTN9"
        Me.lblSTN9.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN9.TabIndex = 64
        Me.lblSTN9.Text = "---"
        '
        'lblSTNwt9
        '
        Me.lblSTNwt9.Location = New System.Drawing.Point(238, 214)
        Me.lblSTNwt9.Name = "lblSTNwt9"
        Me.lblSTNwt9.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt9.TabIndex = 65
        Me.lblSTNwt9.Text = "---"
        '
        'Label1087
        '
        Me.Label1087.Location = New System.Drawing.Point(470, 217)
        Me.Label1087.Name = "Label1087"
        Me.Label1087.Size = New System.Drawing.Size(110, 20)
        Me.Label1087.TabIndex = 66
        Me.Label1087.Text = "STN 9 SET WT"
        '
        'lblSTNwtSET9
        '
        Me.lblSTNwtSET9.Location = New System.Drawing.Point(584, 214)
        Me.lblSTNwtSET9.Name = "lblSTNwtSET9"
        Me.lblSTNwtSET9.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET9.TabIndex = 67
        '
        'Label1055
        '
        Me.Label1055.Location = New System.Drawing.Point(702, 217)
        Me.Label1055.Name = "Label1055"
        Me.Label1055.Size = New System.Drawing.Size(110, 20)
        Me.Label1055.TabIndex = 68
        Me.Label1055.Text = "STN 9 ARM"
        '
        'arm9
        '
        Me.arm9.Location = New System.Drawing.Point(816, 214)
        Me.arm9.Name = "arm9"
        Me.arm9.Size = New System.Drawing.Size(110, 20)
        Me.arm9.TabIndex = 69
        '
        'Label1104
        '
        Me.Label1104.Location = New System.Drawing.Point(934, 217)
        Me.Label1104.Name = "Label1104"
        Me.Label1104.Size = New System.Drawing.Size(110, 20)
        Me.Label1104.TabIndex = 70
        Me.Label1104.Text = "STN 9 MOMENT"
        '
        'mom9
        '
        Me.mom9.Location = New System.Drawing.Point(1048, 214)
        Me.mom9.Name = "mom9"
        Me.mom9.Size = New System.Drawing.Size(110, 20)
        Me.mom9.TabIndex = 71
        '
        'lblSTN10
        '
        Me.lblSTN10.Location = New System.Drawing.Point(6, 240)
        Me.lblSTN10.Name = "lblSTN10"
        Me.lblSTN10.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN10.TabIndex = 72
        Me.lblSTN10.Text = "---"
        '
        'lblSTNwt10
        '
        Me.lblSTNwt10.Location = New System.Drawing.Point(238, 240)
        Me.lblSTNwt10.Name = "lblSTNwt10"
        Me.lblSTNwt10.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt10.TabIndex = 73
        Me.lblSTNwt10.Text = "---"
        '
        'Label1072
        '
        Me.Label1072.Location = New System.Drawing.Point(470, 243)
        Me.Label1072.Name = "Label1072"
        Me.Label1072.Size = New System.Drawing.Size(110, 20)
        Me.Label1072.TabIndex = 74
        Me.Label1072.Text = "STN 10 SET WT"
        '
        'lblSTNwtSET10
        '
        Me.lblSTNwtSET10.Location = New System.Drawing.Point(584, 240)
        Me.lblSTNwtSET10.Name = "lblSTNwtSET10"
        Me.lblSTNwtSET10.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET10.TabIndex = 75
        '
        'Label1040
        '
        Me.Label1040.Location = New System.Drawing.Point(702, 243)
        Me.Label1040.Name = "Label1040"
        Me.Label1040.Size = New System.Drawing.Size(110, 20)
        Me.Label1040.TabIndex = 76
        Me.Label1040.Text = "STN 10 ARM"
        '
        'arm10
        '
        Me.arm10.Location = New System.Drawing.Point(816, 240)
        Me.arm10.Name = "arm10"
        Me.arm10.Size = New System.Drawing.Size(110, 20)
        Me.arm10.TabIndex = 77
        '
        'Label1089
        '
        Me.Label1089.Location = New System.Drawing.Point(934, 243)
        Me.Label1089.Name = "Label1089"
        Me.Label1089.Size = New System.Drawing.Size(110, 20)
        Me.Label1089.TabIndex = 78
        Me.Label1089.Text = "STN 10 MOMENT"
        '
        'mom10
        '
        Me.mom10.Location = New System.Drawing.Point(1048, 240)
        Me.mom10.Name = "mom10"
        Me.mom10.Size = New System.Drawing.Size(110, 20)
        Me.mom10.TabIndex = 79
        '
        'lblSTN11
        '
        Me.lblSTN11.Location = New System.Drawing.Point(6, 266)
        Me.lblSTN11.Name = "lblSTN11"
        Me.lblSTN11.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN11.TabIndex = 80
        Me.lblSTN11.Text = "---"
        '
        'lblSTNwt11
        '
        Me.lblSTNwt11.Location = New System.Drawing.Point(238, 266)
        Me.lblSTNwt11.Name = "lblSTNwt11"
        Me.lblSTNwt11.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt11.TabIndex = 81
        Me.lblSTNwt11.Text = "---"
        '
        'Label1073
        '
        Me.Label1073.Location = New System.Drawing.Point(470, 269)
        Me.Label1073.Name = "Label1073"
        Me.Label1073.Size = New System.Drawing.Size(110, 20)
        Me.Label1073.TabIndex = 82
        Me.Label1073.Text = "STN 11 SET WT"
        '
        'lblSTNwtSET11
        '
        Me.lblSTNwtSET11.Location = New System.Drawing.Point(584, 266)
        Me.lblSTNwtSET11.Name = "lblSTNwtSET11"
        Me.lblSTNwtSET11.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET11.TabIndex = 83
        '
        'Label1041
        '
        Me.Label1041.Location = New System.Drawing.Point(702, 269)
        Me.Label1041.Name = "Label1041"
        Me.Label1041.Size = New System.Drawing.Size(110, 20)
        Me.Label1041.TabIndex = 84
        Me.Label1041.Text = "STN 11 ARM"
        '
        'arm11
        '
        Me.arm11.Location = New System.Drawing.Point(816, 266)
        Me.arm11.Name = "arm11"
        Me.arm11.Size = New System.Drawing.Size(110, 20)
        Me.arm11.TabIndex = 85
        '
        'Label1090
        '
        Me.Label1090.Location = New System.Drawing.Point(934, 269)
        Me.Label1090.Name = "Label1090"
        Me.Label1090.Size = New System.Drawing.Size(110, 20)
        Me.Label1090.TabIndex = 86
        Me.Label1090.Text = "STN 11 MOMENT"
        '
        'mom11
        '
        Me.mom11.Location = New System.Drawing.Point(1048, 266)
        Me.mom11.Name = "mom11"
        Me.mom11.Size = New System.Drawing.Size(110, 20)
        Me.mom11.TabIndex = 87
        '
        'lblSTN12
        '
        Me.lblSTN12.Location = New System.Drawing.Point(6, 292)
        Me.lblSTN12.Name = "lblSTN12"
        Me.lblSTN12.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN12.TabIndex = 88
        Me.lblSTN12.Text = "---"
        '
        'lblSTNwt12
        '
        Me.lblSTNwt12.Location = New System.Drawing.Point(238, 292)
        Me.lblSTNwt12.Name = "lblSTNwt12"
        Me.lblSTNwt12.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt12.TabIndex = 89
        Me.lblSTNwt12.Text = "---"
        '
        'Label1074
        '
        Me.Label1074.Location = New System.Drawing.Point(470, 295)
        Me.Label1074.Name = "Label1074"
        Me.Label1074.Size = New System.Drawing.Size(110, 20)
        Me.Label1074.TabIndex = 90
        Me.Label1074.Text = "STN 12 SET WT"
        '
        'lblSTNwtSET12
        '
        Me.lblSTNwtSET12.Location = New System.Drawing.Point(584, 292)
        Me.lblSTNwtSET12.Name = "lblSTNwtSET12"
        Me.lblSTNwtSET12.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET12.TabIndex = 91
        '
        'Label1042
        '
        Me.Label1042.Location = New System.Drawing.Point(702, 295)
        Me.Label1042.Name = "Label1042"
        Me.Label1042.Size = New System.Drawing.Size(110, 20)
        Me.Label1042.TabIndex = 92
        Me.Label1042.Text = "STN 12 ARM"
        '
        'arm12
        '
        Me.arm12.Location = New System.Drawing.Point(816, 292)
        Me.arm12.Name = "arm12"
        Me.arm12.Size = New System.Drawing.Size(110, 20)
        Me.arm12.TabIndex = 93
        '
        'Label1091
        '
        Me.Label1091.Location = New System.Drawing.Point(934, 295)
        Me.Label1091.Name = "Label1091"
        Me.Label1091.Size = New System.Drawing.Size(110, 20)
        Me.Label1091.TabIndex = 94
        Me.Label1091.Text = "STN 12 MOMENT"
        '
        'mom12
        '
        Me.mom12.Location = New System.Drawing.Point(1048, 292)
        Me.mom12.Name = "mom12"
        Me.mom12.Size = New System.Drawing.Size(110, 20)
        Me.mom12.TabIndex = 95
        '
        'lblSTN13
        '
        Me.lblSTN13.Location = New System.Drawing.Point(6, 318)
        Me.lblSTN13.Name = "lblSTN13"
        Me.lblSTN13.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN13.TabIndex = 96
        Me.lblSTN13.Text = "---"
        '
        'lblSTNwt13
        '
        Me.lblSTNwt13.Location = New System.Drawing.Point(238, 318)
        Me.lblSTNwt13.Name = "lblSTNwt13"
        Me.lblSTNwt13.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt13.TabIndex = 97
        Me.lblSTNwt13.Text = "---"
        '
        'Label1075
        '
        Me.Label1075.Location = New System.Drawing.Point(470, 321)
        Me.Label1075.Name = "Label1075"
        Me.Label1075.Size = New System.Drawing.Size(110, 20)
        Me.Label1075.TabIndex = 98
        Me.Label1075.Text = "STN 13 SET WT"
        '
        'lblSTNwtSET13
        '
        Me.lblSTNwtSET13.Location = New System.Drawing.Point(584, 318)
        Me.lblSTNwtSET13.Name = "lblSTNwtSET13"
        Me.lblSTNwtSET13.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET13.TabIndex = 99
        '
        'Label1043
        '
        Me.Label1043.Location = New System.Drawing.Point(702, 321)
        Me.Label1043.Name = "Label1043"
        Me.Label1043.Size = New System.Drawing.Size(110, 20)
        Me.Label1043.TabIndex = 100
        Me.Label1043.Text = "STN 13 ARM"
        '
        'arm13
        '
        Me.arm13.Location = New System.Drawing.Point(816, 318)
        Me.arm13.Name = "arm13"
        Me.arm13.Size = New System.Drawing.Size(110, 20)
        Me.arm13.TabIndex = 101
        '
        'Label1092
        '
        Me.Label1092.Location = New System.Drawing.Point(934, 321)
        Me.Label1092.Name = "Label1092"
        Me.Label1092.Size = New System.Drawing.Size(110, 20)
        Me.Label1092.TabIndex = 102
        Me.Label1092.Text = "STN 13 MOMENT"
        '
        'mom13
        '
        Me.mom13.Location = New System.Drawing.Point(1048, 318)
        Me.mom13.Name = "mom13"
        Me.mom13.Size = New System.Drawing.Size(110, 20)
        Me.mom13.TabIndex = 103
        '
        'lblSTN14
        '
        Me.lblSTN14.Location = New System.Drawing.Point(6, 344)
        Me.lblSTN14.Name = "lblSTN14"
        Me.lblSTN14.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN14.TabIndex = 104
        Me.lblSTN14.Text = "---"
        '
        'lblSTNwt14
        '
        Me.lblSTNwt14.Location = New System.Drawing.Point(238, 344)
        Me.lblSTNwt14.Name = "lblSTNwt14"
        Me.lblSTNwt14.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt14.TabIndex = 105
        Me.lblSTNwt14.Text = "---"
        '
        'Label1076
        '
        Me.Label1076.Location = New System.Drawing.Point(470, 347)
        Me.Label1076.Name = "Label1076"
        Me.Label1076.Size = New System.Drawing.Size(110, 20)
        Me.Label1076.TabIndex = 106
        Me.Label1076.Text = "STN 14 SET WT"
        '
        'lblSTNwtSET14
        '
        Me.lblSTNwtSET14.Location = New System.Drawing.Point(584, 344)
        Me.lblSTNwtSET14.Name = "lblSTNwtSET14"
        Me.lblSTNwtSET14.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET14.TabIndex = 107
        '
        'Label1044
        '
        Me.Label1044.Location = New System.Drawing.Point(702, 347)
        Me.Label1044.Name = "Label1044"
        Me.Label1044.Size = New System.Drawing.Size(110, 20)
        Me.Label1044.TabIndex = 108
        Me.Label1044.Text = "STN 14 ARM"
        '
        'arm14
        '
        Me.arm14.Location = New System.Drawing.Point(816, 344)
        Me.arm14.Name = "arm14"
        Me.arm14.Size = New System.Drawing.Size(110, 20)
        Me.arm14.TabIndex = 109
        '
        'Label1093
        '
        Me.Label1093.Location = New System.Drawing.Point(934, 347)
        Me.Label1093.Name = "Label1093"
        Me.Label1093.Size = New System.Drawing.Size(110, 20)
        Me.Label1093.TabIndex = 110
        Me.Label1093.Text = "STN 14 MOMENT"
        '
        'mom14
        '
        Me.mom14.Location = New System.Drawing.Point(1048, 344)
        Me.mom14.Name = "mom14"
        Me.mom14.Size = New System.Drawing.Size(110, 20)
        Me.mom14.TabIndex = 111
        '
        'lblSTN15
        '
        Me.lblSTN15.Location = New System.Drawing.Point(6, 370)
        Me.lblSTN15.Name = "lblSTN15"
        Me.lblSTN15.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN15.TabIndex = 112
        Me.lblSTN15.Text = "---"
        '
        'lblSTNwt15
        '
        Me.lblSTNwt15.Location = New System.Drawing.Point(238, 370)
        Me.lblSTNwt15.Name = "lblSTNwt15"
        Me.lblSTNwt15.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt15.TabIndex = 113
        Me.lblSTNwt15.Text = "---"
        '
        'Label1077
        '
        Me.Label1077.Location = New System.Drawing.Point(470, 373)
        Me.Label1077.Name = "Label1077"
        Me.Label1077.Size = New System.Drawing.Size(110, 20)
        Me.Label1077.TabIndex = 114
        Me.Label1077.Text = "STN 15 SET WT"
        '
        'lblSTNwtSET15
        '
        Me.lblSTNwtSET15.Location = New System.Drawing.Point(584, 370)
        Me.lblSTNwtSET15.Name = "lblSTNwtSET15"
        Me.lblSTNwtSET15.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET15.TabIndex = 115
        '
        'Label1045
        '
        Me.Label1045.Location = New System.Drawing.Point(702, 373)
        Me.Label1045.Name = "Label1045"
        Me.Label1045.Size = New System.Drawing.Size(110, 20)
        Me.Label1045.TabIndex = 116
        Me.Label1045.Text = "STN 15 ARM"
        '
        'arm15
        '
        Me.arm15.Location = New System.Drawing.Point(816, 370)
        Me.arm15.Name = "arm15"
        Me.arm15.Size = New System.Drawing.Size(110, 20)
        Me.arm15.TabIndex = 117
        '
        'Label1094
        '
        Me.Label1094.Location = New System.Drawing.Point(934, 373)
        Me.Label1094.Name = "Label1094"
        Me.Label1094.Size = New System.Drawing.Size(110, 20)
        Me.Label1094.TabIndex = 118
        Me.Label1094.Text = "STN 15 MOMENT"
        '
        'mom15
        '
        Me.mom15.Location = New System.Drawing.Point(1048, 370)
        Me.mom15.Name = "mom15"
        Me.mom15.Size = New System.Drawing.Size(110, 20)
        Me.mom15.TabIndex = 119
        '
        'lblSTN16
        '
        Me.lblSTN16.Location = New System.Drawing.Point(6, 396)
        Me.lblSTN16.Name = "lblSTN16"
        Me.lblSTN16.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN16.TabIndex = 120
        Me.lblSTN16.Text = "---"
        '
        'lblSTNwt16
        '
        Me.lblSTNwt16.Location = New System.Drawing.Point(238, 396)
        Me.lblSTNwt16.Name = "lblSTNwt16"
        Me.lblSTNwt16.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt16.TabIndex = 121
        Me.lblSTNwt16.Text = "---"
        '
        'Label1078
        '
        Me.Label1078.Location = New System.Drawing.Point(470, 399)
        Me.Label1078.Name = "Label1078"
        Me.Label1078.Size = New System.Drawing.Size(110, 20)
        Me.Label1078.TabIndex = 122
        Me.Label1078.Text = "STN 16 SET WT"
        '
        'lblSTNwtSET16
        '
        Me.lblSTNwtSET16.Location = New System.Drawing.Point(584, 396)
        Me.lblSTNwtSET16.Name = "lblSTNwtSET16"
        Me.lblSTNwtSET16.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET16.TabIndex = 123
        '
        'Label1046
        '
        Me.Label1046.Location = New System.Drawing.Point(702, 399)
        Me.Label1046.Name = "Label1046"
        Me.Label1046.Size = New System.Drawing.Size(110, 20)
        Me.Label1046.TabIndex = 124
        Me.Label1046.Text = "STN 16 ARM"
        '
        'arm16
        '
        Me.arm16.Location = New System.Drawing.Point(816, 396)
        Me.arm16.Name = "arm16"
        Me.arm16.Size = New System.Drawing.Size(110, 20)
        Me.arm16.TabIndex = 125
        '
        'Label1095
        '
        Me.Label1095.Location = New System.Drawing.Point(934, 399)
        Me.Label1095.Name = "Label1095"
        Me.Label1095.Size = New System.Drawing.Size(110, 20)
        Me.Label1095.TabIndex = 126
        Me.Label1095.Text = "STN 16 MOMENT"
        '
        'mom16
        '
        Me.mom16.Location = New System.Drawing.Point(1048, 396)
        Me.mom16.Name = "mom16"
        Me.mom16.Size = New System.Drawing.Size(110, 20)
        Me.mom16.TabIndex = 127
        '
        'lblSTN17
        '
        Me.lblSTN17.Location = New System.Drawing.Point(6, 422)
        Me.lblSTN17.Name = "lblSTN17"
        Me.lblSTN17.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN17.TabIndex = 128
        Me.lblSTN17.Text = "---"
        '
        'lblSTNwt17
        '
        Me.lblSTNwt17.Location = New System.Drawing.Point(238, 422)
        Me.lblSTNwt17.Name = "lblSTNwt17"
        Me.lblSTNwt17.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt17.TabIndex = 129
        Me.lblSTNwt17.Text = "---"
        '
        'Label1079
        '
        Me.Label1079.Location = New System.Drawing.Point(470, 425)
        Me.Label1079.Name = "Label1079"
        Me.Label1079.Size = New System.Drawing.Size(110, 20)
        Me.Label1079.TabIndex = 130
        Me.Label1079.Text = "STN 17 SET WT"
        '
        'lblSTNwtSET17
        '
        Me.lblSTNwtSET17.Location = New System.Drawing.Point(584, 422)
        Me.lblSTNwtSET17.Name = "lblSTNwtSET17"
        Me.lblSTNwtSET17.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET17.TabIndex = 131
        '
        'Label1047
        '
        Me.Label1047.Location = New System.Drawing.Point(702, 425)
        Me.Label1047.Name = "Label1047"
        Me.Label1047.Size = New System.Drawing.Size(110, 20)
        Me.Label1047.TabIndex = 132
        Me.Label1047.Text = "STN 17 ARM"
        '
        'arm17
        '
        Me.arm17.Location = New System.Drawing.Point(816, 422)
        Me.arm17.Name = "arm17"
        Me.arm17.Size = New System.Drawing.Size(110, 20)
        Me.arm17.TabIndex = 133
        '
        'Label1096
        '
        Me.Label1096.Location = New System.Drawing.Point(934, 425)
        Me.Label1096.Name = "Label1096"
        Me.Label1096.Size = New System.Drawing.Size(110, 20)
        Me.Label1096.TabIndex = 134
        Me.Label1096.Text = "STN 17 MOMENT"
        '
        'mom17
        '
        Me.mom17.Location = New System.Drawing.Point(1048, 422)
        Me.mom17.Name = "mom17"
        Me.mom17.Size = New System.Drawing.Size(110, 20)
        Me.mom17.TabIndex = 135
        '
        'lblSTN18
        '
        Me.lblSTN18.Location = New System.Drawing.Point(6, 448)
        Me.lblSTN18.Name = "lblSTN18"
        Me.lblSTN18.Size = New System.Drawing.Size(224, 20)
        Me.lblSTN18.TabIndex = 136
        Me.lblSTN18.Text = "---"
        '
        'lblSTNwt18
        '
        Me.lblSTNwt18.Location = New System.Drawing.Point(238, 448)
        Me.lblSTNwt18.Name = "lblSTNwt18"
        Me.lblSTNwt18.Size = New System.Drawing.Size(224, 20)
        Me.lblSTNwt18.TabIndex = 137
        Me.lblSTNwt18.Text = "---"
        '
        'Label1080
        '
        Me.Label1080.Location = New System.Drawing.Point(470, 451)
        Me.Label1080.Name = "Label1080"
        Me.Label1080.Size = New System.Drawing.Size(110, 20)
        Me.Label1080.TabIndex = 138
        Me.Label1080.Text = "STN 18 SET WT"
        '
        'lblSTNwtSET18
        '
        Me.lblSTNwtSET18.Location = New System.Drawing.Point(584, 448)
        Me.lblSTNwtSET18.Name = "lblSTNwtSET18"
        Me.lblSTNwtSET18.Size = New System.Drawing.Size(110, 20)
        Me.lblSTNwtSET18.TabIndex = 139
        '
        'Label1048
        '
        Me.Label1048.Location = New System.Drawing.Point(702, 451)
        Me.Label1048.Name = "Label1048"
        Me.Label1048.Size = New System.Drawing.Size(110, 20)
        Me.Label1048.TabIndex = 140
        Me.Label1048.Text = "STN 18 ARM"
        '
        'arm18
        '
        Me.arm18.Location = New System.Drawing.Point(816, 448)
        Me.arm18.Name = "arm18"
        Me.arm18.Size = New System.Drawing.Size(110, 20)
        Me.arm18.TabIndex = 141
        '
        'Label1097
        '
        Me.Label1097.Location = New System.Drawing.Point(934, 451)
        Me.Label1097.Name = "Label1097"
        Me.Label1097.Size = New System.Drawing.Size(110, 20)
        Me.Label1097.TabIndex = 142
        Me.Label1097.Text = "STN 18 MOMENT"
        '
        'mom18
        '
        Me.mom18.Location = New System.Drawing.Point(1048, 448)
        Me.mom18.Name = "mom18"
        Me.mom18.Size = New System.Drawing.Size(110, 20)
        Me.mom18.TabIndex = 143
        '
        'Label305
        '
        Me.Label305.Location = New System.Drawing.Point(6, 474)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(224, 20)
        Me.Label305.TabIndex = 144
        Me.Label305.Text = "MOMENT"
        '
        'Label1144
        '
        Me.Label1144.Location = New System.Drawing.Point(238, 477)
        Me.Label1144.Name = "Label1144"
        Me.Label1144.Size = New System.Drawing.Size(110, 20)
        Me.Label1144.TabIndex = 145
        Me.Label1144.Text = "PASSENGERS"
        '
        'txtPLstations
        '
        Me.txtPLstations.Location = New System.Drawing.Point(352, 474)
        Me.txtPLstations.Name = "txtPLstations"
        Me.txtPLstations.Size = New System.Drawing.Size(150, 20)
        Me.txtPLstations.TabIndex = 146
        Me.txtPLstations.Text = "---"
        '
        'Label1088
        '
        Me.Label1088.Location = New System.Drawing.Point(510, 477)
        Me.Label1088.Name = "Label1088"
        Me.Label1088.Size = New System.Drawing.Size(110, 20)
        Me.Label1088.TabIndex = 147
        Me.Label1088.Text = "UNITS"
        '
        'loadunits
        '
        Me.loadunits.Location = New System.Drawing.Point(624, 474)
        Me.loadunits.Name = "loadunits"
        Me.loadunits.Size = New System.Drawing.Size(150, 20)
        Me.loadunits.TabIndex = 148
        Me.loadunits.Text = "---"
        '
        'Button169
        '
        Me.Button169.Location = New System.Drawing.Point(782, 474)
        Me.Button169.Name = "Button169"
        Me.Button169.Size = New System.Drawing.Size(150, 26)
        Me.Button169.TabIndex = 149
        Me.Button169.Text = "SET PAYLOAD"
        '
        'Button170
        '
        Me.Button170.Location = New System.Drawing.Point(940, 474)
        Me.Button170.Name = "Button170"
        Me.Button170.Size = New System.Drawing.Size(150, 26)
        Me.Button170.TabIndex = 150
        Me.Button170.Text = "CALC CG"
        '
        'Label1071
        '
        Me.Label1071.Location = New System.Drawing.Point(6, 503)
        Me.Label1071.Name = "Label1071"
        Me.Label1071.Size = New System.Drawing.Size(110, 20)
        Me.Label1071.TabIndex = 151
        Me.Label1071.Text = "EMPTY WT"
        '
        'emptyWT
        '
        Me.emptyWT.Location = New System.Drawing.Point(120, 500)
        Me.emptyWT.Name = "emptyWT"
        Me.emptyWT.Size = New System.Drawing.Size(150, 20)
        Me.emptyWT.TabIndex = 152
        Me.emptyWT.Text = "---"
        '
        'Label1056
        '
        Me.Label1056.Location = New System.Drawing.Point(278, 503)
        Me.Label1056.Name = "Label1056"
        Me.Label1056.Size = New System.Drawing.Size(110, 20)
        Me.Label1056.TabIndex = 153
        Me.Label1056.Text = "EMPTY ARM"
        '
        'armEmpty
        '
        Me.armEmpty.Location = New System.Drawing.Point(392, 500)
        Me.armEmpty.Name = "armEmpty"
        Me.armEmpty.Size = New System.Drawing.Size(110, 20)
        Me.armEmpty.TabIndex = 154
        '
        'Label1105
        '
        Me.Label1105.Location = New System.Drawing.Point(510, 503)
        Me.Label1105.Name = "Label1105"
        Me.Label1105.Size = New System.Drawing.Size(110, 20)
        Me.Label1105.TabIndex = 155
        Me.Label1105.Text = "EMPTY MOMENT"
        '
        'momEmpty
        '
        Me.momEmpty.Location = New System.Drawing.Point(624, 500)
        Me.momEmpty.Name = "momEmpty"
        Me.momEmpty.Size = New System.Drawing.Size(110, 20)
        Me.momEmpty.TabIndex = 156
        '
        'Label1005
        '
        Me.Label1005.Location = New System.Drawing.Point(742, 509)
        Me.Label1005.Name = "Label1005"
        Me.Label1005.Size = New System.Drawing.Size(110, 20)
        Me.Label1005.TabIndex = 157
        Me.Label1005.Text = "FUEL WT"
        '
        'FuelWT
        '
        Me.FuelWT.Location = New System.Drawing.Point(856, 506)
        Me.FuelWT.Name = "FuelWT"
        Me.FuelWT.Size = New System.Drawing.Size(150, 20)
        Me.FuelWT.TabIndex = 158
        Me.FuelWT.Text = "---"
        '
        'Label1057
        '
        Me.Label1057.Location = New System.Drawing.Point(1014, 509)
        Me.Label1057.Name = "Label1057"
        Me.Label1057.Size = New System.Drawing.Size(110, 20)
        Me.Label1057.TabIndex = 159
        Me.Label1057.Text = "FUEL ARM"
        '
        'armFuel
        '
        Me.armFuel.Location = New System.Drawing.Point(1128, 506)
        Me.armFuel.Name = "armFuel"
        Me.armFuel.Size = New System.Drawing.Size(110, 20)
        Me.armFuel.TabIndex = 160
        '
        'Label1106
        '
        Me.Label1106.Location = New System.Drawing.Point(6, 529)
        Me.Label1106.Name = "Label1106"
        Me.Label1106.Size = New System.Drawing.Size(110, 20)
        Me.Label1106.TabIndex = 161
        Me.Label1106.Text = "FUEL MOMENT"
        '
        'momFuel
        '
        Me.momFuel.Location = New System.Drawing.Point(120, 526)
        Me.momFuel.Name = "momFuel"
        Me.momFuel.Size = New System.Drawing.Size(110, 20)
        Me.momFuel.TabIndex = 162
        '
        'Label1009
        '
        Me.Label1009.Location = New System.Drawing.Point(238, 529)
        Me.Label1009.Name = "Label1009"
        Me.Label1009.Size = New System.Drawing.Size(110, 20)
        Me.Label1009.TabIndex = 163
        Me.Label1009.Text = "TOTAL WEIGHT"
        '
        'Label310
        '
        Me.Label310.Location = New System.Drawing.Point(352, 526)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(150, 20)
        Me.Label310.TabIndex = 164
        Me.Label310.Text = "---"
        '
        'Label1008
        '
        Me.Label1008.Location = New System.Drawing.Point(510, 535)
        Me.Label1008.Name = "Label1008"
        Me.Label1008.Size = New System.Drawing.Size(110, 20)
        Me.Label1008.TabIndex = 165
        Me.Label1008.Text = "TOTAL MOMENT"
        '
        'Label309
        '
        Me.Label309.Location = New System.Drawing.Point(624, 532)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(150, 20)
        Me.Label309.TabIndex = 166
        Me.Label309.Text = "---"
        '
        'Label1006
        '
        Me.Label1006.Location = New System.Drawing.Point(782, 535)
        Me.Label1006.Name = "Label1006"
        Me.Label1006.Size = New System.Drawing.Size(110, 20)
        Me.Label1006.TabIndex = 167
        Me.Label1006.Text = "CG WEIGHT"
        '
        'Label307
        '
        Me.Label307.Location = New System.Drawing.Point(896, 532)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(150, 20)
        Me.Label307.TabIndex = 168
        Me.Label307.Text = "---"
        '
        'Label1007
        '
        Me.Label1007.Location = New System.Drawing.Point(6, 555)
        Me.Label1007.Name = "Label1007"
        Me.Label1007.Size = New System.Drawing.Size(110, 20)
        Me.Label1007.TabIndex = 169
        Me.Label1007.Text = "CG ARM"
        '
        'Label308
        '
        Me.Label308.Location = New System.Drawing.Point(120, 552)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(150, 20)
        Me.Label308.TabIndex = 170
        Me.Label308.Text = "---"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.lblSTN1)
        Me.TabPage15.Controls.Add(Me.lblSTNwt1)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET1)
        Me.TabPage15.Controls.Add(Me.Label304)
        Me.TabPage15.Controls.Add(Me.arm1)
        Me.TabPage15.Controls.Add(Me.Label302)
        Me.TabPage15.Controls.Add(Me.mom1)
        Me.TabPage15.Controls.Add(Me.Label306)
        Me.TabPage15.Controls.Add(Me.lblSTN2)
        Me.TabPage15.Controls.Add(Me.lblSTNwt2)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET2)
        Me.TabPage15.Controls.Add(Me.Label303)
        Me.TabPage15.Controls.Add(Me.arm2)
        Me.TabPage15.Controls.Add(Me.lblSTN20)
        Me.TabPage15.Controls.Add(Me.mom2)
        Me.TabPage15.Controls.Add(Me.lblSTN19)
        Me.TabPage15.Controls.Add(Me.lblSTN3)
        Me.TabPage15.Controls.Add(Me.lblSTNwt3)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET3)
        Me.TabPage15.Controls.Add(Me.Label1081)
        Me.TabPage15.Controls.Add(Me.arm3)
        Me.TabPage15.Controls.Add(Me.Label1049)
        Me.TabPage15.Controls.Add(Me.mom3)
        Me.TabPage15.Controls.Add(Me.Label1098)
        Me.TabPage15.Controls.Add(Me.lblSTN4)
        Me.TabPage15.Controls.Add(Me.lblSTNwt4)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET4)
        Me.TabPage15.Controls.Add(Me.Label1082)
        Me.TabPage15.Controls.Add(Me.arm4)
        Me.TabPage15.Controls.Add(Me.Label1050)
        Me.TabPage15.Controls.Add(Me.mom4)
        Me.TabPage15.Controls.Add(Me.Label1099)
        Me.TabPage15.Controls.Add(Me.lblSTN5)
        Me.TabPage15.Controls.Add(Me.lblSTNwt5)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET5)
        Me.TabPage15.Controls.Add(Me.Label1083)
        Me.TabPage15.Controls.Add(Me.arm5)
        Me.TabPage15.Controls.Add(Me.Label1051)
        Me.TabPage15.Controls.Add(Me.mom5)
        Me.TabPage15.Controls.Add(Me.Label1100)
        Me.TabPage15.Controls.Add(Me.lblSTN6)
        Me.TabPage15.Controls.Add(Me.lblSTNwt6)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET6)
        Me.TabPage15.Controls.Add(Me.Label1084)
        Me.TabPage15.Controls.Add(Me.arm6)
        Me.TabPage15.Controls.Add(Me.Label1052)
        Me.TabPage15.Controls.Add(Me.mom6)
        Me.TabPage15.Controls.Add(Me.Label1101)
        Me.TabPage15.Controls.Add(Me.lblSTN7)
        Me.TabPage15.Controls.Add(Me.lblSTNwt7)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET7)
        Me.TabPage15.Controls.Add(Me.Label1085)
        Me.TabPage15.Controls.Add(Me.arm7)
        Me.TabPage15.Controls.Add(Me.Label1053)
        Me.TabPage15.Controls.Add(Me.mom7)
        Me.TabPage15.Controls.Add(Me.Label1102)
        Me.TabPage15.Controls.Add(Me.lblSTN8)
        Me.TabPage15.Controls.Add(Me.lblSTNwt8)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET8)
        Me.TabPage15.Controls.Add(Me.Label1086)
        Me.TabPage15.Controls.Add(Me.arm8)
        Me.TabPage15.Controls.Add(Me.Label1054)
        Me.TabPage15.Controls.Add(Me.mom8)
        Me.TabPage15.Controls.Add(Me.Label1103)
        Me.TabPage15.Controls.Add(Me.lblSTN9)
        Me.TabPage15.Controls.Add(Me.lblSTNwt9)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET9)
        Me.TabPage15.Controls.Add(Me.Label1087)
        Me.TabPage15.Controls.Add(Me.arm9)
        Me.TabPage15.Controls.Add(Me.Label1055)
        Me.TabPage15.Controls.Add(Me.mom9)
        Me.TabPage15.Controls.Add(Me.Label1104)
        Me.TabPage15.Controls.Add(Me.lblSTN10)
        Me.TabPage15.Controls.Add(Me.lblSTNwt10)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET10)
        Me.TabPage15.Controls.Add(Me.Label1072)
        Me.TabPage15.Controls.Add(Me.arm10)
        Me.TabPage15.Controls.Add(Me.Label1040)
        Me.TabPage15.Controls.Add(Me.mom10)
        Me.TabPage15.Controls.Add(Me.Label1089)
        Me.TabPage15.Controls.Add(Me.lblSTN11)
        Me.TabPage15.Controls.Add(Me.lblSTNwt11)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET11)
        Me.TabPage15.Controls.Add(Me.Label1073)
        Me.TabPage15.Controls.Add(Me.arm11)
        Me.TabPage15.Controls.Add(Me.Label1041)
        Me.TabPage15.Controls.Add(Me.mom11)
        Me.TabPage15.Controls.Add(Me.Label1090)
        Me.TabPage15.Controls.Add(Me.lblSTN12)
        Me.TabPage15.Controls.Add(Me.lblSTNwt12)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET12)
        Me.TabPage15.Controls.Add(Me.Label1074)
        Me.TabPage15.Controls.Add(Me.arm12)
        Me.TabPage15.Controls.Add(Me.Label1042)
        Me.TabPage15.Controls.Add(Me.mom12)
        Me.TabPage15.Controls.Add(Me.Label1091)
        Me.TabPage15.Controls.Add(Me.lblSTN13)
        Me.TabPage15.Controls.Add(Me.lblSTNwt13)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET13)
        Me.TabPage15.Controls.Add(Me.Label1075)
        Me.TabPage15.Controls.Add(Me.arm13)
        Me.TabPage15.Controls.Add(Me.Label1043)
        Me.TabPage15.Controls.Add(Me.mom13)
        Me.TabPage15.Controls.Add(Me.Label1092)
        Me.TabPage15.Controls.Add(Me.lblSTN14)
        Me.TabPage15.Controls.Add(Me.lblSTNwt14)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET14)
        Me.TabPage15.Controls.Add(Me.Label1076)
        Me.TabPage15.Controls.Add(Me.arm14)
        Me.TabPage15.Controls.Add(Me.Label1044)
        Me.TabPage15.Controls.Add(Me.mom14)
        Me.TabPage15.Controls.Add(Me.Label1093)
        Me.TabPage15.Controls.Add(Me.lblSTN15)
        Me.TabPage15.Controls.Add(Me.lblSTNwt15)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET15)
        Me.TabPage15.Controls.Add(Me.Label1077)
        Me.TabPage15.Controls.Add(Me.arm15)
        Me.TabPage15.Controls.Add(Me.Label1045)
        Me.TabPage15.Controls.Add(Me.mom15)
        Me.TabPage15.Controls.Add(Me.Label1094)
        Me.TabPage15.Controls.Add(Me.lblSTN16)
        Me.TabPage15.Controls.Add(Me.lblSTNwt16)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET16)
        Me.TabPage15.Controls.Add(Me.Label1078)
        Me.TabPage15.Controls.Add(Me.arm16)
        Me.TabPage15.Controls.Add(Me.Label1046)
        Me.TabPage15.Controls.Add(Me.mom16)
        Me.TabPage15.Controls.Add(Me.Label1095)
        Me.TabPage15.Controls.Add(Me.lblSTN17)
        Me.TabPage15.Controls.Add(Me.lblSTNwt17)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET17)
        Me.TabPage15.Controls.Add(Me.Label1079)
        Me.TabPage15.Controls.Add(Me.arm17)
        Me.TabPage15.Controls.Add(Me.Label1047)
        Me.TabPage15.Controls.Add(Me.mom17)
        Me.TabPage15.Controls.Add(Me.Label1096)
        Me.TabPage15.Controls.Add(Me.lblSTN18)
        Me.TabPage15.Controls.Add(Me.lblSTNwt18)
        Me.TabPage15.Controls.Add(Me.lblSTNwtSET18)
        Me.TabPage15.Controls.Add(Me.Label1080)
        Me.TabPage15.Controls.Add(Me.arm18)
        Me.TabPage15.Controls.Add(Me.Label1048)
        Me.TabPage15.Controls.Add(Me.mom18)
        Me.TabPage15.Controls.Add(Me.Label1097)
        Me.TabPage15.Controls.Add(Me.Label305)
        Me.TabPage15.Controls.Add(Me.txtPLstations)
        Me.TabPage15.Controls.Add(Me.Label1144)
        Me.TabPage15.Controls.Add(Me.loadunits)
        Me.TabPage15.Controls.Add(Me.Label1088)
        Me.TabPage15.Controls.Add(Me.Button169)
        Me.TabPage15.Controls.Add(Me.Button170)
        Me.TabPage15.Controls.Add(Me.emptyWT)
        Me.TabPage15.Controls.Add(Me.Label1071)
        Me.TabPage15.Controls.Add(Me.armEmpty)
        Me.TabPage15.Controls.Add(Me.Label1056)
        Me.TabPage15.Controls.Add(Me.momEmpty)
        Me.TabPage15.Controls.Add(Me.Label1105)
        Me.TabPage15.Controls.Add(Me.FuelWT)
        Me.TabPage15.Controls.Add(Me.Label1005)
        Me.TabPage15.Controls.Add(Me.armFuel)
        Me.TabPage15.Controls.Add(Me.Label1057)
        Me.TabPage15.Controls.Add(Me.momFuel)
        Me.TabPage15.Controls.Add(Me.Label1106)
        Me.TabPage15.Controls.Add(Me.Label310)
        Me.TabPage15.Controls.Add(Me.Label1009)
        Me.TabPage15.Controls.Add(Me.Label309)
        Me.TabPage15.Controls.Add(Me.Label1008)
        Me.TabPage15.Controls.Add(Me.Label307)
        Me.TabPage15.Controls.Add(Me.Label1006)
        Me.TabPage15.Controls.Add(Me.Label308)
        Me.TabPage15.Controls.Add(Me.Label1007)
        Me.TabPage15.AutoScroll = True
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(1324, 584)
        Me.TabPage15.TabIndex = 3
        Me.TabPage15.Text = "PAYLOAD / W&B"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl2.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl2.Location = New System.Drawing.Point(6, 32)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(1332, 610)
        Me.TabControl2.TabIndex = 5
        '
        'FUELLOAD
        '
        Me.FUELLOAD.Controls.Add(Me.RadioButton14)
        Me.FUELLOAD.Controls.Add(Me.RadioButton15)
        Me.FUELLOAD.Controls.Add(Me.RadioButton16)
        Me.FUELLOAD.Controls.Add(Me.TextBox55)
        Me.FUELLOAD.Controls.Add(Me.Label276)
        Me.FUELLOAD.Controls.Add(Me.TabControl2)
        Me.FUELLOAD.AutoScroll = True
        Me.FUELLOAD.Location = New System.Drawing.Point(4, 22)
        Me.FUELLOAD.Name = "FUELLOAD"
        Me.FUELLOAD.TabIndex = 4
        Me.FUELLOAD.Text = "FUEL & LOAD"
        '
        'lblDATA
        '
        Me.lblDATA.Location = New System.Drawing.Point(6, 6)
        Me.lblDATA.Name = "lblDATA"
        Me.lblDATA.Size = New System.Drawing.Size(150, 20)
        Me.lblDATA.TabIndex = 0
        Me.lblDATA.Text = "No data available."
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(164, 9)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(110, 20)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "logtime"
        '
        'lbllogtime
        '
        Me.lbllogtime.Location = New System.Drawing.Point(278, 6)
        Me.lbllogtime.Name = "lbllogtime"
        Me.lbllogtime.Size = New System.Drawing.Size(150, 20)
        Me.lbllogtime.TabIndex = 2
        Me.lbllogtime.Text = "00:00:00"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(436, 9)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(110, 20)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "FLIGHT NAME"
        '
        'txtDATANAME
        '
        Me.txtDATANAME.Location = New System.Drawing.Point(550, 6)
        Me.txtDATANAME.Name = "txtDATANAME"
        Me.txtDATANAME.Size = New System.Drawing.Size(110, 20)
        Me.txtDATANAME.TabIndex = 4
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(668, 9)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(110, 20)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "FLIGHT DATE"
        '
        'txtDATE
        '
        Me.txtDATE.Location = New System.Drawing.Point(782, 6)
        Me.txtDATE.Name = "txtDATE"
        Me.txtDATE.Size = New System.Drawing.Size(110, 20)
        Me.txtDATE.TabIndex = 6
        '
        'Button26
        '
        Me.Button26.Enabled = False
        Me.Button26.Location = New System.Drawing.Point(900, 6)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(150, 26)
        Me.Button26.TabIndex = 7
        Me.Button26.Text = "START LOG"
        '
        'Button25
        '
        Me.Button25.Enabled = False
        Me.Button25.Location = New System.Drawing.Point(1058, 6)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(150, 26)
        Me.Button25.TabIndex = 8
        Me.Button25.Text = "STOP LOG"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(6, 32)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(150, 26)
        Me.Button29.TabIndex = 9
        Me.Button29.Text = "LOAD DATA"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(164, 32)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(150, 26)
        Me.Button28.TabIndex = 10
        Me.Button28.Text = "SAVE DATA"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(322, 32)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(150, 26)
        Me.Button27.TabIndex = 11
        Me.Button27.Text = "PLOT (TIME)"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(480, 32)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(150, 26)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "PLOT (DISTANCE)"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(638, 32)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(150, 26)
        Me.Button30.TabIndex = 13
        Me.Button30.Text = "PLOT (ONE PANE)"
        '
        'Button113
        '
        Me.Button113.Location = New System.Drawing.Point(796, 38)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(150, 26)
        Me.Button113.TabIndex = 14
        Me.Button113.Text = "LIVE PLOT"
        '
        'Button114
        '
        Me.Button114.Location = New System.Drawing.Point(954, 38)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(150, 26)
        Me.Button114.TabIndex = 15
        Me.Button114.Text = "LIVE ALT PLOT (TIME)"
        '
        'Button115
        '
        Me.Button115.Location = New System.Drawing.Point(1112, 38)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(150, 26)
        Me.Button115.TabIndex = 16
        Me.Button115.Text = "LIVE ALT PLOT (DIST)"
        '
        'Button117
        '
        Me.Button117.Location = New System.Drawing.Point(6, 64)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(150, 26)
        Me.Button117.TabIndex = 17
        Me.Button117.Text = "EXPORT KML"
        '
        'PictureBox34
        '
        Me.PictureBox34.Location = New System.Drawing.Point(1270, 6)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox34.TabIndex = 18
        '
        'Button171
        '
        Me.Button171.Location = New System.Drawing.Point(164, 64)
        Me.Button171.Name = "Button171"
        Me.Button171.Size = New System.Drawing.Size(150, 26)
        Me.Button171.TabIndex = 19
        Me.Button171.Text = "FLIGHT DATA RECORDER"
        '
        'Button172
        '
        Me.Button172.Location = New System.Drawing.Point(322, 64)
        Me.Button172.Name = "Button172"
        Me.Button172.Size = New System.Drawing.Size(150, 26)
        Me.Button172.TabIndex = 20
        Me.Button172.Text = "RWY REFERENCE"
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(1270, 60)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox9.TabIndex = 21
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(480, 64)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox10.TabIndex = 22
        '
        'cbWARNSOUND
        '
        Me.cbWARNSOUND.Location = New System.Drawing.Point(536, 64)
        Me.cbWARNSOUND.Name = "cbWARNSOUND"
        Me.cbWARNSOUND.Size = New System.Drawing.Size(190, 20)
        Me.cbWARNSOUND.TabIndex = 23
        Me.cbWARNSOUND.Text = "WARNING SOUND"
        '
        'clbVARS
        '
        Me.clbVARS.Items.AddRange(New Object() {"IAS", "TAS", "GS", "VS", "ALT", "AGL", "PITCH", "BANK", "TRUE HDG", "MAG HDG", "STALL SPEED", "ENG1 N1", "ENG2 N1", "ELEV TRIM", "LATITUDE", "LONGITUDE", "DIST TO THR (NM)", "G FORCE", "ENG1 N2", "ENG2 N2", "FULL FLAP STALL", "CLEAN STALL", "ENG1 RPM", "ENG2 RPM", "ENG1 MANIFOLD", "ENG2 MANIFOLD"})
        Me.clbVARS.CheckOnClick = True
        Me.clbVARS.Location = New System.Drawing.Point(734, 70)
        Me.clbVARS.Name = "clbVARS"
        Me.clbVARS.Size = New System.Drawing.Size(200, 400)
        Me.clbVARS.TabIndex = 24
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(942, 70)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(150, 26)
        Me.Button34.TabIndex = 25
        Me.Button34.Text = "ALL / NONE"
        '
        'lbWARNINGS
        '
        Me.lbWARNINGS.Location = New System.Drawing.Point(6, 118)
        Me.lbWARNINGS.Name = "lbWARNINGS"
        Me.lbWARNINGS.Size = New System.Drawing.Size(600, 220)
        Me.lbWARNINGS.TabIndex = 26
        '
        'playbtn
        '
        Me.playbtn.Location = New System.Drawing.Point(8, 20)
        Me.playbtn.Name = "playbtn"
        Me.playbtn.Size = New System.Drawing.Size(150, 26)
        Me.playbtn.TabIndex = 0
        Me.playbtn.Text = "PLAY"
        '
        'pausebtn
        '
        Me.pausebtn.Visible = False
        Me.pausebtn.Location = New System.Drawing.Point(166, 20)
        Me.pausebtn.Name = "pausebtn"
        Me.pausebtn.Size = New System.Drawing.Size(150, 26)
        Me.pausebtn.TabIndex = 1
        Me.pausebtn.Text = "PAUSE"
        '
        'Button146
        '
        Me.Button146.Location = New System.Drawing.Point(324, 20)
        Me.Button146.Name = "Button146"
        Me.Button146.Size = New System.Drawing.Size(150, 26)
        Me.Button146.TabIndex = 2
        Me.Button146.Text = "STOP"
        '
        'Label258
        '
        Me.Label258.Location = New System.Drawing.Point(482, 23)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(125, 20)
        Me.Label258.TabIndex = 3
        Me.Label258.Text = "PLAYBACK POSITION"
        '
        'playbackSlide
        '
        Me.playbackSlide.Location = New System.Drawing.Point(611, 20)
        Me.playbackSlide.Name = "playbackSlide"
        Me.playbackSlide.Size = New System.Drawing.Size(400, 45)
        Me.playbackSlide.TabIndex = 4
        '
        'playbackTime
        '
        Me.playbackTime.Location = New System.Drawing.Point(8, 71)
        Me.playbackTime.Name = "playbackTime"
        Me.playbackTime.Size = New System.Drawing.Size(150, 20)
        Me.playbackTime.TabIndex = 5
        Me.playbackTime.Text = "00:00:00"
        '
        'Label379
        '
        Me.Label379.Location = New System.Drawing.Point(166, 71)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(150, 20)
        Me.Label379.TabIndex = 6
        Me.Label379.Text = "00:00:00"
        '
        'Button144
        '
        Me.Button144.Location = New System.Drawing.Point(324, 71)
        Me.Button144.Name = "Button144"
        Me.Button144.Size = New System.Drawing.Size(150, 26)
        Me.Button144.TabIndex = 7
        Me.Button144.Text = "A (START)"
        '
        'Button143
        '
        Me.Button143.Location = New System.Drawing.Point(482, 71)
        Me.Button143.Name = "Button143"
        Me.Button143.Size = New System.Drawing.Size(150, 26)
        Me.Button143.TabIndex = 8
        Me.Button143.Text = "B (END)"
        '
        'Button145
        '
        Me.Button145.Location = New System.Drawing.Point(640, 71)
        Me.Button145.Name = "Button145"
        Me.Button145.Size = New System.Drawing.Size(150, 26)
        Me.Button145.TabIndex = 9
        Me.Button145.Text = "POSITION HERE"
        '
        'lblAUDIO
        '
        Me.lblAUDIO.Location = New System.Drawing.Point(798, 71)
        Me.lblAUDIO.Name = "lblAUDIO"
        Me.lblAUDIO.Size = New System.Drawing.Size(150, 20)
        Me.lblAUDIO.TabIndex = 10
        Me.lblAUDIO.Text = "No AUDIO available"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Visible = False
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(8, 103)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(300, 45)
        Me.AxWindowsMediaPlayer1.TabIndex = 11
        '
        'CheckBox129
        '
        Me.CheckBox129.Location = New System.Drawing.Point(316, 103)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox129.TabIndex = 12
        Me.CheckBox129.Text = "AUDIO WITH PLAYBACK"
        '
        'playback
        '
        Me.playback.Controls.Add(Me.playbtn)
        Me.playback.Controls.Add(Me.pausebtn)
        Me.playback.Controls.Add(Me.Button146)
        Me.playback.Controls.Add(Me.playbackSlide)
        Me.playback.Controls.Add(Me.Label258)
        Me.playback.Controls.Add(Me.playbackTime)
        Me.playback.Controls.Add(Me.Label379)
        Me.playback.Controls.Add(Me.Button144)
        Me.playback.Controls.Add(Me.Button143)
        Me.playback.Controls.Add(Me.Button145)
        Me.playback.Controls.Add(Me.lblAUDIO)
        Me.playback.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.playback.Controls.Add(Me.CheckBox129)
        Me.playback.Enabled = False
        Me.playback.Location = New System.Drawing.Point(6, 476)
        Me.playback.Name = "playback"
        Me.playback.Size = New System.Drawing.Size(1019, 156)
        Me.playback.TabIndex = 27
        Me.playback.Text = "PLAYBACK"
        '
        'Button123
        '
        Me.Button123.Location = New System.Drawing.Point(8, 20)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(150, 26)
        Me.Button123.TabIndex = 0
        Me.Button123.Text = "OPEN REALTIME KML"
        '
        'CheckBox111
        '
        Me.CheckBox111.Location = New System.Drawing.Point(8, 52)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox111.TabIndex = 1
        Me.CheckBox111.Text = "REALTIME GOOGLE EARTH"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(8, 78)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(150, 26)
        Me.Button31.TabIndex = 2
        Me.Button31.Text = "MAC LIST"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Button123)
        Me.GroupBox32.Controls.Add(Me.CheckBox111)
        Me.GroupBox32.Controls.Add(Me.Button31)
        Me.GroupBox32.Location = New System.Drawing.Point(1033, 102)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(206, 112)
        Me.GroupBox32.TabIndex = 28
        Me.GroupBox32.Text = "PLOTS / GOOGLE EARTH"
        '
        'Label327
        '
        Me.Label327.Location = New System.Drawing.Point(6, 9)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(132, 20)
        Me.Label327.TabIndex = 0
        Me.Label327.Text = "TAXI BELOW GS (kt)"
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(142, 6)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(110, 20)
        Me.TextBox93.TabIndex = 1
        '
        'Button181
        '
        Me.Button181.Location = New System.Drawing.Point(260, 6)
        Me.Button181.Name = "Button181"
        Me.Button181.Size = New System.Drawing.Size(150, 26)
        Me.Button181.TabIndex = 2
        Me.Button181.Text = "FIND PHASES"
        '
        'Button182
        '
        Me.Button182.Location = New System.Drawing.Point(418, 6)
        Me.Button182.Name = "Button182"
        Me.Button182.Size = New System.Drawing.Size(150, 26)
        Me.Button182.TabIndex = 3
        Me.Button182.Text = "ALL / NONE"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(576, 6)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(300, 160)
        Me.CheckedListBox1.TabIndex = 4
        '
        'Label340
        '
        Me.Label340.Location = New System.Drawing.Point(884, 6)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(150, 20)
        Me.Label340.TabIndex = 5
        Me.Label340.Text = "---"
        '
        'Label341
        '
        Me.Label341.Location = New System.Drawing.Point(1042, 6)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(150, 20)
        Me.Label341.TabIndex = 6
        Me.Label341.Text = "---"
        '
        'Label342
        '
        Me.Label342.Location = New System.Drawing.Point(6, 32)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(150, 20)
        Me.Label342.TabIndex = 7
        Me.Label342.Text = "---"
        '
        'Label343
        '
        Me.Label343.Location = New System.Drawing.Point(884, 32)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(150, 20)
        Me.Label343.TabIndex = 8
        Me.Label343.Text = "---"
        '
        'Label344
        '
        Me.Label344.Location = New System.Drawing.Point(1042, 32)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(150, 20)
        Me.Label344.TabIndex = 9
        Me.Label344.Text = "---"
        '
        'Label429
        '
        Me.Label429.Location = New System.Drawing.Point(164, 38)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(150, 20)
        Me.Label429.TabIndex = 10
        Me.Label429.Text = "---"
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.TextBox93)
        Me.TabPage35.Controls.Add(Me.Label327)
        Me.TabPage35.Controls.Add(Me.Button181)
        Me.TabPage35.Controls.Add(Me.Button182)
        Me.TabPage35.Controls.Add(Me.CheckedListBox1)
        Me.TabPage35.Controls.Add(Me.Label340)
        Me.TabPage35.Controls.Add(Me.Label341)
        Me.TabPage35.Controls.Add(Me.Label342)
        Me.TabPage35.Controls.Add(Me.Label343)
        Me.TabPage35.Controls.Add(Me.Label344)
        Me.TabPage35.Controls.Add(Me.Label429)
        Me.TabPage35.AutoScroll = True
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(1324, 178)
        Me.TabPage35.TabIndex = 0
        Me.TabPage35.Text = "TAXI"
        '
        'Label329
        '
        Me.Label329.Location = New System.Drawing.Point(6, 9)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(146, 20)
        Me.Label329.TabIndex = 0
        Me.Label329.Text = "CLIMB BELOW ALT (ft)"
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(156, 6)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(110, 20)
        Me.TextBox95.TabIndex = 1
        '
        'TabPage36
        '
        Me.TabPage36.Controls.Add(Me.TextBox95)
        Me.TabPage36.Controls.Add(Me.Label329)
        Me.TabPage36.AutoScroll = True
        Me.TabPage36.Location = New System.Drawing.Point(4, 22)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.Size = New System.Drawing.Size(1324, 178)
        Me.TabPage36.TabIndex = 1
        Me.TabPage36.Text = "CLIMB"
        '
        'Label331
        '
        Me.Label331.Location = New System.Drawing.Point(6, 9)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(146, 20)
        Me.Label331.TabIndex = 0
        Me.Label331.Text = "CRUISE ABOVE GS (kt)"
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(156, 6)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(110, 20)
        Me.TextBox97.TabIndex = 1
        '
        'TabPage37
        '
        Me.TabPage37.Controls.Add(Me.TextBox97)
        Me.TabPage37.Controls.Add(Me.Label331)
        Me.TabPage37.AutoScroll = True
        Me.TabPage37.Location = New System.Drawing.Point(4, 22)
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.Size = New System.Drawing.Size(1324, 178)
        Me.TabPage37.TabIndex = 2
        Me.TabPage37.Text = "CRUISE"
        '
        'Label334
        '
        Me.Label334.Location = New System.Drawing.Point(6, 9)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(111, 20)
        Me.Label334.TabIndex = 0
        Me.Label334.Text = "TIME AT ALT (s)"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(121, 6)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(110, 20)
        Me.TextBox100.TabIndex = 1
        '
        'TabPage38
        '
        Me.TabPage38.Controls.Add(Me.TextBox100)
        Me.TabPage38.Controls.Add(Me.Label334)
        Me.TabPage38.AutoScroll = True
        Me.TabPage38.Location = New System.Drawing.Point(4, 22)
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.Size = New System.Drawing.Size(1324, 178)
        Me.TabPage38.TabIndex = 3
        Me.TabPage38.Text = "DESCENT"
        '
        'TabControl11
        '
        Me.TabControl11.Controls.Add(Me.TabPage35)
        Me.TabControl11.Controls.Add(Me.TabPage36)
        Me.TabControl11.Controls.Add(Me.TabPage37)
        Me.TabControl11.Controls.Add(Me.TabPage38)
        Me.TabControl11.Location = New System.Drawing.Point(6, 638)
        Me.TabControl11.Name = "TabControl11"
        Me.TabControl11.Size = New System.Drawing.Size(1332, 204)
        Me.TabControl11.TabIndex = 29
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(6, 848)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 30
        '
        'DATA_RECORDER
        '
        Me.DATA_RECORDER.Controls.Add(Me.lblDATA)
        Me.DATA_RECORDER.Controls.Add(Me.lbllogtime)
        Me.DATA_RECORDER.Controls.Add(Me.Label86)
        Me.DATA_RECORDER.Controls.Add(Me.txtDATANAME)
        Me.DATA_RECORDER.Controls.Add(Me.Label97)
        Me.DATA_RECORDER.Controls.Add(Me.txtDATE)
        Me.DATA_RECORDER.Controls.Add(Me.Label99)
        Me.DATA_RECORDER.Controls.Add(Me.Button26)
        Me.DATA_RECORDER.Controls.Add(Me.Button25)
        Me.DATA_RECORDER.Controls.Add(Me.Button29)
        Me.DATA_RECORDER.Controls.Add(Me.Button28)
        Me.DATA_RECORDER.Controls.Add(Me.Button27)
        Me.DATA_RECORDER.Controls.Add(Me.Button6)
        Me.DATA_RECORDER.Controls.Add(Me.Button30)
        Me.DATA_RECORDER.Controls.Add(Me.Button113)
        Me.DATA_RECORDER.Controls.Add(Me.Button114)
        Me.DATA_RECORDER.Controls.Add(Me.Button115)
        Me.DATA_RECORDER.Controls.Add(Me.Button117)
        Me.DATA_RECORDER.Controls.Add(Me.PictureBox34)
        Me.DATA_RECORDER.Controls.Add(Me.Button171)
        Me.DATA_RECORDER.Controls.Add(Me.Button172)
        Me.DATA_RECORDER.Controls.Add(Me.PictureBox9)
        Me.DATA_RECORDER.Controls.Add(Me.PictureBox10)
        Me.DATA_RECORDER.Controls.Add(Me.cbWARNSOUND)
        Me.DATA_RECORDER.Controls.Add(Me.clbVARS)
        Me.DATA_RECORDER.Controls.Add(Me.Button34)
        Me.DATA_RECORDER.Controls.Add(Me.lbWARNINGS)
        Me.DATA_RECORDER.Controls.Add(Me.playback)
        Me.DATA_RECORDER.Controls.Add(Me.GroupBox32)
        Me.DATA_RECORDER.Controls.Add(Me.TabControl11)
        Me.DATA_RECORDER.Controls.Add(Me.PictureBox3)
        Me.DATA_RECORDER.AutoScroll = True
        Me.DATA_RECORDER.Location = New System.Drawing.Point(4, 22)
        Me.DATA_RECORDER.Name = "DATA_RECORDER"
        Me.DATA_RECORDER.TabIndex = 5
        Me.DATA_RECORDER.Text = "DATA RECORDER"
        '
        'chkFAIL
        '
        Me.chkFAIL.Enabled = False
        Me.chkFAIL.Location = New System.Drawing.Point(6, 6)
        Me.chkFAIL.Name = "chkFAIL"
        Me.chkFAIL.Size = New System.Drawing.Size(190, 20)
        Me.chkFAIL.TabIndex = 0
        Me.chkFAIL.Text = "FAILURES ARMED"
        '
        'chkRECOV
        '
        Me.chkRECOV.Location = New System.Drawing.Point(204, 6)
        Me.chkRECOV.Name = "chkRECOV"
        Me.chkRECOV.Size = New System.Drawing.Size(190, 20)
        Me.chkRECOV.TabIndex = 1
        Me.chkRECOV.Text = "NOT RECOVERABLE"
        '
        'Label293
        '
        Me.Label293.Location = New System.Drawing.Point(402, 6)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(300, 20)
        Me.Label293.TabIndex = 2
        Me.Label293.Text = "---"
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(710, 6)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(150, 26)
        Me.Button48.TabIndex = 3
        Me.Button48.Text = "CLEAR ALL FAILURES"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.Text = "NO TIMER"
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.Text = "TIMER"
        '
        'Label180
        '
        Me.Label180.Location = New System.Drawing.Point(8, 75)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(110, 20)
        Me.Label180.TabIndex = 2
        Me.Label180.Text = "FAIL IN (s)"
        '
        'cbxTIMER
        '
        Me.cbxTIMER.Items.AddRange(New Object() {"30", "60", "120", "180", "300", "600", "900"})
        Me.cbxTIMER.Location = New System.Drawing.Point(122, 72)
        Me.cbxTIMER.Name = "cbxTIMER"
        Me.cbxTIMER.Size = New System.Drawing.Size(140, 21)
        Me.cbxTIMER.TabIndex = 3
        Me.cbxTIMER.Text = "60"
        '
        'Label1147
        '
        Me.Label1147.Location = New System.Drawing.Point(8, 102)
        Me.Label1147.Name = "Label1147"
        Me.Label1147.Size = New System.Drawing.Size(110, 20)
        Me.Label1147.TabIndex = 4
        Me.Label1147.Text = "COUNTDOWN"
        '
        'txtTIMER
        '
        Me.txtTIMER.Location = New System.Drawing.Point(122, 99)
        Me.txtTIMER.Name = "txtTIMER"
        Me.txtTIMER.Size = New System.Drawing.Size(110, 20)
        Me.txtTIMER.TabIndex = 5
        Me.txtTIMER.Text = "00:00"
        '
        'btnSTARTTIMER
        '
        Me.btnSTARTTIMER.Location = New System.Drawing.Point(8, 125)
        Me.btnSTARTTIMER.Name = "btnSTARTTIMER"
        Me.btnSTARTTIMER.Size = New System.Drawing.Size(150, 26)
        Me.btnSTARTTIMER.TabIndex = 6
        Me.btnSTARTTIMER.Text = "START TIMER"
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(8, 157)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(150, 26)
        Me.Button46.TabIndex = 7
        Me.Button46.Text = "STOP TIMER"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton8)
        Me.GroupBox25.Controls.Add(Me.RadioButton9)
        Me.GroupBox25.Controls.Add(Me.cbxTIMER)
        Me.GroupBox25.Controls.Add(Me.Label180)
        Me.GroupBox25.Controls.Add(Me.txtTIMER)
        Me.GroupBox25.Controls.Add(Me.Label1147)
        Me.GroupBox25.Controls.Add(Me.btnSTARTTIMER)
        Me.GroupBox25.Controls.Add(Me.Button46)
        Me.GroupBox25.Location = New System.Drawing.Point(868, 6)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(270, 191)
        Me.GroupBox25.TabIndex = 4
        Me.GroupBox25.Text = "TIMED FAILURE"
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(8, 20)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.Text = "FT MSL"
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(8, 46)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.Text = "KTS"
        '
        'Label214
        '
        Me.Label214.Location = New System.Drawing.Point(8, 75)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(110, 20)
        Me.Label214.TabIndex = 2
        Me.Label214.Text = "TRIGGER VALUE"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(122, 72)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(110, 20)
        Me.TextBox33.TabIndex = 3
        '
        'Label215
        '
        Me.Label215.Location = New System.Drawing.Point(8, 101)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(110, 20)
        Me.Label215.TabIndex = 4
        Me.Label215.Text = "units"
        '
        'lblunits
        '
        Me.lblunits.Location = New System.Drawing.Point(122, 98)
        Me.lblunits.Name = "lblunits"
        Me.lblunits.Size = New System.Drawing.Size(150, 20)
        Me.lblunits.TabIndex = 5
        Me.lblunits.Text = "---"
        '
        'CheckBox113
        '
        Me.CheckBox113.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox113.TabIndex = 6
        Me.CheckBox113.Text = "@ or ABOVE"
        '
        'CheckBox124
        '
        Me.CheckBox124.Location = New System.Drawing.Point(8, 150)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox124.TabIndex = 7
        Me.CheckBox124.Text = "ARMED"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.RadioButton10)
        Me.GroupBox26.Controls.Add(Me.RadioButton11)
        Me.GroupBox26.Controls.Add(Me.TextBox33)
        Me.GroupBox26.Controls.Add(Me.Label214)
        Me.GroupBox26.Controls.Add(Me.lblunits)
        Me.GroupBox26.Controls.Add(Me.Label215)
        Me.GroupBox26.Controls.Add(Me.CheckBox113)
        Me.GroupBox26.Controls.Add(Me.CheckBox124)
        Me.GroupBox26.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(280, 178)
        Me.GroupBox26.TabIndex = 5
        Me.GroupBox26.Text = "SPEED / ALTITUDE TRIGGER"
        '
        'CheckBox52
        '
        Me.CheckBox52.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox52.TabIndex = 0
        Me.CheckBox52.Text = "PACK 2 FAIL"
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox53.TabIndex = 1
        Me.CheckBox53.Text = "PACK 1 FAIL"
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(8, 72)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(150, 26)
        Me.Button62.TabIndex = 2
        Me.Button62.Text = "RESET"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.CheckBox52)
        Me.GroupBox27.Controls.Add(Me.CheckBox53)
        Me.GroupBox27.Controls.Add(Me.Button62)
        Me.GroupBox27.Location = New System.Drawing.Point(294, 32)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(206, 106)
        Me.GroupBox27.TabIndex = 6
        Me.GroupBox27.Text = "A320 PACKS"
        '
        'CheckBox105
        '
        Me.CheckBox105.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox105.TabIndex = 0
        Me.CheckBox105.Text = "GEN 2 FAIL"
        '
        'CheckBox106
        '
        Me.CheckBox106.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox106.TabIndex = 1
        Me.CheckBox106.Text = "GEN 1 FAIL"
        '
        'CheckBox108
        '
        Me.CheckBox108.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox108.TabIndex = 2
        Me.CheckBox108.Text = "BATTERY 1 FAIL"
        '
        'Button88
        '
        Me.Button88.Location = New System.Drawing.Point(206, 46)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(150, 26)
        Me.Button88.TabIndex = 3
        Me.Button88.Text = "RESET"
        '
        'CheckBox112
        '
        Me.CheckBox112.Location = New System.Drawing.Point(8, 78)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox112.TabIndex = 4
        Me.CheckBox112.Text = "HYD PUMP 6 FAIL"
        '
        'CheckBox114
        '
        Me.CheckBox114.Location = New System.Drawing.Point(206, 78)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox114.TabIndex = 5
        Me.CheckBox114.Text = "HYD PUMP 5 FAIL"
        '
        'CheckBox115
        '
        Me.CheckBox115.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox115.TabIndex = 6
        Me.CheckBox115.Text = "HYD PUMP 2 FAIL"
        '
        'CheckBox116
        '
        Me.CheckBox116.Location = New System.Drawing.Point(206, 104)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox116.TabIndex = 7
        Me.CheckBox116.Text = "HYD PUMP 1 FAIL"
        '
        'Button89
        '
        Me.Button89.Location = New System.Drawing.Point(8, 130)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(150, 26)
        Me.Button89.TabIndex = 8
        Me.Button89.Text = "RESET"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.CheckBox105)
        Me.GroupBox28.Controls.Add(Me.CheckBox106)
        Me.GroupBox28.Controls.Add(Me.CheckBox108)
        Me.GroupBox28.Controls.Add(Me.Button88)
        Me.GroupBox28.Controls.Add(Me.CheckBox112)
        Me.GroupBox28.Controls.Add(Me.CheckBox114)
        Me.GroupBox28.Controls.Add(Me.CheckBox115)
        Me.GroupBox28.Controls.Add(Me.CheckBox116)
        Me.GroupBox28.Controls.Add(Me.Button89)
        Me.GroupBox28.Location = New System.Drawing.Point(294, 144)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(404, 164)
        Me.GroupBox28.TabIndex = 7
        Me.GroupBox28.Text = "B737 ELEC / HYD"
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox19.TabIndex = 0
        Me.CheckBox19.Text = "FLT CTRL FAIL BIT 0"
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox20.TabIndex = 1
        Me.CheckBox20.Text = "FLT CTRL FAIL BIT 1"
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox21.TabIndex = 2
        Me.CheckBox21.Text = "FLT CTRL FAIL BIT 2"
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox23.TabIndex = 3
        Me.CheckBox23.Text = "FLT CTRL FAIL BIT 4"
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox24.TabIndex = 4
        Me.CheckBox24.Text = "FLT CTRL FAIL BIT 5"
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox25.TabIndex = 5
        Me.CheckBox25.Text = "ELEVATOR STUCK AT"
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox22.TabIndex = 6
        Me.CheckBox22.Text = "AILERONS STUCK AT"
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox26.TabIndex = 7
        Me.CheckBox26.Text = "RUDDER STUCK AT"
        '
        'Label1108
        '
        Me.Label1108.Location = New System.Drawing.Point(8, 127)
        Me.Label1108.Name = "Label1108"
        Me.Label1108.Size = New System.Drawing.Size(110, 20)
        Me.Label1108.TabIndex = 8
        Me.Label1108.Text = "ELEVATOR"
        '
        'tbELEV
        '
        Me.tbELEV.Maximum = 10
        Me.tbELEV.Value = 5
        Me.tbELEV.Location = New System.Drawing.Point(122, 124)
        Me.tbELEV.Name = "tbELEV"
        Me.tbELEV.Size = New System.Drawing.Size(150, 45)
        Me.tbELEV.TabIndex = 9
        '
        'Label1107
        '
        Me.Label1107.Location = New System.Drawing.Point(280, 127)
        Me.Label1107.Name = "Label1107"
        Me.Label1107.Size = New System.Drawing.Size(110, 20)
        Me.Label1107.TabIndex = 10
        Me.Label1107.Text = "AILERONS"
        '
        'tbALIERONS
        '
        Me.tbALIERONS.Maximum = 10
        Me.tbALIERONS.Value = 5
        Me.tbALIERONS.Location = New System.Drawing.Point(394, 124)
        Me.tbALIERONS.Name = "tbALIERONS"
        Me.tbALIERONS.Size = New System.Drawing.Size(150, 45)
        Me.tbALIERONS.TabIndex = 11
        '
        'Label1109
        '
        Me.Label1109.Location = New System.Drawing.Point(8, 178)
        Me.Label1109.Name = "Label1109"
        Me.Label1109.Size = New System.Drawing.Size(110, 20)
        Me.Label1109.TabIndex = 12
        Me.Label1109.Text = "RUDDER"
        '
        'tbRUDDER
        '
        Me.tbRUDDER.Maximum = 10
        Me.tbRUDDER.Value = 5
        Me.tbRUDDER.Location = New System.Drawing.Point(122, 175)
        Me.tbRUDDER.Name = "tbRUDDER"
        Me.tbRUDDER.Size = New System.Drawing.Size(150, 45)
        Me.tbRUDDER.TabIndex = 13
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(280, 175)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(150, 26)
        Me.Button45.TabIndex = 14
        Me.Button45.Text = "RESET SURFACES"
        '
        'gbxCTRL
        '
        Me.gbxCTRL.Controls.Add(Me.CheckBox19)
        Me.gbxCTRL.Controls.Add(Me.CheckBox20)
        Me.gbxCTRL.Controls.Add(Me.CheckBox21)
        Me.gbxCTRL.Controls.Add(Me.CheckBox23)
        Me.gbxCTRL.Controls.Add(Me.CheckBox24)
        Me.gbxCTRL.Controls.Add(Me.CheckBox25)
        Me.gbxCTRL.Controls.Add(Me.CheckBox22)
        Me.gbxCTRL.Controls.Add(Me.CheckBox26)
        Me.gbxCTRL.Controls.Add(Me.tbELEV)
        Me.gbxCTRL.Controls.Add(Me.Label1108)
        Me.gbxCTRL.Controls.Add(Me.tbALIERONS)
        Me.gbxCTRL.Controls.Add(Me.Label1107)
        Me.gbxCTRL.Controls.Add(Me.tbRUDDER)
        Me.gbxCTRL.Controls.Add(Me.Label1109)
        Me.gbxCTRL.Controls.Add(Me.Button45)
        Me.gbxCTRL.Location = New System.Drawing.Point(706, 203)
        Me.gbxCTRL.Name = "gbxCTRL"
        Me.gbxCTRL.Size = New System.Drawing.Size(552, 228)
        Me.gbxCTRL.TabIndex = 8
        Me.gbxCTRL.Text = "FLIGHT CONTROLS"
        '
        'CheckBox45
        '
        Me.CheckBox45.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox45.TabIndex = 0
        Me.CheckBox45.Text = "ENG1 FUEL VALVE CLOSED"
        '
        'CheckBox46
        '
        Me.CheckBox46.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox46.TabIndex = 1
        Me.CheckBox46.Text = "ENG2 FUEL VALVE CLOSED"
        '
        'CheckBox117
        '
        Me.CheckBox117.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox117.TabIndex = 2
        Me.CheckBox117.Text = "FUEL LEAK L INNER"
        '
        'CheckBox118
        '
        Me.CheckBox118.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox118.TabIndex = 3
        Me.CheckBox118.Text = "FUEL LEAK CENTER"
        '
        'CheckBox119
        '
        Me.CheckBox119.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox119.TabIndex = 4
        Me.CheckBox119.Text = "FUEL LEAK R INNER"
        '
        'CheckBox120
        '
        Me.CheckBox120.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox120.TabIndex = 5
        Me.CheckBox120.Text = "THROTTLE 1 STUCK"
        '
        'CheckBox121
        '
        Me.CheckBox121.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox121.TabIndex = 6
        Me.CheckBox121.Text = "THROTTLE 2 STUCK"
        '
        'CheckBox122
        '
        Me.CheckBox122.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox122.TabIndex = 7
        Me.CheckBox122.Text = "ENGINE 1 FIRE"
        '
        'CheckBox123
        '
        Me.CheckBox123.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox123.TabIndex = 8
        Me.CheckBox123.Text = "ENGINE 2 FIRE"
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(206, 124)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(150, 26)
        Me.Button47.TabIndex = 9
        Me.Button47.Text = "RESET"
        '
        'gbxCONTROL
        '
        Me.gbxCONTROL.Controls.Add(Me.CheckBox45)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox46)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox117)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox118)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox119)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox120)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox121)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox122)
        Me.gbxCONTROL.Controls.Add(Me.CheckBox123)
        Me.gbxCONTROL.Controls.Add(Me.Button47)
        Me.gbxCONTROL.Location = New System.Drawing.Point(6, 314)
        Me.gbxCONTROL.Name = "gbxCONTROL"
        Me.gbxCONTROL.Size = New System.Drawing.Size(404, 158)
        Me.gbxCONTROL.TabIndex = 9
        Me.gbxCONTROL.Text = "FUEL VALVES / THROTTLE / FIRE"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "ELEC SYSTEM FAIL BIT 0"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "ELEC SYSTEM FAIL BIT 1"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox6.TabIndex = 2
        Me.CheckBox6.Text = "ELEC SYSTEM FAIL BIT 2"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox7.TabIndex = 3
        Me.CheckBox7.Text = "ELEC SYSTEM FAIL BIT 3"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox8.TabIndex = 4
        Me.CheckBox8.Text = "ELEC SYSTEM FAIL BIT 9"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox9.TabIndex = 5
        Me.CheckBox9.Text = "ELEC SYSTEM FAIL BIT 8"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox10.TabIndex = 6
        Me.CheckBox10.Text = "ELEC SYSTEM FAIL BIT 6"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox11.TabIndex = 7
        Me.CheckBox11.Text = "ELEC SYSTEM FAIL BIT 5"
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox12.TabIndex = 8
        Me.CheckBox12.Text = "ELEC SYSTEM FAIL BIT 4"
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(206, 124)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox13.TabIndex = 9
        Me.CheckBox13.Text = "ELEC SYSTEM FAIL BIT 10"
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(8, 150)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox14.TabIndex = 10
        Me.CheckBox14.Text = "ELEC SYSTEM FAIL BIT 11"
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(206, 150)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(150, 26)
        Me.Button49.TabIndex = 11
        Me.Button49.Text = "RESET"
        '
        'gbxELEC
        '
        Me.gbxELEC.Controls.Add(Me.CheckBox4)
        Me.gbxELEC.Controls.Add(Me.CheckBox5)
        Me.gbxELEC.Controls.Add(Me.CheckBox6)
        Me.gbxELEC.Controls.Add(Me.CheckBox7)
        Me.gbxELEC.Controls.Add(Me.CheckBox8)
        Me.gbxELEC.Controls.Add(Me.CheckBox9)
        Me.gbxELEC.Controls.Add(Me.CheckBox10)
        Me.gbxELEC.Controls.Add(Me.CheckBox11)
        Me.gbxELEC.Controls.Add(Me.CheckBox12)
        Me.gbxELEC.Controls.Add(Me.CheckBox13)
        Me.gbxELEC.Controls.Add(Me.CheckBox14)
        Me.gbxELEC.Controls.Add(Me.Button49)
        Me.gbxELEC.Location = New System.Drawing.Point(418, 437)
        Me.gbxELEC.Name = "gbxELEC"
        Me.gbxELEC.Size = New System.Drawing.Size(404, 184)
        Me.gbxELEC.TabIndex = 10
        Me.gbxELEC.Text = "ELECTRICAL"
        '
        'CheckBox50
        '
        Me.CheckBox50.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox50.TabIndex = 0
        Me.CheckBox50.Text = "FAIL NAV2"
        '
        'CheckBox51
        '
        Me.CheckBox51.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox51.TabIndex = 1
        Me.CheckBox51.Text = "FAIL NAV1"
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(404, 20)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox54.TabIndex = 2
        Me.CheckBox54.Text = "FAIL COMM1"
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox55.TabIndex = 3
        Me.CheckBox55.Text = "FAIL COMM2"
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox56.TabIndex = 4
        Me.CheckBox56.Text = "FAIL COMPASSS"
        '
        'CheckBox57
        '
        Me.CheckBox57.Location = New System.Drawing.Point(404, 46)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox57.TabIndex = 5
        Me.CheckBox57.Text = "FAIL FUELINDICATOR"
        '
        'CheckBox58
        '
        Me.CheckBox58.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox58.TabIndex = 6
        Me.CheckBox58.Text = "FAIL HDGINDICATOR"
        '
        'CheckBox59
        '
        Me.CheckBox59.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox59.TabIndex = 7
        Me.CheckBox59.Text = "FAIL ATTIND"
        '
        'CheckBox60
        '
        Me.CheckBox60.Location = New System.Drawing.Point(404, 72)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox60.TabIndex = 8
        Me.CheckBox60.Text = "FAIL ALTIMETER"
        '
        'CheckBox61
        '
        Me.CheckBox61.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox61.TabIndex = 9
        Me.CheckBox61.Text = "FAIL ASI"
        '
        'CheckBox62
        '
        Me.CheckBox62.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox62.TabIndex = 10
        Me.CheckBox62.Text = "FAIL ADF"
        '
        'CheckBox63
        '
        Me.CheckBox63.Location = New System.Drawing.Point(404, 98)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox63.TabIndex = 11
        Me.CheckBox63.Text = "FAIL VSI"
        '
        'CheckBox64
        '
        Me.CheckBox64.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox64.TabIndex = 12
        Me.CheckBox64.Text = "FAIL VACUUM"
        '
        'CheckBox65
        '
        Me.CheckBox65.Location = New System.Drawing.Point(206, 124)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox65.TabIndex = 13
        Me.CheckBox65.Text = "FAIL TURNCOORD"
        '
        'CheckBox66
        '
        Me.CheckBox66.Location = New System.Drawing.Point(404, 124)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox66.TabIndex = 14
        Me.CheckBox66.Text = "FAIL XPNDR"
        '
        'CheckBox67
        '
        Me.CheckBox67.Location = New System.Drawing.Point(8, 150)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox67.TabIndex = 15
        Me.CheckBox67.Text = "FAIL PITOTHEAT"
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(206, 150)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(150, 26)
        Me.Button63.TabIndex = 16
        Me.Button63.Text = "RESET"
        '
        'gbxPANELFAIL
        '
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox50)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox51)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox54)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox55)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox56)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox57)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox58)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox59)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox60)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox61)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox62)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox63)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox64)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox65)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox66)
        Me.gbxPANELFAIL.Controls.Add(Me.CheckBox67)
        Me.gbxPANELFAIL.Controls.Add(Me.Button63)
        Me.gbxPANELFAIL.Location = New System.Drawing.Point(6, 627)
        Me.gbxPANELFAIL.Name = "gbxPANELFAIL"
        Me.gbxPANELFAIL.Size = New System.Drawing.Size(602, 184)
        Me.gbxPANELFAIL.TabIndex = 11
        Me.gbxPANELFAIL.Text = "INSTRUMENTS"
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox27.TabIndex = 0
        Me.CheckBox27.Text = "HYD PUMP 1 FAIL"
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox28.TabIndex = 1
        Me.CheckBox28.Text = "HYD PUMP 2 FAIL"
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox29.TabIndex = 2
        Me.CheckBox29.Text = "HYD PUMP 5 FAIL"
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox30.TabIndex = 3
        Me.CheckBox30.Text = "HYD PUMP 7 FAIL"
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox31.TabIndex = 4
        Me.CheckBox31.Text = "HYD PUMP 6 ON"
        '
        'CheckBox41
        '
        Me.CheckBox41.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox41.TabIndex = 5
        Me.CheckBox41.Text = "GREEN HYD LOSS"
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox42.TabIndex = 6
        Me.CheckBox42.Text = "BLUE HYD LOSS"
        '
        'CheckBox43
        '
        Me.CheckBox43.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox43.TabIndex = 7
        Me.CheckBox43.Text = "YELLOW HYD LOSS"
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(8, 124)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(150, 26)
        Me.Button50.TabIndex = 8
        Me.Button50.Text = "RESET"
        '
        'gbxHYD
        '
        Me.gbxHYD.Controls.Add(Me.CheckBox27)
        Me.gbxHYD.Controls.Add(Me.CheckBox28)
        Me.gbxHYD.Controls.Add(Me.CheckBox29)
        Me.gbxHYD.Controls.Add(Me.CheckBox30)
        Me.gbxHYD.Controls.Add(Me.CheckBox31)
        Me.gbxHYD.Controls.Add(Me.CheckBox41)
        Me.gbxHYD.Controls.Add(Me.CheckBox42)
        Me.gbxHYD.Controls.Add(Me.CheckBox43)
        Me.gbxHYD.Controls.Add(Me.Button50)
        Me.gbxHYD.Location = New System.Drawing.Point(830, 437)
        Me.gbxHYD.Name = "gbxHYD"
        Me.gbxHYD.Size = New System.Drawing.Size(404, 158)
        Me.gbxHYD.TabIndex = 12
        Me.gbxHYD.Text = "A320 HYDRAULICS"
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox32.TabIndex = 0
        Me.CheckBox32.Text = "FUEL PUMP 1 FAIL"
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox33.TabIndex = 1
        Me.CheckBox33.Text = "FUEL PUMP 2 FAIL"
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox34.TabIndex = 2
        Me.CheckBox34.Text = "FUEL PUMP 4 FAIL"
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox35.TabIndex = 3
        Me.CheckBox35.Text = "FUEL PUMP 3 FAIL"
        '
        'CheckBox36
        '
        Me.CheckBox36.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox36.TabIndex = 4
        Me.CheckBox36.Text = "FUEL PUMP 5 FAIL"
        '
        'CheckBox37
        '
        Me.CheckBox37.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox37.TabIndex = 5
        Me.CheckBox37.Text = "FUEL PUMP 6 FAIL"
        '
        'CheckBox47
        '
        Me.CheckBox47.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox47.TabIndex = 6
        Me.CheckBox47.Text = "FUEL LEAK L INNER"
        '
        'CheckBox48
        '
        Me.CheckBox48.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox48.TabIndex = 7
        Me.CheckBox48.Text = "FUEL LEAK CENTER"
        '
        'CheckBox49
        '
        Me.CheckBox49.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox49.TabIndex = 8
        Me.CheckBox49.Text = "FUEL LEAK R INNER"
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(206, 124)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(150, 26)
        Me.Button51.TabIndex = 9
        Me.Button51.Text = "RESET"
        '
        'gbxFUEL
        '
        Me.gbxFUEL.Controls.Add(Me.CheckBox32)
        Me.gbxFUEL.Controls.Add(Me.CheckBox33)
        Me.gbxFUEL.Controls.Add(Me.CheckBox34)
        Me.gbxFUEL.Controls.Add(Me.CheckBox35)
        Me.gbxFUEL.Controls.Add(Me.CheckBox36)
        Me.gbxFUEL.Controls.Add(Me.CheckBox37)
        Me.gbxFUEL.Controls.Add(Me.CheckBox47)
        Me.gbxFUEL.Controls.Add(Me.CheckBox48)
        Me.gbxFUEL.Controls.Add(Me.CheckBox49)
        Me.gbxFUEL.Controls.Add(Me.Button51)
        Me.gbxFUEL.Location = New System.Drawing.Point(830, 601)
        Me.gbxFUEL.Name = "gbxFUEL"
        Me.gbxFUEL.Size = New System.Drawing.Size(404, 158)
        Me.gbxFUEL.TabIndex = 13
        Me.gbxFUEL.Text = "A320 FUEL"
        '
        'CheckBox38
        '
        Me.CheckBox38.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox38.TabIndex = 0
        Me.CheckBox38.Text = "GEN 2 FAIL"
        '
        'CheckBox39
        '
        Me.CheckBox39.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox39.TabIndex = 1
        Me.CheckBox39.Text = "BATTERY 1 FAIL"
        '
        'CheckBox40
        '
        Me.CheckBox40.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox40.TabIndex = 2
        Me.CheckBox40.Text = "BATTERY 2 FAIL"
        '
        'CheckBox44
        '
        Me.CheckBox44.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox44.TabIndex = 3
        Me.CheckBox44.Text = "GEN 1 FAIL"
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(8, 124)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(150, 26)
        Me.Button52.TabIndex = 4
        Me.Button52.Text = "RESET"
        '
        'gbxAIRCOND
        '
        Me.gbxAIRCOND.Controls.Add(Me.CheckBox38)
        Me.gbxAIRCOND.Controls.Add(Me.CheckBox39)
        Me.gbxAIRCOND.Controls.Add(Me.CheckBox40)
        Me.gbxAIRCOND.Controls.Add(Me.CheckBox44)
        Me.gbxAIRCOND.Controls.Add(Me.Button52)
        Me.gbxAIRCOND.Location = New System.Drawing.Point(616, 627)
        Me.gbxAIRCOND.Name = "gbxAIRCOND"
        Me.gbxAIRCOND.Size = New System.Drawing.Size(206, 158)
        Me.gbxAIRCOND.TabIndex = 14
        Me.gbxAIRCOND.Text = "A320 GENERATORS / BATTERIES"
        '
        'CheckBox94
        '
        Me.CheckBox94.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox94.TabIndex = 0
        Me.CheckBox94.Text = "PACK 2 FAIL"
        '
        'CheckBox95
        '
        Me.CheckBox95.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox95.TabIndex = 1
        Me.CheckBox95.Text = "PACK 1 FAIL"
        '
        'Button86
        '
        Me.Button86.Location = New System.Drawing.Point(8, 46)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(150, 26)
        Me.Button86.TabIndex = 2
        Me.Button86.Text = "RESET"
        '
        'CheckBox96
        '
        Me.CheckBox96.Location = New System.Drawing.Point(166, 46)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox96.TabIndex = 3
        Me.CheckBox96.Text = "FUEL LEAK R INNER"
        '
        'CheckBox97
        '
        Me.CheckBox97.Location = New System.Drawing.Point(8, 78)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox97.TabIndex = 4
        Me.CheckBox97.Text = "FUEL PUMP 3 FAIL"
        '
        'CheckBox98
        '
        Me.CheckBox98.Location = New System.Drawing.Point(206, 78)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox98.TabIndex = 5
        Me.CheckBox98.Text = "FUEL LEAK CENTER"
        '
        'CheckBox99
        '
        Me.CheckBox99.Location = New System.Drawing.Point(8, 104)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox99.TabIndex = 6
        Me.CheckBox99.Text = "FUEL PUMP 1 FAIL"
        '
        'CheckBox100
        '
        Me.CheckBox100.Location = New System.Drawing.Point(206, 104)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox100.TabIndex = 7
        Me.CheckBox100.Text = "FUEL LEAK L INNER"
        '
        'CheckBox101
        '
        Me.CheckBox101.Location = New System.Drawing.Point(8, 130)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox101.TabIndex = 8
        Me.CheckBox101.Text = "FUEL PUMP 4 FAIL"
        '
        'CheckBox102
        '
        Me.CheckBox102.Location = New System.Drawing.Point(206, 130)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox102.TabIndex = 9
        Me.CheckBox102.Text = "FUEL PUMP 2 FAIL"
        '
        'CheckBox103
        '
        Me.CheckBox103.Location = New System.Drawing.Point(8, 156)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox103.TabIndex = 10
        Me.CheckBox103.Text = "FUEL PUMP 5 FAIL"
        '
        'CheckBox104
        '
        Me.CheckBox104.Location = New System.Drawing.Point(206, 156)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox104.TabIndex = 11
        Me.CheckBox104.Text = "FUEL PUMP 6 FAIL"
        '
        'Button87
        '
        Me.Button87.Location = New System.Drawing.Point(8, 182)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(150, 26)
        Me.Button87.TabIndex = 12
        Me.Button87.Text = "RESET"
        '
        'gbxPMELEC
        '
        Me.gbxPMELEC.Controls.Add(Me.CheckBox94)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox95)
        Me.gbxPMELEC.Controls.Add(Me.Button86)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox96)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox97)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox98)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox99)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox100)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox101)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox102)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox103)
        Me.gbxPMELEC.Controls.Add(Me.CheckBox104)
        Me.gbxPMELEC.Controls.Add(Me.Button87)
        Me.gbxPMELEC.Location = New System.Drawing.Point(830, 765)
        Me.gbxPMELEC.Name = "gbxPMELEC"
        Me.gbxPMELEC.Size = New System.Drawing.Size(404, 216)
        Me.gbxPMELEC.TabIndex = 15
        Me.gbxPMELEC.Text = "B737 PACKS / FUEL"
        '
        'Label1001
        '
        Me.Label1001.Location = New System.Drawing.Point(6, 9)
        Me.Label1001.Name = "Label1001"
        Me.Label1001.Size = New System.Drawing.Size(110, 20)
        Me.Label1001.TabIndex = 0
        Me.Label1001.Text = "DIAGRAM"
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"A32X HYD", "A32X FUEL", "A32X ELEC", "A32X AIR COND", "B737 HYD", "B737 FUEL", "B737 ELEC", "B737 AIR COND"})
        Me.ComboBox1.Location = New System.Drawing.Point(120, 6)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'pbHYD
        '
        Me.pbHYD.Location = New System.Drawing.Point(268, 6)
        Me.pbHYD.Name = "pbHYD"
        Me.pbHYD.Size = New System.Drawing.Size(400, 260)
        Me.pbHYD.TabIndex = 2
        '
        'pbFUEL
        '
        Me.pbFUEL.Location = New System.Drawing.Point(676, 6)
        Me.pbFUEL.Name = "pbFUEL"
        Me.pbFUEL.Size = New System.Drawing.Size(400, 260)
        Me.pbFUEL.TabIndex = 3
        '
        'pbELEC
        '
        Me.pbELEC.Location = New System.Drawing.Point(6, 272)
        Me.pbELEC.Name = "pbELEC"
        Me.pbELEC.Size = New System.Drawing.Size(400, 260)
        Me.pbELEC.TabIndex = 4
        '
        'pbAIRCOND
        '
        Me.pbAIRCOND.Location = New System.Drawing.Point(414, 272)
        Me.pbAIRCOND.Name = "pbAIRCOND"
        Me.pbAIRCOND.Size = New System.Drawing.Size(400, 260)
        Me.pbAIRCOND.TabIndex = 5
        '
        'pb737HYD
        '
        Me.pb737HYD.Location = New System.Drawing.Point(822, 272)
        Me.pb737HYD.Name = "pb737HYD"
        Me.pb737HYD.Size = New System.Drawing.Size(400, 260)
        Me.pb737HYD.TabIndex = 6
        '
        'pb737FUEL
        '
        Me.pb737FUEL.Location = New System.Drawing.Point(6, 538)
        Me.pb737FUEL.Name = "pb737FUEL"
        Me.pb737FUEL.Size = New System.Drawing.Size(400, 260)
        Me.pb737FUEL.TabIndex = 7
        '
        'pb737ELEC
        '
        Me.pb737ELEC.Location = New System.Drawing.Point(414, 538)
        Me.pb737ELEC.Name = "pb737ELEC"
        Me.pb737ELEC.Size = New System.Drawing.Size(400, 260)
        Me.pb737ELEC.TabIndex = 8
        '
        'pb737AIRCOND
        '
        Me.pb737AIRCOND.Location = New System.Drawing.Point(822, 538)
        Me.pb737AIRCOND.Name = "pb737AIRCOND"
        Me.pb737AIRCOND.Size = New System.Drawing.Size(400, 260)
        Me.pb737AIRCOND.TabIndex = 9
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ComboBox1)
        Me.TabPage6.Controls.Add(Me.Label1001)
        Me.TabPage6.Controls.Add(Me.pbHYD)
        Me.TabPage6.Controls.Add(Me.pbFUEL)
        Me.TabPage6.Controls.Add(Me.pbELEC)
        Me.TabPage6.Controls.Add(Me.pbAIRCOND)
        Me.TabPage6.Controls.Add(Me.pb737HYD)
        Me.TabPage6.Controls.Add(Me.pb737FUEL)
        Me.TabPage6.Controls.Add(Me.pb737ELEC)
        Me.TabPage6.Controls.Add(Me.pb737AIRCOND)
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1324, 810)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "SYSTEM DIAGRAMS"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl3.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl3.Location = New System.Drawing.Point(6, 987)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Size = New System.Drawing.Size(1332, 836)
        Me.TabControl3.TabIndex = 16
        '
        'FAILURES
        '
        Me.FAILURES.Controls.Add(Me.chkFAIL)
        Me.FAILURES.Controls.Add(Me.chkRECOV)
        Me.FAILURES.Controls.Add(Me.Label293)
        Me.FAILURES.Controls.Add(Me.Button48)
        Me.FAILURES.Controls.Add(Me.GroupBox25)
        Me.FAILURES.Controls.Add(Me.GroupBox26)
        Me.FAILURES.Controls.Add(Me.GroupBox27)
        Me.FAILURES.Controls.Add(Me.GroupBox28)
        Me.FAILURES.Controls.Add(Me.gbxCTRL)
        Me.FAILURES.Controls.Add(Me.gbxCONTROL)
        Me.FAILURES.Controls.Add(Me.gbxELEC)
        Me.FAILURES.Controls.Add(Me.gbxPANELFAIL)
        Me.FAILURES.Controls.Add(Me.gbxHYD)
        Me.FAILURES.Controls.Add(Me.gbxFUEL)
        Me.FAILURES.Controls.Add(Me.gbxAIRCOND)
        Me.FAILURES.Controls.Add(Me.gbxPMELEC)
        Me.FAILURES.Controls.Add(Me.TabControl3)
        Me.FAILURES.AutoScroll = True
        Me.FAILURES.Location = New System.Drawing.Point(4, 22)
        Me.FAILURES.Name = "FAILURES"
        Me.FAILURES.TabIndex = 6
        Me.FAILURES.Text = "FAILURES"
        '
        'Button112
        '
        Me.Button112.Location = New System.Drawing.Point(6, 6)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(150, 26)
        Me.Button112.TabIndex = 0
        Me.Button112.Text = "DISCONNECT"
        '
        'Button116
        '
        Me.Button116.Location = New System.Drawing.Point(164, 6)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(150, 26)
        Me.Button116.TabIndex = 1
        Me.Button116.Text = "CONTROL 65752"
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(322, 6)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox16.TabIndex = 2
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(8, 20)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(150, 26)
        Me.Button64.TabIndex = 0
        Me.Button64.Text = "CONTROL 65567"
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(166, 20)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(150, 26)
        Me.Button65.TabIndex = 1
        Me.Button65.Text = "CONTROL 65676"
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(8, 52)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(150, 26)
        Me.Button66.TabIndex = 2
        Me.Button66.Text = "CONTROL 65680"
        '
        'Button67
        '
        Me.Button67.Location = New System.Drawing.Point(166, 52)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(150, 26)
        Me.Button67.TabIndex = 3
        Me.Button67.Text = "CONTROL 65678"
        '
        'Button68
        '
        Me.Button68.Location = New System.Drawing.Point(8, 84)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(150, 26)
        Me.Button68.TabIndex = 4
        Me.Button68.Text = "CONTROL 65674"
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(166, 84)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(150, 26)
        Me.Button69.TabIndex = 5
        Me.Button69.Text = "CONTROL 65677"
        '
        'Button70
        '
        Me.Button70.Location = New System.Drawing.Point(8, 116)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(150, 26)
        Me.Button70.TabIndex = 6
        Me.Button70.Text = "CONTROL 65675"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Button64)
        Me.GroupBox20.Controls.Add(Me.Button65)
        Me.GroupBox20.Controls.Add(Me.Button66)
        Me.GroupBox20.Controls.Add(Me.Button67)
        Me.GroupBox20.Controls.Add(Me.Button68)
        Me.GroupBox20.Controls.Add(Me.Button69)
        Me.GroupBox20.Controls.Add(Me.Button70)
        Me.GroupBox20.Location = New System.Drawing.Point(378, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(324, 150)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.Text = "KEYS 1"
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(8, 20)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(150, 26)
        Me.Button71.TabIndex = 0
        Me.Button71.Text = "CONTROL 65681"
        '
        'Button72
        '
        Me.Button72.Location = New System.Drawing.Point(8, 52)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(150, 26)
        Me.Button72.TabIndex = 1
        Me.Button72.Text = "CONTROL 65679"
        '
        'Button73
        '
        Me.Button73.Location = New System.Drawing.Point(8, 84)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(150, 26)
        Me.Button73.TabIndex = 2
        Me.Button73.Text = "CONTROL 65655"
        '
        'Button74
        '
        Me.Button74.Location = New System.Drawing.Point(8, 116)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(150, 26)
        Me.Button74.TabIndex = 3
        Me.Button74.Text = "CONTROL 65755"
        '
        'Button75
        '
        Me.Button75.Location = New System.Drawing.Point(8, 148)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(150, 26)
        Me.Button75.TabIndex = 4
        Me.Button75.Text = "CONTROL 65754"
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(8, 180)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(150, 26)
        Me.Button76.TabIndex = 5
        Me.Button76.Text = "CONTROL 65656"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Button71)
        Me.GroupBox21.Controls.Add(Me.Button72)
        Me.GroupBox21.Controls.Add(Me.Button73)
        Me.GroupBox21.Controls.Add(Me.Button74)
        Me.GroupBox21.Controls.Add(Me.Button75)
        Me.GroupBox21.Controls.Add(Me.Button76)
        Me.GroupBox21.Location = New System.Drawing.Point(710, 6)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(166, 214)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.Text = "KEYS 2"
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(8, 20)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(150, 26)
        Me.Button77.TabIndex = 0
        Me.Button77.Text = "CONTROL 65734"
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(8, 52)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(150, 26)
        Me.Button78.TabIndex = 1
        Me.Button78.Text = "CONTROL 65735"
        '
        'Button79
        '
        Me.Button79.Location = New System.Drawing.Point(8, 84)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(150, 26)
        Me.Button79.TabIndex = 2
        Me.Button79.Text = "CONTROL 65789"
        '
        'Button80
        '
        Me.Button80.Location = New System.Drawing.Point(8, 116)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(150, 26)
        Me.Button80.TabIndex = 3
        Me.Button80.Text = "CONTROL 65790"
        '
        'Label1146
        '
        Me.Label1146.Location = New System.Drawing.Point(8, 151)
        Me.Label1146.Name = "Label1146"
        Me.Label1146.Size = New System.Drawing.Size(110, 20)
        Me.Label1146.TabIndex = 4
        Me.Label1146.Text = "SIM RATE"
        '
        'txtSIMRATE
        '
        Me.txtSIMRATE.Location = New System.Drawing.Point(122, 148)
        Me.txtSIMRATE.Name = "txtSIMRATE"
        Me.txtSIMRATE.Size = New System.Drawing.Size(110, 20)
        Me.txtSIMRATE.TabIndex = 5
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Button77)
        Me.GroupBox22.Controls.Add(Me.Button78)
        Me.GroupBox22.Controls.Add(Me.Button79)
        Me.GroupBox22.Controls.Add(Me.Button80)
        Me.GroupBox22.Controls.Add(Me.txtSIMRATE)
        Me.GroupBox22.Controls.Add(Me.Label1146)
        Me.GroupBox22.Location = New System.Drawing.Point(884, 6)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(240, 176)
        Me.GroupBox22.TabIndex = 5
        Me.GroupBox22.Text = "SIM RATE"
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(8, 20)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(150, 26)
        Me.Button90.TabIndex = 0
        Me.Button90.Text = "CONTROL 65591"
        '
        'Button149
        '
        Me.Button149.Location = New System.Drawing.Point(166, 20)
        Me.Button149.Name = "Button149"
        Me.Button149.Size = New System.Drawing.Size(150, 26)
        Me.Button149.TabIndex = 1
        Me.Button149.Text = "CONTROL 66063"
        '
        'Button150
        '
        Me.Button150.Location = New System.Drawing.Point(8, 52)
        Me.Button150.Name = "Button150"
        Me.Button150.Size = New System.Drawing.Size(150, 26)
        Me.Button150.TabIndex = 2
        Me.Button150.Text = "CONTROL 66062"
        '
        'Button94
        '
        Me.Button94.Location = New System.Drawing.Point(166, 52)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(150, 26)
        Me.Button94.TabIndex = 3
        Me.Button94.Text = "CONTROL 65744"
        '
        'Button95
        '
        Me.Button95.Location = New System.Drawing.Point(8, 84)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(150, 26)
        Me.Button95.TabIndex = 4
        Me.Button95.Text = "CONTROL 65741"
        '
        'Button96
        '
        Me.Button96.Location = New System.Drawing.Point(166, 84)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(150, 26)
        Me.Button96.TabIndex = 5
        Me.Button96.Text = "CONTROL 65743"
        '
        'Button97
        '
        Me.Button97.Location = New System.Drawing.Point(8, 116)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(150, 26)
        Me.Button97.TabIndex = 6
        Me.Button97.Text = "CONTROL 65739"
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(166, 116)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(150, 26)
        Me.Button98.TabIndex = 7
        Me.Button98.Text = "CONTROL 65745"
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(8, 148)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(150, 26)
        Me.Button99.TabIndex = 8
        Me.Button99.Text = "CONTROL 65746"
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(166, 148)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(150, 26)
        Me.Button102.TabIndex = 9
        Me.Button102.Text = "CONTROL 65557"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Button90)
        Me.GroupBox23.Controls.Add(Me.Button149)
        Me.GroupBox23.Controls.Add(Me.Button150)
        Me.GroupBox23.Controls.Add(Me.Button94)
        Me.GroupBox23.Controls.Add(Me.Button95)
        Me.GroupBox23.Controls.Add(Me.Button96)
        Me.GroupBox23.Controls.Add(Me.Button97)
        Me.GroupBox23.Controls.Add(Me.Button98)
        Me.GroupBox23.Controls.Add(Me.Button99)
        Me.GroupBox23.Controls.Add(Me.Button102)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(324, 182)
        Me.GroupBox23.TabIndex = 6
        Me.GroupBox23.Text = "KEYS 3"
        '
        'Label1136
        '
        Me.Label1136.Location = New System.Drawing.Point(8, 23)
        Me.Label1136.Name = "Label1136"
        Me.Label1136.Size = New System.Drawing.Size(110, 20)
        Me.Label1136.TabIndex = 0
        Me.Label1136.Text = "IR ALIGN TIME"
        '
        'txtIR
        '
        Me.txtIR.Location = New System.Drawing.Point(122, 20)
        Me.txtIR.Name = "txtIR"
        Me.txtIR.Size = New System.Drawing.Size(110, 20)
        Me.txtIR.TabIndex = 1
        '
        'PictureBox27
        '
        Me.PictureBox27.Location = New System.Drawing.Point(8, 46)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox27.TabIndex = 2
        '
        'gbxIR
        '
        Me.gbxIR.Controls.Add(Me.txtIR)
        Me.gbxIR.Controls.Add(Me.Label1136)
        Me.gbxIR.Controls.Add(Me.PictureBox27)
        Me.gbxIR.Location = New System.Drawing.Point(338, 162)
        Me.gbxIR.Name = "gbxIR"
        Me.gbxIR.Size = New System.Drawing.Size(240, 102)
        Me.gbxIR.TabIndex = 7
        Me.gbxIR.Text = "IR ALIGN"
        '
        'Button152
        '
        Me.Button152.Location = New System.Drawing.Point(6, 6)
        Me.Button152.Name = "Button152"
        Me.Button152.Size = New System.Drawing.Size(150, 26)
        Me.Button152.TabIndex = 0
        Me.Button152.Text = "CONTROL 66153"
        '
        'Button153
        '
        Me.Button153.Location = New System.Drawing.Point(164, 6)
        Me.Button153.Name = "Button153"
        Me.Button153.Size = New System.Drawing.Size(150, 26)
        Me.Button153.TabIndex = 1
        Me.Button153.Text = "CONTROL 65598"
        '
        'Button154
        '
        Me.Button154.Location = New System.Drawing.Point(322, 6)
        Me.Button154.Name = "Button154"
        Me.Button154.Size = New System.Drawing.Size(150, 26)
        Me.Button154.TabIndex = 2
        Me.Button154.Text = "CONTROL 65602"
        '
        'Button155
        '
        Me.Button155.Location = New System.Drawing.Point(480, 6)
        Me.Button155.Name = "Button155"
        Me.Button155.Size = New System.Drawing.Size(150, 26)
        Me.Button155.TabIndex = 3
        Me.Button155.Text = "CONTROL 65596"
        '
        'Button156
        '
        Me.Button156.Location = New System.Drawing.Point(638, 6)
        Me.Button156.Name = "Button156"
        Me.Button156.Size = New System.Drawing.Size(150, 26)
        Me.Button156.TabIndex = 4
        Me.Button156.Text = "CONTROL 65604"
        '
        'Button157
        '
        Me.Button157.Location = New System.Drawing.Point(796, 6)
        Me.Button157.Name = "Button157"
        Me.Button157.Size = New System.Drawing.Size(150, 26)
        Me.Button157.TabIndex = 5
        Me.Button157.Text = "CONTROL 65772"
        '
        'Button158
        '
        Me.Button158.Location = New System.Drawing.Point(954, 6)
        Me.Button158.Name = "Button158"
        Me.Button158.Size = New System.Drawing.Size(150, 26)
        Me.Button158.TabIndex = 6
        Me.Button158.Text = "CONTROL 65768"
        '
        'Button159
        '
        Me.Button159.Location = New System.Drawing.Point(1112, 6)
        Me.Button159.Name = "Button159"
        Me.Button159.Size = New System.Drawing.Size(150, 26)
        Me.Button159.TabIndex = 7
        Me.Button159.Text = "CONTROL 65771"
        '
        'Button160
        '
        Me.Button160.Location = New System.Drawing.Point(6, 38)
        Me.Button160.Name = "Button160"
        Me.Button160.Size = New System.Drawing.Size(150, 26)
        Me.Button160.TabIndex = 8
        Me.Button160.Text = "CONTROL 65769"
        '
        'Button161
        '
        Me.Button161.Location = New System.Drawing.Point(164, 38)
        Me.Button161.Name = "Button161"
        Me.Button161.Size = New System.Drawing.Size(150, 26)
        Me.Button161.TabIndex = 9
        Me.Button161.Text = "CONTROL 65778"
        '
        'Button162
        '
        Me.Button162.Location = New System.Drawing.Point(322, 38)
        Me.Button162.Name = "Button162"
        Me.Button162.Size = New System.Drawing.Size(150, 26)
        Me.Button162.TabIndex = 10
        Me.Button162.Text = "CONTROL 65774"
        '
        'Button163
        '
        Me.Button163.Location = New System.Drawing.Point(480, 38)
        Me.Button163.Name = "Button163"
        Me.Button163.Size = New System.Drawing.Size(150, 26)
        Me.Button163.TabIndex = 11
        Me.Button163.Text = "CONTROL 65777"
        '
        'Button164
        '
        Me.Button164.Location = New System.Drawing.Point(638, 38)
        Me.Button164.Name = "Button164"
        Me.Button164.Size = New System.Drawing.Size(150, 26)
        Me.Button164.TabIndex = 12
        Me.Button164.Text = "CONTROL 65775"
        '
        'Button165
        '
        Me.Button165.Location = New System.Drawing.Point(796, 38)
        Me.Button165.Name = "Button165"
        Me.Button165.Size = New System.Drawing.Size(150, 26)
        Me.Button165.TabIndex = 13
        Me.Button165.Text = "CONTROL 65603"
        '
        'Button166
        '
        Me.Button166.Location = New System.Drawing.Point(954, 38)
        Me.Button166.Name = "Button166"
        Me.Button166.Size = New System.Drawing.Size(150, 26)
        Me.Button166.TabIndex = 14
        Me.Button166.Text = "CONTROL 65595"
        '
        'Button167
        '
        Me.Button167.Location = New System.Drawing.Point(1112, 38)
        Me.Button167.Name = "Button167"
        Me.Button167.Size = New System.Drawing.Size(150, 26)
        Me.Button167.TabIndex = 15
        Me.Button167.Text = "CONTROL 65758"
        '
        'Button168
        '
        Me.Button168.Location = New System.Drawing.Point(6, 70)
        Me.Button168.Name = "Button168"
        Me.Button168.Size = New System.Drawing.Size(150, 26)
        Me.Button168.TabIndex = 16
        Me.Button168.Text = "CONTROL 65759"
        '
        'Button210
        '
        Me.Button210.Location = New System.Drawing.Point(164, 70)
        Me.Button210.Name = "Button210"
        Me.Button210.Size = New System.Drawing.Size(150, 26)
        Me.Button210.TabIndex = 17
        Me.Button210.Text = "CONTROL 65792"
        '
        'Button211
        '
        Me.Button211.Location = New System.Drawing.Point(322, 70)
        Me.Button211.Name = "Button211"
        Me.Button211.Size = New System.Drawing.Size(150, 26)
        Me.Button211.TabIndex = 18
        Me.Button211.Text = "CONTROL 65791"
        '
        'Button212
        '
        Me.Button212.Location = New System.Drawing.Point(480, 70)
        Me.Button212.Name = "Button212"
        Me.Button212.Size = New System.Drawing.Size(150, 26)
        Me.Button212.TabIndex = 19
        Me.Button212.Text = "CONTROL 65879"
        '
        'Button213
        '
        Me.Button213.Location = New System.Drawing.Point(638, 70)
        Me.Button213.Name = "Button213"
        Me.Button213.Size = New System.Drawing.Size(150, 26)
        Me.Button213.TabIndex = 20
        Me.Button213.Text = "CONTROL 65880"
        '
        'Button214
        '
        Me.Button214.Location = New System.Drawing.Point(796, 70)
        Me.Button214.Name = "Button214"
        Me.Button214.Size = New System.Drawing.Size(150, 26)
        Me.Button214.TabIndex = 21
        Me.Button214.Text = "CONTROL 65662"
        '
        'Button215
        '
        Me.Button215.Location = New System.Drawing.Point(954, 70)
        Me.Button215.Name = "Button215"
        Me.Button215.Size = New System.Drawing.Size(150, 26)
        Me.Button215.TabIndex = 22
        Me.Button215.Text = "CONTROL 65663"
        '
        'Button216
        '
        Me.Button216.Location = New System.Drawing.Point(1112, 70)
        Me.Button216.Name = "Button216"
        Me.Button216.Size = New System.Drawing.Size(150, 26)
        Me.Button216.TabIndex = 23
        Me.Button216.Text = "CONTROL 65725"
        '
        'Button217
        '
        Me.Button217.Location = New System.Drawing.Point(6, 102)
        Me.Button217.Name = "Button217"
        Me.Button217.Size = New System.Drawing.Size(150, 26)
        Me.Button217.TabIndex = 24
        Me.Button217.Text = "CONTROL 65729"
        '
        'Button218
        '
        Me.Button218.Location = New System.Drawing.Point(164, 102)
        Me.Button218.Name = "Button218"
        Me.Button218.Size = New System.Drawing.Size(150, 26)
        Me.Button218.TabIndex = 25
        Me.Button218.Text = "CONTROL 65726"
        '
        'Button219
        '
        Me.Button219.Location = New System.Drawing.Point(322, 102)
        Me.Button219.Name = "Button219"
        Me.Button219.Size = New System.Drawing.Size(150, 26)
        Me.Button219.TabIndex = 26
        Me.Button219.Text = "CONTROL 65893"
        '
        'Button220
        '
        Me.Button220.Location = New System.Drawing.Point(480, 102)
        Me.Button220.Name = "Button220"
        Me.Button220.Size = New System.Drawing.Size(150, 26)
        Me.Button220.TabIndex = 27
        Me.Button220.Text = "CONTROL 65892"
        '
        'Button221
        '
        Me.Button221.Location = New System.Drawing.Point(638, 102)
        Me.Button221.Name = "Button221"
        Me.Button221.Size = New System.Drawing.Size(150, 26)
        Me.Button221.TabIndex = 28
        Me.Button221.Text = "CONTROL 66099"
        '
        'Button222
        '
        Me.Button222.Location = New System.Drawing.Point(796, 102)
        Me.Button222.Name = "Button222"
        Me.Button222.Size = New System.Drawing.Size(150, 26)
        Me.Button222.TabIndex = 29
        Me.Button222.Text = "CONTROL 65895"
        '
        'Button223
        '
        Me.Button223.Location = New System.Drawing.Point(954, 102)
        Me.Button223.Name = "Button223"
        Me.Button223.Size = New System.Drawing.Size(150, 26)
        Me.Button223.TabIndex = 30
        Me.Button223.Text = "CONTROL 65894"
        '
        'Label335
        '
        Me.Label335.Location = New System.Drawing.Point(6, 137)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(110, 20)
        Me.Label335.TabIndex = 31
        Me.Label335.Text = "CRS1 OBS"
        '
        'Label432
        '
        Me.Label432.Location = New System.Drawing.Point(120, 134)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(150, 20)
        Me.Label432.TabIndex = 32
        Me.Label432.Text = "---"
        '
        'Label336
        '
        Me.Label336.Location = New System.Drawing.Point(278, 137)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(110, 20)
        Me.Label336.TabIndex = 33
        Me.Label336.Text = "HDG BUG"
        '
        'Label339
        '
        Me.Label339.Location = New System.Drawing.Point(392, 134)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(150, 20)
        Me.Label339.TabIndex = 34
        Me.Label339.Text = "---"
        '
        'Label337
        '
        Me.Label337.Location = New System.Drawing.Point(550, 137)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(110, 20)
        Me.Label337.TabIndex = 35
        Me.Label337.Text = "ALT BUG"
        '
        'Label433
        '
        Me.Label433.Location = New System.Drawing.Point(664, 134)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(150, 20)
        Me.Label433.TabIndex = 36
        Me.Label433.Text = "---"
        '
        'Label338
        '
        Me.Label338.Location = New System.Drawing.Point(822, 137)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(110, 20)
        Me.Label338.TabIndex = 37
        Me.Label338.Text = "V/S BUG"
        '
        'Label434
        '
        Me.Label434.Location = New System.Drawing.Point(936, 134)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(150, 20)
        Me.Label434.TabIndex = 38
        Me.Label434.Text = "---"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Button152)
        Me.TabPage13.Controls.Add(Me.Button153)
        Me.TabPage13.Controls.Add(Me.Button154)
        Me.TabPage13.Controls.Add(Me.Button155)
        Me.TabPage13.Controls.Add(Me.Button156)
        Me.TabPage13.Controls.Add(Me.Button157)
        Me.TabPage13.Controls.Add(Me.Button158)
        Me.TabPage13.Controls.Add(Me.Button159)
        Me.TabPage13.Controls.Add(Me.Button160)
        Me.TabPage13.Controls.Add(Me.Button161)
        Me.TabPage13.Controls.Add(Me.Button162)
        Me.TabPage13.Controls.Add(Me.Button163)
        Me.TabPage13.Controls.Add(Me.Button164)
        Me.TabPage13.Controls.Add(Me.Button165)
        Me.TabPage13.Controls.Add(Me.Button166)
        Me.TabPage13.Controls.Add(Me.Button167)
        Me.TabPage13.Controls.Add(Me.Button168)
        Me.TabPage13.Controls.Add(Me.Button210)
        Me.TabPage13.Controls.Add(Me.Button211)
        Me.TabPage13.Controls.Add(Me.Button212)
        Me.TabPage13.Controls.Add(Me.Button213)
        Me.TabPage13.Controls.Add(Me.Button214)
        Me.TabPage13.Controls.Add(Me.Button215)
        Me.TabPage13.Controls.Add(Me.Button216)
        Me.TabPage13.Controls.Add(Me.Button217)
        Me.TabPage13.Controls.Add(Me.Button218)
        Me.TabPage13.Controls.Add(Me.Button219)
        Me.TabPage13.Controls.Add(Me.Button220)
        Me.TabPage13.Controls.Add(Me.Button221)
        Me.TabPage13.Controls.Add(Me.Button222)
        Me.TabPage13.Controls.Add(Me.Button223)
        Me.TabPage13.Controls.Add(Me.Label432)
        Me.TabPage13.Controls.Add(Me.Label335)
        Me.TabPage13.Controls.Add(Me.Label339)
        Me.TabPage13.Controls.Add(Me.Label336)
        Me.TabPage13.Controls.Add(Me.Label433)
        Me.TabPage13.Controls.Add(Me.Label337)
        Me.TabPage13.Controls.Add(Me.Label434)
        Me.TabPage13.Controls.Add(Me.Label338)
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(1324, 166)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "KEYS"
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage13)
        Me.TabControl5.Location = New System.Drawing.Point(6, 270)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.Size = New System.Drawing.Size(1332, 192)
        Me.TabControl5.TabIndex = 8
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.Button112)
        Me.TabPage27.Controls.Add(Me.Button116)
        Me.TabPage27.Controls.Add(Me.PictureBox16)
        Me.TabPage27.Controls.Add(Me.GroupBox20)
        Me.TabPage27.Controls.Add(Me.GroupBox21)
        Me.TabPage27.Controls.Add(Me.GroupBox22)
        Me.TabPage27.Controls.Add(Me.GroupBox23)
        Me.TabPage27.Controls.Add(Me.gbxIR)
        Me.TabPage27.Controls.Add(Me.TabControl5)
        Me.TabPage27.AutoScroll = True
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.TabIndex = 7
        Me.TabPage27.Text = "SIM CONTROL"
        '
        'Label248
        '
        Me.Label248.Location = New System.Drawing.Point(8, 23)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(110, 20)
        Me.Label248.TabIndex = 0
        Me.Label248.Text = "NAV1"
        '
        'lblNAV1
        '
        Me.lblNAV1.Location = New System.Drawing.Point(122, 20)
        Me.lblNAV1.Name = "lblNAV1"
        Me.lblNAV1.Size = New System.Drawing.Size(150, 20)
        Me.lblNAV1.TabIndex = 1
        Me.lblNAV1.Text = "---"
        '
        'Label247
        '
        Me.Label247.Location = New System.Drawing.Point(8, 49)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(111, 20)
        Me.Label247.TabIndex = 2
        Me.Label247.Text = "NAV1 STBY (MHz)"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(123, 46)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(110, 20)
        Me.TextBox35.TabIndex = 3
        '
        'Button129
        '
        Me.Button129.Location = New System.Drawing.Point(8, 72)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(150, 26)
        Me.Button129.TabIndex = 4
        Me.Button129.Text = "SET NAV1 STBY"
        '
        'Button136
        '
        Me.Button136.Location = New System.Drawing.Point(8, 104)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(150, 26)
        Me.Button136.TabIndex = 5
        Me.Button136.Text = "SET NAV1"
        '
        'Button135
        '
        Me.Button135.Location = New System.Drawing.Point(8, 136)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(150, 26)
        Me.Button135.TabIndex = 6
        Me.Button135.Text = "SWAP NAV1"
        '
        'Label252
        '
        Me.Label252.Location = New System.Drawing.Point(8, 171)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(110, 20)
        Me.Label252.TabIndex = 7
        Me.Label252.Text = "NAV1 STBY"
        '
        'Label246
        '
        Me.Label246.Location = New System.Drawing.Point(122, 168)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(150, 20)
        Me.Label246.TabIndex = 8
        Me.Label246.Text = "---"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.lblNAV1)
        Me.GroupBox54.Controls.Add(Me.Label248)
        Me.GroupBox54.Controls.Add(Me.TextBox35)
        Me.GroupBox54.Controls.Add(Me.Label247)
        Me.GroupBox54.Controls.Add(Me.Button129)
        Me.GroupBox54.Controls.Add(Me.Button136)
        Me.GroupBox54.Controls.Add(Me.Button135)
        Me.GroupBox54.Controls.Add(Me.Label246)
        Me.GroupBox54.Controls.Add(Me.Label252)
        Me.GroupBox54.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(280, 196)
        Me.GroupBox54.TabIndex = 0
        Me.GroupBox54.Text = "NAV1"
        '
        'Label250
        '
        Me.Label250.Location = New System.Drawing.Point(8, 23)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(110, 20)
        Me.Label250.TabIndex = 0
        Me.Label250.Text = "NAV2"
        '
        'lblNAV2
        '
        Me.lblNAV2.Location = New System.Drawing.Point(122, 20)
        Me.lblNAV2.Name = "lblNAV2"
        Me.lblNAV2.Size = New System.Drawing.Size(150, 20)
        Me.lblNAV2.TabIndex = 1
        Me.lblNAV2.Text = "---"
        '
        'Label255
        '
        Me.Label255.Location = New System.Drawing.Point(8, 49)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(111, 20)
        Me.Label255.TabIndex = 2
        Me.Label255.Text = "NAV2 STBY (MHz)"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(123, 46)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(110, 20)
        Me.TextBox39.TabIndex = 3
        '
        'Button130
        '
        Me.Button130.Location = New System.Drawing.Point(8, 72)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(150, 26)
        Me.Button130.TabIndex = 4
        Me.Button130.Text = "SET NAV2 STBY"
        '
        'Button137
        '
        Me.Button137.Location = New System.Drawing.Point(8, 104)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(150, 26)
        Me.Button137.TabIndex = 5
        Me.Button137.Text = "SET NAV2"
        '
        'Button138
        '
        Me.Button138.Location = New System.Drawing.Point(8, 136)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(150, 26)
        Me.Button138.TabIndex = 6
        Me.Button138.Text = "SWAP NAV2"
        '
        'Label251
        '
        Me.Label251.Location = New System.Drawing.Point(8, 168)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(150, 20)
        Me.Label251.TabIndex = 7
        Me.Label251.Text = "---"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.lblNAV2)
        Me.GroupBox34.Controls.Add(Me.Label250)
        Me.GroupBox34.Controls.Add(Me.TextBox39)
        Me.GroupBox34.Controls.Add(Me.Label255)
        Me.GroupBox34.Controls.Add(Me.Button130)
        Me.GroupBox34.Controls.Add(Me.Button137)
        Me.GroupBox34.Controls.Add(Me.Button138)
        Me.GroupBox34.Controls.Add(Me.Label251)
        Me.GroupBox34.Location = New System.Drawing.Point(294, 6)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(280, 196)
        Me.GroupBox34.TabIndex = 1
        Me.GroupBox34.Text = "NAV2"
        '
        'Label253
        '
        Me.Label253.Location = New System.Drawing.Point(8, 23)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(110, 20)
        Me.Label253.TabIndex = 0
        Me.Label253.Text = "COM1"
        '
        'lblCOM1
        '
        Me.lblCOM1.Location = New System.Drawing.Point(122, 20)
        Me.lblCOM1.Name = "lblCOM1"
        Me.lblCOM1.Size = New System.Drawing.Size(150, 20)
        Me.lblCOM1.TabIndex = 1
        Me.lblCOM1.Text = "---"
        '
        'Label249
        '
        Me.Label249.Location = New System.Drawing.Point(8, 49)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(111, 20)
        Me.Label249.TabIndex = 2
        Me.Label249.Text = "COM1 STBY (MHz)"
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(123, 46)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(110, 20)
        Me.TextBox50.TabIndex = 3
        '
        'Button139
        '
        Me.Button139.Location = New System.Drawing.Point(8, 72)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(150, 26)
        Me.Button139.TabIndex = 4
        Me.Button139.Text = "SET COM1 STBY"
        '
        'Button132
        '
        Me.Button132.Location = New System.Drawing.Point(8, 104)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(150, 26)
        Me.Button132.TabIndex = 5
        Me.Button132.Text = "SET COM1"
        '
        'Button140
        '
        Me.Button140.Location = New System.Drawing.Point(8, 136)
        Me.Button140.Name = "Button140"
        Me.Button140.Size = New System.Drawing.Size(150, 26)
        Me.Button140.TabIndex = 6
        Me.Button140.Text = "SWAP COM1"
        '
        'Label254
        '
        Me.Label254.Location = New System.Drawing.Point(8, 168)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(150, 20)
        Me.Label254.TabIndex = 7
        Me.Label254.Text = "---"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.lblCOM1)
        Me.GroupBox35.Controls.Add(Me.Label253)
        Me.GroupBox35.Controls.Add(Me.TextBox50)
        Me.GroupBox35.Controls.Add(Me.Label249)
        Me.GroupBox35.Controls.Add(Me.Button139)
        Me.GroupBox35.Controls.Add(Me.Button132)
        Me.GroupBox35.Controls.Add(Me.Button140)
        Me.GroupBox35.Controls.Add(Me.Label254)
        Me.GroupBox35.Location = New System.Drawing.Point(582, 6)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(280, 196)
        Me.GroupBox35.TabIndex = 2
        Me.GroupBox35.Text = "COM1"
        '
        'lblADF1
        '
        Me.lblADF1.Location = New System.Drawing.Point(8, 20)
        Me.lblADF1.Name = "lblADF1"
        Me.lblADF1.Size = New System.Drawing.Size(150, 20)
        Me.lblADF1.TabIndex = 0
        Me.lblADF1.Text = "---"
        '
        'Label1026
        '
        Me.Label1026.Location = New System.Drawing.Point(8, 49)
        Me.Label1026.Name = "Label1026"
        Me.Label1026.Size = New System.Drawing.Size(110, 20)
        Me.Label1026.TabIndex = 1
        Me.Label1026.Text = "ADF (kHz)"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(122, 46)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(110, 20)
        Me.TextBox49.TabIndex = 2
        '
        'Button131
        '
        Me.Button131.Location = New System.Drawing.Point(8, 72)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(150, 26)
        Me.Button131.TabIndex = 3
        Me.Button131.Text = "SET ADF"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.lblADF1)
        Me.GroupBox36.Controls.Add(Me.TextBox49)
        Me.GroupBox36.Controls.Add(Me.Label1026)
        Me.GroupBox36.Controls.Add(Me.Button131)
        Me.GroupBox36.Location = New System.Drawing.Point(870, 6)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(240, 106)
        Me.GroupBox36.TabIndex = 3
        Me.GroupBox36.Text = "ADF"
        '
        'lblXPNDR
        '
        Me.lblXPNDR.Location = New System.Drawing.Point(8, 20)
        Me.lblXPNDR.Name = "lblXPNDR"
        Me.lblXPNDR.Size = New System.Drawing.Size(150, 20)
        Me.lblXPNDR.TabIndex = 0
        Me.lblXPNDR.Text = "---"
        '
        'Label1027
        '
        Me.Label1027.Location = New System.Drawing.Point(8, 49)
        Me.Label1027.Name = "Label1027"
        Me.Label1027.Size = New System.Drawing.Size(110, 20)
        Me.Label1027.TabIndex = 1
        Me.Label1027.Text = "SQUAWK"
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(122, 46)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(110, 20)
        Me.TextBox51.TabIndex = 2
        '
        'Label1004
        '
        Me.Label1004.Location = New System.Drawing.Point(8, 75)
        Me.Label1004.Name = "Label1004"
        Me.Label1004.Size = New System.Drawing.Size(110, 20)
        Me.Label1004.TabIndex = 3
        Me.Label1004.Text = "PRESET SQUAWK"
        '
        'ComboBox8
        '
        Me.ComboBox8.Items.AddRange(New Object() {"1200 (VFR US)", "7000 (VFR JAR)", "7500 (Hijack)", "7600 (Comm Loss)", "7700 (Emergency)"})
        Me.ComboBox8.Location = New System.Drawing.Point(122, 72)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox8.TabIndex = 4
        '
        'Button134
        '
        Me.Button134.Location = New System.Drawing.Point(8, 99)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(150, 26)
        Me.Button134.TabIndex = 5
        Me.Button134.Text = "SET XPDR"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.lblXPNDR)
        Me.GroupBox37.Controls.Add(Me.TextBox51)
        Me.GroupBox37.Controls.Add(Me.Label1027)
        Me.GroupBox37.Controls.Add(Me.ComboBox8)
        Me.GroupBox37.Controls.Add(Me.Label1004)
        Me.GroupBox37.Controls.Add(Me.Button134)
        Me.GroupBox37.Location = New System.Drawing.Point(870, 118)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(270, 133)
        Me.GroupBox37.TabIndex = 4
        Me.GroupBox37.Text = "TRANSPONDER"
        '
        'Button141
        '
        Me.Button141.Location = New System.Drawing.Point(8, 20)
        Me.Button141.Name = "Button141"
        Me.Button141.Size = New System.Drawing.Size(150, 26)
        Me.Button141.TabIndex = 0
        Me.Button141.Text = "TOLERANCES"
        '
        'CheckBox125
        '
        Me.CheckBox125.Location = New System.Drawing.Point(166, 20)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox125.TabIndex = 1
        Me.CheckBox125.Text = "SHOW TOLERANCES"
        '
        'Button142
        '
        Me.Button142.Location = New System.Drawing.Point(8, 52)
        Me.Button142.Name = "Button142"
        Me.Button142.Size = New System.Drawing.Size(150, 26)
        Me.Button142.TabIndex = 2
        Me.Button142.Text = "ATC"
        '
        'Button151
        '
        Me.Button151.Location = New System.Drawing.Point(166, 52)
        Me.Button151.Name = "Button151"
        Me.Button151.Size = New System.Drawing.Size(150, 26)
        Me.Button151.TabIndex = 3
        Me.Button151.Text = "BLUETOOTH"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(8, 84)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(150, 26)
        Me.Button35.TabIndex = 4
        Me.Button35.Text = "REF SPEEDS"
        '
        'Button119
        '
        Me.Button119.Enabled = False
        Me.Button119.Location = New System.Drawing.Point(166, 84)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(150, 26)
        Me.Button119.TabIndex = 5
        Me.Button119.Text = "TRACKER"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(8, 116)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(150, 26)
        Me.Button24.TabIndex = 6
        Me.Button24.Text = "ABOUT"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Button141)
        Me.GroupBox38.Controls.Add(Me.CheckBox125)
        Me.GroupBox38.Controls.Add(Me.Button142)
        Me.GroupBox38.Controls.Add(Me.Button151)
        Me.GroupBox38.Controls.Add(Me.Button35)
        Me.GroupBox38.Controls.Add(Me.Button119)
        Me.GroupBox38.Controls.Add(Me.Button24)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 208)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(364, 150)
        Me.GroupBox38.TabIndex = 5
        Me.GroupBox38.Text = "WINDOWS"
        '
        'Label314
        '
        Me.Label314.Location = New System.Drawing.Point(8, 23)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(110, 20)
        Me.Label314.TabIndex = 0
        Me.Label314.Text = "COM2"
        '
        'lblCOM2
        '
        Me.lblCOM2.Location = New System.Drawing.Point(122, 20)
        Me.lblCOM2.Name = "lblCOM2"
        Me.lblCOM2.Size = New System.Drawing.Size(150, 20)
        Me.lblCOM2.TabIndex = 1
        Me.lblCOM2.Text = "---"
        '
        'Label318
        '
        Me.Label318.Location = New System.Drawing.Point(8, 49)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(111, 20)
        Me.Label318.TabIndex = 2
        Me.Label318.Text = "COM2 STBY (MHz)"
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(123, 46)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(110, 20)
        Me.TextBox89.TabIndex = 3
        '
        'Button175
        '
        Me.Button175.Location = New System.Drawing.Point(8, 72)
        Me.Button175.Name = "Button175"
        Me.Button175.Size = New System.Drawing.Size(150, 26)
        Me.Button175.TabIndex = 4
        Me.Button175.Text = "SET COM2 STBY"
        '
        'Button174
        '
        Me.Button174.Location = New System.Drawing.Point(8, 104)
        Me.Button174.Name = "Button174"
        Me.Button174.Size = New System.Drawing.Size(150, 26)
        Me.Button174.TabIndex = 5
        Me.Button174.Text = "SET COM2"
        '
        'Button176
        '
        Me.Button176.Location = New System.Drawing.Point(8, 136)
        Me.Button176.Name = "Button176"
        Me.Button176.Size = New System.Drawing.Size(150, 26)
        Me.Button176.TabIndex = 6
        Me.Button176.Text = "SWAP COM2"
        '
        'Label315
        '
        Me.Label315.Location = New System.Drawing.Point(8, 168)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(150, 20)
        Me.Label315.TabIndex = 7
        Me.Label315.Text = "---"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblCOM2)
        Me.GroupBox4.Controls.Add(Me.Label314)
        Me.GroupBox4.Controls.Add(Me.TextBox89)
        Me.GroupBox4.Controls.Add(Me.Label318)
        Me.GroupBox4.Controls.Add(Me.Button175)
        Me.GroupBox4.Controls.Add(Me.Button174)
        Me.GroupBox4.Controls.Add(Me.Button176)
        Me.GroupBox4.Controls.Add(Me.Label315)
        Me.GroupBox4.Location = New System.Drawing.Point(378, 208)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(280, 196)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.Text = "COM2"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox34)
        Me.TabPage20.Controls.Add(Me.GroupBox35)
        Me.TabPage20.Controls.Add(Me.GroupBox36)
        Me.TabPage20.Controls.Add(Me.GroupBox37)
        Me.TabPage20.Controls.Add(Me.GroupBox38)
        Me.TabPage20.Controls.Add(Me.GroupBox4)
        Me.TabPage20.AutoScroll = True
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(1324, 416)
        Me.TabPage20.TabIndex = 0
        Me.TabPage20.Text = "RADIOS"
        '
        'chkNAV
        '
        Me.chkNAV.Location = New System.Drawing.Point(6, 6)
        Me.chkNAV.Name = "chkNAV"
        Me.chkNAV.Size = New System.Drawing.Size(190, 20)
        Me.chkNAV.TabIndex = 0
        Me.chkNAV.Text = "NAV DATABASE"
        '
        'Label393
        '
        Me.Label393.Location = New System.Drawing.Point(204, 23)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(110, 20)
        Me.Label393.TabIndex = 1
        Me.Label393.Text = "NAVAID TYPE"
        '
        'ComboBox6
        '
        Me.ComboBox6.Items.AddRange(New Object() {"select...", "NDB", "VOR", "LOC", "Glideslope", "INTERSECTION or FIX"})
        Me.ComboBox6.Location = New System.Drawing.Point(318, 20)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox6.TabIndex = 2
        '
        'Label228
        '
        Me.Label228.Location = New System.Drawing.Point(466, 23)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(110, 20)
        Me.Label228.TabIndex = 3
        Me.Label228.Text = "IDENT"
        '
        'ID
        '
        Me.ID.Location = New System.Drawing.Point(580, 20)
        Me.ID.Name = "ID"
        Me.ID.Size = New System.Drawing.Size(140, 21)
        Me.ID.TabIndex = 4
        '
        'Label227
        '
        Me.Label227.Location = New System.Drawing.Point(728, 23)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(111, 20)
        Me.Label227.TabIndex = 5
        Me.Label227.Text = "AIRPORT RUNWAYS"
        '
        'ComboBox7
        '
        Me.ComboBox7.Location = New System.Drawing.Point(843, 20)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox7.TabIndex = 6
        '
        'Button127
        '
        Me.Button127.Location = New System.Drawing.Point(991, 20)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(150, 26)
        Me.Button127.TabIndex = 7
        Me.Button127.Text = "CLEAR"
        '
        'Label233
        '
        Me.Label233.Location = New System.Drawing.Point(6, 50)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(110, 20)
        Me.Label233.TabIndex = 8
        Me.Label233.Text = "Name"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(120, 47)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(150, 20)
        Me.lblName.TabIndex = 9
        Me.lblName.Text = "---"
        '
        'Label234
        '
        Me.Label234.Location = New System.Drawing.Point(278, 50)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(110, 20)
        Me.Label234.TabIndex = 10
        Me.Label234.Text = "FREQ"
        '
        'lblFREQ
        '
        Me.lblFREQ.Location = New System.Drawing.Point(392, 47)
        Me.lblFREQ.Name = "lblFREQ"
        Me.lblFREQ.Size = New System.Drawing.Size(150, 20)
        Me.lblFREQ.TabIndex = 11
        Me.lblFREQ.Text = "---"
        '
        'Label236
        '
        Me.Label236.Location = New System.Drawing.Point(550, 50)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(110, 20)
        Me.Label236.TabIndex = 12
        Me.Label236.Text = "DIST"
        '
        'lblDIST
        '
        Me.lblDIST.Location = New System.Drawing.Point(664, 47)
        Me.lblDIST.Name = "lblDIST"
        Me.lblDIST.Size = New System.Drawing.Size(150, 20)
        Me.lblDIST.TabIndex = 13
        Me.lblDIST.Text = "---"
        '
        'Label237
        '
        Me.Label237.Location = New System.Drawing.Point(822, 55)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(110, 20)
        Me.Label237.TabIndex = 14
        Me.Label237.Text = "RANGE"
        '
        'lblRANGE
        '
        Me.lblRANGE.Location = New System.Drawing.Point(936, 52)
        Me.lblRANGE.Name = "lblRANGE"
        Me.lblRANGE.Size = New System.Drawing.Size(150, 20)
        Me.lblRANGE.TabIndex = 15
        Me.lblRANGE.Text = "---"
        '
        'Label225
        '
        Me.Label225.Location = New System.Drawing.Point(6, 76)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(110, 20)
        Me.Label225.TabIndex = 16
        Me.Label225.Text = "ELEV"
        '
        'lblELEV
        '
        Me.lblELEV.Location = New System.Drawing.Point(120, 73)
        Me.lblELEV.Name = "lblELEV"
        Me.lblELEV.Size = New System.Drawing.Size(150, 20)
        Me.lblELEV.TabIndex = 17
        Me.lblELEV.Text = "---"
        '
        'Label229
        '
        Me.Label229.Location = New System.Drawing.Point(278, 76)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(110, 20)
        Me.Label229.TabIndex = 18
        Me.Label229.Text = "BEAR"
        '
        'lblBEAR
        '
        Me.lblBEAR.Location = New System.Drawing.Point(392, 73)
        Me.lblBEAR.Name = "lblBEAR"
        Me.lblBEAR.Size = New System.Drawing.Size(150, 20)
        Me.lblBEAR.TabIndex = 19
        Me.lblBEAR.Text = "---"
        '
        'Label226
        '
        Me.Label226.Location = New System.Drawing.Point(550, 76)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(110, 20)
        Me.Label226.TabIndex = 20
        Me.Label226.Text = "RWY"
        '
        'lblRWY
        '
        Me.lblRWY.Location = New System.Drawing.Point(664, 73)
        Me.lblRWY.Name = "lblRWY"
        Me.lblRWY.Size = New System.Drawing.Size(150, 20)
        Me.lblRWY.TabIndex = 21
        Me.lblRWY.Text = "---"
        '
        'Label231
        '
        Me.Label231.Location = New System.Drawing.Point(822, 81)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(110, 20)
        Me.Label231.TabIndex = 22
        Me.Label231.Text = "SLOPE"
        '
        'lblSLOPE
        '
        Me.lblSLOPE.Location = New System.Drawing.Point(936, 78)
        Me.lblSLOPE.Name = "lblSLOPE"
        Me.lblSLOPE.Size = New System.Drawing.Size(150, 20)
        Me.lblSLOPE.TabIndex = 23
        Me.lblSLOPE.Text = "---"
        '
        'Label232
        '
        Me.Label232.Location = New System.Drawing.Point(6, 102)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(110, 20)
        Me.Label232.TabIndex = 24
        Me.Label232.Text = "LAT"
        '
        'Label240
        '
        Me.Label240.Location = New System.Drawing.Point(120, 99)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(150, 20)
        Me.Label240.TabIndex = 25
        Me.Label240.Text = "---"
        '
        'Label243
        '
        Me.Label243.Location = New System.Drawing.Point(278, 102)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(110, 20)
        Me.Label243.TabIndex = 26
        Me.Label243.Text = "LON"
        '
        'Label242
        '
        Me.Label242.Location = New System.Drawing.Point(392, 99)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(150, 20)
        Me.Label242.TabIndex = 27
        Me.Label242.Text = "---"
        '
        'Label241
        '
        Me.Label241.Location = New System.Drawing.Point(550, 102)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(110, 20)
        Me.Label241.TabIndex = 28
        Me.Label241.Text = "N/S"
        '
        'Label244
        '
        Me.Label244.Location = New System.Drawing.Point(664, 99)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(150, 20)
        Me.Label244.TabIndex = 29
        Me.Label244.Text = "---"
        '
        'Label238
        '
        Me.Label238.Location = New System.Drawing.Point(822, 107)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(110, 20)
        Me.Label238.TabIndex = 30
        Me.Label238.Text = "E/W"
        '
        'Label245
        '
        Me.Label245.Location = New System.Drawing.Point(936, 104)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(150, 20)
        Me.Label245.TabIndex = 31
        Me.Label245.Text = "---"
        '
        'Label235
        '
        Me.Label235.Location = New System.Drawing.Point(6, 128)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(110, 20)
        Me.Label235.TabIndex = 32
        Me.Label235.Text = "BEARING"
        '
        'Label431
        '
        Me.Label431.Location = New System.Drawing.Point(120, 125)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(150, 20)
        Me.Label431.TabIndex = 33
        Me.Label431.Text = "---"
        '
        'Button128
        '
        Me.Button128.Location = New System.Drawing.Point(1149, 20)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(150, 26)
        Me.Button128.TabIndex = 34
        Me.Button128.Text = "SEND TO NAV1"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(1094, 52)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton12.TabIndex = 35
        Me.RadioButton12.Text = "NAV1"
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(1094, 78)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton13.TabIndex = 36
        Me.RadioButton13.Text = "NAV2"
        '
        'Button133
        '
        Me.Button133.Location = New System.Drawing.Point(1094, 104)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(150, 26)
        Me.Button133.TabIndex = 37
        Me.Button133.Text = "USE AS POSITION"
        '
        'Label230
        '
        Me.Label230.Location = New System.Drawing.Point(278, 125)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(150, 20)
        Me.Label230.TabIndex = 38
        Me.Label230.Text = "Frequency (kHz)"
        '
        'Label239
        '
        Me.Label239.Location = New System.Drawing.Point(204, 9)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(110, 20)
        Me.Label239.TabIndex = 39
        Me.Label239.Text = "NAV DB"
        '
        'Label294
        '
        Me.Label294.Location = New System.Drawing.Point(318, 6)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(150, 20)
        Me.Label294.TabIndex = 40
        Me.Label294.Text = "---"
        '
        'Label222
        '
        Me.Label222.Location = New System.Drawing.Point(476, 9)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(110, 20)
        Me.Label222.TabIndex = 41
        Me.Label222.Text = "NAV DATA"
        '
        'Label298
        '
        Me.Label298.Location = New System.Drawing.Point(590, 6)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(330, 20)
        Me.Label298.TabIndex = 42
        Me.Label298.Text = "---"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ComboBox6)
        Me.GroupBox33.Controls.Add(Me.Label393)
        Me.GroupBox33.Controls.Add(Me.ID)
        Me.GroupBox33.Controls.Add(Me.Label228)
        Me.GroupBox33.Controls.Add(Me.ComboBox7)
        Me.GroupBox33.Controls.Add(Me.Label227)
        Me.GroupBox33.Controls.Add(Me.Button127)
        Me.GroupBox33.Controls.Add(Me.lblName)
        Me.GroupBox33.Controls.Add(Me.Label233)
        Me.GroupBox33.Controls.Add(Me.lblFREQ)
        Me.GroupBox33.Controls.Add(Me.Label234)
        Me.GroupBox33.Controls.Add(Me.lblDIST)
        Me.GroupBox33.Controls.Add(Me.Label236)
        Me.GroupBox33.Controls.Add(Me.lblRANGE)
        Me.GroupBox33.Controls.Add(Me.Label237)
        Me.GroupBox33.Controls.Add(Me.lblELEV)
        Me.GroupBox33.Controls.Add(Me.Label225)
        Me.GroupBox33.Controls.Add(Me.lblBEAR)
        Me.GroupBox33.Controls.Add(Me.Label229)
        Me.GroupBox33.Controls.Add(Me.lblRWY)
        Me.GroupBox33.Controls.Add(Me.Label226)
        Me.GroupBox33.Controls.Add(Me.lblSLOPE)
        Me.GroupBox33.Controls.Add(Me.Label231)
        Me.GroupBox33.Controls.Add(Me.Label240)
        Me.GroupBox33.Controls.Add(Me.Label232)
        Me.GroupBox33.Controls.Add(Me.Label242)
        Me.GroupBox33.Controls.Add(Me.Label243)
        Me.GroupBox33.Controls.Add(Me.Label244)
        Me.GroupBox33.Controls.Add(Me.Label241)
        Me.GroupBox33.Controls.Add(Me.Label245)
        Me.GroupBox33.Controls.Add(Me.Label238)
        Me.GroupBox33.Controls.Add(Me.Label431)
        Me.GroupBox33.Controls.Add(Me.Label235)
        Me.GroupBox33.Controls.Add(Me.Button128)
        Me.GroupBox33.Controls.Add(Me.RadioButton12)
        Me.GroupBox33.Controls.Add(Me.RadioButton13)
        Me.GroupBox33.Controls.Add(Me.Button133)
        Me.GroupBox33.Controls.Add(Me.Label230)
        Me.GroupBox33.Enabled = False
        Me.GroupBox33.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1312, 156)
        Me.GroupBox33.TabIndex = 5
        Me.GroupBox33.Text = "NAVAID LOOK-UP"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.chkNAV)
        Me.TabPage11.Controls.Add(Me.Label294)
        Me.TabPage11.Controls.Add(Me.Label239)
        Me.TabPage11.Controls.Add(Me.Label298)
        Me.TabPage11.Controls.Add(Me.Label222)
        Me.TabPage11.Controls.Add(Me.GroupBox33)
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1324, 416)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "NAVAIDS"
        '
        'CheckBox141
        '
        Me.CheckBox141.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox141.TabIndex = 0
        Me.CheckBox141.Text = "COM1"
        '
        'CheckBox142
        '
        Me.CheckBox142.Location = New System.Drawing.Point(206, 20)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox142.TabIndex = 1
        Me.CheckBox142.Text = "COM2"
        '
        'CheckBox139
        '
        Me.CheckBox139.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox139.TabIndex = 2
        Me.CheckBox139.Text = "NAV1"
        '
        'CheckBox140
        '
        Me.CheckBox140.Location = New System.Drawing.Point(206, 46)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox140.TabIndex = 3
        Me.CheckBox140.Text = "NAV2"
        '
        'CheckBox134
        '
        Me.CheckBox134.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox134.TabIndex = 4
        Me.CheckBox134.Text = "MKR"
        '
        'CheckBox137
        '
        Me.CheckBox137.Location = New System.Drawing.Point(206, 72)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox137.TabIndex = 5
        Me.CheckBox137.Text = "ALL"
        '
        'CheckBox138
        '
        Me.CheckBox138.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox138.TabIndex = 6
        Me.CheckBox138.Text = "NONE"
        '
        'CheckBox136
        '
        Me.CheckBox136.Location = New System.Drawing.Point(206, 98)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox136.TabIndex = 7
        Me.CheckBox136.Text = "DME"
        '
        'CheckBox135
        '
        Me.CheckBox135.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox135.TabIndex = 8
        Me.CheckBox135.Text = "SPKR"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.CheckBox141)
        Me.GroupBox46.Controls.Add(Me.CheckBox142)
        Me.GroupBox46.Controls.Add(Me.CheckBox139)
        Me.GroupBox46.Controls.Add(Me.CheckBox140)
        Me.GroupBox46.Controls.Add(Me.CheckBox134)
        Me.GroupBox46.Controls.Add(Me.CheckBox137)
        Me.GroupBox46.Controls.Add(Me.CheckBox138)
        Me.GroupBox46.Controls.Add(Me.CheckBox136)
        Me.GroupBox46.Controls.Add(Me.CheckBox135)
        Me.GroupBox46.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(404, 152)
        Me.GroupBox46.TabIndex = 0
        Me.GroupBox46.Text = "AUDIO SELECT"
        '
        'CheckBox143
        '
        Me.CheckBox143.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox143.Name = "CheckBox143"
        Me.CheckBox143.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox143.TabIndex = 0
        Me.CheckBox143.Text = "AUDIO OPTIONS"
        '
        'Label407
        '
        Me.Label407.Location = New System.Drawing.Point(8, 49)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(110, 20)
        Me.Label407.TabIndex = 1
        Me.Label407.Text = "COM AUDIO"
        '
        'ComboBox12
        '
        Me.ComboBox12.Items.AddRange(New Object() {"COM1", "COM2", "COM BOTH"})
        Me.ComboBox12.Location = New System.Drawing.Point(122, 46)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox12.TabIndex = 2
        '
        'Label408
        '
        Me.Label408.Location = New System.Drawing.Point(8, 76)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(110, 20)
        Me.Label408.TabIndex = 3
        Me.Label408.Text = "NAV AUDIO"
        '
        'ComboBox13
        '
        Me.ComboBox13.Items.AddRange(New Object() {"NAV1", "NAV2", "ADF", "DME"})
        Me.ComboBox13.Location = New System.Drawing.Point(122, 73)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox13.TabIndex = 4
        '
        'PictureBox63
        '
        Me.PictureBox63.Location = New System.Drawing.Point(8, 100)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox63.TabIndex = 5
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.CheckBox143)
        Me.GroupBox47.Controls.Add(Me.ComboBox12)
        Me.GroupBox47.Controls.Add(Me.Label407)
        Me.GroupBox47.Controls.Add(Me.ComboBox13)
        Me.GroupBox47.Controls.Add(Me.Label408)
        Me.GroupBox47.Controls.Add(Me.PictureBox63)
        Me.GroupBox47.Enabled = False
        Me.GroupBox47.Location = New System.Drawing.Point(418, 6)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(270, 156)
        Me.GroupBox47.TabIndex = 1
        Me.GroupBox47.Text = "AUDIO OPTIONS"
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.GroupBox46)
        Me.TabPage21.Controls.Add(Me.GroupBox47)
        Me.TabPage21.AutoScroll = True
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(1324, 416)
        Me.TabPage21.TabIndex = 2
        Me.TabPage21.Text = "AUDIO PANEL"
        '
        'ListView1
        '
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Location = New System.Drawing.Point(6, 6)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(500, 150)
        Me.ListView1.TabIndex = 0
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.ListView1)
        Me.TabPage22.AutoScroll = True
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(1324, 416)
        Me.TabPage22.TabIndex = 3
        Me.TabPage22.Text = "LIST"
        '
        'TabControl7
        '
        Me.TabControl7.Controls.Add(Me.TabPage20)
        Me.TabControl7.Controls.Add(Me.TabPage11)
        Me.TabControl7.Controls.Add(Me.TabPage21)
        Me.TabControl7.Controls.Add(Me.TabPage22)
        Me.TabControl7.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl7.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl7.Location = New System.Drawing.Point(6, 6)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.Size = New System.Drawing.Size(1332, 442)
        Me.TabControl7.TabIndex = 0
        '
        'NAVCOM
        '
        Me.NAVCOM.Controls.Add(Me.TabControl7)
        Me.NAVCOM.AutoScroll = True
        Me.NAVCOM.Location = New System.Drawing.Point(4, 22)
        Me.NAVCOM.Name = "NAVCOM"
        Me.NAVCOM.TabIndex = 8
        Me.NAVCOM.Text = "NAVCOM"
        '
        'chkEnableAIRadar
        '
        Me.chkEnableAIRadar.Location = New System.Drawing.Point(6, 6)
        Me.chkEnableAIRadar.Name = "chkEnableAIRadar"
        Me.chkEnableAIRadar.Size = New System.Drawing.Size(190, 20)
        Me.chkEnableAIRadar.TabIndex = 0
        Me.chkEnableAIRadar.Text = "RADAR ON"
        '
        'chkShowAirborneAI
        '
        Me.chkShowAirborneAI.Location = New System.Drawing.Point(204, 6)
        Me.chkShowAirborneAI.Name = "chkShowAirborneAI"
        Me.chkShowAirborneAI.Size = New System.Drawing.Size(190, 20)
        Me.chkShowAirborneAI.TabIndex = 1
        Me.chkShowAirborneAI.Text = "AIRBORNE"
        '
        'chkShowGroundAI
        '
        Me.chkShowGroundAI.Location = New System.Drawing.Point(402, 6)
        Me.chkShowGroundAI.Name = "chkShowGroundAI"
        Me.chkShowGroundAI.Size = New System.Drawing.Size(190, 20)
        Me.chkShowGroundAI.TabIndex = 2
        Me.chkShowGroundAI.Text = "GROUND"
        '
        'Label394
        '
        Me.Label394.Location = New System.Drawing.Point(600, 9)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(110, 20)
        Me.Label394.TabIndex = 3
        Me.Label394.Text = "RANGE (NM)"
        '
        'cbxRadarRange
        '
        Me.cbxRadarRange.Items.AddRange(New Object() {"1", "5", "10", "20", "30", "40", "50"})
        Me.cbxRadarRange.Location = New System.Drawing.Point(714, 6)
        Me.cbxRadarRange.Name = "cbxRadarRange"
        Me.cbxRadarRange.Size = New System.Drawing.Size(140, 21)
        Me.cbxRadarRange.TabIndex = 4
        '
        'Label289
        '
        Me.Label289.Location = New System.Drawing.Point(862, 9)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(110, 20)
        Me.Label289.TabIndex = 5
        Me.Label289.Text = "RANGE"
        '
        'Label297
        '
        Me.Label297.Location = New System.Drawing.Point(976, 6)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(150, 20)
        Me.Label297.TabIndex = 6
        Me.Label297.Text = "---"
        '
        'pnlAIRadar
        '
        Me.pnlAIRadar.Location = New System.Drawing.Point(6, 32)
        Me.pnlAIRadar.Name = "pnlAIRadar"
        Me.pnlAIRadar.Size = New System.Drawing.Size(420, 420)
        Me.pnlAIRadar.TabIndex = 7
        '
        'Label296
        '
        Me.Label296.Location = New System.Drawing.Point(8, 23)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(111, 20)
        Me.Label296.TabIndex = 0
        Me.Label296.Text = "TARGET CALLSIGN"
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(123, 20)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(110, 20)
        Me.TextBox82.TabIndex = 1
        '
        'Label283
        '
        Me.Label283.Location = New System.Drawing.Point(241, 23)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(110, 20)
        Me.Label283.TabIndex = 2
        Me.Label283.Text = "DISTANCE (NM)"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(355, 20)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(110, 20)
        Me.TextBox83.TabIndex = 3
        '
        'Label282
        '
        Me.Label282.Location = New System.Drawing.Point(8, 49)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(110, 20)
        Me.Label282.TabIndex = 4
        Me.Label282.Text = "BEARING"
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(122, 46)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(110, 20)
        Me.TextBox84.TabIndex = 5
        '
        'Label286
        '
        Me.Label286.Location = New System.Drawing.Point(240, 49)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(110, 20)
        Me.Label286.TabIndex = 6
        Me.Label286.Text = "TRACK"
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(354, 46)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(110, 20)
        Me.TextBox78.TabIndex = 7
        '
        'Label285
        '
        Me.Label285.Location = New System.Drawing.Point(8, 75)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(110, 20)
        Me.Label285.TabIndex = 8
        Me.Label285.Text = "GS (kt)"
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(122, 72)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(110, 20)
        Me.TextBox79.TabIndex = 9
        '
        'Label288
        '
        Me.Label288.Location = New System.Drawing.Point(240, 75)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(110, 20)
        Me.Label288.TabIndex = 10
        Me.Label288.Text = "ALT (ft)"
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(354, 72)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(110, 20)
        Me.TextBox80.TabIndex = 11
        '
        'Label287
        '
        Me.Label287.Location = New System.Drawing.Point(8, 101)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(110, 20)
        Me.Label287.TabIndex = 12
        Me.Label287.Text = "V/S (ft/min)"
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(122, 98)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(110, 20)
        Me.TextBox81.TabIndex = 13
        '
        'CheckBox126
        '
        Me.CheckBox126.Location = New System.Drawing.Point(240, 98)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox126.TabIndex = 14
        Me.CheckBox126.Text = "TCAS TARGET OFF"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.TextBox82)
        Me.GroupBox39.Controls.Add(Me.Label296)
        Me.GroupBox39.Controls.Add(Me.TextBox83)
        Me.GroupBox39.Controls.Add(Me.Label283)
        Me.GroupBox39.Controls.Add(Me.TextBox84)
        Me.GroupBox39.Controls.Add(Me.Label282)
        Me.GroupBox39.Controls.Add(Me.TextBox78)
        Me.GroupBox39.Controls.Add(Me.Label286)
        Me.GroupBox39.Controls.Add(Me.TextBox79)
        Me.GroupBox39.Controls.Add(Me.Label285)
        Me.GroupBox39.Controls.Add(Me.TextBox80)
        Me.GroupBox39.Controls.Add(Me.Label288)
        Me.GroupBox39.Controls.Add(Me.TextBox81)
        Me.GroupBox39.Controls.Add(Me.Label287)
        Me.GroupBox39.Controls.Add(Me.CheckBox126)
        Me.GroupBox39.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(473, 126)
        Me.GroupBox39.TabIndex = 0
        Me.GroupBox39.Text = "TCAS TARGET"
        '
        'RadioButton21
        '
        Me.RadioButton21.Location = New System.Drawing.Point(487, 6)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton21.TabIndex = 1
        Me.RadioButton21.Text = "LEVEL"
        '
        'RadioButton22
        '
        Me.RadioButton22.Location = New System.Drawing.Point(685, 6)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton22.TabIndex = 2
        Me.RadioButton22.Text = "CLIMB"
        '
        'RadioButton23
        '
        Me.RadioButton23.Location = New System.Drawing.Point(883, 6)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(190, 20)
        Me.RadioButton23.TabIndex = 3
        Me.RadioButton23.Text = "DESCEND"
        '
        'Label374
        '
        Me.Label374.Location = New System.Drawing.Point(1081, 9)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(110, 20)
        Me.Label374.TabIndex = 4
        Me.Label374.Text = "ALT DIFF (ft)"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(1195, 6)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(110, 20)
        Me.TextBox105.TabIndex = 5
        '
        'Label284
        '
        Me.Label284.Location = New System.Drawing.Point(487, 35)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(153, 20)
        Me.Label284.TabIndex = 6
        Me.Label284.Text = "TARGET DIST (x0.5 NM)"
        '
        'TrackBar6
        '
        Me.TrackBar6.Maximum = 40
        Me.TrackBar6.Location = New System.Drawing.Point(644, 32)
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar6.TabIndex = 7
        '
        'Label377
        '
        Me.Label377.Location = New System.Drawing.Point(802, 35)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(110, 20)
        Me.Label377.TabIndex = 8
        Me.Label377.Text = "TARGET DIST"
        '
        'Label376
        '
        Me.Label376.Location = New System.Drawing.Point(916, 32)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(150, 20)
        Me.Label376.TabIndex = 9
        Me.Label376.Text = "0 nm"
        '
        'Label1039
        '
        Me.Label1039.Location = New System.Drawing.Point(802, 61)
        Me.Label1039.Name = "Label1039"
        Me.Label1039.Size = New System.Drawing.Size(132, 20)
        Me.Label1039.TabIndex = 10
        Me.Label1039.Text = "CLOSURE (x0.5 min)"
        '
        'TrackBar7
        '
        Me.TrackBar7.Maximum = 20
        Me.TrackBar7.Location = New System.Drawing.Point(938, 58)
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar7.TabIndex = 11
        '
        'Label378
        '
        Me.Label378.Location = New System.Drawing.Point(1096, 32)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(150, 20)
        Me.Label378.TabIndex = 12
        Me.Label378.Text = "0 min"
        '
        'PictureBox50
        '
        Me.PictureBox50.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox50.TabIndex = 0
        '
        'PictureBox51
        '
        Me.PictureBox51.Location = New System.Drawing.Point(62, 6)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox51.TabIndex = 1
        '
        'PictureBox52
        '
        Me.PictureBox52.Location = New System.Drawing.Point(118, 6)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox52.TabIndex = 2
        '
        'PictureBox53
        '
        Me.PictureBox53.Location = New System.Drawing.Point(174, 6)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox53.TabIndex = 3
        '
        'PictureBox54
        '
        Me.PictureBox54.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox54.TabIndex = 4
        '
        'PictureBox55
        '
        Me.PictureBox55.Location = New System.Drawing.Point(62, 60)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox55.TabIndex = 5
        '
        'PictureBox56
        '
        Me.PictureBox56.Location = New System.Drawing.Point(118, 60)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox56.TabIndex = 6
        '
        'PictureBox57
        '
        Me.PictureBox57.Location = New System.Drawing.Point(174, 60)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox57.TabIndex = 7
        '
        'PictureBox58
        '
        Me.PictureBox58.Location = New System.Drawing.Point(6, 114)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox58.TabIndex = 8
        '
        'PictureBox59
        '
        Me.PictureBox59.Location = New System.Drawing.Point(62, 114)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox59.TabIndex = 9
        '
        'PictureBox60
        '
        Me.PictureBox60.Location = New System.Drawing.Point(118, 114)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox60.TabIndex = 10
        '
        'PictureBox61
        '
        Me.PictureBox61.Location = New System.Drawing.Point(174, 114)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox61.TabIndex = 11
        '
        'PictureBox62
        '
        Me.PictureBox62.Location = New System.Drawing.Point(6, 168)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox62.TabIndex = 12
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.PictureBox50)
        Me.Panel9.Controls.Add(Me.PictureBox51)
        Me.Panel9.Controls.Add(Me.PictureBox52)
        Me.Panel9.Controls.Add(Me.PictureBox53)
        Me.Panel9.Controls.Add(Me.PictureBox54)
        Me.Panel9.Controls.Add(Me.PictureBox55)
        Me.Panel9.Controls.Add(Me.PictureBox56)
        Me.Panel9.Controls.Add(Me.PictureBox57)
        Me.Panel9.Controls.Add(Me.PictureBox58)
        Me.Panel9.Controls.Add(Me.PictureBox59)
        Me.Panel9.Controls.Add(Me.PictureBox60)
        Me.Panel9.Controls.Add(Me.PictureBox61)
        Me.Panel9.Controls.Add(Me.PictureBox62)
        Me.Panel9.Location = New System.Drawing.Point(487, 83)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(228, 224)
        Me.Panel9.TabIndex = 13
        '
        'CheckBox133
        '
        Me.CheckBox133.Location = New System.Drawing.Point(1096, 58)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox133.TabIndex = 14
        Me.CheckBox133.Text = "COMPUTE TARGET"
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.GroupBox39)
        Me.TabPage24.Controls.Add(Me.RadioButton21)
        Me.TabPage24.Controls.Add(Me.RadioButton22)
        Me.TabPage24.Controls.Add(Me.RadioButton23)
        Me.TabPage24.Controls.Add(Me.TextBox105)
        Me.TabPage24.Controls.Add(Me.Label374)
        Me.TabPage24.Controls.Add(Me.TrackBar6)
        Me.TabPage24.Controls.Add(Me.Label284)
        Me.TabPage24.Controls.Add(Me.Label376)
        Me.TabPage24.Controls.Add(Me.Label377)
        Me.TabPage24.Controls.Add(Me.TrackBar7)
        Me.TabPage24.Controls.Add(Me.Label1039)
        Me.TabPage24.Controls.Add(Me.Label378)
        Me.TabPage24.Controls.Add(Me.Panel9)
        Me.TabPage24.Controls.Add(Me.CheckBox133)
        Me.TabPage24.AutoScroll = True
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(1324, 319)
        Me.TabPage24.TabIndex = 0
        Me.TabPage24.Text = "TCAS TARGET"
        '
        'GroupBox41
        '
        Me.GroupBox41.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.Text = ""
        '
        'GroupBox44
        '
        Me.GroupBox44.Location = New System.Drawing.Point(74, 6)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox44.TabIndex = 1
        Me.GroupBox44.Text = ""
        '
        'GroupBox45
        '
        Me.GroupBox45.Location = New System.Drawing.Point(142, 6)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox45.TabIndex = 2
        Me.GroupBox45.Text = ""
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.GroupBox41)
        Me.TabPage25.Controls.Add(Me.GroupBox44)
        Me.TabPage25.Controls.Add(Me.GroupBox45)
        Me.TabPage25.AutoScroll = True
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(1324, 319)
        Me.TabPage25.TabIndex = 1
        Me.TabPage25.Text = "MORE"
        '
        'TabControl8
        '
        Me.TabControl8.Controls.Add(Me.TabPage24)
        Me.TabControl8.Controls.Add(Me.TabPage25)
        Me.TabControl8.Location = New System.Drawing.Point(6, 458)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.Size = New System.Drawing.Size(1332, 345)
        Me.TabControl8.TabIndex = 8
        '
        'Label395
        '
        Me.Label395.Location = New System.Drawing.Point(6, 812)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(110, 20)
        Me.Label395.TabIndex = 9
        Me.Label395.Text = "RADAR"
        '
        'Label295
        '
        Me.Label295.Location = New System.Drawing.Point(120, 809)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(150, 20)
        Me.Label295.TabIndex = 10
        Me.Label295.Text = "---"
        '
        'Label396
        '
        Me.Label396.Location = New System.Drawing.Point(278, 812)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(110, 20)
        Me.Label396.TabIndex = 11
        Me.Label396.Text = "SIM DATE/TIME"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(392, 809)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(110, 20)
        Me.TextBox113.TabIndex = 12
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.chkEnableAIRadar)
        Me.TabPage12.Controls.Add(Me.chkShowAirborneAI)
        Me.TabPage12.Controls.Add(Me.chkShowGroundAI)
        Me.TabPage12.Controls.Add(Me.cbxRadarRange)
        Me.TabPage12.Controls.Add(Me.Label394)
        Me.TabPage12.Controls.Add(Me.Label297)
        Me.TabPage12.Controls.Add(Me.Label289)
        Me.TabPage12.Controls.Add(Me.pnlAIRadar)
        Me.TabPage12.Controls.Add(Me.TabControl8)
        Me.TabPage12.Controls.Add(Me.Label295)
        Me.TabPage12.Controls.Add(Me.Label395)
        Me.TabPage12.Controls.Add(Me.TextBox113)
        Me.TabPage12.Controls.Add(Me.Label396)
        Me.TabPage12.AutoScroll = True
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.TabIndex = 9
        Me.TabPage12.Text = "TRAFFIC"
        '
        'Button190
        '
        Me.Button190.Location = New System.Drawing.Point(8, 20)
        Me.Button190.Name = "Button190"
        Me.Button190.Size = New System.Drawing.Size(150, 26)
        Me.Button190.TabIndex = 0
        Me.Button190.Text = "WEB: instructorstation.example"
        '
        'Button191
        '
        Me.Button191.Location = New System.Drawing.Point(166, 20)
        Me.Button191.Name = "Button191"
        Me.Button191.Size = New System.Drawing.Size(150, 26)
        Me.Button191.TabIndex = 1
        Me.Button191.Text = "WEB: instructorstation.example"
        '
        'Button192
        '
        Me.Button192.Location = New System.Drawing.Point(8, 52)
        Me.Button192.Name = "Button192"
        Me.Button192.Size = New System.Drawing.Size(150, 26)
        Me.Button192.TabIndex = 2
        Me.Button192.Text = "WEB: instructorstation.example"
        '
        'Button193
        '
        Me.Button193.Location = New System.Drawing.Point(166, 52)
        Me.Button193.Name = "Button193"
        Me.Button193.Size = New System.Drawing.Size(150, 26)
        Me.Button193.TabIndex = 3
        Me.Button193.Text = "WEB: cockpitbuilders.com"
        '
        'Button194
        '
        Me.Button194.Location = New System.Drawing.Point(8, 84)
        Me.Button194.Name = "Button194"
        Me.Button194.Size = New System.Drawing.Size(150, 26)
        Me.Button194.TabIndex = 4
        Me.Button194.Text = "WEB: instructorstation.example"
        '
        'Button195
        '
        Me.Button195.Location = New System.Drawing.Point(166, 84)
        Me.Button195.Name = "Button195"
        Me.Button195.Size = New System.Drawing.Size(150, 26)
        Me.Button195.TabIndex = 5
        Me.Button195.Text = "WEB: itunes.apple.com"
        '
        'Button196
        '
        Me.Button196.Location = New System.Drawing.Point(8, 116)
        Me.Button196.Name = "Button196"
        Me.Button196.Size = New System.Drawing.Size(150, 26)
        Me.Button196.TabIndex = 6
        Me.Button196.Text = "WEB: instructorstation.example"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Button190)
        Me.GroupBox42.Controls.Add(Me.Button191)
        Me.GroupBox42.Controls.Add(Me.Button192)
        Me.GroupBox42.Controls.Add(Me.Button193)
        Me.GroupBox42.Controls.Add(Me.Button194)
        Me.GroupBox42.Controls.Add(Me.Button195)
        Me.GroupBox42.Controls.Add(Me.Button196)
        Me.GroupBox42.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(324, 150)
        Me.GroupBox42.TabIndex = 0
        Me.GroupBox42.Text = "WEB LINKS"
        '
        'GroupBox43
        '
        Me.GroupBox43.Location = New System.Drawing.Point(338, 6)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox43.TabIndex = 1
        Me.GroupBox43.Text = ""
        '
        'GroupBox49
        '
        Me.GroupBox49.Location = New System.Drawing.Point(406, 6)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox49.TabIndex = 2
        Me.GroupBox49.Text = ""
        '
        'GroupBox50
        '
        Me.GroupBox50.Location = New System.Drawing.Point(474, 6)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox50.TabIndex = 3
        Me.GroupBox50.Text = ""
        '
        'GroupBox51
        '
        Me.GroupBox51.Location = New System.Drawing.Point(542, 6)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox51.TabIndex = 4
        Me.GroupBox51.Text = ""
        '
        'GroupBox52
        '
        Me.GroupBox52.Location = New System.Drawing.Point(610, 6)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(60, 8)
        Me.GroupBox52.TabIndex = 5
        Me.GroupBox52.Text = ""
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Location = New System.Drawing.Point(6, 6)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(120, 120)
        Me.LogoPictureBox.TabIndex = 0
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(134, 6)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(400, 20)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = ""
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Location = New System.Drawing.Point(542, 6)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(400, 20)
        Me.LabelCopyright.TabIndex = 2
        Me.LabelCopyright.Text = ""
        '
        'LabelProductName
        '
        Me.LabelProductName.Location = New System.Drawing.Point(6, 135)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(400, 20)
        Me.LabelProductName.TabIndex = 3
        Me.LabelProductName.Text = "DESCRIPTION"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDescription.Location = New System.Drawing.Point(410, 132)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(500, 120)
        Me.TextBoxDescription.TabIndex = 4
        '
        'Label372
        '
        Me.Label372.ForeColor = System.Drawing.Color.Blue
        Me.Label372.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label372.Location = New System.Drawing.Point(918, 132)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(250, 20)
        Me.Label372.TabIndex = 5
        Me.Label372.Text = "www.instructorstation.example"
        '
        'Label373
        '
        Me.Label373.ForeColor = System.Drawing.Color.Blue
        Me.Label373.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label373.Location = New System.Drawing.Point(6, 258)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(250, 20)
        Me.Label373.TabIndex = 6
        Me.Label373.Text = "support@instructorstation.example"
        '
        'PictureBox48
        '
        Me.PictureBox48.Location = New System.Drawing.Point(264, 258)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox48.TabIndex = 7
        '
        'PictureBox49
        '
        Me.PictureBox49.Location = New System.Drawing.Point(320, 258)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox49.TabIndex = 8
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LogoPictureBox)
        Me.Panel8.Controls.Add(Me.LabelVersion)
        Me.Panel8.Controls.Add(Me.LabelCopyright)
        Me.Panel8.Controls.Add(Me.TextBoxDescription)
        Me.Panel8.Controls.Add(Me.LabelProductName)
        Me.Panel8.Controls.Add(Me.Label372)
        Me.Panel8.Controls.Add(Me.Label373)
        Me.Panel8.Controls.Add(Me.PictureBox48)
        Me.Panel8.Controls.Add(Me.PictureBox49)
        Me.Panel8.Location = New System.Drawing.Point(6, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1174, 314)
        Me.Panel8.TabIndex = 0
        '
        'TabPage57
        '
        Me.TabPage57.Controls.Add(Me.Panel8)
        Me.TabPage57.AutoScroll = True
        Me.TabPage57.Location = New System.Drawing.Point(4, 22)
        Me.TabPage57.Name = "TabPage57"
        Me.TabPage57.Size = New System.Drawing.Size(1324, 332)
        Me.TabPage57.TabIndex = 0
        Me.TabPage57.Text = "ABOUT"
        '
        'TabPage14
        '
        Me.TabPage14.AutoScroll = True
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(1324, 332)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "HELP"
        '
        'TabPage16
        '
        Me.TabPage16.AutoScroll = True
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(1324, 332)
        Me.TabPage16.TabIndex = 2
        Me.TabPage16.Text = "LINKS"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "(not used)"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(120, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(110, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(238, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 20)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "(not used)"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(352, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(110, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(470, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 20)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "(not used)"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(584, 6)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(110, 20)
        Me.TextBox3.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(702, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 20)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "(not used)"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(816, 6)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(110, 20)
        Me.TextBox4.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(934, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 20)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "(not used)"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(1048, 6)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(110, 20)
        Me.TextBox5.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 20)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "(not used)"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(120, 32)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(110, 20)
        Me.TextBox6.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(238, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 20)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "(not used)"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(352, 32)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(110, 20)
        Me.TextBox7.TabIndex = 13
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(470, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 20)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "(not used)"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(584, 32)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(110, 20)
        Me.TextBox8.TabIndex = 15
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(702, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 20)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "(not used)"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(816, 32)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(110, 20)
        Me.TextBox9.TabIndex = 17
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(934, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 20)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "(not used)"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(1048, 32)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(110, 20)
        Me.TextBox10.TabIndex = 19
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 61)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 20)
        Me.Label31.TabIndex = 20
        Me.Label31.Text = "(not used)"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(120, 58)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(110, 20)
        Me.TextBox11.TabIndex = 21
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(238, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 20)
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "(not used)"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(352, 58)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(110, 20)
        Me.TextBox12.TabIndex = 23
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(470, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 20)
        Me.Label33.TabIndex = 24
        Me.Label33.Text = "(not used)"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(584, 58)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(110, 20)
        Me.TextBox13.TabIndex = 25
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(702, 61)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(110, 20)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "(not used)"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(816, 58)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(110, 20)
        Me.TextBox14.TabIndex = 27
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(934, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 20)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "(not used)"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(1048, 58)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(110, 20)
        Me.TextBox15.TabIndex = 29
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 87)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 20)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "(not used)"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(120, 84)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(110, 20)
        Me.TextBox16.TabIndex = 31
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(238, 87)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 20)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "(not used)"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(352, 84)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(110, 20)
        Me.TextBox17.TabIndex = 33
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(470, 87)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 20)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "(not used)"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(584, 84)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(110, 20)
        Me.TextBox18.TabIndex = 35
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(702, 87)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 20)
        Me.Label39.TabIndex = 36
        Me.Label39.Text = "(not used)"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(816, 84)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(110, 20)
        Me.TextBox19.TabIndex = 37
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(934, 87)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 20)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "(not used)"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(1048, 84)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(110, 20)
        Me.TextBox20.TabIndex = 39
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 113)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(110, 20)
        Me.Label41.TabIndex = 40
        Me.Label41.Text = "(not used)"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(120, 110)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(110, 20)
        Me.TextBox21.TabIndex = 41
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(238, 113)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 20)
        Me.Label42.TabIndex = 42
        Me.Label42.Text = "(not used)"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(352, 110)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(110, 20)
        Me.TextBox22.TabIndex = 43
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(470, 113)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(110, 20)
        Me.Label43.TabIndex = 44
        Me.Label43.Text = "(not used)"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(584, 110)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(110, 20)
        Me.TextBox23.TabIndex = 45
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(702, 113)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(110, 20)
        Me.Label44.TabIndex = 46
        Me.Label44.Text = "(not used)"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(816, 110)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(110, 20)
        Me.TextBox24.TabIndex = 47
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(934, 113)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(110, 20)
        Me.Label45.TabIndex = 48
        Me.Label45.Text = "(not used)"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(1048, 110)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(110, 20)
        Me.TextBox25.TabIndex = 49
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(6, 139)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(110, 20)
        Me.Label46.TabIndex = 50
        Me.Label46.Text = "(not used)"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(120, 136)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(110, 20)
        Me.TextBox26.TabIndex = 51
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(238, 139)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 20)
        Me.Label47.TabIndex = 52
        Me.Label47.Text = "(not used)"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(352, 136)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(110, 20)
        Me.TextBox27.TabIndex = 53
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(470, 139)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 20)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "(not used)"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(584, 136)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(110, 20)
        Me.TextBox28.TabIndex = 55
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(702, 139)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(110, 20)
        Me.Label49.TabIndex = 56
        Me.Label49.Text = "(not used)"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(816, 136)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(110, 20)
        Me.TextBox29.TabIndex = 57
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(934, 139)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(110, 20)
        Me.Label50.TabIndex = 58
        Me.Label50.Text = "(not used)"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(1048, 136)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(110, 20)
        Me.TextBox30.TabIndex = 59
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(6, 162)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox2.TabIndex = 60
        Me.CheckBox2.Text = "(not used)"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(204, 162)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(190, 20)
        Me.CheckBox3.TabIndex = 61
        Me.CheckBox3.Text = "(not used)"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(402, 162)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(150, 26)
        Me.Button3.TabIndex = 62
        Me.Button3.Text = "(not used)"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(560, 162)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(150, 26)
        Me.Button4.TabIndex = 63
        Me.Button4.Text = "(not used)"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(718, 162)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(150, 26)
        Me.Button5.TabIndex = 64
        Me.Button5.Text = "(not used)"
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.TextBox1)
        Me.TabPage33.Controls.Add(Me.Label21)
        Me.TabPage33.Controls.Add(Me.TextBox2)
        Me.TabPage33.Controls.Add(Me.Label22)
        Me.TabPage33.Controls.Add(Me.TextBox3)
        Me.TabPage33.Controls.Add(Me.Label23)
        Me.TabPage33.Controls.Add(Me.TextBox4)
        Me.TabPage33.Controls.Add(Me.Label24)
        Me.TabPage33.Controls.Add(Me.TextBox5)
        Me.TabPage33.Controls.Add(Me.Label25)
        Me.TabPage33.Controls.Add(Me.TextBox6)
        Me.TabPage33.Controls.Add(Me.Label26)
        Me.TabPage33.Controls.Add(Me.TextBox7)
        Me.TabPage33.Controls.Add(Me.Label27)
        Me.TabPage33.Controls.Add(Me.TextBox8)
        Me.TabPage33.Controls.Add(Me.Label28)
        Me.TabPage33.Controls.Add(Me.TextBox9)
        Me.TabPage33.Controls.Add(Me.Label29)
        Me.TabPage33.Controls.Add(Me.TextBox10)
        Me.TabPage33.Controls.Add(Me.Label30)
        Me.TabPage33.Controls.Add(Me.TextBox11)
        Me.TabPage33.Controls.Add(Me.Label31)
        Me.TabPage33.Controls.Add(Me.TextBox12)
        Me.TabPage33.Controls.Add(Me.Label32)
        Me.TabPage33.Controls.Add(Me.TextBox13)
        Me.TabPage33.Controls.Add(Me.Label33)
        Me.TabPage33.Controls.Add(Me.TextBox14)
        Me.TabPage33.Controls.Add(Me.Label34)
        Me.TabPage33.Controls.Add(Me.TextBox15)
        Me.TabPage33.Controls.Add(Me.Label35)
        Me.TabPage33.Controls.Add(Me.TextBox16)
        Me.TabPage33.Controls.Add(Me.Label36)
        Me.TabPage33.Controls.Add(Me.TextBox17)
        Me.TabPage33.Controls.Add(Me.Label37)
        Me.TabPage33.Controls.Add(Me.TextBox18)
        Me.TabPage33.Controls.Add(Me.Label38)
        Me.TabPage33.Controls.Add(Me.TextBox19)
        Me.TabPage33.Controls.Add(Me.Label39)
        Me.TabPage33.Controls.Add(Me.TextBox20)
        Me.TabPage33.Controls.Add(Me.Label40)
        Me.TabPage33.Controls.Add(Me.TextBox21)
        Me.TabPage33.Controls.Add(Me.Label41)
        Me.TabPage33.Controls.Add(Me.TextBox22)
        Me.TabPage33.Controls.Add(Me.Label42)
        Me.TabPage33.Controls.Add(Me.TextBox23)
        Me.TabPage33.Controls.Add(Me.Label43)
        Me.TabPage33.Controls.Add(Me.TextBox24)
        Me.TabPage33.Controls.Add(Me.Label44)
        Me.TabPage33.Controls.Add(Me.TextBox25)
        Me.TabPage33.Controls.Add(Me.Label45)
        Me.TabPage33.Controls.Add(Me.TextBox26)
        Me.TabPage33.Controls.Add(Me.Label46)
        Me.TabPage33.Controls.Add(Me.TextBox27)
        Me.TabPage33.Controls.Add(Me.Label47)
        Me.TabPage33.Controls.Add(Me.TextBox28)
        Me.TabPage33.Controls.Add(Me.Label48)
        Me.TabPage33.Controls.Add(Me.TextBox29)
        Me.TabPage33.Controls.Add(Me.Label49)
        Me.TabPage33.Controls.Add(Me.TextBox30)
        Me.TabPage33.Controls.Add(Me.Label50)
        Me.TabPage33.Controls.Add(Me.CheckBox2)
        Me.TabPage33.Controls.Add(Me.CheckBox3)
        Me.TabPage33.Controls.Add(Me.Button3)
        Me.TabPage33.Controls.Add(Me.Button4)
        Me.TabPage33.Controls.Add(Me.Button5)
        Me.TabPage33.AutoScroll = True
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(1324, 332)
        Me.TabPage33.TabIndex = 3
        Me.TabPage33.Text = "SPARE"
        '
        'TabControl16
        '
        Me.TabControl16.Controls.Add(Me.TabPage57)
        Me.TabControl16.Controls.Add(Me.TabPage14)
        Me.TabControl16.Controls.Add(Me.TabPage16)
        Me.TabControl16.Controls.Add(Me.TabPage33)
        Me.TabControl16.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl16.ItemSize = New System.Drawing.Size(0, 22)
        Me.TabControl16.Location = New System.Drawing.Point(6, 162)
        Me.TabControl16.Name = "TabControl16"
        Me.TabControl16.Size = New System.Drawing.Size(1332, 358)
        Me.TabControl16.TabIndex = 6
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.GroupBox42)
        Me.TabPage26.Controls.Add(Me.GroupBox43)
        Me.TabPage26.Controls.Add(Me.GroupBox49)
        Me.TabPage26.Controls.Add(Me.GroupBox50)
        Me.TabPage26.Controls.Add(Me.GroupBox51)
        Me.TabPage26.Controls.Add(Me.GroupBox52)
        Me.TabPage26.Controls.Add(Me.TabControl16)
        Me.TabPage26.AutoScroll = True
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.TabIndex = 10
        Me.TabPage26.Text = "UTILITIES"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.GENERAL)
        Me.TabControl1.Controls.Add(Me.NETWORK)
        Me.TabControl1.Controls.Add(Me.POSITION)
        Me.TabControl1.Controls.Add(Me.ENVIRONMENT)
        Me.TabControl1.Controls.Add(Me.FUELLOAD)
        Me.TabControl1.Controls.Add(Me.DATA_RECORDER)
        Me.TabControl1.Controls.Add(Me.FAILURES)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.NAVCOM)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 20)
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(0, 44)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1384, 872)
        Me.TabControl1.TabIndex = 2
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 600
        Me.ColumnHeader1.Text = "METAR"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 80
        Me.ColumnHeader2.Text = "Station"
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'BackgroundWorker3
        '
        '
        'Timer3
        '
        Me.Timer3.Interval = 2000
        '
        'Timer11
        '
        Me.Timer11.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'SaveFileDialog1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'Timer2
        '
        Me.Timer2.Interval = 400
        '
        'AIRadarTimer
        '
        Me.AIRadarTimer.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer10
        '
        Me.Timer10.Interval = 500
        '
        'Timer12
        '
        Me.Timer12.Interval = 500
        '
        'ToolTip1
        '
        '
        'Timer13
        '
        Me.Timer13.Interval = 1000
        Me.Timer13.Enabled = True
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "INSTRUCTOR STATION"
        '
        'Timer6
        '
        Me.Timer6.Interval = 400
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'Timer9
        '
        Me.Timer9.Interval = 1000
        '
        'Main
        '
        Me.ClientSize = New System.Drawing.Size(1384, 940)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.Location = New System.Drawing.Point(0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "INSTRUCTOR STATION"
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.playbackSlide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFUEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHYD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbA320, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbB737, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGENERAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sandclock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbRUDDER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbELEV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbALIERONS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbELEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAIRCOND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb737HYD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb737FUEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb737ELEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb737AIRCOND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabControl5.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.playback.ResumeLayout(False)
        Me.playback.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.startAST.ResumeLayout(False)
        Me.startAST.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.start737.ResumeLayout(False)
        Me.start737.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.NAVCOM.ResumeLayout(False)
        Me.NAVCOM.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbxFCUast.ResumeLayout(False)
        Me.gbxFCUast.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.gbx2.ResumeLayout(False)
        Me.gbx2.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.gbxIR.ResumeLayout(False)
        Me.gbxIR.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.TabControl8.ResumeLayout(False)
        Me.TabPage57.ResumeLayout(False)
        Me.TabPage57.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabControl16.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.pnlAIRadar.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ENVIRONMENT.ResumeLayout(False)
        Me.ENVIRONMENT.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.gbx6.ResumeLayout(False)
        Me.gbx6.PerformLayout()
        Me.gbxAP.ResumeLayout(False)
        Me.gbxAP.PerformLayout()
        Me.gbx5.ResumeLayout(False)
        Me.gbx5.PerformLayout()
        Me.gbxGENERALSU.ResumeLayout(False)
        Me.gbxGENERALSU.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.NETWORK.ResumeLayout(False)
        Me.NETWORK.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gbxPMSYSTEMSa320.ResumeLayout(False)
        Me.gbxPMSYSTEMSa320.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxMCP.ResumeLayout(False)
        Me.gbxMCP.PerformLayout()
        Me.gbxPMELEC.ResumeLayout(False)
        Me.gbxPMELEC.PerformLayout()
        Me.gbxPANELFAIL.ResumeLayout(False)
        Me.gbxPANELFAIL.PerformLayout()
        Me.gbxHYD.ResumeLayout(False)
        Me.gbxHYD.PerformLayout()
        Me.gbxFUEL.ResumeLayout(False)
        Me.gbxFUEL.PerformLayout()
        Me.gbxELEC.ResumeLayout(False)
        Me.gbxELEC.PerformLayout()
        Me.gbxCTRL.ResumeLayout(False)
        Me.gbxCTRL.PerformLayout()
        Me.gbxCONTROL.ResumeLayout(False)
        Me.gbxCONTROL.PerformLayout()
        Me.gbxAIRCOND.ResumeLayout(False)
        Me.gbxAIRCOND.PerformLayout()
        Me.gbx4.ResumeLayout(False)
        Me.gbx4.PerformLayout()
        Me.gbx3.ResumeLayout(False)
        Me.gbx3.PerformLayout()
        Me.gbx1.ResumeLayout(False)
        Me.gbx1.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.TabControl10.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.TabControl7.ResumeLayout(False)
        Me.TabPage56.ResumeLayout(False)
        Me.TabPage56.PerformLayout()
        Me.TabPage55.ResumeLayout(False)
        Me.TabPage55.PerformLayout()
        Me.TabPage54.ResumeLayout(False)
        Me.TabPage54.PerformLayout()
        Me.TabControl15.ResumeLayout(False)
        Me.TabPage53.ResumeLayout(False)
        Me.TabPage53.PerformLayout()
        Me.TabPage52.ResumeLayout(False)
        Me.TabPage52.PerformLayout()
        Me.TabPage51.ResumeLayout(False)
        Me.TabPage51.PerformLayout()
        Me.TabPage50.ResumeLayout(False)
        Me.TabPage50.PerformLayout()
        Me.TabPage49.ResumeLayout(False)
        Me.TabPage49.PerformLayout()
        Me.TabControl14.ResumeLayout(False)
        Me.TabPage48.ResumeLayout(False)
        Me.TabPage48.PerformLayout()
        Me.TabPage47.ResumeLayout(False)
        Me.TabPage47.PerformLayout()
        Me.TabPage46.ResumeLayout(False)
        Me.TabPage46.PerformLayout()
        Me.TabPage45.ResumeLayout(False)
        Me.TabPage45.PerformLayout()
        Me.TabControl13.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage44.ResumeLayout(False)
        Me.TabPage44.PerformLayout()
        Me.TabPage43.ResumeLayout(False)
        Me.TabPage43.PerformLayout()
        Me.TabPage42.ResumeLayout(False)
        Me.TabPage42.PerformLayout()
        Me.TabPage41.ResumeLayout(False)
        Me.TabPage41.PerformLayout()
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        Me.TabControl12.ResumeLayout(False)
        Me.TabPage38.ResumeLayout(False)
        Me.TabPage38.PerformLayout()
        Me.TabPage37.ResumeLayout(False)
        Me.TabPage37.PerformLayout()
        Me.TabPage36.ResumeLayout(False)
        Me.TabPage36.PerformLayout()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabControl11.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.DATA_RECORDER.ResumeLayout(False)
        Me.DATA_RECORDER.PerformLayout()
        Me.FUELLOAD.ResumeLayout(False)
        Me.FUELLOAD.PerformLayout()
        Me.FAILURES.ResumeLayout(False)
        Me.FAILURES.PerformLayout()
        Me.POSITION.ResumeLayout(False)
        Me.POSITION.PerformLayout()
        Me.GENERAL.ResumeLayout(False)
        Me.GENERAL.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    'End of generated layout.
End Class
