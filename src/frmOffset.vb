''' <summary>
''' Edits the offset shown on the main form; OK stores Val of the typed text, which is 0 for text
''' that isn't a number, in Offset, sets bDLOffset and closes.
''' </summary>
Friend Class frmOffset
	Inherits System.Windows.Forms.Form
	Private Sub frmOffset_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TxtOffset.Text = FrmMain.txtOffset.Text
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Timer1 writes the offset on a later tick.
		Offset = Val(TxtOffset.Text)
		bDLOffset = True
		Me.Close()
	End Sub
End Class
