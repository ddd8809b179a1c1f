Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Comms = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.WindSpeedBar = New System.Windows.Forms.ProgressBar()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.txtOffset = New System.Windows.Forms.TextBox()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.DTransMode1 = New System.Windows.Forms.RadioButton()
        Me.DTransMode0 = New System.Windows.Forms.RadioButton()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.STransMode1 = New System.Windows.Forms.RadioButton()
        Me.STransMode0 = New System.Windows.Forms.RadioButton()
        Me.txtTransHi = New System.Windows.Forms.TextBox()
        Me.txtTransLo = New System.Windows.Forms.TextBox()
        Me.txtSpeedUnits = New System.Windows.Forms.TextBox()
        Me.TxtWindSpeed = New System.Windows.Forms.TextBox()
        Me.TxtWindDirection = New System.Windows.Forms.TextBox()
        Me.ChkRelay1 = New System.Windows.Forms.CheckBox()
        Me.ChkRelay2 = New System.Windows.Forms.CheckBox()
        Me.TxtMaxSpeed = New System.Windows.Forms.TextBox()
        Me.TxtMinSpeed = New System.Windows.Forms.TextBox()
        Me.CboSpeedUnits = New System.Windows.Forms.ComboBox()
        Me.AL2_Mode = New System.Windows.Forms.Label()
        Me.AL1_Mode = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SU6 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.SU5 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SU4 = New System.Windows.Forms.Label()
        Me.SU3 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SU2 = New System.Windows.Forms.Label()
        Me.SU1 = New System.Windows.Forms.Label()
        Me.SU0 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Alarm1_COM1 = New System.Windows.Forms.RadioButton()
        Me.Alarm1_COM0 = New System.Windows.Forms.RadioButton()
        Me.ChkWindDir1 = New System.Windows.Forms.CheckBox()
        Me.ChkWindSpeed1 = New System.Windows.Forms.CheckBox()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.TxtWDirPeriod1 = New System.Windows.Forms.TextBox()
        Me.TxtWDirLess1 = New System.Windows.Forms.TextBox()
        Me.TxtWDirGreater1 = New System.Windows.Forms.TextBox()
        Me.TxtWSpeedPeriod1 = New System.Windows.Forms.TextBox()
        Me.TxtWSLess1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.TxtWSGreater1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.TxtWDirPeriod2 = New System.Windows.Forms.TextBox()
        Me.TxtWDirLess2 = New System.Windows.Forms.TextBox()
        Me.TxtWDirGreater2 = New System.Windows.Forms.TextBox()
        Me.TxtWSpeedPeriod2 = New System.Windows.Forms.TextBox()
        Me.ChkWindDir2 = New System.Windows.Forms.CheckBox()
        Me.ChkWindSpeed2 = New System.Windows.Forms.CheckBox()
        Me.TxtWSGreater2 = New System.Windows.Forms.TextBox()
        Me.Alarm2_COM0 = New System.Windows.Forms.RadioButton()
        Me.Alarm2_COM1 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtRx = New System.Windows.Forms.TextBox()
        Me.txtTx = New System.Windows.Forms.TextBox()
        Me.Command9 = New System.Windows.Forms.Button()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.CboParity = New System.Windows.Forms.ComboBox()
        Me.CboBaudRate = New System.Windows.Forms.ComboBox()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CMFile1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CMFile1Save = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Simulate = New System.Windows.Forms.Timer(Me.components)
        Me.Comm1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtWSLess2 = New System.Windows.Forms.TextBox()
        Me.MainMenu1.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.SuspendLayout()
        'MainMenu1
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.Comms})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(637, 24)
        Me.MainMenu1.TabIndex = 72
        'mnuFile
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoad, Me.mnuSaveAs, Me.mnuSave, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        'mnuLoad
        Me.mnuLoad.Name = "mnuLoad"
        Me.mnuLoad.Size = New System.Drawing.Size(114, 22)
        Me.mnuLoad.Text = "&Load"
        'mnuSaveAs
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(114, 22)
        Me.mnuSaveAs.Text = "Save &As"
        'mnuSave
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(114, 22)
        Me.mnuSave.Text = "&Save"
        'mnuExit
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(114, 22)
        Me.mnuExit.Text = "E&xit"
        'Comms
        Me.Comms.Name = "Comms"
        Me.Comms.Size = New System.Drawing.Size(61, 20)
        Me.Comms.Text = "&Comms"
        'Frame6
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.WindSpeedBar)
        Me.Frame6.Controls.Add(Me.Button2)
        Me.Frame6.Controls.Add(Me.Command7)
        Me.Frame6.Controls.Add(Me.Command2)
        Me.Frame6.Controls.Add(Me.Command1)
        Me.Frame6.Controls.Add(Me.Check1)
        Me.Frame6.Controls.Add(Me.txtOffset)
        Me.Frame6.Controls.Add(Me.Frame8)
        Me.Frame6.Controls.Add(Me.Frame7)
        Me.Frame6.Controls.Add(Me.txtTransHi)
        Me.Frame6.Controls.Add(Me.txtTransLo)
        Me.Frame6.Controls.Add(Me.txtSpeedUnits)
        Me.Frame6.Controls.Add(Me.TxtWindSpeed)
        Me.Frame6.Controls.Add(Me.TxtWindDirection)
        Me.Frame6.Controls.Add(Me.ChkRelay1)
        Me.Frame6.Controls.Add(Me.ChkRelay2)
        Me.Frame6.Controls.Add(Me.TxtMaxSpeed)
        Me.Frame6.Controls.Add(Me.TxtMinSpeed)
        Me.Frame6.Controls.Add(Me.CboSpeedUnits)
        Me.Frame6.Controls.Add(Me.AL2_Mode)
        Me.Frame6.Controls.Add(Me.AL1_Mode)
        Me.Frame6.Controls.Add(Me.Label30)
        Me.Frame6.Controls.Add(Me.Label29)
        Me.Frame6.Controls.Add(Me.SU6)
        Me.Frame6.Controls.Add(Me.Label28)
        Me.Frame6.Controls.Add(Me.SU5)
        Me.Frame6.Controls.Add(Me.Label27)
        Me.Frame6.Controls.Add(Me.SU4)
        Me.Frame6.Controls.Add(Me.SU3)
        Me.Frame6.Controls.Add(Me.Label26)
        Me.Frame6.Controls.Add(Me.Label25)
        Me.Frame6.Controls.Add(Me.Label24)
        Me.Frame6.Controls.Add(Me.Label23)
        Me.Frame6.Controls.Add(Me.SU2)
        Me.Frame6.Controls.Add(Me.SU1)
        Me.Frame6.Controls.Add(Me.SU0)
        Me.Frame6.Controls.Add(Me.Label12)
        Me.Frame6.Controls.Add(Me.Label13)
        Me.Frame6.Controls.Add(Me.Label15)
        Me.Frame6.Controls.Add(Me.Label14)
        Me.Frame6.Controls.Add(Me.Label16)
        Me.Frame6.Controls.Add(Me.Label21)
        Me.Frame6.Controls.Add(Me.ShapeContainer1)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(16, 32)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(609, 201)
        Me.Frame6.TabIndex = 73
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Settings"
        'WindSpeedBar
        Me.WindSpeedBar.Location = New System.Drawing.Point(382, 173)
        Me.WindSpeedBar.Name = "WindSpeedBar"
        Me.WindSpeedBar.Size = New System.Drawing.Size(212, 23)
        Me.WindSpeedBar.TabIndex = 92
        'Button2
        Me.Button2.Location = New System.Drawing.Point(522, 133)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 24)
        Me.Button2.TabIndex = 91
        Me.Button2.Text = "Averaging"
        Me.Button2.UseVisualStyleBackColor = True
        'Command7
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Location = New System.Drawing.Point(17, 147)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(145, 23)
        Me.Command7.TabIndex = 89
        Me.Command7.Text = "Reset Max and Min Speeds"
        Me.Command7.UseVisualStyleBackColor = False
        'Command2
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(336, 71)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(129, 22)
        Me.Command2.TabIndex = 57
        Me.Command2.Text = "Change Dir Offset"
        Me.Command2.UseVisualStyleBackColor = False
        'Command1
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(168, 70)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(129, 24)
        Me.Command1.TabIndex = 56
        Me.Command1.Text = "Change Low and High"
        Me.Command1.UseVisualStyleBackColor = False
        'Check1
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(16, 176)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(161, 17)
        Me.Check1.TabIndex = 49
        Me.Check1.Text = "Calibrate 5V/20mA Outputs"
        Me.Check1.UseVisualStyleBackColor = False
        'txtOffset
        Me.txtOffset.AcceptsReturn = True
        Me.txtOffset.BackColor = System.Drawing.SystemColors.Window
        Me.txtOffset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOffset.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOffset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOffset.Location = New System.Drawing.Point(428, 50)
        Me.txtOffset.MaxLength = 0
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.ReadOnly = True
        Me.txtOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOffset.Size = New System.Drawing.Size(33, 20)
        Me.txtOffset.TabIndex = 48
        Me.txtOffset.Text = "FAIL"
        Me.txtOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Frame8
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.DTransMode1)
        Me.Frame8.Controls.Add(Me.DTransMode0)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(336, 96)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(129, 57)
        Me.Frame8.TabIndex = 44
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Direction Format"
        'DTransMode1
        Me.DTransMode1.BackColor = System.Drawing.SystemColors.Control
        Me.DTransMode1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DTransMode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DTransMode1.Location = New System.Drawing.Point(8, 36)
        Me.DTransMode1.Name = "DTransMode1"
        Me.DTransMode1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTransMode1.Size = New System.Drawing.Size(97, 17)
        Me.DTransMode1.TabIndex = 46
        Me.DTransMode1.TabStop = True
        Me.DTransMode1.Text = "1-5V / 4-20mA"
        Me.DTransMode1.UseVisualStyleBackColor = False
        'DTransMode0
        Me.DTransMode0.BackColor = System.Drawing.SystemColors.Control
        Me.DTransMode0.Checked = True
        Me.DTransMode0.Cursor = System.Windows.Forms.Cursors.Default
        Me.DTransMode0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DTransMode0.Location = New System.Drawing.Point(8, 16)
        Me.DTransMode0.Name = "DTransMode0"
        Me.DTransMode0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTransMode0.Size = New System.Drawing.Size(105, 21)
        Me.DTransMode0.TabIndex = 45
        Me.DTransMode0.TabStop = True
        Me.DTransMode0.Text = "0-5V / 0-20mA"
        Me.DTransMode0.UseVisualStyleBackColor = False
        'Frame7
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.STransMode1)
        Me.Frame7.Controls.Add(Me.STransMode0)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(168, 96)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(129, 57)
        Me.Frame7.TabIndex = 41
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Speed Format"
        'STransMode1
        Me.STransMode1.BackColor = System.Drawing.SystemColors.Control
        Me.STransMode1.Cursor = System.Windows.Forms.Cursors.Default
        Me.STransMode1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STransMode1.Location = New System.Drawing.Point(7, 37)
        Me.STransMode1.Name = "STransMode1"
        Me.STransMode1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.STransMode1.Size = New System.Drawing.Size(110, 17)
        Me.STransMode1.TabIndex = 43
        Me.STransMode1.TabStop = True
        Me.STransMode1.Text = "1-5V / 4-20mA"
        Me.STransMode1.UseVisualStyleBackColor = False
        'STransMode0
        Me.STransMode0.BackColor = System.Drawing.SystemColors.Control
        Me.STransMode0.Checked = True
        Me.STransMode0.Cursor = System.Windows.Forms.Cursors.Default
        Me.STransMode0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STransMode0.Location = New System.Drawing.Point(7, 16)
        Me.STransMode0.Name = "STransMode0"
        Me.STransMode0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.STransMode0.Size = New System.Drawing.Size(106, 21)
        Me.STransMode0.TabIndex = 42
        Me.STransMode0.TabStop = True
        Me.STransMode0.Text = "0-5V / 0-20mA"
        Me.STransMode0.UseVisualStyleBackColor = False
        'txtTransHi
        Me.txtTransHi.AcceptsReturn = True
        Me.txtTransHi.BackColor = System.Drawing.SystemColors.Window
        Me.txtTransHi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransHi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTransHi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTransHi.Location = New System.Drawing.Point(264, 48)
        Me.txtTransHi.MaxLength = 0
        Me.txtTransHi.Name = "txtTransHi"
        Me.txtTransHi.ReadOnly = True
        Me.txtTransHi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTransHi.Size = New System.Drawing.Size(33, 20)
        Me.txtTransHi.TabIndex = 40
        Me.txtTransHi.Text = "FAIL"
        Me.txtTransHi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtTransLo
        Me.txtTransLo.AcceptsReturn = True
        Me.txtTransLo.BackColor = System.Drawing.SystemColors.Window
        Me.txtTransLo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransLo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTransLo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTransLo.Location = New System.Drawing.Point(264, 24)
        Me.txtTransLo.MaxLength = 0
        Me.txtTransLo.Name = "txtTransLo"
        Me.txtTransLo.ReadOnly = True
        Me.txtTransLo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTransLo.Size = New System.Drawing.Size(33, 20)
        Me.txtTransLo.TabIndex = 39
        Me.txtTransLo.Text = "FAIL"
        Me.txtTransLo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtSpeedUnits
        Me.txtSpeedUnits.AcceptsReturn = True
        Me.txtSpeedUnits.BackColor = System.Drawing.SystemColors.Window
        Me.txtSpeedUnits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSpeedUnits.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpeedUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSpeedUnits.Location = New System.Drawing.Point(80, 96)
        Me.txtSpeedUnits.MaxLength = 0
        Me.txtSpeedUnits.Name = "txtSpeedUnits"
        Me.txtSpeedUnits.ReadOnly = True
        Me.txtSpeedUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpeedUnits.Size = New System.Drawing.Size(41, 20)
        Me.txtSpeedUnits.TabIndex = 36
        Me.txtSpeedUnits.Text = "FAIL"
        Me.txtSpeedUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtWindSpeed
        Me.TxtWindSpeed.AcceptsReturn = True
        Me.TxtWindSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWindSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWindSpeed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWindSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWindSpeed.Location = New System.Drawing.Point(80, 24)
        Me.TxtWindSpeed.MaxLength = 0
        Me.TxtWindSpeed.Name = "TxtWindSpeed"
        Me.TxtWindSpeed.ReadOnly = True
        Me.TxtWindSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWindSpeed.Size = New System.Drawing.Size(33, 20)
        Me.TxtWindSpeed.TabIndex = 25
        Me.TxtWindSpeed.Text = "FAIL"
        Me.TxtWindSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtWindDirection
        Me.TxtWindDirection.AcceptsReturn = True
        Me.TxtWindDirection.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWindDirection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWindDirection.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWindDirection.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWindDirection.Location = New System.Drawing.Point(428, 23)
        Me.TxtWindDirection.MaxLength = 0
        Me.TxtWindDirection.Name = "TxtWindDirection"
        Me.TxtWindDirection.ReadOnly = True
        Me.TxtWindDirection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWindDirection.Size = New System.Drawing.Size(33, 20)
        Me.TxtWindDirection.TabIndex = 24
        Me.TxtWindDirection.Text = "FAIL"
        Me.TxtWindDirection.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ChkRelay1
        Me.ChkRelay1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkRelay1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkRelay1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkRelay1.Location = New System.Drawing.Point(184, 160)
        Me.ChkRelay1.Name = "ChkRelay1"
        Me.ChkRelay1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkRelay1.Size = New System.Drawing.Size(94, 17)
        Me.ChkRelay1.TabIndex = 23
        Me.ChkRelay1.Text = "Force Relay 1"
        Me.ChkRelay1.UseVisualStyleBackColor = False
        'ChkRelay2
        Me.ChkRelay2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkRelay2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkRelay2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkRelay2.Location = New System.Drawing.Point(184, 176)
        Me.ChkRelay2.Name = "ChkRelay2"
        Me.ChkRelay2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkRelay2.Size = New System.Drawing.Size(94, 17)
        Me.ChkRelay2.TabIndex = 22
        Me.ChkRelay2.Text = "Force Relay 2"
        Me.ChkRelay2.UseVisualStyleBackColor = False
        'TxtMaxSpeed
        Me.TxtMaxSpeed.AcceptsReturn = True
        Me.TxtMaxSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMaxSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMaxSpeed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMaxSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMaxSpeed.Location = New System.Drawing.Point(80, 48)
        Me.TxtMaxSpeed.MaxLength = 0
        Me.TxtMaxSpeed.Name = "TxtMaxSpeed"
        Me.TxtMaxSpeed.ReadOnly = True
        Me.TxtMaxSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMaxSpeed.Size = New System.Drawing.Size(33, 20)
        Me.TxtMaxSpeed.TabIndex = 21
        Me.TxtMaxSpeed.Text = "FAIL"
        Me.TxtMaxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtMinSpeed
        Me.TxtMinSpeed.AcceptsReturn = True
        Me.TxtMinSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMinSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMinSpeed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMinSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMinSpeed.Location = New System.Drawing.Point(80, 72)
        Me.TxtMinSpeed.MaxLength = 0
        Me.TxtMinSpeed.Name = "TxtMinSpeed"
        Me.TxtMinSpeed.ReadOnly = True
        Me.TxtMinSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMinSpeed.Size = New System.Drawing.Size(33, 20)
        Me.TxtMinSpeed.TabIndex = 20
        Me.TxtMinSpeed.Text = "FAIL"
        Me.TxtMinSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'CboSpeedUnits
        Me.CboSpeedUnits.BackColor = System.Drawing.SystemColors.Window
        Me.CboSpeedUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSpeedUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSpeedUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboSpeedUnits.Items.AddRange(New Object() {"MPH", "Km/H", "Knots", "m/sec"})
        Me.CboSpeedUnits.Location = New System.Drawing.Point(80, 120)
        Me.CboSpeedUnits.Name = "CboSpeedUnits"
        Me.CboSpeedUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSpeedUnits.Size = New System.Drawing.Size(65, 21)
        Me.CboSpeedUnits.TabIndex = 19
        'AL2_Mode
        Me.AL2_Mode.BackColor = System.Drawing.SystemColors.Control
        Me.AL2_Mode.Cursor = System.Windows.Forms.Cursors.Default
        Me.AL2_Mode.ForeColor = System.Drawing.Color.Black
        Me.AL2_Mode.Location = New System.Drawing.Point(337, 178)
        Me.AL2_Mode.Name = "AL2_Mode"
        Me.AL2_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AL2_Mode.Size = New System.Drawing.Size(39, 15)
        Me.AL2_Mode.TabIndex = 61
        Me.AL2_Mode.Text = "OFF"
        'AL1_Mode
        Me.AL1_Mode.BackColor = System.Drawing.SystemColors.Control
        Me.AL1_Mode.Cursor = System.Windows.Forms.Cursors.Default
        Me.AL1_Mode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AL1_Mode.Location = New System.Drawing.Point(337, 161)
        Me.AL1_Mode.Name = "AL1_Mode"
        Me.AL1_Mode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AL1_Mode.Size = New System.Drawing.Size(39, 16)
        Me.AL1_Mode.TabIndex = 60
        Me.AL1_Mode.Text = "OFF"
        'Label30
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(286, 178)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(57, 17)
        Me.Label30.TabIndex = 59
        Me.Label30.Text = "Alarm 2 is"
        'Label29
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(286, 162)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(57, 16)
        Me.Label29.TabIndex = 58
        Me.Label29.Text = "Alarm 1 is "
        'SU6
        Me.SU6.BackColor = System.Drawing.Color.Transparent
        Me.SU6.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU6.Location = New System.Drawing.Point(555, 157)
        Me.SU6.Name = "SU6"
        Me.SU6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU6.Size = New System.Drawing.Size(39, 13)
        Me.SU6.TabIndex = 55
        Me.SU6.Text = "?"
        'Label28
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(518, 157)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 54
        Me.Label28.Text = "High"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        'SU5
        Me.SU5.BackColor = System.Drawing.Color.Transparent
        Me.SU5.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU5.Location = New System.Drawing.Point(416, 157)
        Me.SU5.Name = "SU5"
        Me.SU5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU5.Size = New System.Drawing.Size(41, 14)
        Me.SU5.TabIndex = 53
        Me.SU5.Text = "?"
        'Label27
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(376, 157)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "Low"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        'SU4
        Me.SU4.BackColor = System.Drawing.Color.Transparent
        Me.SU4.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU4.Location = New System.Drawing.Point(298, 50)
        Me.SU4.Name = "SU4"
        Me.SU4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU4.Size = New System.Drawing.Size(45, 15)
        Me.SU4.TabIndex = 51
        Me.SU4.Text = "?"
        'SU3
        Me.SU3.BackColor = System.Drawing.Color.Transparent
        Me.SU3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU3.Location = New System.Drawing.Point(297, 24)
        Me.SU3.Name = "SU3"
        Me.SU3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU3.Size = New System.Drawing.Size(34, 17)
        Me.SU3.TabIndex = 50
        Me.SU3.Text = "?"
        'Label26
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(341, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(94, 16)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "Direction Offset"
        'Label25
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(152, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(113, 18)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "High Transmit Speed"
        'Label24
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(152, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(108, 17)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "Low Transmit Speed"
        'Label23
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(65, 17)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Change To"
        'SU2
        Me.SU2.BackColor = System.Drawing.Color.Transparent
        Me.SU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU2.Location = New System.Drawing.Point(112, 74)
        Me.SU2.Name = "SU2"
        Me.SU2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU2.Size = New System.Drawing.Size(39, 17)
        Me.SU2.TabIndex = 34
        Me.SU2.Text = "?"
        'SU1
        Me.SU1.BackColor = System.Drawing.Color.Transparent
        Me.SU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU1.Location = New System.Drawing.Point(113, 50)
        Me.SU1.Name = "SU1"
        Me.SU1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU1.Size = New System.Drawing.Size(38, 17)
        Me.SU1.TabIndex = 33
        Me.SU1.Text = "?"
        'SU0
        Me.SU0.BackColor = System.Drawing.Color.Transparent
        Me.SU0.Cursor = System.Windows.Forms.Cursors.Default
        Me.SU0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SU0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SU0.Location = New System.Drawing.Point(113, 26)
        Me.SU0.Name = "SU0"
        Me.SU0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SU0.Size = New System.Drawing.Size(38, 13)
        Me.SU0.TabIndex = 32
        Me.SU0.Text = "?"
        'Label12
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(1, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(73, 20)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Wind Speed"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label13
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(341, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(81, 17)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Wind Direction"
        'Label15
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(1, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(73, 17)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Max Speed"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label14
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(1, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(73, 19)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Min Speed"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label16
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(73, 20)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Speed Units"
        'Label21
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(529, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(17, 15)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "N"
        'ShapeContainer1
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 13)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line5, Me.Line4, Me.Line3, Me.Line2, Me.Line1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(609, 188)
        Me.ShapeContainer1.TabIndex = 93
        Me.ShapeContainer1.TabStop = False
        'Line5
        Me.Line5.BorderColor = System.Drawing.Color.Red
        Me.Line5.BorderWidth = 2
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 536
        Me.Line5.X2 = 552
        Me.Line5.Y1 = 75
        Me.Line5.Y2 = 75
        'Line4
        Me.Line4.BorderColor = System.Drawing.Color.Red
        Me.Line4.BorderWidth = 2
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 536
        Me.Line4.X2 = 544
        Me.Line4.Y1 = 75
        Me.Line4.Y2 = 59
        'Line3
        Me.Line3.BorderColor = System.Drawing.Color.Red
        Me.Line3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.BorderWidth = 2
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 536
        Me.Line3.X2 = 568
        Me.Line3.Y1 = 75
        Me.Line3.Y2 = 59
        'Line2
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 496
        Me.Line2.X2 = 576
        Me.Line2.Y1 = 75
        Me.Line2.Y2 = 75
        'Line1
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 536
        Me.Line1.X2 = 536
        Me.Line1.Y1 = 35
        Me.Line1.Y2 = 115
        'Alarm1_COM1
        Me.Alarm1_COM1.BackColor = System.Drawing.SystemColors.Control
        Me.Alarm1_COM1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Alarm1_COM1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Alarm1_COM1.Location = New System.Drawing.Point(64, 48)
        Me.Alarm1_COM1.Name = "Alarm1_COM1"
        Me.Alarm1_COM1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Alarm1_COM1.Size = New System.Drawing.Size(49, 17)
        Me.Alarm1_COM1.TabIndex = 69
        Me.Alarm1_COM1.TabStop = True
        Me.Alarm1_COM1.Text = "AND"
        Me.Alarm1_COM1.UseVisualStyleBackColor = False
        'Alarm1_COM0
        Me.Alarm1_COM0.BackColor = System.Drawing.SystemColors.Control
        Me.Alarm1_COM0.Checked = True
        Me.Alarm1_COM0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Alarm1_COM0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Alarm1_COM0.Location = New System.Drawing.Point(16, 48)
        Me.Alarm1_COM0.Name = "Alarm1_COM0"
        Me.Alarm1_COM0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Alarm1_COM0.Size = New System.Drawing.Size(49, 17)
        Me.Alarm1_COM0.TabIndex = 68
        Me.Alarm1_COM0.TabStop = True
        Me.Alarm1_COM0.Text = "OR"
        Me.Alarm1_COM0.UseVisualStyleBackColor = False
        'ChkWindDir1
        Me.ChkWindDir1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkWindDir1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkWindDir1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkWindDir1.Location = New System.Drawing.Point(16, 72)
        Me.ChkWindDir1.Name = "ChkWindDir1"
        Me.ChkWindDir1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkWindDir1.Size = New System.Drawing.Size(97, 17)
        Me.ChkWindDir1.TabIndex = 67
        Me.ChkWindDir1.Text = "Wind Direction"
        Me.ChkWindDir1.UseVisualStyleBackColor = False
        'ChkWindSpeed1
        Me.ChkWindSpeed1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkWindSpeed1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkWindSpeed1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkWindSpeed1.Location = New System.Drawing.Point(16, 24)
        Me.ChkWindSpeed1.Name = "ChkWindSpeed1"
        Me.ChkWindSpeed1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkWindSpeed1.Size = New System.Drawing.Size(89, 17)
        Me.ChkWindSpeed1.TabIndex = 66
        Me.ChkWindSpeed1.Text = "Wind Speed"
        Me.ChkWindSpeed1.UseVisualStyleBackColor = False
        'Command4
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(522, 64)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(65, 25)
        Me.Command4.TabIndex = 65
        Me.Command4.Text = "Write"
        Me.Command4.UseVisualStyleBackColor = False
        'Command3
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(522, 24)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(65, 25)
        Me.Command3.TabIndex = 64
        Me.Command3.Text = "Read"
        Me.Command3.UseVisualStyleBackColor = False
        'TxtWDirPeriod1
        Me.TxtWDirPeriod1.AcceptsReturn = True
        Me.TxtWDirPeriod1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWDirPeriod1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWDirPeriod1.Enabled = False
        Me.TxtWDirPeriod1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWDirPeriod1.Location = New System.Drawing.Point(425, 70)
        Me.TxtWDirPeriod1.MaxLength = 0
        Me.TxtWDirPeriod1.Name = "TxtWDirPeriod1"
        Me.TxtWDirPeriod1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWDirPeriod1.Size = New System.Drawing.Size(33, 20)
        Me.TxtWDirPeriod1.TabIndex = 10
        Me.TxtWDirPeriod1.Text = "5"
        'TxtWDirLess1
        Me.TxtWDirLess1.AcceptsReturn = True
        Me.TxtWDirLess1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWDirLess1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWDirLess1.Enabled = False
        Me.TxtWDirLess1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWDirLess1.Location = New System.Drawing.Point(185, 70)
        Me.TxtWDirLess1.MaxLength = 0
        Me.TxtWDirLess1.Name = "TxtWDirLess1"
        Me.TxtWDirLess1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWDirLess1.Size = New System.Drawing.Size(33, 20)
        Me.TxtWDirLess1.TabIndex = 8
        Me.TxtWDirLess1.Text = "0"
        'TxtWDirGreater1
        Me.TxtWDirGreater1.AcceptsReturn = True
        Me.TxtWDirGreater1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWDirGreater1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWDirGreater1.Enabled = False
        Me.TxtWDirGreater1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWDirGreater1.Location = New System.Drawing.Point(307, 70)
        Me.TxtWDirGreater1.MaxLength = 0
        Me.TxtWDirGreater1.Name = "TxtWDirGreater1"
        Me.TxtWDirGreater1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWDirGreater1.Size = New System.Drawing.Size(33, 20)
        Me.TxtWDirGreater1.TabIndex = 6
        Me.TxtWDirGreater1.Text = "360"
        'TxtWSpeedPeriod1
        Me.TxtWSpeedPeriod1.AcceptsReturn = True
        Me.TxtWSpeedPeriod1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSpeedPeriod1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSpeedPeriod1.Enabled = False
        Me.TxtWSpeedPeriod1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSpeedPeriod1.Location = New System.Drawing.Point(425, 23)
        Me.TxtWSpeedPeriod1.MaxLength = 0
        Me.TxtWSpeedPeriod1.Name = "TxtWSpeedPeriod1"
        Me.TxtWSpeedPeriod1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSpeedPeriod1.Size = New System.Drawing.Size(33, 20)
        Me.TxtWSpeedPeriod1.TabIndex = 4
        Me.TxtWSpeedPeriod1.Text = "5"
        'TxtWSLess1
        Me.TxtWSLess1.AcceptsReturn = True
        Me.TxtWSLess1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSLess1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSLess1.Enabled = False
        Me.TxtWSLess1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSLess1.Location = New System.Drawing.Point(185, 23)
        Me.TxtWSLess1.MaxLength = 0
        Me.TxtWSLess1.Name = "TxtWSLess1"
        Me.TxtWSLess1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSLess1.Size = New System.Drawing.Size(33, 20)
        Me.TxtWSLess1.TabIndex = 2
        Me.TxtWSLess1.Text = "0"
        'Label33
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(461, 73)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(33, 17)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Secs"
        'Label32
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(461, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(33, 17)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "Secs"
        'Label5
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(352, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "For Period of"
        'Label4
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(124, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(61, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Direction ≤"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label3
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(224, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "and Direction ≥"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label2
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(349, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "For Period of"
        'Label1
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(135, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(49, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Speed ≤"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Frame1
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.TxtWSGreater1)
        Me.Frame1.Controls.Add(Me.Label22)
        Me.Frame1.Controls.Add(Me.Alarm1_COM1)
        Me.Frame1.Controls.Add(Me.Alarm1_COM0)
        Me.Frame1.Controls.Add(Me.ChkWindDir1)
        Me.Frame1.Controls.Add(Me.ChkWindSpeed1)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me.Command3)
        Me.Frame1.Controls.Add(Me.TxtWDirPeriod1)
        Me.Frame1.Controls.Add(Me.TxtWDirLess1)
        Me.Frame1.Controls.Add(Me.TxtWDirGreater1)
        Me.Frame1.Controls.Add(Me.TxtWSpeedPeriod1)
        Me.Frame1.Controls.Add(Me.TxtWSLess1)
        Me.Frame1.Controls.Add(Me.Label33)
        Me.Frame1.Controls.Add(Me.Label32)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(16, 239)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(609, 105)
        Me.Frame1.TabIndex = 74
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Alarm Relay 1"
        'TxtWSGreater1
        Me.TxtWSGreater1.AcceptsReturn = True
        Me.TxtWSGreater1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSGreater1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSGreater1.Enabled = False
        Me.TxtWSGreater1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSGreater1.Location = New System.Drawing.Point(307, 22)
        Me.TxtWSGreater1.MaxLength = 0
        Me.TxtWSGreater1.Name = "TxtWSGreater1"
        Me.TxtWSGreater1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSGreater1.Size = New System.Drawing.Size(33, 20)
        Me.TxtWSGreater1.TabIndex = 71
        Me.TxtWSGreater1.Text = "0"
        'Label22
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(224, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(70, 20)
        Me.Label22.TabIndex = 70
        Me.Label22.Text = "and Speed ≥"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Frame3
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.TxtWSLess2)
        Me.Frame3.Controls.Add(Me.Label31)
        Me.Frame3.Controls.Add(Me.Command6)
        Me.Frame3.Controls.Add(Me.Command5)
        Me.Frame3.Controls.Add(Me.TxtWDirPeriod2)
        Me.Frame3.Controls.Add(Me.TxtWDirLess2)
        Me.Frame3.Controls.Add(Me.TxtWDirGreater2)
        Me.Frame3.Controls.Add(Me.TxtWSpeedPeriod2)
        Me.Frame3.Controls.Add(Me.ChkWindDir2)
        Me.Frame3.Controls.Add(Me.ChkWindSpeed2)
        Me.Frame3.Controls.Add(Me.TxtWSGreater2)
        Me.Frame3.Controls.Add(Me.Alarm2_COM0)
        Me.Frame3.Controls.Add(Me.Alarm2_COM1)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label34)
        Me.Frame3.Controls.Add(Me.Label35)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 352)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(609, 105)
        Me.Frame3.TabIndex = 75
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Alarm Relay 2"
        'Command6
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(522, 25)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(65, 25)
        Me.Command6.TabIndex = 88
        Me.Command6.Text = "Read"
        Me.Command6.UseVisualStyleBackColor = False
        'Command5
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(522, 65)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(65, 25)
        Me.Command5.TabIndex = 87
        Me.Command5.Text = "Write"
        Me.Command5.UseVisualStyleBackColor = False
        'TxtWDirPeriod2
        Me.TxtWDirPeriod2.AcceptsReturn = True
        Me.TxtWDirPeriod2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWDirPeriod2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWDirPeriod2.Enabled = False
        Me.TxtWDirPeriod2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWDirPeriod2.Location = New System.Drawing.Point(424, 70)
        Me.TxtWDirPeriod2.MaxLength = 0
        Me.TxtWDirPeriod2.Name = "TxtWDirPeriod2"
        Me.TxtWDirPeriod2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWDirPeriod2.Size = New System.Drawing.Size(33, 20)
        Me.TxtWDirPeriod2.TabIndex = 79
        Me.TxtWDirPeriod2.Text = "5"
        'TxtWDirLess2
        Me.TxtWDirLess2.AcceptsReturn = True
        Me.TxtWDirLess2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWDirLess2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWDirLess2.Enabled = False
        Me.TxtWDirLess2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWDirLess2.Location = New System.Drawing.Point(184, 70)
        Me.TxtWDirLess2.MaxLength = 0
        Me.TxtWDirLess2.Name = "TxtWDirLess2"
        Me.TxtWDirLess2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWDirLess2.Size = New System.Drawing.Size(33, 20)
        Me.TxtWDirLess2.TabIndex = 78
        Me.TxtWDirLess2.Text = "0"
        'TxtWDirGreater2
        Me.TxtWDirGreater2.AcceptsReturn = True
        Me.TxtWDirGreater2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWDirGreater2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWDirGreater2.Enabled = False
        Me.TxtWDirGreater2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWDirGreater2.Location = New System.Drawing.Point(307, 70)
        Me.TxtWDirGreater2.MaxLength = 0
        Me.TxtWDirGreater2.Name = "TxtWDirGreater2"
        Me.TxtWDirGreater2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWDirGreater2.Size = New System.Drawing.Size(33, 20)
        Me.TxtWDirGreater2.TabIndex = 77
        Me.TxtWDirGreater2.Text = "360"
        'TxtWSpeedPeriod2
        Me.TxtWSpeedPeriod2.AcceptsReturn = True
        Me.TxtWSpeedPeriod2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSpeedPeriod2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSpeedPeriod2.Enabled = False
        Me.TxtWSpeedPeriod2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSpeedPeriod2.Location = New System.Drawing.Point(424, 21)
        Me.TxtWSpeedPeriod2.MaxLength = 0
        Me.TxtWSpeedPeriod2.Name = "TxtWSpeedPeriod2"
        Me.TxtWSpeedPeriod2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSpeedPeriod2.Size = New System.Drawing.Size(33, 20)
        Me.TxtWSpeedPeriod2.TabIndex = 76
        Me.TxtWSpeedPeriod2.Text = "5"
        'ChkWindDir2
        Me.ChkWindDir2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkWindDir2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkWindDir2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkWindDir2.Location = New System.Drawing.Point(16, 72)
        Me.ChkWindDir2.Name = "ChkWindDir2"
        Me.ChkWindDir2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkWindDir2.Size = New System.Drawing.Size(97, 17)
        Me.ChkWindDir2.TabIndex = 75
        Me.ChkWindDir2.Text = "Wind Direction"
        Me.ChkWindDir2.UseVisualStyleBackColor = False
        'ChkWindSpeed2
        Me.ChkWindSpeed2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkWindSpeed2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkWindSpeed2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkWindSpeed2.Location = New System.Drawing.Point(16, 24)
        Me.ChkWindSpeed2.Name = "ChkWindSpeed2"
        Me.ChkWindSpeed2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkWindSpeed2.Size = New System.Drawing.Size(89, 17)
        Me.ChkWindSpeed2.TabIndex = 74
        Me.ChkWindSpeed2.Text = "Wind Speed"
        Me.ChkWindSpeed2.UseVisualStyleBackColor = False
        'TxtWSGreater2
        Me.TxtWSGreater2.AcceptsReturn = True
        Me.TxtWSGreater2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSGreater2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSGreater2.Enabled = False
        Me.TxtWSGreater2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSGreater2.Location = New System.Drawing.Point(307, 21)
        Me.TxtWSGreater2.MaxLength = 0
        Me.TxtWSGreater2.Name = "TxtWSGreater2"
        Me.TxtWSGreater2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSGreater2.Size = New System.Drawing.Size(33, 20)
        Me.TxtWSGreater2.TabIndex = 73
        Me.TxtWSGreater2.Text = "0"
        'Alarm2_COM0
        Me.Alarm2_COM0.BackColor = System.Drawing.SystemColors.Control
        Me.Alarm2_COM0.Checked = True
        Me.Alarm2_COM0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Alarm2_COM0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Alarm2_COM0.Location = New System.Drawing.Point(16, 48)
        Me.Alarm2_COM0.Name = "Alarm2_COM0"
        Me.Alarm2_COM0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Alarm2_COM0.Size = New System.Drawing.Size(49, 17)
        Me.Alarm2_COM0.TabIndex = 72
        Me.Alarm2_COM0.TabStop = True
        Me.Alarm2_COM0.Text = "OR"
        Me.Alarm2_COM0.UseVisualStyleBackColor = False
        'Alarm2_COM1
        Me.Alarm2_COM1.BackColor = System.Drawing.SystemColors.Control
        Me.Alarm2_COM1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Alarm2_COM1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Alarm2_COM1.Location = New System.Drawing.Point(71, 48)
        Me.Alarm2_COM1.Name = "Alarm2_COM1"
        Me.Alarm2_COM1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Alarm2_COM1.Size = New System.Drawing.Size(49, 17)
        Me.Alarm2_COM1.TabIndex = 71
        Me.Alarm2_COM1.TabStop = True
        Me.Alarm2_COM1.Text = "AND"
        Me.Alarm2_COM1.UseVisualStyleBackColor = False
        'Label6
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(350, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "For Period of"
        'Label7
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(124, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(61, 17)
        Me.Label7.TabIndex = 85
        Me.Label7.Text = "Direction ≤"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label8
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(224, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "and Direction ≥"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label9
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(350, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "For Period of"
        'Label10
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(224, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(70, 20)
        Me.Label10.TabIndex = 82
        Me.Label10.Text = "and Speed ≥"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label34
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(461, 25)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(33, 17)
        Me.Label34.TabIndex = 81
        Me.Label34.Text = "Secs"
        'Label35
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(461, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(33, 17)
        Me.Label35.TabIndex = 80
        Me.Label35.Text = "Secs"
        'Frame5
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Button1)
        Me.Frame5.Controls.Add(Me.txtRx)
        Me.Frame5.Controls.Add(Me.txtTx)
        Me.Frame5.Controls.Add(Me.Command9)
        Me.Frame5.Controls.Add(Me.Command8)
        Me.Frame5.Controls.Add(Me.CboParity)
        Me.Frame5.Controls.Add(Me.CboBaudRate)
        Me.Frame5.Controls.Add(Me.TxtAddress)
        Me.Frame5.Controls.Add(Me.Label17)
        Me.Frame5.Controls.Add(Me.Label11)
        Me.Frame5.Controls.Add(Me.Label20)
        Me.Frame5.Controls.Add(Me.Label19)
        Me.Frame5.Controls.Add(Me.Label18)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(80, 464)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(497, 121)
        Me.Frame5.TabIndex = 76
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Communications"
        'Button1
        Me.Button1.Location = New System.Drawing.Point(416, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 21)
        Me.Button1.TabIndex = 96
        Me.Button1.Text = "Read"
        Me.Button1.UseVisualStyleBackColor = True
        'txtRx
        Me.txtRx.AcceptsReturn = True
        Me.txtRx.BackColor = System.Drawing.SystemColors.Window
        Me.txtRx.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRx.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRx.Location = New System.Drawing.Point(56, 98)
        Me.txtRx.MaxLength = 0
        Me.txtRx.Name = "txtRx"
        Me.txtRx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRx.Size = New System.Drawing.Size(425, 20)
        Me.txtRx.TabIndex = 93
        Me.txtRx.Text = "Text1"
        'txtTx
        Me.txtTx.AcceptsReturn = True
        Me.txtTx.BackColor = System.Drawing.SystemColors.Window
        Me.txtTx.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTx.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTx.Location = New System.Drawing.Point(56, 75)
        Me.txtTx.MaxLength = 0
        Me.txtTx.Name = "txtTx"
        Me.txtTx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTx.Size = New System.Drawing.Size(425, 20)
        Me.txtTx.TabIndex = 92
        Me.txtTx.Text = "Text1"
        'Command9
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Location = New System.Drawing.Point(16, 45)
        Me.Command9.Name = "Command9"
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.Size = New System.Drawing.Size(140, 24)
        Me.Command9.TabIndex = 91
        Me.Command9.Text = "Reset Comms"
        Me.Command9.UseVisualStyleBackColor = False
        'Command8
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Location = New System.Drawing.Point(417, 44)
        Me.Command8.Name = "Command8"
        Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8.Size = New System.Drawing.Size(65, 23)
        Me.Command8.TabIndex = 90
        Me.Command8.Text = "Write"
        Me.Command8.UseVisualStyleBackColor = False
        'CboParity
        Me.CboParity.BackColor = System.Drawing.SystemColors.Window
        Me.CboParity.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboParity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboParity.Location = New System.Drawing.Point(263, 48)
        Me.CboParity.Name = "CboParity"
        Me.CboParity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboParity.Size = New System.Drawing.Size(65, 21)
        Me.CboParity.TabIndex = 16
        'CboBaudRate
        Me.CboBaudRate.BackColor = System.Drawing.SystemColors.Window
        Me.CboBaudRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboBaudRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboBaudRate.Location = New System.Drawing.Point(263, 16)
        Me.CboBaudRate.Name = "CboBaudRate"
        Me.CboBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboBaudRate.Size = New System.Drawing.Size(65, 21)
        Me.CboBaudRate.TabIndex = 14
        'TxtAddress
        Me.TxtAddress.AcceptsReturn = True
        Me.TxtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAddress.Location = New System.Drawing.Point(111, 19)
        Me.TxtAddress.MaxLength = 0
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAddress.Size = New System.Drawing.Size(41, 20)
        Me.TxtAddress.TabIndex = 12
        Me.TxtAddress.Text = "1"
        'Label17
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(49, 17)
        Me.Label17.TabIndex = 95
        Me.Label17.Text = "Receive:"
        'Label11
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "Transmit:"
        'Label20
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(218, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(39, 17)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Parity"
        'Label19
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(200, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(57, 17)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "BaudRate"
        'Label18
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(13, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(89, 17)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Modbus Address"
        'Simulate
        Me.Simulate.Interval = 500
        'Timer1
        Me.Timer1.Enabled = True
        'Label31
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(135, 25)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(49, 20)
        Me.Label31.TabIndex = 89
        Me.Label31.Text = "Speed ≤"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        'TxtWSLess2
        Me.TxtWSLess2.AcceptsReturn = True
        Me.TxtWSLess2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWSLess2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWSLess2.Enabled = False
        Me.TxtWSLess2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWSLess2.Location = New System.Drawing.Point(185, 21)
        Me.TxtWSLess2.MaxLength = 0
        Me.TxtWSLess2.Name = "TxtWSLess2"
        Me.TxtWSLess2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWSLess2.Size = New System.Drawing.Size(33, 20)
        Me.TxtWSLess2.TabIndex = 90
        Me.TxtWSLess2.Text = "0"
        'FrmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 600)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CYLELIX-250 Anemometer Alarm Configurator"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLoad As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Comms As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Command7 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents txtOffset As System.Windows.Forms.TextBox
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents DTransMode1 As System.Windows.Forms.RadioButton
    Public WithEvents DTransMode0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents STransMode1 As System.Windows.Forms.RadioButton
    Public WithEvents STransMode0 As System.Windows.Forms.RadioButton
    Public WithEvents txtTransHi As System.Windows.Forms.TextBox
    Public WithEvents txtTransLo As System.Windows.Forms.TextBox
    Public WithEvents txtSpeedUnits As System.Windows.Forms.TextBox
    Public WithEvents TxtWindSpeed As System.Windows.Forms.TextBox
    Public WithEvents TxtWindDirection As System.Windows.Forms.TextBox
    Public WithEvents ChkRelay1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkRelay2 As System.Windows.Forms.CheckBox
    Public WithEvents TxtMaxSpeed As System.Windows.Forms.TextBox
    Public WithEvents TxtMinSpeed As System.Windows.Forms.TextBox
    Public WithEvents CboSpeedUnits As System.Windows.Forms.ComboBox
    Public WithEvents AL2_Mode As System.Windows.Forms.Label
    Public WithEvents AL1_Mode As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents SU6 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents SU5 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents SU4 As System.Windows.Forms.Label
    Public WithEvents SU3 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents SU2 As System.Windows.Forms.Label
    Public WithEvents SU1 As System.Windows.Forms.Label
    Public WithEvents SU0 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Alarm1_COM1 As System.Windows.Forms.RadioButton
    Public WithEvents Alarm1_COM0 As System.Windows.Forms.RadioButton
    Public WithEvents ChkWindDir1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkWindSpeed1 As System.Windows.Forms.CheckBox
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents TxtWDirPeriod1 As System.Windows.Forms.TextBox
    Public WithEvents TxtWDirLess1 As System.Windows.Forms.TextBox
    Public WithEvents TxtWDirGreater1 As TextBox
    Public WithEvents TxtWSpeedPeriod1 As TextBox
    Public WithEvents TxtWSLess1 As TextBox
    Public WithEvents Label33 As Label
    Public WithEvents Label32 As Label
    Public WithEvents Label5 As Label
    Public WithEvents Label4 As Label
    Public WithEvents Label3 As Label
    Public WithEvents Label2 As Label
    Public WithEvents Label1 As Label
    Public WithEvents Frame1 As GroupBox
    Public WithEvents Frame3 As GroupBox
    Public WithEvents Command6 As Button
    Public WithEvents Command5 As Button
    Public WithEvents TxtWDirPeriod2 As TextBox
    Public WithEvents TxtWDirLess2 As TextBox
    Public WithEvents TxtWDirGreater2 As TextBox
    Public WithEvents TxtWSpeedPeriod2 As TextBox
    Public WithEvents ChkWindDir2 As CheckBox
    Public WithEvents ChkWindSpeed2 As CheckBox
    Public WithEvents TxtWSGreater2 As TextBox
    Public WithEvents Alarm2_COM0 As RadioButton
    Public WithEvents Alarm2_COM1 As RadioButton
    Public WithEvents Label6 As Label
    Public WithEvents Label7 As Label
    Public WithEvents Label8 As Label
    Public WithEvents Label9 As Label
    Public WithEvents Label10 As Label
    Public WithEvents Label34 As Label
    Public WithEvents Label35 As Label
    Public WithEvents Frame5 As GroupBox
    Friend WithEvents Button1 As Button
    Public WithEvents txtRx As TextBox
    Public WithEvents txtTx As TextBox
    Public WithEvents Command9 As Button
    Public WithEvents Command8 As Button
    Public WithEvents CboParity As ComboBox
    Public WithEvents CboBaudRate As ComboBox
    Public WithEvents TxtAddress As TextBox
    Public WithEvents Label17 As Label
    Public WithEvents Label11 As Label
    Public WithEvents Label20 As Label
    Public WithEvents Label19 As Label
    Public WithEvents Label18 As Label
    Public WithEvents CMFile1Open As OpenFileDialog
    Public WithEvents CMFile1Save As SaveFileDialog
    Public WithEvents ToolTip1 As ToolTip
    Public WithEvents Simulate As Timer
    Friend WithEvents Comm1 As IO.Ports.SerialPort
    Public WithEvents Timer1 As Timer
    Friend WithEvents WindSpeedBar As ProgressBar
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents TxtWSGreater1 As TextBox
    Public WithEvents Label22 As Label
    Public WithEvents Label31 As Label
    Public WithEvents TxtWSLess2 As TextBox
End Class
