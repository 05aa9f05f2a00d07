' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (not on this machine): the twips/pixels
' conversions the login screen uses, at the screen's real resolution (1440 twips an inch).
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private Function DpiX() As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return g.DpiX
            End Using
        End Function

        Private Function DpiY() As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return g.DpiY
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x * DpiX() / 1440.0
        End Function

        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y * DpiY() / 1440.0
        End Function

        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * 1440.0 / DpiX()
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * 1440.0 / DpiY()
        End Function
    End Module

End Namespace
