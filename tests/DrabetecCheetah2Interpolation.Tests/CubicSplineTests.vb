''' <summary>
''' Checks a cubic spline through knots alternating 0, 1, 0, 1: it hits each knot, gives
''' natural-spline values between them, follows the end chords outside the range and reproduces a
''' straight line; getValues samples evenly spaced points from the largest X down.
''' </summary>
Public Class CubicSplineTests

    Private ReadOnly X() As Double = {0, 1, 2, 3}
    Private ReadOnly Y() As Double = {0, 1, 0, 1}

    <Fact>
    Public Sub GetValue_MatchesTheKnotsAndIsNaturalBetweenThem()
        Dim sp As New CubicSpline(X, Y)
        For i As Integer = 0 To 3
            Assert.Equal(Y(i), sp.getValue(X(i)), 12)
        Next
        ' The natural spline through these points has second derivatives 0, -4, 4, 0.
        Assert.Equal(0.75, sp.getValue(0.5), 12)
        ' On [1, 2] the curvature terms of -4 and 4 cancel, leaving the chord value 0.5.
        Assert.Equal(0.5, sp.getValue(1.5), 12)
        Assert.Equal(CSng(sp.getValue(0.5)), sp.getValue(0.5F))
    End Sub

    <Fact>
    Public Sub GetValue_OutsideTheRangeFollowsTheEndChords()
        Dim sp As New CubicSpline(X, Y)
        ' Both end chords have slope 1: 0 - 1 = -1 at x = -1, and 1 + 1 = 2 at x = 4.
        Assert.Equal(-1, sp.getValue(-1.0), 12)
        Assert.Equal(2, sp.getValue(4.0), 12)
    End Sub

    <Fact>
    Public Sub GetValue_OfAStraightLineIsThatLine()
        Dim sp As New CubicSpline({1.0, 2, 4, 8}, {3.0, 5, 9, 17})
        Assert.Equal(12, sp.getValue(5.5), 12)
    End Sub

    <Fact>
    Public Sub GetValues_WritesEvenlySpacedPointsFromTheLargestX()
        Dim sp As New CubicSpline(X, Y)
        Dim xs() As Double = Nothing, ys() As Double = Nothing
        ' Four points over 0..3 give a step of 1; seven points give 0.5, so the fourth is 1.5.
        sp.getValues(4, xs, ys)
        Assert.Equal(New Double() {3, 2, 1, 0}, xs)
        Assert.Equal(New Double() {1, 0, 1, 0}, ys)

        Dim xf() As Single = Nothing, yf() As Single = Nothing
        sp.getValues(7, xf, yf)
        Assert.Equal(7, xf.Length)
        Assert.Equal(1.5F, xf(3))
        Assert.Equal(CSng(sp.getValue(1.5)), yf(3))
    End Sub

End Class
