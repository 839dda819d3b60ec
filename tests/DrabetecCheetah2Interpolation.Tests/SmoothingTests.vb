Imports Drabetec.Cheetah2.Constants

''' <summary>
''' Each smoothing method on one measured pressure curve, given out of order as a test file may hold it.
''' </summary>
Public Class SmoothingTests

    ' p = 600 - 50 * Q^2, measured at Q = 0 .. 3 m³/s.
    Private Shared Function MeasuredCurve() As PerformanceVector
        ' The seven points are shuffled so that each method has to sort them itself; all of them
        ' lie exactly on the quadratic.
        Dim v As New PerformanceVector(CurveType.Test)
        v.TestXYZ = {New General.XYZ(2, 400), New General.XYZ(0, 600), New General.XYZ(3, 150),
                     New General.XYZ(1, 550), New General.XYZ(0.5, 587.5), New General.XYZ(1.5, 487.5),
                     New General.XYZ(2.5, 287.5)}
        Return v
    End Function

    <Fact>
    Public Sub None_CopiesTheMeasuredPointsIntoANewArray()
        Dim v = MeasuredCurve()
        Smoothing.None(v)
        Assert.Equal(v.TestXYZ, v.XYZ)
        ' The contents are equal, but XYZ is a separate array object from TestXYZ.
        Assert.NotSame(v.TestXYZ, v.XYZ)
    End Sub

    <Fact>
    Public Sub Linear_SpansTheSortedCurveAndStretchesTheEndTowardsZero()
        Dim v = MeasuredCurve()
        ' Five points from 0 to 3.15 give a step of 0.7875, so the third point lies at 1.575.
        Smoothing.Linear(v, 5)
        Assert.Equal(5, v.XYZ.Length)
        Assert.Equal(0, v.XYZ(0).X, 9)
        Assert.Equal(600, v.XYZ(0).Y, 9)
        ' The right end is 3 * 1.05, on the last segment extended: 150 + 0.15 * (150 - 287.5) / 0.5.
        Assert.Equal(3.15, v.XYZ(4).X, 9)
        Assert.Equal(108.75, v.XYZ(4).Y, 9)
        ' Between measured points the value is linear: Q = 1.575 lies between 1.5 and 2.
        Assert.Equal(487.5 + 0.15 * (400 - 487.5), v.XYZ(2).Y, 9)
        Assert.Equal(SmoothingMethod.Linear, v.SmoothingMethod)
        Assert.Equal(1, v.Polynomial.Length)
        ' The measured points keep their own order.
        Assert.Equal(2.0, v.TestXYZ(0).X)
    End Sub

    <Fact>
    Public Sub Linear_WithoutExtrapolationEndsAtTheLastPoint()
        Dim v = MeasuredCurve()
        v.ExtrapolateToZeroY = False
        ' Without extrapolation, four points span 0 to 3 in steps of 1 and end on the measured
        ' 150.
        Smoothing.Linear(v, 4)
        Assert.Equal(3, v.XYZ(3).X, 9)
        Assert.Equal(150, v.XYZ(3).Y, 9)
    End Sub

    <Fact>
    Public Sub Polynomial_FitsTheCurveAndStoresItsCoefficientsHighestFirst()
        Dim v = MeasuredCurve()
        ' The data lie exactly on a quadratic, so the fit reproduces 600 - 50Q² at every output
        ' point; the 3 yields three stored coefficients.
        Smoothing.Polynomial(v, 3, 7)
        Assert.Equal(7, v.XYZ.Length)
        For Each p In v.XYZ
            Assert.Equal(600 - 50 * p.X ^ 2, p.Y, 6)
        Next
        Assert.Equal(3, v.Polynomial.Length)
        Assert.Equal(-50, v.Polynomial(0), 6)
        Assert.Equal(0, v.Polynomial(1), 6)
        Assert.Equal(600, v.Polynomial(2), 6)
        Assert.Equal(SmoothingMethod.Polynomial, v.SmoothingMethod)
    End Sub

    <Fact>
    Public Sub Bezier_RunsFromTheFirstToTheLastSortedPoint()
        Dim v = MeasuredCurve()
        ' A Bézier curve starts and ends on its first and last control points, so the ends are the
        ' lowest- and highest-Q measurements; between them Q rises and pressure falls strictly.
        Smoothing.Bezier(v, 11)
        Assert.Equal(11, v.XYZ.Length)
        Assert.Equal(New General.XYZ(0, 600), v.XYZ(0))
        Assert.Equal(New General.XYZ(3, 150), v.XYZ(10))
        For i As Integer = 1 To 10
            Assert.True(v.XYZ(i).X > v.XYZ(i - 1).X)
            Assert.True(v.XYZ(i).Y < v.XYZ(i - 1).Y)
        Next
        Assert.Equal(SmoothingMethod.Bezier, v.SmoothingMethod)
    End Sub

    <Fact>
    Public Sub CubicSpline_PassesThroughTheMeasuredPoints()
        Dim v = MeasuredCurve()
        v.ExtrapolateToZeroY = False
        ' Seven points over 0..3 step by 0.5 and land on the knots: the third, at Q = 1, gives 550
        ' and the last, at Q = 3, gives 150.
        Smoothing.CubicSpline(v, 7)
        Assert.Equal(7, v.XYZ.Length)
        Assert.Equal(550, v.XYZ(2).Y, 9)
        Assert.Equal(150, v.XYZ(6).Y, 9)
        Assert.Equal(SmoothingMethod.CubicSpline, v.SmoothingMethod)
        Assert.Equal(1, v.Polynomial.Length)
    End Sub

    <Fact>
    Public Sub Polynomial_ReplacedByLinear_LeavesNoCoefficientsBehind()
        Dim v = MeasuredCurve()
        Smoothing.Polynomial(v, 3, 5)
        ' The coefficients of the earlier fit must not survive the change of method.
        Smoothing.Linear(v, 5)
        Assert.Equal(1, v.Polynomial.Length)
        Assert.Equal(0.0, v.Polynomial(0))
    End Sub

End Class
