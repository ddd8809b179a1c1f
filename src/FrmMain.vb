' Turns operator actions into pending requests. Relay, calibration and speed-unit handlers copy
' the chosen value into a field and set a matching flag such as bDLForce1 or bDLCal. They send
' nothing themselves; the value and its flag stay set until other code reads them. The wind-alarm
' checkboxes only enable or disable their three threshold text boxes. Exit closes Comm1 before
' ending the application.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	Public debug As Integer = 0
	Public debug1 As Integer = 0
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
#End Region
#Region "Private Variables"
	Private WindSpeed As Single
	Private WindDirn As Single
	''' <summary>
	''' Several fields are typed Object, so with Option Strict Off they take whatever is assigned
	''' through late binding, such as a boxed Integer or Boolean.
	''' </summary>
	Private WindTime As Object
	Private WindDirnTime As Single
	Private WindSpeedAlarm As Object
	Private WindDirnAlm As Boolean
	Private WindDirnAlarm As Boolean
	Private Relay1 As Object
	Private Relay2 As Byte
	Private iStage As Byte
	Private FileVersion As String
	Private gSourceFile As String
	Private mComPtr As Short
	Private iCommand As Short
	Private gUpLoad As Short
	Private bMaxReset As Object
	Private bUpLoad4 As Object
	Private bUpLoad2 As Object
	Private bUpLoad1 As Object
	Private bUpLoad3 As Object
	Private bDownLoad As Object
	Private bSetSTransMode As Object
	Private bSetDTransMode As Boolean
	Private bDLCal As Boolean
	Private bDLForce2 As Boolean
	Private bDLAlarm2 As Boolean
	Private bDLAlarm1 As Boolean
	Private bDLForce1 As Boolean
	Private bResetMaxMin As Boolean
	Private bDLComms As Boolean
	Private bResetComms As Boolean
	Private Force1 As Object
	Private Force2 As Object
	Private CalVal As Byte
#End Region
    Private Sub CboSpeedUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboSpeedUnits.SelectedIndexChanged
        ' SelectedIndex is zero-based and becomes -1 when nothing is selected, so SpdUnits can
        ' receive -1 as well as a valid index.
        SpdUnits = CboSpeedUnits.SelectedIndex
        bDLSpdUnits = True
    End Sub
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' The CheckState value is narrowed implicitly to Byte. Unchecked gives 0, Checked gives 1
        ' and Indeterminate gives 2, so CalVal is not limited to 0 or 1.
        CalVal = Check1.CheckState
        bDLCal = True
    End Sub
    Private Sub ChkRelay1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkRelay1.CheckStateChanged
        ' Only Checked yields 1. Unchecked and Indeterminate both store 0, so a three-state box
        ' never forces the relay on.
        If ChkRelay1.CheckState = System.Windows.Forms.CheckState.Checked Then
            Force1 = 1
        Else
            Force1 = 0
        End If
        ' The flag is raised even when the state returns to its previous value, so every toggle
        ' queues a new request.
        bDLForce1 = True
    End Sub
    Private Sub ChkRelay2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkRelay2.CheckStateChanged
        If ChkRelay2.CheckState = System.Windows.Forms.CheckState.Checked Then
            Force2 = 1
        Else
            Force2 = 0
        End If
        bDLForce2 = True
    End Sub
    Private Sub ChkWindDir1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkWindDir1.CheckStateChanged
        If ChkWindDir1.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' Disabling these boxes in the Else branch leaves their text unchanged, so earlier
            ' threshold values remain when alarm 1 is switched off.
            TxtWDirLess1.Enabled = True
            TxtWDirGreater1.Enabled = True
            TxtWDirPeriod1.Enabled = True
        Else
            TxtWDirLess1.Enabled = False
            TxtWDirGreater1.Enabled = False
            TxtWDirPeriod1.Enabled = False
        End If
    End Sub
    Private Sub ChkWindDir2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkWindDir2.CheckStateChanged
        If ChkWindDir2.CheckState = System.Windows.Forms.CheckState.Checked Then
            TxtWDirLess2.Enabled = True
            TxtWDirGreater2.Enabled = True
            TxtWDirPeriod2.Enabled = True
        Else
            TxtWDirLess2.Enabled = False
            TxtWDirGreater2.Enabled = False
            TxtWDirPeriod2.Enabled = False
        End If
    End Sub
    Private Sub ChkWindSpeed1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkWindSpeed1.CheckStateChanged
        If ChkWindSpeed1.CheckState = System.Windows.Forms.CheckState.Checked Then
            TxtWSLess1.Enabled = True
            TxtWSGreater1.Enabled = True
            TxtWSpeedPeriod1.Enabled = True
        Else
            TxtWSLess1.Enabled = False
            TxtWSGreater1.Enabled = False
            TxtWSpeedPeriod1.Enabled = False
        End If
    End Sub
    Private Sub ChkWindSpeed2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkWindSpeed2.CheckStateChanged
        If ChkWindSpeed2.CheckState = System.Windows.Forms.CheckState.Checked Then
            TxtWSLess2.Enabled = True
            TxtWSGreater2.Enabled = True
            TxtWSpeedPeriod2.Enabled = True
        Else
            TxtWSLess2.Enabled = False
            TxtWSGreater2.Enabled = False
            TxtWSpeedPeriod2.Enabled = False
        End If
    End Sub
    Private Sub CmdDownload_Click()
        ' bDownLoad is an Object, so it holds a boxed True. This handler has no Handles clause, so
        ' it runs only when wired elsewhere.
        bDownLoad = True
    End Sub
    Private Sub CmdExit_Click()
        ' The port is closed first so it is released before shutdown. End then stops the process
        ' at once, without running any further code.
        Comm1.Close()
        System.Windows.Forms.Application.Exit()
        End
    End Sub
    Private Sub CmdMaxReset_Click()
        ' Like the download request, this only sets the flag; the reset itself is not performed
        ' here.
        bMaxReset = True
    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Show is modeless, so the main form stays usable while the other form is open.
        frmTrans.Show()
    End Sub
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        frmOffset.Show()
    End Sub

End Class
