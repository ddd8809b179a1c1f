' Stand-in for the twip conversions of the VB6 compatibility library, which is not to be had
' here. A twip is 1/1440 inch, so a pixel is 1440 / DPI twips at the screen's DPI.
Imports System.Drawing

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        Private ReadOnly DpiX, DpiY As Single

        Sub New()
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                DpiX = g.DpiX
                DpiY = g.DpiY
            End Using
        End Sub

        Public Function TwipsToPixelsX(Twips As Double) As Double
            Return Twips * DpiX / 1440
        End Function

        Public Function TwipsToPixelsY(Twips As Double) As Double
            Return Twips * DpiY / 1440
        End Function

        Public Function PixelsToTwipsX(Pixels As Double) As Double
            Return Pixels * 1440 / DpiX
        End Function

        Public Function PixelsToTwipsY(Pixels As Double) As Double
            Return Pixels * 1440 / DpiY
        End Function
    End Module

End Namespace
