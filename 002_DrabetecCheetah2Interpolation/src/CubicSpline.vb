''' <summary>
''' Builds a natural cubic spline through the given points in the constructor, then evaluates it by
''' interval lookup. The constructor copies the points into 1-based arrays and solves a tridiagonal
''' system for the second derivatives at the interior points, with zero at both ends. It then reuses
''' A, B, C and D to hold each interval's cubic, quadratic, linear and constant coefficients.
''' getValue finds the interval by bisection and evaluates that cubic, and getValues samples it on
''' an even grid. The x values must be ascending and distinct, since h holds their differences as
''' divisors.
''' </summary>
Public Class CubicSpline
    Private n As Integer
    Private x() As Double, y() As Double
    Private h() As Double, S() As Double, B() As Double, D() As Double, A() As Double, C() As Double
    Private R As Double
    Sub New(ByRef xAxis() As Double, ByRef yAxis() As Double)

        Dim noOfPoints As Integer = xAxis.Length
        ReDim x(noOfPoints), y(noOfPoints), h(noOfPoints)
        ReDim S(noOfPoints), B(noOfPoints), D(noOfPoints), A(noOfPoints), C(noOfPoints)
        Dim i, j, k As Integer

        'Init arrays start at 1
        n = noOfPoints
        For i = 1 To xAxis.Length
            x(i) = xAxis(i - 1)
            y(i) = yAxis(i - 1)
        Next i

        For i = 1 To n - 1
            h(i) = x(i + 1) - x(i)
        Next i

        For i = 2 To n - 1
            j = i - 1
            D(j) = 2.0 * (h(i - 1) + h(i))
            A(j) = h(i)
            B(j) = h(i - 1)
        Next i

        For i = 2 To n - 1
            j = i - 1
            C(j) = 6.0 * ((y(i + 1) - y(i)) / h(i) - (y(i) - y(i - 1)) / h(i - 1))
        Next i

        ' k is the number of interior unknowns. The next steps run the Thomas algorithm: they
        ' eliminate the sub-diagonal B going forward, then back-substitute, so C ends up holding
        ' the second derivatives at points 2 to n-1.
        k = n - 2
        For i = 2 To k Step 1
            R = B(i) / D(i - 1)
            D(i) = D(i) - R * A(i - 1)
            C(i) = C(i) - R * C(i - 1)
        Next i

        C(k) = C(k) / D(k)

        For i = k - 1 To 1 Step -1
            C(i) = (C(i) - A(i) * C(i + 1)) / D(i)
        Next i

        For i = 2 To n - 1
            j = i - 1
            S(i) = C(j)
        Next i

        S(1) = 0
        S(n) = 0

        For i = 1 To n - 1
            A(i) = (S(i + 1) - S(i)) / (6.0 * h(i))
            B(i) = S(i) / 2.0
            C(i) = (y(i + 1) - y(i)) / h(i) - (2.0 * h(i) * S(i) + h(i) * S(i + 1)) / 6.0
            D(i) = y(i)
        Next i
    End Sub

    Public Function getValue(ByVal xVal As Double) As Double
        Dim j As Integer, s As Double
        Dim k As Integer, i As Integer

        ' Outside the data range the straight line through the two end points is used, not the
        ' spline.
        If xVal <= x(1) Then Return (y(2) - y(1)) / (x(2) - x(1)) * (xVal - x(1)) + y(1)
        If xVal >= x(n) Then Return (y(n) - y(n - 1)) / (x(n) - x(n - 1)) * (xVal - x(n - 1)) + y(n - 1)

        k = 1
        j = n + 1

        Do
            i = (k + j) / 2
            If xVal < x(i) Then j = i Else k = i
        Loop While j > k + 1

        s = xVal - x(k)
        getValue = A(k) * s ^ 3.0 + B(k) * s ^ 2 + C(k) * s + D(k)
    End Function

    Public Function getValue(ByVal xVal As Single) As Single
        getValue = CSng(getValue(CDbl(xVal)))
    End Function

    Public Overloads Sub getValues(ByVal NoOfPoints As Integer, ByRef xAxis() As Double, ByRef yAxis() As Double)
        ReDim xAxis(NoOfPoints - 1), yAxis(NoOfPoints - 1)

        Dim minX As Double = Double.MaxValue, maxX As Double = Double.MinValue, interval As Double
        Dim i As Integer, j As Integer

        ' Index 0 is skipped because of the 1-based arrays.
        For i = 1 To x.Length - 1
            If x(i) < minX Then minX = x(i)
            If x(i) > maxX Then maxX = x(i)
        Next i

        interval = (maxX - minX) / (NoOfPoints - 1)

        i = 0
        ' Counting j down fills the outputs from maxX to minX. For example, 5 points over x from 0
        ' to 8 give an interval of 2 and xAxis values of 8, 6, 4, 2, 0.
        For j = (NoOfPoints - 1) To 0 Step -1
            xAxis(i) = minX + interval * j
            yAxis(i) = getValue(minX + interval * j)
            i += 1
        Next j
    End Sub

    Public Overloads Sub getValues(ByVal NoOfPoints As Integer, ByRef xAxis() As Single, ByRef yAxis() As Single)
        Dim xAxisd() As Double, yAxisd() As Double
        Call getValues(NoOfPoints, xAxisd, yAxisd)

        ReDim xAxis(NoOfPoints - 1), yAxis(NoOfPoints - 1)
        Dim i As Integer
        For i = 0 To xAxisd.Length - 1
            xAxis(i) = CSng(xAxisd(i)) : yAxis(i) = CSng(yAxisd(i))
        Next
    End Sub

End Class
