' One test a job of the program (see the README), each run the way a user runs it: buttons and
' menu items clicked, Timer1 left to tick, the device stand-in on a virtual serial port.
Public Class JobTests

    <Fact>
    Sub Start_fills_the_window_and_reports_no_port()
        ' Waits until a Timer1 tick has written the no-port message into both the Transmit and
        ' Receive boxes, which proves the timer runs with no port open, before checking the
        ' start-up values of the window.
        Dim m As FrmMain = Main
        WaitFor("Timer1 with no port", Function() m.txtTx.Text = "Comm port not configured" AndAlso m.txtRx.Text = "Comm port not configured")
        Run(Sub()
                Assert.EndsWith("Anemometer Alarm Configurator", m.Text)
                Assert.Equal("9600", m.CboBaudRate.Text)
                Assert.Equal(7, m.CboBaudRate.Items.Count)
                Assert.Equal("NONE", m.CboParity.Text)
                ' InitArrays built the CRC tables: the Modbus check value.
                Dim request() As Byte = {1, 3, 0, 0, 0, 10}
                ' The six bytes form a Modbus request: station 1, function 3, start register 0,
                ' count 10.
                request.CopyTo(Modbus.InBuf, 0)
                Modbus.CRC16(0, 6, 0)
                ' The check value expected for that request is high byte C5, low byte CD, which
                ' can only come out once the tables are built.
                Assert.Equal(New Byte() {&HC5, &HCD}, {Modbus.CRCHi, Modbus.CRCLo})
            End Sub)
    End Sub

    <Fact>
    Sub Comms_dialog_opens_the_chosen_port()
        ' Register 29 holds the scale factor; 10 makes every scaled register read as a tenth, so
        ' 125 shows as 12.5.
        Using dev As New Device("29=10")
            Dim m As FrmMain = Main
            ' PerformClick opens the setup dialog, and WaitForForm then finds it by its caption.
            Run(Sub() m.Comms.PerformClick())
            Dim comms As FrmComms = CType(WaitForForm("Communication Setup"), FrmComms)
            Run(Sub()
                    ' The virtual port of the device must be among the ports the dialog offers, or
                    ' it could not be selected below.
                    Assert.Contains(Device.Port, comms.CboPort.Items.Cast(Of String))
                    comms.TxtAddress.Text = "7"
                    comms.CboBaudRate.SelectedItem = "19200"
                    comms.CboParity.SelectedItem = "EVEN"
                    comms.CboPort.SelectedItem = Device.Port
                    ' Command1 applies the choices: the asserts that follow expect Comm1 open on
                    ' that port at 19200 baud with even parity, and the poll address set to the
                    ' typed 7.
                    comms.Command1.PerformClick()
                    Assert.True(m.Comm1.IsOpen)
                    Assert.Equal(Device.Port, m.Comm1.PortName)
                    Assert.Equal(19200, m.Comm1.BaudRate)
                    Assert.Equal(IO.Ports.Parity.Even, m.Comm1.Parity)
                    Assert.Equal(7S, Modbus.PollAddress)
                End Sub)
            ' Opened again and left as it is, the dialog keeps the port in use.
            WaitFor("the dialog to close", Function() comms.IsDisposed)
            ' The dialog is opened a second time while Comm1 still holds the port, so this pass
            ' shows that pressing Command1 keeps the port open rather than failing on a port
            ' already in use.
            Run(Sub() m.Comms.PerformClick())
            comms = CType(WaitForForm("Communication Setup"), FrmComms)
            ' Mono cannot reopen a pty with parity set.
            Run(Sub() comms.CboParity.SelectedItem = "NONE")
            ' Post, not Run, so the test thread is not held by the click and can go on to wait for
            ' the dialog to close.
            Post(Sub() comms.Command1.PerformClick())
            WaitFor("the dialog to close", Function() comms.IsDisposed)
            Assert.True(Run(Function() m.Comm1.IsOpen AndAlso m.Comm1.PortName = Device.Port))
        End Using
    End Sub

    <Fact>
    Sub Live_readings_fill_the_window()
        ' Each argument seeds the device: a register number and its value, a list of values for
        ' register 1, and c1 for coil 1.
        Using dev As New Device("1=125,126", "2=90", "3=200", "4=50", "29=10", "30=2", "31=0", "32=500", "33=1", "34=5", "35=1", "c1=1")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' With scale 10, register 1 at 125 shows as 12.5 and register 32 at 500 shows as 50;
            ' the wait lasts until the poll has filled all three boxes.
            WaitFor("the readings", Function() m.TxtWindSpeed.Text = "12.5" AndAlso m.txtTransHi.Text = "50" AndAlso m.AL1_Mode.Text = "ON")
            ' The speed bar is checked in a separate wait because it may be updated after the text
            ' boxes.
            WaitFor("the speed bar", Function() m.WindSpeedBar.Value = 25)
            Run(Sub()
                    Assert.Equal("90", m.TxtWindDirection.Text)
                    ' Register 3 at 200 and register 4 at 50, each divided by the scale of 10,
                    ' give the maximum of 20 and the minimum of 5.
                    Assert.Equal("20", m.TxtMaxSpeed.Text)
                    Assert.Equal("5", m.TxtMinSpeed.Text)
                    ' Register 30 at 2 selects Knots; the speed-units test below writes index 2
                    ' and expects the same word.
                    Assert.Equal("Knots", m.txtSpeedUnits.Text)
                    Assert.Equal("Knots", m.SU6.Text)
                    Assert.Equal("0", m.txtTransLo.Text)
                    ' Label28 repeats the high transmit speed, 500 divided by 10.
                    Assert.Equal("50", m.Label28.Text)
                    Assert.True(m.STransMode1.Checked)
                    Assert.True(m.DTransMode1.Checked)
                    Assert.Equal("5", m.txtOffset.Text)
                    ' Alarm 1 is ON, so its text turns red and its force-relay box is disabled,
                    ' while alarm 2 is OFF and keeps its box enabled.
                    Assert.Equal(Drawing.Color.Red, m.AL1_Mode.ForeColor)
                    Assert.False(m.ChkRelay1.Enabled)
                    Assert.Equal("OFF", m.AL2_Mode.Text)
                    Assert.True(m.ChkRelay2.Enabled)
                    ' 90 degrees: the arrow's shaft runs right of its start, level.
                    Assert.True(m.Line3.X2 > m.Line3.X1)
                    Assert.Equal(m.Line3.Y1, m.Line3.Y2)
                    ' The Transmit box shows the outgoing frame, whose first byte is station 1.
                    Assert.StartsWith("  1 ", m.txtTx.Text)
                End Sub)
            ' The reply shows up later than the request, so the test waits for it rather than
            ' asserting it at once.
            WaitFor("a reply in Receive", Function() m.txtRx.Text.StartsWith("  1 "))
        End Using
    End Sub

    <Fact>
    Sub Read_buttons_fill_the_alarm_boxes()
        Using dev As New Device("29=10", "9=1", "10=125", "11=300", "12=7", "13=1", "14=10", "15=350", "16=9", "17=1",
                                "19=0", "20=40", "21=80", "22=3", "23=0", "24=0", "25=360", "26=4", "27=0")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' The Read buttons copy from HoldRegs, so the test first waits until a poll has filled
            ' the registers both alarms use, as well as the scale.
            WaitFor("the alarm registers", Function() Modbus.HoldRegs(9) = 1 AndAlso Modbus.HoldRegs(17) = 1 AndAlso Modbus.HoldRegs(26) = 4 AndAlso Modbus.HoldRegs(29) = 10)
            Run(Sub()
                    ' Command3 and Command6 fill the boxes of alarm 1 and alarm 2 from the
                    ' registers.
                    m.Command3.PerformClick()
                    m.Command6.PerformClick()
                    Assert.Equal(CheckState.Checked, m.ChkWindSpeed1.CheckState)
                    ' Speed limits are divided by the scale (125 gives 12.5, 300 gives 30), while
                    ' the period, 7, is shown as it is.
                    Assert.Equal({"12.5", "30", "7"}, {m.TxtWSLess1.Text, m.TxtWSGreater1.Text, m.TxtWSpeedPeriod1.Text})
                    Assert.Equal(CheckState.Checked, m.ChkWindDir1.CheckState)
                    Assert.Equal({"10", "350", "9"}, {m.TxtWDirLess1.Text, m.TxtWDirGreater1.Text, m.TxtWDirPeriod1.Text})
                    Assert.True(m.Alarm1_COM1.Checked)
                    Assert.Equal(CheckState.Unchecked, m.ChkWindSpeed2.CheckState)
                    ' Registers 20 and 21 at 40 and 80 give 4 and 8; direction limits and periods
                    ' are never scaled, as 0, 360 and 4 show.
                    Assert.Equal({"4", "8", "3"}, {m.TxtWSLess2.Text, m.TxtWSGreater2.Text, m.TxtWSpeedPeriod2.Text})
                    Assert.Equal({"0", "360", "4"}, {m.TxtWDirLess2.Text, m.TxtWDirGreater2.Text, m.TxtWDirPeriod2.Text})
                    Assert.True(m.Alarm2_COM0.Checked)
                End Sub)
        End Using
    End Sub

    <Fact>
    Sub Write_buttons_send_the_alarm_settings()
        Using dev As New Device("29=10")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' Until the scale register has been read, the Write buttons would have no factor to
            ' convert speeds with.
            WaitFor("the scale", Function() Modbus.HoldRegs(29) = 10)
            Run(Sub()
                    ' Unticking an alarm box disables its three text boxes, and ticking it enables
                    ' them again; both directions are checked here.
                    m.ChkWindSpeed1.CheckState = CheckState.Unchecked
                    Assert.False(m.TxtWSLess1.Enabled)
                    m.ChkWindSpeed1.CheckState = CheckState.Checked
                    Assert.True(m.TxtWSLess1.Enabled AndAlso m.TxtWSGreater1.Enabled AndAlso m.TxtWSpeedPeriod1.Enabled)
                    m.ChkWindDir1.CheckState = CheckState.Checked
                    m.ChkWindDir1.CheckState = CheckState.Unchecked
                    Assert.False(m.TxtWDirLess1.Enabled OrElse m.TxtWDirGreater1.Enabled OrElse m.TxtWDirPeriod1.Enabled)
                    m.TxtWSLess1.Text = "12.5"
                    m.TxtWSGreater1.Text = "30"
                    m.TxtWSpeedPeriod1.Text = "7"
                    m.TxtWDirLess1.Text = "10"
                    m.TxtWDirGreater1.Text = "350"
                    m.TxtWDirPeriod1.Text = "9"
                    m.Alarm1_COM1.Checked = True
                    ' Command4 sends registers 9 to 17 in order: enabled flag, low speed, high
                    ' speed, period, direction flag, low direction, high direction, period, and 1
                    ' for COM1.
                    m.Command4.PerformClick()
                End Sub)
            ' Speeds are multiplied by the scale, so 12.5 becomes 125 and 30 becomes 300, and the
            ' unticked direction alarm is sent as 0.
            dev.WaitForLog("write registers 9..17 = 1 125 300 7 0 10 350 9 1")
            Run(Sub()
                    m.ChkWindSpeed2.CheckState = CheckState.Unchecked
                    m.ChkWindDir2.CheckState = CheckState.Checked
                    Assert.True(m.TxtWDirLess2.Enabled AndAlso m.TxtWDirGreater2.Enabled AndAlso m.TxtWDirPeriod2.Enabled)
                    m.TxtWSLess2.Text = "4"
                    ' 8.5 times 10 gives 85, so a fractional speed survives the conversion.
                    m.TxtWSGreater2.Text = "8.5"
                    m.TxtWSpeedPeriod2.Text = "3"
                    m.TxtWDirLess2.Text = "20"
                    m.TxtWDirGreater2.Text = "40"
                    m.TxtWDirPeriod2.Text = "6"
                    m.Alarm2_COM0.Checked = True
                    m.Command5.PerformClick()
                End Sub)
            ' Alarm 2 uses registers 19 to 27 in the same layout, with COM0 sent as 0.
            dev.WaitForLog("write registers 19..27 = 0 40 85 3 1 20 40 6 0")
            ' An emptied box is sent as 0.
            Run(Sub()
                    m.TxtWSpeedPeriod2.Text = ""
                    m.Command5.PerformClick()
                End Sub)
            ' Only the fourth value, the period, changes from 3 to 0.
            dev.WaitForLog("write registers 19..27 = 0 40 85 0 1 20 40 6 0")
            ' The box is put back to a number so it is not left empty after the test.
            Run(Sub() m.TxtWSpeedPeriod2.Text = "3")
        End Using
    End Sub

    <Fact>
    Sub Change_to_writes_the_speed_units()
        Using dev As New Device("29=10", "30=0")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' Choosing a unit writes its index to register 30 at once, without any button press.
            Run(Sub() m.CboSpeedUnits.SelectedIndex = 2)
            dev.WaitForLog("write registers 30..30 = 2")
            ' The unit label changes only after the next poll reads register 30 back.
            WaitFor("Knots", Function() m.txtSpeedUnits.Text = "Knots")
        End Using
    End Sub

    <Fact>
    Sub Change_low_and_high_writes_the_transmit_speeds()
        Using dev As New Device("29=10", "31=0", "32=500")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' The dialog takes its starting values from the main window, so the test waits for
            ' those values to be read first.
            WaitFor("the transmit speeds", Function() m.txtTransHi.Text = "50")
            Run(Sub() m.Command1.PerformClick())
            Dim trans As frmTrans = CType(WaitForForm("Low and High Transmit Speed"), frmTrans)
            Run(Sub()
                    Assert.Equal({"0", "50"}, {trans.TxtLow.Text, trans.TxtHigh.Text})
                    trans.TxtLow.Text = "5"
                    trans.TxtHigh.Text = "40"
                    ' Command1 of the dialog writes both speeds scaled by 10: 5 becomes 50 and 40
                    ' becomes 400.
                    trans.Command1.PerformClick()
                End Sub)
            dev.WaitForLog("write registers 31..32 = 50 400")
            ' The main window shows the new speeds only once they have been read back from the
            ' device.
            WaitFor("5 and 40", Function() m.txtTransLo.Text = "5" AndAlso m.txtTransHi.Text = "40")
        End Using
    End Sub

    <Fact>
    Sub Change_dir_offset_writes_the_offset()
        Using dev As New Device("29=10", "34=5")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            WaitFor("the offset", Function() m.txtOffset.Text = "5")
            Run(Sub() m.Command2.PerformClick())
            Dim form As frmOffset = CType(WaitForForm("Direction Offset"), frmOffset)
            Run(Sub()
                    Assert.Equal("5", form.TxtOffset.Text)
                    form.TxtOffset.Text = "12"
                    ' Unlike the speeds, the offset is written unscaled, so 12 goes to register 34
                    ' as 12.
                    form.Command1.PerformClick()
                End Sub)
            dev.WaitForLog("write registers 34..34 = 12")
            WaitFor("12", Function() m.txtOffset.Text = "12")
        End Using
    End Sub

    <Fact>
    Sub Calibrate_box_writes_register_36()
        Using dev As New Device("29=10")
            Connect(Device.Port)
            ' Ticking the calibrate box writes 1 to register 36 straight away.
            Run(Sub() Main.Check1.CheckState = CheckState.Checked)
            dev.WaitForLog("write registers 36..36 = 1")
        End Using
    End Sub

    <Fact>
    Sub Reset_max_and_min_writes_coil_5()
        ' Speed 150 gives 15, the maximum 200 gives 20, and the minimum 50 gives 5.
        Using dev As New Device("1=150", "3=200", "4=50", "29=10")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            WaitFor("the max speed", Function() m.TxtMaxSpeed.Text = "20")
            Run(Sub() m.Command7.PerformClick())
            dev.WaitForLog("write coil 5 = 1")
            ' After coil 5 the device sets both the maximum and the minimum to the current speed,
            ' 15.
            WaitFor("max and min reset", Function() m.TxtMaxSpeed.Text = "15" AndAlso m.TxtMinSpeed.Text = "15")
        End Using
    End Sub

    <Fact>
    Sub Force_relay_boxes_write_coils_3_and_4()
        Using dev As New Device("29=10")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' Each force-relay box writes its own coil whenever its state changes: relay 1 uses
            ' coil 3, relay 2 uses coil 4.
            Run(Sub() m.ChkRelay1.CheckState = CheckState.Checked)
            dev.WaitForLog("write coil 3 = 1")
            Run(Sub() m.ChkRelay1.CheckState = CheckState.Unchecked)
            dev.WaitForLog("write coil 3 = 0")
            Run(Sub() m.ChkRelay2.CheckState = CheckState.Checked)
            dev.WaitForLog("write coil 4 = 1")
        End Using
    End Sub

    <Fact>
    Sub Communications_read_write_and_reset()
        Using dev As New Device("29=10", "37=5", "38=4", "39=2")
            Connect(Device.Port)
            Dim m As FrmMain = Main
            ' The parity text is the last thing filled in from registers 37 to 39, so seeing it
            ' means the whole set has been read.
            WaitFor("the comm registers", Function() Modbus.gsParity = "EVEN")
            Run(Sub()
                    m.Button1.PerformClick()
                    ' Button1 shows the device's values: address 5, baud code 4 as 19200 and
                    ' parity code 2 as EVEN.
                    Assert.Equal({"5", "19200", "EVEN"}, {m.TxtAddress.Text, m.CboBaudRate.Text, m.CboParity.Text})
                    m.TxtAddress.Text = "6"
                    m.Command8.PerformClick()
                End Sub)
            ' Command8 writes the three codes back, so only the address changes, from 5 to 6.
            dev.WaitForLog("write registers 37..39 = 6 4 2")
            Run(Sub() m.Command9.PerformClick())
            dev.WaitForLog("write registers 40..40 = 1")
            ' Writing register 40 through Command9 leaves Comm1 closed.
            WaitFor("the port to close", Function() Not m.Comm1.IsOpen)
        End Using
    End Sub

    <Fact>
    Sub Save_as_writes_a_setup_file_that_save_rewrites()
        ' The same setup file is written twice by Save As and Save, and the test deletes it at the
        ' end.
        Dim file As String = NewSetupFile()
        Dim m As FrmMain = Main
        Run(Sub() m.TxtWSLess1.Text = "1")
        ' Save As opens a file dialog; Post lets ChooseFile fill it in while the click is still
        ' running.
        Post(Sub() m.mnuSaveAs.PerformClick())
        ChooseFile("Save SetUp File", file)
        ' Save is enabled only after Save As has named a file.
        WaitFor("the file and Save", Function() IO.File.Exists(file) AndAlso m.mnuSave.Enabled)
        Dim first() As Byte = IO.File.ReadAllBytes(file)
        Run(Sub()
                m.TxtWSLess1.Text = "2"
                m.mnuSave.PerformClick()
            End Sub)
        ' Save writes to the file named by Save As, so the new value 2 must change its bytes.
        Assert.NotEqual(first, IO.File.ReadAllBytes(file))
        IO.File.Delete(file)
        ' An emptied alarm box is reported, by Save As as by Save.
        Run(Sub() m.TxtWSLess1.Text = "")
        Post(Sub() m.mnuSaveAs.PerformClick())
        ' The empty box makes Save As show a SAVE ERROR message, which the test closes.
        CloseMessage("SAVE ERROR")
        Run(Sub() m.TxtWSLess1.Text = "0")
    End Sub

    <Fact>
    Sub Load_restores_the_alarms_and_queues_the_settings()
        Dim file As String = NewSetupFile()
        Dim m As FrmMain = Main
        Run(Sub()
                Dim regs() As Integer = {3, 20, 600, 1, 15, 1, 0, 9, 5, 1}
                ' Copies the values into registers 30 to 39 so Save As stores them: units 3,
                ' transmit speeds 20 and 600, registers 33 to 35 at 1, 15 and 1, register 36 at 0,
                ' then address 9, baud code 5 and parity code 1.
                regs.CopyTo(Modbus.HoldRegs, 30)
                m.ChkWindSpeed1.CheckState = CheckState.Checked
                m.TxtWSLess1.Text = "2.5"
                m.TxtWSpeedPeriod1.Text = "4"
                m.Alarm1_COM0.Checked = True
                m.ChkWindDir2.CheckState = CheckState.Checked
                m.TxtWDirGreater2.Text = "270"
            End Sub)
        Post(Sub() m.mnuSaveAs.PerformClick())
        ChooseFile("Save SetUp File", file)
        WaitFor("the file", Function() IO.File.Exists(file))

        Using dev As New Device("29=10")
            Connect(Device.Port)
            Run(Sub()
                    ' The boxes are changed away from the saved values, so only Load can bring
                    ' them back.
                    m.ChkWindSpeed1.CheckState = CheckState.Unchecked
                    m.TxtWSLess1.Text = "0"
                    m.TxtWSpeedPeriod1.Text = "0"
                    m.Alarm1_COM1.Checked = True
                    m.ChkWindDir2.CheckState = CheckState.Unchecked
                    m.TxtWDirGreater2.Text = "0"
                End Sub)
            Post(Sub() m.mnuLoad.PerformClick())
            ChooseFile("Open SetUp File", file)
            ' Load queues one write per setting, and register 36 is not written, even though the
            ' file holds its value.
            dev.WaitForLog("write registers 30..30 = 3")
            dev.WaitForLog("write registers 31..32 = 20 600")
            dev.WaitForLog("write registers 33..33 = 1")
            dev.WaitForLog("write registers 34..34 = 15")
            dev.WaitForLog("write registers 35..35 = 1")
            dev.WaitForLog("write registers 37..39 = 9 5 1")
            Run(Sub()
                    Assert.True(m.ChkWindSpeed1.Checked)
                    Assert.Equal({"2.5", "4"}, {m.TxtWSLess1.Text, m.TxtWSpeedPeriod1.Text})
                    Assert.True(m.Alarm1_COM0.Checked)
                    Assert.True(m.ChkWindDir2.Checked)
                    Assert.Equal("270", m.TxtWDirGreater2.Text)
                    ' The codes map back to text as the Button1 test showed: baud code 5 is 38400
                    ' and parity code 1 is ODD.
                    Assert.Equal({"9", "38400", "ODD"}, {m.TxtAddress.Text, m.CboBaudRate.Text, m.CboParity.Text})
                End Sub)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Sub Averaging_takes_the_vector_mean()
        ' The speed stays at 100, which is 10 after scaling, while the direction swings between
        ' 350 and 10.
        Using dev As New Device("1=100", "2=350,10", "29=10")
            Dim m As FrmMain = Main
            ' Opened before the readings, while the speed shows NaN.
            Run(Sub() Array.Clear(Modbus.HoldRegs, 0, Modbus.HoldRegs.Length))
            Run(Sub() m.Button2.PerformClick())
            Dim avg As frmAveraging = CType(WaitForForm("Averaging"), frmAveraging)
            ' Sets the averaging control to 2 while no readings have arrived yet.
            Run(Sub() avg.NumericUpDown1.Value = 2)
            WaitFor("a tick before the readings", Function() avg.lblSPDinst.Text = "NaN")
            Connect(Device.Port)
            ' Register 1 at 100 with scale 10 gives 10; the wait accepts 9.5 or more to allow for
            ' averaging.
            WaitFor("the mean speed", Function() Val(avg.lblSPDavg.Text) >= 9.5)
            ' 350 and 10 degrees average to north, not to 180.
            Dim direction As Double = Run(Function() Val(avg.lblDIRavg.Text))
            ' A mean of the raw angles would give 180; the average of the two unit vectors points
            ' north, so any value from 350 up or 10 down passes.
            Assert.True(direction >= 350 OrElse direction <= 10, "mean direction " & direction)
            Run(Sub() avg.Close())
        End Using
    End Sub

    <Fact>
    Sub Exit_ends_the_program()
        ' Hides the test's own main window so that the search for the window title can only find
        ' the new program.
        Run(Sub() PelmeNo.My.MyProject.Forms.FrmMain.Hide())
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PelmeNo.exe")
        ' The program is started as a separate process under mono, so its exit can be watched
        ' without ending the test run.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' The keys are sent again while the program runs: the first search can still meet the hidden
            ' window above before X has unmapped it, and a slow start can open the menu after the x.
            ' The keys go in a call of their own: sent to a found window, the release of x would go to
            ' the window that the x has closed, fail, and leave x held down for the windows that follow.
            Dim focus As New ProcessStartInfo("xdotool", "search --sync --onlyvisible --limit 1 --name ""Anemometer Alarm Configurator"" windowfocus %1") With {.UseShellExecute = False}
            ' Escape closes any menu left open, Alt+F opens the File menu and x picks Exit, with a
            ' one-second pause between keys.
            Dim keys As New ProcessStartInfo("xdotool", "key Escape sleep 1 key alt+f sleep 1 key x") With {.UseShellExecute = False}
            For attempt As Integer = 1 To 5
                For Each xdotool As ProcessStartInfo In {focus, keys}
                    Using call_ As Process = Process.Start(xdotool)
                        ' Each xdotool call gets at most 30 seconds, so a search that never finds
                        ' the window cannot stop the loop.
                        call_.WaitForExit(30000)
                    End Using
                Next
                ' After five attempts, each waiting 5 seconds for the exit, the test gives up, and
                ' the assert below reports that the program is still running.
                If program.WaitForExit(5000) Then Exit For
            Next
            Assert.True(program.HasExited, "the program is still running")
            ' An exit code of 0 means Exit ended the program normally.
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

End Class
