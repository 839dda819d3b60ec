''' <summary>
''' Bezier curve with the given points as its control points: it starts at the first point, ends
''' at the last, and is drawn towards the ones between.
''' </summary>
Public Class Bezier
    Public Structure Point
        Dim x, y As Double
    End Structure

    Public XPoints() As Double
    Public YPoints() As Double
    Private Curve() As Point

    ''' <summary>
    ''' Computes Resolution points evenly spaced in the curve parameter, by de Casteljau's method.
    ''' </summary>
    Public Sub Calculate(ByVal Resolution As Integer)
        Dim n As Integer = XPoints.Length
        ReDim Curve(Resolution - 1)
        Dim bx(n - 1), by(n - 1) As Double
        For i As Integer = 0 To Resolution - 1
            Dim t As Double = If(Resolution = 1, 0, i / (Resolution - 1))
            Array.Copy(XPoints, bx, n)
            Array.Copy(YPoints, by, n)
            For k As Integer = n - 1 To 1 Step -1
                For j As Integer = 0 To k - 1
                    bx(j) = bx(j) + t * (bx(j + 1) - bx(j))
                    by(j) = by(j) + t * (by(j + 1) - by(j))
                Next
            Next
            Curve(i).x = bx(0)
            Curve(i).y = by(0)
        Next
    End Sub

    Public Function BezierCurve() As Point()
        Return Curve
    End Function
End Class
