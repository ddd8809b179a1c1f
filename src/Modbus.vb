Module Modbus
    ''' <summary>
    ''' Holding registers and coils by the device's own numbers, as the last replies gave them.
    ''' </summary>
    Public HoldRegs(255) As Integer
    Public CoilStatus(255) As Integer
    ''' <summary>
    ''' InBuf holds the frame being received and OutBuf the frame being sent; 256 bytes is the
    ''' largest Modbus RTU frame.
    ''' </summary>
    Public InBuf(255) As Byte
    Public OutBuf(255) As Byte
    Public skip As Boolean
    Public WatchDog As Integer

    'link settings chosen in FrmComms
    Public PollAddress As Short
    Public BaudIndex As Integer
    Public ParityIndex As Integer
    Public Baudrate As String
    Public Parity As String
    Public bCommsDownload As Boolean
    Public bCommsUpload As Boolean

    'first register or coil of the read being issued
    Public gReadReg As Integer
    Public gReadCoil As Integer

    'settings waiting to be written by Timer1
    Public SpdUnits As Integer
    Public bDLSpdUnits As Boolean
    Public TLow As Integer
    Public THigh As Integer
    Public bDLTrans As Boolean
    Public STransMode As Integer
    Public Offset As Integer
    Public bDLOffset As Boolean
    Public DTransMode As Integer

    'device comm settings as last read
    Public gAddress As Integer
    Public gBaudRate As Integer
    Public gsParity As String

    ''' <summary>
    ''' CRC16 leaves the CRC here in the order it goes on the wire: CRCHi first, then CRCLo.
    ''' </summary>
    Public CRCHi As Byte
    Public CRCLo As Byte
    Private auchCRCHi(255) As Byte
    Private auchCRCLo(255) As Byte

    ''' <summary>
    ''' Builds the two lookup tables of the table-driven Modbus CRC (polynomial A001 hex).
    ''' </summary>
    Public Sub InitArrays()
        Dim i As Integer
        Dim j As Integer
        Dim crc As Integer

        For i = 0 To 255
            crc = i
            For j = 1 To 8
                If (crc And 1) = 1 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
            auchCRCHi(i) = crc And &HFF
            auchCRCLo(i) = crc >> 8
        Next
    End Sub

    ''' <summary>
    ''' Modbus CRC of Length bytes from Index, over InBuf when Buffer is 0 and OutBuf otherwise.
    ''' </summary>
    Public Sub CRC16(ByVal Index As Short, ByVal Length As Short, ByVal Buffer As Short)
        Dim Buf() As Byte
        Dim i As Integer
        Dim uIndex As Integer

        If Buffer = 0 Then Buf = InBuf Else Buf = OutBuf
        CRCHi = &HFF
        CRCLo = &HFF
        For i = Index To Index + Length - 1
            uIndex = CRCHi Xor Buf(i)
            CRCHi = CRCLo Xor auchCRCHi(uIndex)
            CRCLo = auchCRCLo(uIndex)
        Next
    End Sub

    Public Sub OpenComPort1(ByVal Port As String, ByVal Baud As String, ByVal DataBits As Integer, ByVal Parity As String, ByVal StopBits As Integer)
        On Error GoTo OpenError

        With FrmMain.Comm1
            If .IsOpen Then .Close()
            .PortName = Port
            .BaudRate = Baud
            .DataBits = DataBits
            Select Case Parity
                Case "O"
                    .Parity = IO.Ports.Parity.Odd
                Case "E"
                    .Parity = IO.Ports.Parity.Even
                Case Else
                    .Parity = IO.Ports.Parity.None
            End Select
            .StopBits = StopBits
            .Open()
        End With
        MonoSerial.DataReceivedPump.Start(FrmMain.Comm1)
        Exit Sub

OpenError:
        MsgBox("Error opening comm port " & Port, MsgBoxStyle.OkOnly, "COMM ERROR")
    End Sub

    Public Sub ReadHoldRegs_Modbus(ByVal Index As Short, ByVal Address As Short, ByVal First As Integer, ByVal Count As Integer)
        SendRequest_Modbus(Index, Address, 3, First, Count)
    End Sub

    Public Sub ReadCoils_Modbus(ByVal Index As Short, ByVal Address As Short, ByVal First As Integer, ByVal Count As Integer)
        SendRequest_Modbus(Index, Address, 1, First, Count)
    End Sub

    Public Sub WriteCoil_Modbus(ByVal Index As Short, ByVal Address As Short, ByVal Coil As Integer, ByVal Value As Integer)
        If Value <> 0 Then
            SendRequest_Modbus(Index, Address, 5, Coil, &HFF00)
        Else
            SendRequest_Modbus(Index, Address, 5, Coil, 0)
        End If
    End Sub

    ''' <summary>
    ''' Function 16: Count registers from HoldRegs(First).
    ''' </summary>
    Public Sub WriteHoldRegs_Modbus(ByVal Index As Short, ByVal Address As Short, ByVal First As Integer, ByVal Count As Integer)
        Dim k As Integer

        OutBuf(Index + 6) = Count * 2
        For k = 0 To Count - 1
            OutBuf(Index + 7 + 2 * k) = (HoldRegs(First + k) >> 8) And &HFF
            OutBuf(Index + 8 + 2 * k) = HoldRegs(First + k) And &HFF
        Next
        SendRequest_Modbus(Index, Address, 16, First, Count, 7 + Count * 2)
    End Sub

    ''' <summary>
    ''' Puts address, function and the two 16-bit fields at the front of the frame, appends the
    ''' CRC and sends Length bytes plus the CRC. Nothing is sent while Comm1 is closed.
    ''' </summary>
    Private Sub SendRequest_Modbus(ByVal Index As Short, ByVal Address As Short, ByVal Func As Byte, ByVal Field1 As Integer, ByVal Field2 As Integer, Optional ByVal Length As Short = 6)
        Dim i As Integer
        Dim sTx As String = ""

        If Not FrmMain.Comm1.IsOpen Then Exit Sub

        OutBuf(Index) = Address
        OutBuf(Index + 1) = Func
        OutBuf(Index + 2) = (Field1 >> 8) And &HFF
        OutBuf(Index + 3) = Field1 And &HFF
        OutBuf(Index + 4) = (Field2 >> 8) And &HFF
        OutBuf(Index + 5) = Field2 And &HFF
        CRC16(Index, Length, 1)
        OutBuf(Index + Length) = CRCHi
        OutBuf(Index + Length + 1) = CRCLo

        For i = Index To Index + Length + 1
            sTx = sTx & " " & Str(OutBuf(i))
        Next
        FrmMain.txtTx.Text = sTx
        FrmMain.txtRx.Text = ""
        FrmMain.Comm1.Write(OutBuf, Index, Length + 2)
    End Sub

    ''' <summary>
    ''' Stores a reply whose CRC matched: registers from gReadReg, high byte first, or coil bytes
    ''' from gReadCoil. Write replies store nothing.
    ''' </summary>
    Public Sub StoreReadings_Modbus()
        Dim k As Integer

        Select Case InBuf(1)
            Case 3
                For k = 0 To InBuf(2) \ 2 - 1
                    HoldRegs(gReadReg + k) = InBuf(3 + 2 * k) * 256 + InBuf(4 + 2 * k)
                Next
            Case 1
                For k = 0 To InBuf(2) - 1
                    CoilStatus(gReadCoil + k) = InBuf(3 + k)
                Next
        End Select
    End Sub

End Module
