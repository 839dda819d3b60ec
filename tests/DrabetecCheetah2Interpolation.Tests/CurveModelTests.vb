Imports Drabetec.Cheetah2.Constants

Public Class CurveModelTests

    ''' <summary>
    ''' Adds a Test element for each pitch through ManagePitchAngle and discards the element it
    ''' returns.
    ''' </summary>
    Private Shared Function Blades(ParamArray pitches() As Double) As PerformanceElements
        Dim pe As New PerformanceElements
        For Each p In pitches
            Dim e = pe.ManagePitchAngle(p, CurveType.Test)
        Next
        Return pe
    End Function

    <Fact>
    Public Sub ManagePitchAngle_KeepsTheElementsInAscendingPitch()
        ' Pitches given as 20, 10, 30, 25 must come out sorted, so each new pitch is inserted at
        ' its place rather than appended; Index follows the position, with 25 at 2.
        Dim pe = Blades(20, 10, 30, 25)
        Assert.Equal(New Double() {10, 20, 25, 30}, Enumerable.Range(0, pe.Count).Select(Function(i) pe(i).PitchAngle1).ToArray())
        Assert.Equal(2, pe(2).Index)
    End Sub

    <Fact>
    Public Sub ManagePitchAngle_ReturnsTheExistingElementOfTheSamePitchAndType()
        Dim pe = Blades(10, 20)
        Dim same = pe.ManagePitchAngle(20, CurveType.Test)
        Assert.Same(pe(1), same)
        ' The same pitch with another type is not a match: a new element is added and placed after
        ' the Test one at 20.
        Dim other = pe.ManagePitchAngle(20, CurveType.Interpolated)
        Assert.Equal(3, pe.Count)
        Assert.Same(pe(2), other)
        Assert.Equal(CurveType.Interpolated, other.ElementType)
        ' Either type at that pitch is found again, whichever comes first.
        Assert.Same(same, pe.ManagePitchAngle(20, CurveType.Test))
        Assert.Same(other, pe.ManagePitchAngle(20, CurveType.Interpolated))
        Assert.Equal(3, pe.Count)
    End Sub

    <Fact>
    Public Sub PitchAngleAbove_FindsTheFirstAtOrAboveAndNothingPastTheLast()
        Dim pe = Blades(10, 20, 30)
        ' 15 falls between 10 and 20 and gives 20; an exact pitch gives itself; 31 lies past 30
        ' and gives Nothing.
        Assert.Equal(20.0, pe.PitchAngleAbove(15).PitchAngle1)
        Assert.Equal(20.0, pe.PitchAngleAbove(20).PitchAngle1)
        Assert.Null(pe.PitchAngleAbove(31))
    End Sub

    <Fact>
    Public Sub MinAndMaxPitch_RoundToWholeDegrees()
        Dim pe = Blades(12.6, 27.4)
        ' 12.6 rounds up to 13 and 27.4 rounds down to 27; an empty set returns Integer.MaxValue
        ' as its minimum and Integer.MinValue as its maximum.
        Assert.Equal(13, pe.MinPitch)
        Assert.Equal(27, pe.MaxPitch)
        Assert.Equal(Integer.MaxValue, New PerformanceElements().MinPitch)
        Assert.Equal(Integer.MinValue, New PerformanceElements().MaxPitch)
    End Sub

    <Fact>
    Public Sub GetPerformanceElements_FiltersByTypeAndRenumbers()
        Dim pe = Blades(10, 20, 30)
        Dim e = pe.ManagePitchAngle(25, CurveType.Interpolated)
        ' Filtering builds a new set whose indexes start again at 0, so the element at pitch 25
        ' becomes Index 0; several types are combined, and passing no type gives an empty set.
        Dim interpolated = pe.GetPerformanceElements(CurveType.Interpolated)
        Assert.Equal(1, interpolated.Count)
        Assert.Equal(25.0, interpolated(0).PitchAngle1)
        Assert.Equal(0, interpolated(0).Index)
        Assert.Equal(4, pe.GetPerformanceElements(CurveType.Test, CurveType.Interpolated).Count)
        Assert.Equal(0, pe.GetPerformanceElements().Count)
    End Sub

    <Fact>
    Public Sub RemoveElementType_RemovesEveryElementOfThatType()
        Dim pe = Blades(10, 20)
        Dim e = pe.ManagePitchAngle(15, CurveType.Interpolated)
        e = pe.ManagePitchAngle(25, CurveType.Interpolated)
        ' Both Interpolated elements go, leaving the two Test ones in order.
        pe.RemoveElementType(CurveType.Interpolated)
        Assert.Equal(2, pe.Count)
        Assert.True(pe(0).ElementType = CurveType.Test AndAlso pe(1).ElementType = CurveType.Test)
    End Sub

    <Fact>
    Public Sub Collection_AddAndInsertNumberTheElementAndRemoveTakesItOut()
        Dim c As New PerformanceElementCollection
        Dim a As New PerformanceElement(10), b As New PerformanceElement(20)
        c.Add(a)
        c.Add(b)
        Assert.Equal(1, b.Index)
        Dim first As New PerformanceElement(5)
        ' Insert at 0 gives the new element Index 0, just as Add gave b Index 1.
        c.Insert(0, first)
        Assert.Same(first, c(0))
        Assert.Equal(0, first.Index)
        c.Remove(a)
        Assert.Equal(2, c.Count)
        Assert.Same(b, c(1))
    End Sub

End Class
