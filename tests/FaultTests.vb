' The rules and error paths that the jobs rest on.
Public Class FaultTests

    <Fact>
    Sub Replies_are_taken_only_whole_from_the_poll_address_with_a_correct_CRC()
        Using peer As New Peer()
            Connect(Peer.Port)
            Dim m As FrmMain = Main
            Dim reg As Integer
            ' Str gives each number a leading sign space and the bytes are joined with spaces, so
            ' a function 3 read at address 1 shows as "  1  3"; the first register is kept and
            ' WatchDog is cleared while the request waits.
            WaitFor("a read request", Function()
                                          If Not Modbus.skip OrElse Not m.txtTx.Text.StartsWith("  1  3") Then Return False
                                          reg = Modbus.gReadReg
                                          Modbus.WatchDog = 0
                                          Return True
                                      End Function)
            ' Wrong CRC, then a correct frame from address 2: both carry two registers.
            peer.Send(1, 3, 4, 3, 9, 3, 9, 0, 0)
            peer.Send(2, 3, 4, 3, &H78, 3, &H78, &H49, &HBC)
            ' Register value 555 from address 1, in two pieces.
            peer.Send(1, 3, 2)
            ' Gives the three frames time to arrive before the check below.
            Thread.Sleep(300)
            ' Half a reply leaves the window live and the request outstanding.
            Assert.True(Run(Function() Modbus.skip AndAlso Modbus.HoldRegs(reg) = 0))
            ' Completes the address-1 frame: byte count 2 and data bytes 2 and &H2B, which make 2
            ' * 256 + 43 = 555.
            peer.Send(2, &H2B, &HF9, &H3B)
            WaitFor("the whole reply", Function() Modbus.HoldRegs(reg) = 555)
            ' A byte count of 2 stores one register, so the next one stays 0; this also shows that
            ' the address-2 frame stored nothing.
            Assert.Equal(0, Run(Function() Modbus.HoldRegs(reg + 1)))
        End Using
    End Sub

    <Fact>
    Sub Unit_codes_name_the_units_and_any_other_code_shows_MPH()
        Dim m As FrmMain = Main
        ' 9 is not a unit code, so like 0 it must show MPH.
        Dim codes() As Integer = {1, 0, 2, 3, 9}
        Dim names() As String = {"Km/H", "MPH", "Knots", "m/sec", "MPH"}
        For i As Integer = 0 To codes.Length - 1
            Dim code As Integer = codes(i)
            Dim name As String = names(i)
            Run(Sub() Modbus.HoldRegs(30) = code)
            WaitFor(name, Function() m.txtSpeedUnits.Text = name AndAlso m.SU0.Text = name AndAlso m.SU6.Text = name)
        Next
    End Sub

    <Fact>
    Sub Comms_dialog_clamps_the_address_and_reports_a_port_it_cannot_open()
        Dim m As FrmMain = Main
        Run(Sub() m.Comms.PerformClick())
        Dim comms As FrmComms = CType(WaitForForm("Communication Setup"), FrmComms)
        Run(Sub()
                ' Each pair is the typed text and the text it must become: addresses out of range
                ' or empty are clamped into 1 to 243.
                For Each pair As String() In {({"0", "1"}), ({"", "1"}), ({"300", "243"}), ({"17", "17"})}
                    comms.TxtAddress.Text = pair(0)
                    Assert.Equal(pair(1), comms.TxtAddress.Text)
                Next
            End Sub)
        ' No port chosen.
        Post(Sub() comms.Command1.PerformClick())
        ' OK with no port chosen must give the COMM ERROR box; the dialog must still close and
        ' Comm1 must stay shut.
        CloseMessage("COMM ERROR")
        WaitFor("the dialog to close", Function() comms.IsDisposed)
        Assert.False(Run(Function() m.Comm1.IsOpen))
    End Sub

    <Fact>
    Sub Load_reports_a_file_it_cannot_read()
        Dim m As FrmMain = Main
        Dim file As String = NewSetupFile()
        ' Text that is not a setup file must end in the LOAD ERROR box.
        IO.File.WriteAllText(file, "not a setup file")
        Post(Sub() m.mnuLoad.PerformClick())
        ChooseFile("Open SetUp File", file)
        CloseMessage("LOAD ERROR")
        IO.File.Delete(file)
    End Sub

End Class
