''' <summary>
''' Lets the user choose a serial port, baud rate, parity and poll address, keeps these in shared
''' variables, and opens the port with them. Load fills the lists and restores the saved selections,
''' while Command1 reads them back, turns the parity into one letter, opens the port with 8 data
''' bits and 1 stop bit, and closes the form.
''' </summary>
Friend Class FrmComms
	Inherits System.Windows.Forms.Form
	Private Sub CmdDLoad_Click()
		bCommsDownload = True
	End Sub
	Private Sub CmdULoad_Click()
		bCommsUpload = True
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Baudrate = CboBaudRate.Text
		BaudIndex = CboBaudRate.SelectedIndex
		
        ' Any other text, such as an empty selection, falls back to no parity.
        Select Case CboParity.Text
            Case "NONE"
                Parity = "N"
            Case "ODD"
                Parity = "O"
            Case "EVEN"
                Parity = "E"
            Case Else
                Parity = "N"
        End Select
		ParityIndex = CboParity.SelectedIndex
		PollAddress = Val(TxtAddress.Text)
		
        OpenComPort1(CboPort.SelectedItem, Baudrate, 8, Parity, 1)
		
		Me.Close()
		
	End Sub
	Private Sub FrmComms_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	
        Dim ports() As String
		
		
		TxtAddress.Text = CStr(PollAddress)
		
        CboBaudRate.Items.Clear()
		CboBaudRate.Items.Add("2400")
		CboBaudRate.Items.Add("4800")
		CboBaudRate.Items.Add("9600")
        CboBaudRate.Items.Add("19200")
		CboBaudRate.Items.Add("38400")
        CboBaudRate.Items.Add("57600")
        CboBaudRate.Items.Add("115200")
		' BaudIndex must be -1 or 0 to 6 for these seven entries, or setting SelectedIndex throws.
		CboBaudRate.SelectedIndex = BaudIndex
        CboParity.Items.Clear()
		CboParity.Items.Add("NONE")
		CboParity.Items.Add("ODD")
		CboParity.Items.Add("EVEN")
		CboParity.SelectedIndex = ParityIndex
		
        ports = System.IO.Ports.SerialPort.GetPortNames
        CboPort.Items.AddRange(ports)
        ' The port in use stays chosen, so OK without a new choice reopens it.
        If FrmMain.Comm1.IsOpen Then CboPort.SelectedItem = FrmMain.Comm1.PortName
	End Sub
	Private Sub TxtAddress_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtAddress.TextChanged
		
		' Empty or non-numeric text gives Val 0, so it becomes "1", and the rewrite raises
		' TextChanged again, which then passes both checks.
		If Val(TxtAddress.Text) < 1 Then TxtAddress.Text = "1"
		
		If Val(TxtAddress.Text) > 243 Then TxtAddress.Text = "243"
		
	End Sub
End Class
