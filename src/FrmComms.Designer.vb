<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmComms
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents CboPort As System.Windows.Forms.ComboBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents CboParity As System.Windows.Forms.ComboBox
	Public WithEvents CboBaudRate As System.Windows.Forms.ComboBox
	Public WithEvents TxtAddress As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmComms))
		Me.CboPort = New System.Windows.Forms.ComboBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.CboParity = New System.Windows.Forms.ComboBox
		Me.CboBaudRate = New System.Windows.Forms.ComboBox
		Me.TxtAddress = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.SuspendLayout()
		'
		'CboPort
		'
		Me.CboPort.FormattingEnabled = True
		Me.CboPort.Location = New System.Drawing.Point(100, 20)
		Me.CboPort.Name = "CboPort"
		Me.CboPort.Size = New System.Drawing.Size(64, 21)
		Me.CboPort.TabIndex = 18
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(180, 52)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(65, 25)
		Me.Command1.TabIndex = 16
		Me.Command1.Text = "OK"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'CboParity
		'
		Me.CboParity.BackColor = System.Drawing.SystemColors.Window
		Me.CboParity.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboParity.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboParity.Location = New System.Drawing.Point(100, 92)
		Me.CboParity.Name = "CboParity"
		Me.CboParity.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboParity.Size = New System.Drawing.Size(65, 21)
		Me.CboParity.TabIndex = 14
		'
		'CboBaudRate
		'
		Me.CboBaudRate.BackColor = System.Drawing.SystemColors.Window
		Me.CboBaudRate.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboBaudRate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboBaudRate.Location = New System.Drawing.Point(100, 68)
		Me.CboBaudRate.Name = "CboBaudRate"
		Me.CboBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboBaudRate.Size = New System.Drawing.Size(65, 21)
		Me.CboBaudRate.TabIndex = 12
		'
		'TxtAddress
		'
		Me.TxtAddress.AcceptsReturn = True
		Me.TxtAddress.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAddress.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAddress.Location = New System.Drawing.Point(100, 44)
		Me.TxtAddress.MaxLength = 0
		Me.TxtAddress.Name = "TxtAddress"
		Me.TxtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAddress.Size = New System.Drawing.Size(65, 20)
		Me.TxtAddress.TabIndex = 10
		Me.TxtAddress.Text = "1"
		Me.TxtAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(67, 20)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(34, 19)
		Me.Label4.TabIndex = 17
		Me.Label4.Text = "Port"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(55, 95)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(39, 18)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "Parity"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(30, 68)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(64, 21)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "Baud Rate"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(5, 44)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(89, 19)
		Me.Label1.TabIndex = 11
		Me.Label1.Text = "Modbus Address"
		'
		'FrmComms
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(251, 132)
		Me.Controls.Add(Me.CboPort)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.CboParity)
		Me.Controls.Add(Me.CboBaudRate)
		Me.Controls.Add(Me.TxtAddress)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 29)
		Me.Name = "FrmComms"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Communication Setup"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
