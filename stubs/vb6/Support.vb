' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is
' not to be had here: only the member the project calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Module Support
        ' Twips to pixels at the screen's horizontal resolution: 1440 twips an inch.
        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(System.IntPtr.Zero)
                Return X * g.DpiX / 1440
            End Using
        End Function
    End Module
End Namespace
