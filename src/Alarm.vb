Module Alarm
    ''' <summary>
    ''' Upper bound 2 gives three alarm slots, indexed 0 to 2, each holding default field values
    ''' until assigned.
    ''' </summary>
    Public Alarms(2) As AlarmType
    Public Structure AlarmType 'ALARM CONFIGURATION STORED FROM CYLELIX250
        Dim AlmWindSpeed As Boolean
        Dim AlmSpeedLowSetpoint As Single
        Dim AlmSpeedHiSetpoint As Single
        Dim AlmSpeedPeriod As Int16
        Dim AlmCombine As Boolean
        Dim AlmWindDirn As Boolean
        Dim AlmDirnLowSetpoint As Single
        Dim AlmDirnHiSetpoint As Single
        Dim AlmDirnPeriod As Int16
        Dim AlmString As String
    End Structure

    ''' <summary>
    ''' Filled once, when the module is first used, with the SU0 to SU6 labels of the default
    ''' FrmMain instance, so index n refers to label SUn.
    ''' </summary>
    Public Speed_Unit_TX_Arr() As Label = New Label() {My.Forms.FrmMain.SU0, My.Forms.FrmMain.SU1, My.Forms.FrmMain.SU2, My.Forms.FrmMain.SU3, My.Forms.FrmMain.SU4, My.Forms.FrmMain.SU5, My.Forms.FrmMain.SU6}

End Module
