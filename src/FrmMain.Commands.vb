' Handles the form's buttons and menus and drives all Modbus traffic from a timer. Buttons either
' copy HoldRegs values into the alarm controls or set a download flag. Timer1_Tick checks those
' flags in a fixed priority order and sends at most one request per tick, because the skip flag
' set after each request blocks every later one. When no flag is pending, gUpLoad steps through
' five reads in turn. The display is then refreshed from HoldRegs, and Load reads a setup file
' into HoldRegs and queues the matching downloads.
Option Strict Off
Option Explicit On

Partial Friend Class FrmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills the alarm 1 controls from registers 9–17. Speed limits are divided by the scale in
	''' HoldRegs(29), so register 125 with a scale of 10 shows 12.5.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		
		If HoldRegs(9) = 1 Then
			ChkWindSpeed1.CheckState = CheckState.Checked
		Else
			ChkWindSpeed1.CheckState = CheckState.Unchecked
		End If
		TxtWSLess1.Text = HoldRegs(10) / HoldRegs(29)
		TxtWSGreater1.Text = HoldRegs(11) / HoldRegs(29)
		' Periods and direction limits are shown unscaled.
		TxtWSpeedPeriod1.Text = HoldRegs(12)
		
		If HoldRegs(13) = 1 Then
			ChkWindDir1.CheckState = CheckState.Checked
		Else
			ChkWindDir1.CheckState = CheckState.Unchecked
		End If
		TxtWDirLess1.Text = HoldRegs(14)
		TxtWDirGreater1.Text = HoldRegs(15)
		TxtWDirPeriod1.Text = HoldRegs(16)
		' A value of 1 selects COM1, and any other value selects COM0.
		If HoldRegs(17) = 1 Then
			Alarm1_COM1.Checked = True
			Alarm1_COM0.Checked = False
		Else
			Alarm1_COM1.Checked = False
			Alarm1_COM0.Checked = True
		End If
	End Sub
	
	
	''' <summary>
	''' Only queues the write; the next tick with skip clear copies the alarm 1 controls into
	''' registers 9–17 and sends them.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		bDLAlarm1 = True
	End Sub
	
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		bDLAlarm2 = True
	End Sub
	
	
	''' <summary>
	''' Same as Command3 for alarm 2, whose registers 19–27 sit 10 above alarm 1's.
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		If HoldRegs(19) = 1 Then
			ChkWindSpeed2.CheckState = CheckState.Checked
		Else
			ChkWindSpeed2.CheckState = CheckState.Unchecked
		End If
		TxtWSLess2.Text = HoldRegs(20) / HoldRegs(29)
		TxtWSGreater2.Text = HoldRegs(21) / HoldRegs(29)
		TxtWSpeedPeriod2.Text = HoldRegs(22)
		If HoldRegs(23) = 1 Then
			ChkWindDir2.CheckState = CheckState.Checked
		Else
			ChkWindDir2.CheckState = CheckState.Unchecked
		End If
		TxtWDirLess2.Text = HoldRegs(24)
		TxtWDirGreater2.Text = HoldRegs(25)
		TxtWDirPeriod2.Text = HoldRegs(26)
		If HoldRegs(27) = 1 Then
			Alarm2_COM1.Checked = True
			Alarm2_COM0.Checked = False
		Else
			Alarm2_COM1.Checked = False
			Alarm2_COM0.Checked = True
		End If
	End Sub
	
	
	''' <summary>
	''' Queued as a write of 1 to coil 5.
	''' </summary>
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		bResetMaxMin = True
	End Sub
	
	''' <summary>
	''' Captures the combo indices now; the tick converts them into registers 38 and 39 when it
	''' sends.
	''' </summary>
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		
		BaudIndex = CboBaudRate.SelectedIndex
		ParityIndex = CboParity.SelectedIndex
		bDLComms = True
		
	End Sub
	
	''' <summary>
	''' The tick writes 1 to register 40 and then closes Comm1.
	''' </summary>
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		bResetComms = True
	End Sub
	
	Private Sub FrmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Lets other threads update controls without raising a cross-thread exception.
		CheckForIllegalCrossThreadCalls = False
		' Index 2 is 9600 in the list built below. The position of each item matters, because the
		' tick sends BaudIndex + 1 as HoldRegs(38) and Load subtracts 1 again.
		BaudIndex = 2
		ParityIndex = 0
		
		'initialize comboboxes
		CboBaudRate.Items.Clear()
		CboBaudRate.Items.Add("2400")
		CboBaudRate.Items.Add("4800")
		CboBaudRate.Items.Add("9600")
		CboBaudRate.Items.Add("19200")
		CboBaudRate.Items.Add("38400")
		CboBaudRate.Items.Add("57600")
		CboBaudRate.Items.Add("115200")
		CboBaudRate.SelectedIndex = BaudIndex
		
		CboParity.Items.Clear()
		' Parity index equals the register value: 0 NONE, 1 ODD, 2 EVEN, the same mapping the tick
		' uses for gsParity.
		CboParity.Items.Add("NONE")
		CboParity.Items.Add("ODD")
		CboParity.Items.Add("EVEN")
		CboParity.SelectedIndex = ParityIndex
		WindSpeedBar.Value = 0
		'initialize arrays
		InitArrays()
	End Sub
	
	Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		' End stops the process outright after the port is closed and Exit is requested.
		Comm1.Close()
		System.Windows.Forms.Application.Exit()
		End
	End Sub

	Public Sub mnuLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLoad.Click
		Dim loadfile As OpenFileDialog = New OpenFileDialog()
		Dim sfile As String
		Dim idx As Short
		'up to DisplayValues statement is download

		On Error GoTo LoadError

		loadfile.Title = "Open SetUp File"
		loadfile.Filter = "All files (*.SUF)|*.SUF"
		loadfile.FilterIndex = 2
		If loadfile.ShowDialog() = DialogResult.Cancel Then Exit Sub
		gSourceFile = loadfile.FileName

		' Dir returns just the file name if the file exists, or an empty string if not. InStr then
		' checks that this name occurs in the chosen path.
		sfile = FileSystem.Dir(gSourceFile)
		idx = InStr(1, gSourceFile, sfile, CompareMethod.Text)

		If idx = 0 Or sfile = "" Then
			GoTo LoadError
		End If
		' The read order is the file layout: FileVersion, two alarm records, then HoldRegs 30–35
		' and 37–39, skipping 36. Whatever writes these files must use the same order.
		FileSystem.FileOpen(1, gSourceFile, OpenMode.Random)
		FileSystem.FileGet(1, FileVersion)
		For idx = 1 To 2
			FileSystem.FileGet(1, Alarms(idx))
		Next
		FileSystem.FileGet(1, HoldRegs(30))
		FileSystem.FileGet(1, HoldRegs(31))
		FileSystem.FileGet(1, HoldRegs(32))
		FileSystem.FileGet(1, HoldRegs(33))
		FileSystem.FileGet(1, HoldRegs(34))
		FileSystem.FileGet(1, HoldRegs(35))
		FileSystem.FileGet(1, HoldRegs(37))
		FileSystem.FileGet(1, HoldRegs(38))
		FileSystem.FileGet(1, HoldRegs(39))
		
		FileSystem.FileClose(1)
		
		'update setup page
		DisplayValues()
		
		'ready to downlaod to modbus
		SpdUnits = HoldRegs(30)
		bDLSpdUnits = True
		TLow = HoldRegs(31)
		THigh = HoldRegs(32)
		bDLTrans = True
		STransMode = HoldRegs(33)
		bSetSTransMode = True
		Offset = HoldRegs(34)
		bDLOffset = True
		DTransMode = HoldRegs(35)
		bSetDTransMode = True
		
		TxtAddress.Text = HoldRegs(37)
		' The file holds baud index plus one, so 3 becomes index 2, which is 9600.
		BaudIndex = HoldRegs(38) - 1
		CboBaudRate.SelectedIndex = BaudIndex
		ParityIndex = HoldRegs(39)
		CboParity.SelectedIndex = ParityIndex
		bDLComms = True
		
		Exit Sub
' Also reached on any runtime error after the dialog. FileClose(1) runs whether or not the file
' was opened.
LoadError:
		'close the file
		FileSystem.FileClose(1)
		MsgBox("Error reading from file", MsgBoxStyle.OkOnly, "LOAD ERROR")
	End Sub
	
	Public Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
		On Error GoTo SaveError

		' ReadDisplay's CShort conversions raise on empty or non-numeric period boxes, which lands
		' in SaveError. The tick enables this menu only once gSourceFile is set.
		ReadDisplay()
		SaveAFile()
		Exit Sub

SaveError:
		MsgBox("Error writing to file", MsgBoxStyle.OkOnly, "SAVE ERROR")
	End Sub
	
	Public Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
		Dim savefile As SaveFileDialog = New SaveFileDialog()
		On Error GoTo SaveError

		' The display is read before the dialog, so a bad entry reports a save error before any
		' file is chosen.
		ReadDisplay()
		
		savefile.Title = "Save SetUp File"
		savefile.Filter = "All files (*.SUF)|*.SUF"
		
		savefile.FileName = ""
		
		If savefile.ShowDialog = DialogResult.Cancel Then
			Exit Sub
		Else
			gSourceFile = savefile.FileName
			SaveAFile()
		End If
		Exit Sub

SaveError:
		MsgBox("Error writing to file", MsgBoxStyle.OkOnly, "SAVE ERROR")
	End Sub
	
	Private Sub Comms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comms.Click
		FrmComms.Show()
	End Sub
	
	''' <summary>
	''' Runs the one-request-per-tick protocol. Each request sets skip, and later blocks test Not
	''' skip, so the order of blocks below is the priority order.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim sUnits As String
		Dim i As Byte

		'---------------------------- Enable save on menu -----------------------------
		If gSourceFile = "" Then
			mnuSave.Enabled = False
		Else
			mnuSave.Enabled = True
		End If

		'---------------------------- Comm Port ---------------------------------------
		If Not Comm1.IsOpen Then
			txtTx.Text = "Comm port not configured"
			txtRx.Text = "Comm port not configured"
		End If

		'---------------------------- Watch Dog ---------------------------------------
		'this is incase the device becomes non-responsive...shouldn't happen..just
		'a recovery feature
		WatchDog = WatchDog + 1
		If WatchDog > 20 Then
			WatchDog = 0
			skip = False
		End If


		'---------------------------- Download Flags  ---------------------------------

		If bDLComms And Not skip Then
			' argument 1=werid but works
			HoldRegs(37) = Val(TxtAddress.Text)
			' Register 38 stores baud index plus one, for example 9600 at index 2 is sent as 3.
			HoldRegs(38) = BaudIndex + 1
			HoldRegs(39) = ParityIndex
			WriteHoldRegs_Modbus(0, PollAddress, 37, 3)
			skip = True
			bDLComms = False
		End If

		' The port is closed right after the reset write. From the next tick the Tx and Rx boxes
		' show the not-configured text.
		If bResetComms And Not skip Then
			HoldRegs(40) = 1
			WriteHoldRegs_Modbus(0, PollAddress, 40, 1)
			skip = True
			bResetComms = False
			Comm1.Close()
		End If

		If bDLCal And Not skip Then
			HoldRegs(36) = CalVal
			WriteHoldRegs_Modbus(0, PollAddress, 36, 1)
			skip = True
			bDLCal = False
		End If

		If bResetMaxMin And Not skip Then
			WriteCoil_Modbus(0, PollAddress, 5, 1)
			skip = True
			bResetMaxMin = False
		End If

		If bDLForce1 And Not skip Then
			WriteCoil_Modbus(0, PollAddress, 3, Force1)
			skip = True
			bDLForce1 = False
		End If

		If bDLForce2 And Not skip Then
			WriteCoil_Modbus(0, PollAddress, 4, Force2)
			skip = True
			bDLForce2 = False
		End If

		If bDLAlarm1 And Not skip Then
			' CheckState converts to 1 for Checked and 0 for Unchecked.
			HoldRegs(9) = ChkWindSpeed1.CheckState
			' Speed is stored scaled by HoldRegs(29), e.g. 12.5 typed with a scale of 10 is
			' written as 125. Val gives 0 for an empty or non-numeric box, as in frmTrans.
			HoldRegs(10) = (Val(TxtWSLess1.Text) * HoldRegs(29))
			HoldRegs(11) = (Val(TxtWSGreater1.Text) * HoldRegs(29))
			HoldRegs(12) = Val(TxtWSpeedPeriod1.Text)
			HoldRegs(13) = ChkWindDir1.CheckState
			HoldRegs(14) = Val(TxtWDirLess1.Text)
			HoldRegs(15) = Val(TxtWDirGreater1.Text)
			HoldRegs(16) = Val(TxtWDirPeriod1.Text)
			If Alarm1_COM1.Checked Then
				HoldRegs(17) = 1
			Else
				HoldRegs(17) = 0
			End If
			' Sends registers 9 through 17, nine in all.
			WriteHoldRegs_Modbus(0, PollAddress, 9, 9)
			skip = True
			bDLAlarm1 = False
		End If
		
		If bDLAlarm2 And Not skip Then
			HoldRegs(19) = ChkWindSpeed2.CheckState
			HoldRegs(20) = Val(TxtWSLess2.Text) * HoldRegs(29)
			HoldRegs(21) = Val(TxtWSGreater2.Text) * HoldRegs(29)
			HoldRegs(22) = Val(TxtWSpeedPeriod2.Text)
			HoldRegs(23) = ChkWindDir2.CheckState
			HoldRegs(24) = Val(TxtWDirLess2.Text)
			HoldRegs(25) = Val(TxtWDirGreater2.Text)
			HoldRegs(26) = Val(TxtWDirPeriod2.Text)
			If Alarm2_COM1.Checked Then
				HoldRegs(27) = 1
			Else
				HoldRegs(27) = 0
			End If
			WriteHoldRegs_Modbus(0, PollAddress, 19, 9)
			skip = True
			bDLAlarm2 = False

		End If
		
		' ReadDisplay fills Alarms, not HoldRegs. The write sends the current HoldRegs 10–32.
		If bDownLoad = True And Not skip Then
			ReadDisplay() 'transfer setup to Alarm array
			WriteHoldRegs_Modbus(0, PollAddress, 10, 23)
			skip = True
			bDownLoad = False
		End If
		
		If bDLSpdUnits = True And Not skip Then
			HoldRegs(30) = SpdUnits
			WriteHoldRegs_Modbus(0, PollAddress, 30, 1)
			skip = True
			bDLSpdUnits = False
		End If
		
		If bDLOffset = True And Not skip Then
			HoldRegs(34) = Offset
			WriteHoldRegs_Modbus(0, PollAddress, 34, 1)
			skip = True
			bDLOffset = False
		End If
		
		If bDLTrans = True And Not skip Then
			HoldRegs(31) = TLow
			HoldRegs(32) = THigh
			WriteHoldRegs_Modbus(0, PollAddress, 31, 2)
			skip = True
			bDLTrans = False
		End If
		
		If bSetSTransMode = True And Not skip Then
			HoldRegs(33) = STransMode
			WriteHoldRegs_Modbus(0, PollAddress, 33, 1)
			skip = True
			bSetSTransMode = False
		End If
		
		If bSetDTransMode And Not skip Then
			HoldRegs(35) = DTransMode
			WriteHoldRegs_Modbus(0, PollAddress, 35, 1)
			skip = True
			bSetDTransMode = False
		End If
		
		'---------------------------- Upload Mode reads -------------------------------
		If gUpLoad = 0 And Not skip Then
			gReadReg = 1
			' Reads 1–9, then 10–19, 20–29, 30–40 and coils 1–2 on later ticks.
			ReadHoldRegs_Modbus(0, PollAddress, 1, 9) 'current reads, unit setup
			skip = True
			gUpLoad = 1
		End If
		
		If gUpLoad = 1 And Not skip Then
			gReadReg = 10
			ReadHoldRegs_Modbus(0, PollAddress, 10, 10) 'alarm 1
			skip = True
			gUpLoad = 2
		End If
		
		If gUpLoad = 2 And Not skip Then
			gReadReg = 20
			ReadHoldRegs_Modbus(0, PollAddress, 20, 10) 'alarm 2
			skip = True
			gUpLoad = 3
		End If
		
		If gUpLoad = 3 And Not skip Then
			gReadReg = 30
			ReadHoldRegs_Modbus(0, PollAddress, 30, 11) 'setup
			skip = True
			gUpLoad = 4
		End If
		
		If gUpLoad = 4 And Not skip Then
			gReadCoil = 1
			ReadCoils_Modbus(0, PollAddress, 1, 2)
			skip = True
			gUpLoad = 0
		End If
		
		
		'----------------------------- refresh display -------------------------------
		TxtWindSpeed.Text = HoldRegs(1) / HoldRegs(29)
		TxtWindDirection.Text = HoldRegs(2)
		TxtMaxSpeed.Text = HoldRegs(3) / HoldRegs(29)
		TxtMinSpeed.Text = HoldRegs(4) / HoldRegs(29)
		' Unit codes 1–3 map to names. Any other value, including 0, shows MPH.
		Select Case HoldRegs(30)
			Case 1
				sUnits = "Km/H"
			Case 2
				sUnits = "Knots"
			Case 3
				sUnits = "m/sec"
			Case Else
				sUnits = "MPH"
		End Select
		txtSpeedUnits.Text = sUnits
		' The same unit text goes to the seven unit labels, 0 to 6, on the Alarm form.
		For i = 0 To 6
			Alarm.Speed_Unit_TX_Arr(i).Text = sUnits
		Next
		
		txtTransLo.Text = HoldRegs(31) / HoldRegs(29)
		txtTransHi.Text = HoldRegs(32) / HoldRegs(29)
		If HoldRegs(33) = 1 Then
			STransMode0.Checked = False
			STransMode1.Checked = True
		Else
			STransMode0.Checked = True
			STransMode1.Checked = False
		End If
		txtOffset.Text = HoldRegs(34)
		
		If HoldRegs(35) = 1 Then
			DTransMode0.Checked = False
			DTransMode1.Checked = True
		Else
			DTransMode0.Checked = True
			DTransMode1.Checked = False
		End If
		
		' Bit 0 of CoilStatus(1) is relay 1 and bit 1 is relay 2, so a value of 3 shows both ON.
		' While a relay is ON, its manual checkbox is disabled.
		If (CoilStatus(1) And 1) = 1 Then
			AL1_Mode.Text = "ON"
			AL1_Mode.ForeColor = Drawing.Color.Red
			ChkRelay1.Enabled = False
		Else
			AL1_Mode.Text = "OFF"
			AL1_Mode.ForeColor = Drawing.Color.Black
			ChkRelay1.Enabled = True
		End If
		If (CoilStatus(1) And 2) = 2 Then
			AL2_Mode.Text = "ON"
			AL2_Mode.ForeColor = Drawing.Color.Red
			ChkRelay2.Enabled = False
		Else
			AL2_Mode.Text = "OFF"
			AL2_Mode.ForeColor = Drawing.Color.Black
			ChkRelay2.Enabled = True
		End If
		gAddress = HoldRegs(37)
		gBaudRate = HoldRegs(38)
		' Values outside 0–2 leave gsParity unchanged.
		If HoldRegs(39) = 0 Then gsParity = "NONE"
		If HoldRegs(39) = 1 Then gsParity = "ODD"
		If HoldRegs(39) = 2 Then gsParity = "EVEN"
		
	End Sub
	
	
	''' <summary>
	''' Copies both alarms' controls into Alarms(1) and Alarms(2). Speed setpoints are stored as
	''' typed, not multiplied by HoldRegs(29) as the tick does.
	''' </summary>
	Sub ReadDisplay()
		'assign settings to alarms
		Alarms(1).AlmWindSpeed = CBool(ChkWindSpeed1.CheckState)
		Alarms(1).AlmSpeedLowSetpoint = TxtWSLess1.Text
		Alarms(1).AlmSpeedHiSetpoint = TxtWSGreater1.Text
		' CShort raises on an empty or non-numeric box, so callers wrap this method in On Error.
		Alarms(1).AlmSpeedPeriod = CShort(TxtWSpeedPeriod1.Text)
		' COM1 gives AlmCombine 0 and COM0 gives 1, the reverse of register 17, where COM1 is 1.
		' If neither is checked, the previous value stays.
		If Alarm1_COM1.Checked Then
			Alarms(1).AlmCombine = 0
		End If
		If Alarm1_COM0.Checked Then
			Alarms(1).AlmCombine = 1
		End If
		Alarms(1).AlmWindDirn = CBool(ChkWindDir1.CheckState)
		Alarms(1).AlmDirnLowSetpoint = TxtWDirLess1.Text
		Alarms(1).AlmDirnHiSetpoint = TxtWDirGreater1.Text
		Alarms(1).AlmDirnPeriod = CShort(TxtWDirPeriod1.Text)
		Alarms(2).AlmWindSpeed = CBool(ChkWindSpeed2.CheckState)
		Alarms(2).AlmSpeedLowSetpoint = TxtWSLess2.Text
		Alarms(2).AlmSpeedHiSetpoint = TxtWSGreater2.Text
		Alarms(2).AlmSpeedPeriod = CShort(TxtWSpeedPeriod2.Text)
		If Alarm2_COM1.Checked Then
			Alarms(2).AlmCombine = 0
		End If
		If Alarm2_COM0.Checked Then
			Alarms(2).AlmCombine = 1
		End If
		Alarms(2).AlmWindDirn = CBool(ChkWindDir2.CheckState)
		Alarms(2).AlmDirnLowSetpoint = TxtWDirLess2.Text
		Alarms(2).AlmDirnHiSetpoint = TxtWDirGreater2.Text
		Alarms(2).AlmDirnPeriod = CShort(TxtWDirPeriod2.Text)

	End Sub
End Class
