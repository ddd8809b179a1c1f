<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOffset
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
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents TxtOffset As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Command1 = New System.Windows.Forms.Button
		Me.TxtOffset = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(180, 18)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(65, 25)
		Me.Command1.TabIndex = 1
		Me.Command1.Text = "OK"
		'
		'TxtOffset
		'
		Me.TxtOffset.Location = New System.Drawing.Point(100, 20)
		Me.TxtOffset.Name = "TxtOffset"
		Me.TxtOffset.Size = New System.Drawing.Size(65, 20)
		Me.TxtOffset.TabIndex = 0
		Me.TxtOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(5, 23)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(89, 19)
		Me.Label1.Text = "Offset (degrees)"
		'
		'frmOffset
		'
		Me.AcceptButton = Me.Command1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(251, 58)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.TxtOffset)
		Me.Controls.Add(Me.Label1)
		Me.Name = "frmOffset"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Direction Offset"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
