' Shows and stores the wind speed and direction settings and live readings for the main form, and
' receives Modbus replies from the serial port. Serial data arrives through Data_Received, which
' moves to the UI thread and hands the bytes to ReadComPort_Modbus. That routine builds one frame
' at a time in InBuf, using static state kept across events, checks its CRC and then calls
' StoreReadings_Modbus. DisplayValues copies the two alarm records into the alarm controls, and
' SaveAFile writes those records and selected holding registers to gSourceFile. The text-changed
' handlers redraw the direction arrow and the speed bar from the current text.
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO.Ports

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the alarm controls from Alarm.Alarms(1) and Alarm.Alarms(2); index 0 is not read. Each
    ''' Boolean either sets a check box or picks one of two option controls: AlmCombine False checks
    ''' the COM1 control and True checks COM0. Setpoints and periods go into text boxes by implicit
    ''' conversion to text.
    ''' </summary>
    Sub DisplayValues()

        If Alarm.Alarms(1).AlmWindSpeed = False Then ChkWindSpeed1.CheckState = System.Windows.Forms.CheckState.Unchecked
        If Alarm.Alarms(1).AlmWindSpeed = True Then ChkWindSpeed1.CheckState = System.Windows.Forms.CheckState.Checked
        TxtWSLess1.Text = Alarm.Alarms(1).AlmSpeedLowSetpoint
        TxtWSGreater1.Text = Alarm.Alarms(1).AlmSpeedHiSetpoint
        TxtWSpeedPeriod1.Text = Alarm.Alarms(1).AlmSpeedPeriod
        If Alarm.Alarms(1).AlmCombine = False Then Alarm1_COM1.Checked = True
        If Alarm.Alarms(1).AlmCombine = True Then Alarm1_COM0.Checked = True
        If Alarm.Alarms(1).AlmWindDirn = False Then ChkWindDir1.CheckState = System.Windows.Forms.CheckState.Unchecked
        If Alarm.Alarms(1).AlmWindDirn = True Then ChkWindDir1.CheckState = System.Windows.Forms.CheckState.Checked
        TxtWDirLess1.Text = Alarm.Alarms(1).AlmDirnLowSetpoint
        TxtWDirGreater1.Text = Alarm.Alarms(1).AlmDirnHiSetpoint
        TxtWDirPeriod1.Text = Alarm.Alarms(1).AlmDirnPeriod

        If Alarm.Alarms(2).AlmWindSpeed = False Then ChkWindSpeed2.CheckState = System.Windows.Forms.CheckState.Unchecked
        If Alarm.Alarms(2).AlmWindSpeed = True Then ChkWindSpeed2.CheckState = System.Windows.Forms.CheckState.Checked
        TxtWSLess2.Text = Alarm.Alarms(2).AlmSpeedLowSetpoint
        TxtWSGreater2.Text = Alarm.Alarms(2).AlmSpeedHiSetpoint
        TxtWSpeedPeriod2.Text = Alarm.Alarms(2).AlmSpeedPeriod
        If Alarm.Alarms(2).AlmCombine = False Then Alarm2_COM1.Checked = True
        If Alarm.Alarms(2).AlmCombine = True Then Alarm2_COM0.Checked = True
        If Alarm.Alarms(2).AlmWindDirn = False Then ChkWindDir2.CheckState = System.Windows.Forms.CheckState.Unchecked
        If Alarm.Alarms(2).AlmWindDirn = True Then ChkWindDir2.CheckState = System.Windows.Forms.CheckState.Checked
        TxtWDirLess2.Text = Alarm.Alarms(2).AlmDirnLowSetpoint
        TxtWDirGreater2.Text = Alarm.Alarms(2).AlmDirnHiSetpoint
        TxtWDirPeriod2.Text = Alarm.Alarms(2).AlmDirnPeriod
    End Sub
    ''' <summary>
    ''' Writes the configuration to gSourceFile as file number 1 in random mode, one record after
    ''' another: the version string, then the two alarm records, then nine holding registers. The
    ''' write order is the file layout, so the values have to be read back in this same order. Any
    ''' error jumps to Err, which closes file 1 and shows a message instead of raising.
    ''' </summary>
    Private Sub SaveAFile()

        On Error GoTo Err

        FileOpen(1, gSourceFile, OpenMode.Random)

        'Save file version. So we know if an old config file is loaded and what to do with it.
        FileVersion = "FVxMD_0101"
        FilePut(1, FileVersion)

        For i As Short = 1 To 2
            FilePut(1, Alarm.Alarms(i))
        Next

        ' Registers 30 to 35 and 37 to 39 are written; register 36 is not among them.
        FilePut(1, HoldRegs(30))    'Speed units
        FilePut(1, HoldRegs(31))    'Low transmit speed
        FilePut(1, HoldRegs(32))    'High transmit speed
        FilePut(1, HoldRegs(33))    'Speed output format
        FilePut(1, HoldRegs(34))    'Direction offset
        FilePut(1, HoldRegs(35))    'Direction output format
        FilePut(1, HoldRegs(37))    'xMD Address
        FilePut(1, HoldRegs(38))    'Baud rate code
        FilePut(1, HoldRegs(39))    'Parity code

        FileClose(1)

        Exit Sub
Err:
        FileClose(1)
        MsgBox("Error Saving Setup to File", MsgBoxStyle.OkOnly, "SAVE ERROR")

    End Sub

    Private Sub Data_Received(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Comm1.DataReceived
        Static Stage As Short

        ' The port raises this on a worker thread; the reply is read on the UI thread, which owns
        ' the text boxes.
        If InvokeRequired Then BeginInvoke(New EventHandler(AddressOf Data_Received), eventSender, eventArgs) : Exit Sub

        ' BeginInvoke only queues the call, so the port can close before it runs. Reading is
        ' skipped in that case.
        If Comm1.IsOpen = False Then Exit Sub

        ' Only replies whose first byte equals PollAddress are kept. Stage is 0 only on the first
        ' event, so a frame that arrives over several events is completed on a later one.
        ReadComPort_Modbus(0, PollAddress, Stage)

    End Sub
    '-------------------------------------------------------------------------------------------
    Function ReadComPort_Modbus(ByRef Index As Short, ByVal iRTU As Short, ByRef Stage As Short) As Object
        ' Builds a Modbus reply byte by byte in InBuf and returns 1 when a frame has passed the
        ' CRC check and been stored, otherwise 0. Pointer, MsgLen and ExpectedLen are Static, so a
        ' frame split across several DataReceived events resumes where the last call stopped.
        ' Stage only triggers their reset once. SkipFlag decides whether Pointer moves on: it is
        ' -1 for a byte that was kept and 0 for one that was rejected or that closed a frame.
        Dim RxCharCount As Short    'number of chars ready to be received
        Dim MsgComplete As Short
        Static Pointer As Short
        Static CharCount As Short
        Static MsgLen As Short
        Static ExpectedLen As Short
        Dim DataVal As Short
        Dim SkipFlag As Short

        MsgComplete = 0

        ' Returns once one frame with a matching CRC has been stored, or once no more bytes wait.
        ' Frames that fail any check are dropped and reading carries on.
        While MsgComplete = 0 AndAlso Comm1.IsOpen AndAlso Comm1.BytesToRead > 0

            If Stage = 0 Then
                Pointer = 0     'points to next data byte
                MsgLen = 0
                CharCount = 0   'total char count so far
                Stage = 1
            End If

            ' The inner loop keeps reading while the port reported bytes on that pass. RxCharCount
            ' is taken before ReadByte, so a pass that finds the buffer empty ends the loop and
            ' the outer While checks again.
            Do
                RxCharCount = 0
                If Comm1.IsOpen = True Then
                    If Comm1.BytesToRead <> 0 Then
                        RxCharCount = Comm1.BytesToRead
                        DataVal = Comm1.ReadByte()
                        ' Str puts a leading space before non-negative numbers, so each byte shows
                        ' with two spaces ahead of it.
                        txtRx.Text = txtRx.Text & " " & Str(DataVal)
                        SkipFlag = -1

                        ' A byte that does not match iRTU leaves Pointer at 0, so the next byte is
                        ' tested as an address. This is how stray bytes ahead of a frame are
                        ' passed over.
                        If Pointer = 0 Then
                            MsgLen = 0
                            'DataVal MUST be the RTU device number, otherwise disregard everything. It it's a "POLLALL" message, check for the 0 byte.
                            If DataVal = iRTU Then
                                InBuf(Pointer) = DataVal
                            Else
                                SkipFlag = 0
                            End If
                        End If

                        If Pointer = 1 Then
                            'DataVal MUST be the Function Code, otherwise stop the count
                            Select Case DataVal
                                ' The function code is kept in MsgLen and decides, at Pointer 2,
                                ' how long the frame will be. An unknown code drops the partial
                                ' frame, and that byte is not tested again as an address.
                                Case 1 To 6, 15, 16
                                    InBuf(Pointer) = DataVal
                                    MsgLen = DataVal
                                Case Else : Pointer = 0 : SkipFlag = 0
                            End Select
                        End If

                        If Pointer = 2 Then
                            Select Case MsgLen
                                ' For codes 1 to 4 the third byte is a byte count, so the frame
                                ' length is count + 5. Example: function 3 with count 4 gives
                                ' ExpectedLen 9, made up of address, function, count, four data
                                ' bytes and two CRC bytes. A count whose frame would not fit in
                                ' InBuf drops the frame.
                                Case 1, 2
                                    If DataVal + 5 > UBound(InBuf) + 1 Then
                                        Pointer = 0
                                        SkipFlag = 0
                                    Else
                                        InBuf(Pointer) = DataVal
                                        ExpectedLen = DataVal + 5 'address, cmd, loc, 2 crc
                                    End If
                                Case 3, 4
                                    If DataVal + 5 > UBound(InBuf) + 1 Then
                                        Pointer = 0
                                        SkipFlag = 0
                                    Else
                                        InBuf(Pointer) = DataVal
                                        ExpectedLen = DataVal + 5
                                    End If
                                ' Codes 5, 6, 15 and 16 have fixed 8-byte replies, so here the
                                ' third byte is just stored.
                                Case 5, 6
                                    InBuf(Pointer) = DataVal
                                    ExpectedLen = 8 'address, cmd, loc(2), newval(2), crc(2)
                                Case 15, 16
                                    InBuf(Pointer) = DataVal
                                    ExpectedLen = 8
                                Case Else
                                    Pointer = 0
                                    SkipFlag = 0
                            End Select
                        End If

                        If Pointer > 2 Then
                            InBuf(Pointer) = DataVal
                        End If

                        ' With ExpectedLen 9 this fires when Pointer reaches 8, the last byte.
                        ' ExpectedLen - 2 is 7, the number of bytes ahead of the check bytes.
                        ' CRCHi and CRCLo are then compared with InBuf(7) and InBuf(8), high byte
                        ' first.
                        If Pointer = ExpectedLen - 1 Then
                            CRC16(Index, ExpectedLen - 2, 0)
                            If CRCHi = InBuf(Pointer - 1) And CRCLo = InBuf(Pointer) Then
                                Call StoreReadings_Modbus()
                                'complete message is now received so set flag
                                MsgComplete = 1
                            End If
                            'reset the pointer
                            Pointer = 0
                            ' Clearing SkipFlag stops the increment below from moving the fresh
                            ' Pointer to 1, whether or not the CRC matched. A bad frame is dropped
                            ' and the next byte is taken as a new address.
                            SkipFlag = 0
                        End If

                        If SkipFlag = -1 Then Pointer = Pointer + 1

                    End If
                End If
            Loop While RxCharCount > 0
        End While

        ReadComPort_Modbus = MsgComplete

        ' The request stays outstanding until its whole reply is in.
        If MsgComplete = 1 Then skip = False

    End Function

    ''' <summary>
    ''' This handler and the next copy the high and low transmit values into their labels as typed,
    ''' with no checks.
    ''' </summary>
    Private Sub txtTransHi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTransHi.TextChanged
        Label28.Text = txtTransHi.Text
    End Sub

    Private Sub txtTransLo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTransLo.TextChanged
        Label27.Text = txtTransLo.Text
    End Sub

    Private Sub TxtWDirGreater1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtWDirGreater1.TextChanged

    End Sub

    Private Sub TxtWDirLess1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtWDirLess1.TextChanged

    End Sub

    ''' <summary>
    ''' Clamps the text to 0 to 360 before drawing. Writing the clamped text raises TextChanged
    ''' again, and that second run does the drawing, hence the Exit Sub. Val reads the leading
    ''' number and gives 0 for text that has none.
    ''' </summary>
    Private Sub TxtWindDirection_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtWindDirection.TextChanged

        If Val(TxtWindDirection.Text) < 0 Then TxtWindDirection.Text = "0" : Exit Sub
        If Val(TxtWindDirection.Text) > 360 Then TxtWindDirection.Text = "360" : Exit Sub

        If Val(TxtWindDirection.Text) >= 0 And Val(TxtWindDirection.Text) <= 360 Then
            Line3.BorderColor = Color.Blue
            Line4.BorderColor = Color.Blue
            Line5.BorderColor = Color.Blue
            ' Angles are turned into radians; x adds the sine and y subtracts the cosine, so 0
            ' points up and 90 points right. The shaft is 500 twips long, and Line4 and Line5 are
            ' 200 twips each, at 20 degrees either side of it. Example: 90 puts Line3's end 500
            ' twips right of its start at the same height. Points go to twips for the maths and
            ' back to pixels.
            Line3.X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Line3.X1) + 500 * Math.Sin(Val(TxtWindDirection.Text) * Math.PI / 180))
            Line3.Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Line3.Y1) - 500 * Math.Cos(Val(TxtWindDirection.Text) * Math.PI / 180))  'TOP is LESS
            Line4.X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Line4.X1) + 200 * Math.Sin((Val(TxtWindDirection.Text) + 20) * Math.PI / 180))
            Line4.Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Line4.Y1) - 200 * Math.Cos((Val(TxtWindDirection.Text) + 20) * Math.PI / 180))  'TOP is LESS
            Line5.X2 = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Line5.X1) + 200 * Math.Sin((Val(TxtWindDirection.Text) - 20) * Math.PI / 180))
            Line5.Y2 = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Line5.Y1) - 200 * Math.Cos((Val(TxtWindDirection.Text) - 20) * Math.PI / 180))  'TOP is LESS
        End If
    End Sub

    Private Sub TxtWindSpeed_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtWindSpeed.TextChanged
        Dim Percentage As Integer

        ' A zero speed, a zero high setting or a high setting equal to the low one shows an empty
        ' bar.
        If Val(TxtWindSpeed.Text) <> 0 And Val(txtTransHi.Text) <> 0 And Val(txtTransHi.Text) <> Val(txtTransLo.Text) Then
            ' Maps the speed linearly between the low and high transmit values. Example: low 0,
            ' high 50 and speed 25 give 50. The Double result is rounded into the Integer, then
            ' held to 0 to 100 below.
            Percentage = ((Val(TxtWindSpeed.Text) - Val(txtTransLo.Text)) / (Val(txtTransHi.Text) - Val(txtTransLo.Text))) * 100

            If Percentage > 100 Then
                WindSpeedBar.Value = 100
            ElseIf Percentage < 0 Then
                WindSpeedBar.Value = 0
            Else
                WindSpeedBar.Value = Percentage
            End If
        Else
            WindSpeedBar.Value = 0
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Copies the address, baud and parity codes from HoldRegs(37) to HoldRegs(39) into the
        ' controls. Baud codes 0 and 3 both select 9600. Codes outside the listed cases leave the
        ' selection as it was.
        TxtAddress.Text = HoldRegs(37)
        Select Case HoldRegs(38)
            Case 0
                CboBaudRate.SelectedItem = "9600"
            Case 1
                CboBaudRate.SelectedItem = "2400"
            Case 2
                CboBaudRate.SelectedItem = "4800"
            Case 3
                CboBaudRate.SelectedItem = "9600"
            Case 4
                CboBaudRate.SelectedItem = "19200"
            Case 5
                CboBaudRate.SelectedItem = "38400"
            Case 6
                CboBaudRate.SelectedItem = "57600"
            Case 7
                CboBaudRate.SelectedItem = "115200"
        End Select

        Select Case HoldRegs(39)
            Case 0
                CboParity.SelectedItem = "NONE"
            Case 1
                CboParity.SelectedItem = "ODD"
            Case 2
                CboParity.SelectedItem = "EVEN"
        End Select


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        frmAveraging.Show()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
