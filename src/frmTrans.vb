Friend Class frmTrans
	Inherits System.Windows.Forms.Form
	Private Sub frmTrans_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Label1.Text = "Low (" & FrmMain.txtSpeedUnits.Text & ")"
		Label2.Text = "High (" & FrmMain.txtSpeedUnits.Text & ")"
		TxtLow.Text = FrmMain.txtTransLo.Text
		TxtHigh.Text = FrmMain.txtTransHi.Text
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Speeds go to the device scaled by HoldRegs(29), as Command4 scales the alarm speeds;
		' Timer1 writes them on a later tick.
		TLow = Val(TxtLow.Text) * HoldRegs(29)
		THigh = Val(TxtHigh.Text) * HoldRegs(29)
		bDLTrans = True
		Me.Close()
	End Sub
End Class
