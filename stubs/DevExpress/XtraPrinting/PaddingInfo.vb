' Stand-in for DevExpress XtraPrinting PaddingInfo, written over System.Drawing.

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' Inner spacing of a control, given in units of 1/Dpi inch (Dpi 100 = the report's own unit).
    ''' </summary>
    Public Structure PaddingInfo

        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
        Public Bottom As Integer
        Public Dpi As Single

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer, ByVal dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub

        ''' <summary>
        ''' The box left inside the padding, in hundredths of an inch.
        ''' </summary>
        Friend Function Deflate(ByVal bounds As System.Drawing.RectangleF) As System.Drawing.RectangleF
            Dim k As Single = If(Dpi > 0, 100.0F / Dpi, 1.0F)
            Return New System.Drawing.RectangleF(bounds.X + Left * k, bounds.Y + Top * k, _
                Math.Max(0, bounds.Width - (Left + Right) * k), Math.Max(0, bounds.Height - (Top + Bottom) * k))
        End Function

    End Structure

End Namespace
