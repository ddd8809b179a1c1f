''' <summary>
''' Each timer tick copies the current wind speed and direction from FrmMain, splits them into
''' cosine and sine components, blends these into running averages weighted by NumericUpDown1, and
''' converts the averages back to a speed and a 0–360 direction, so readings of 350 and 10 degrees
''' average near 0 rather than 180.
''' </summary>
Public Class frmAveraging
    Dim avgspd, avgdir As Single
    ''' <summary>
    ''' These persist between ticks and start at zero, so with a setting of 4 the first tick shows a
    ''' quarter of the reading.
    ''' </summary>
    Dim sinavg, cosavg As Single
    Dim sininst, cosinst As Single
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblSPDinst.Text = FrmMain.TxtWindSpeed.Text 'instantaneous value
        lblDIRinst.Text = FrmMain.TxtWindDirection.Text 'instantaneous value
        Label5.Text = FrmMain.txtSpeedUnits.Text
        Label10.Text = FrmMain.txtSpeedUnits.Text

        'average them
        cosinst = Val(lblSPDinst.Text) * Math.Cos(Val(lblDIRinst.Text) * (Math.PI / 180))
        sininst = Val(lblSPDinst.Text) * Math.Sin(Val(lblDIRinst.Text) * (Math.PI / 180))

        ' With a setting of 4, the new average is 0.25 of this reading plus 0.75 of the previous
        ' average.
        cosavg = cosinst * (1 / NumericUpDown1.Value) + cosavg * ((NumericUpDown1.Value - 1) / NumericUpDown1.Value) 'average out the current reading with the historical
        sinavg = sininst * (1 / NumericUpDown1.Value) + sinavg * ((NumericUpDown1.Value - 1) / NumericUpDown1.Value) 'average out the current reading with the historical

        avgspd = Math.Sqrt(cosavg * cosavg + sinavg * sinavg)
        avgdir = Math.Atan2(sinavg, cosavg) * (180 / Math.PI)

        ' Atan2 gives -180 to 180 degrees, so for example -90 becomes 270.
        If avgdir < 0 Then
            avgdir = avgdir + 360
        End If
        If avgdir > 360 Then
            avgdir = 360
        End If

        lblSPDavg.Text = Format(avgspd, "0.0")
        lblDIRavg.Text = Format(avgdir, "0")
    End Sub
End Class
