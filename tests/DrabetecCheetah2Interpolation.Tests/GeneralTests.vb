Imports Drabetec.Cheetah2.Constants

Public Class GeneralTests

    ''' <summary>
    ''' Each component's minimum and maximum come from different points, and two points share the
    ''' largest Y.
    ''' </summary>
    Private Shared ReadOnly Points() As General.XYZ = {New General.XYZ(3, 1, 9), New General.XYZ(1, 5, 2),
                                                       New General.XYZ(2, 5, 7)}

    <Fact>
    Public Sub MinAndMax_AreTakenPerComponent()
        Assert.Equal(New General.XYZ(1, 1, 2), General.MinXYZ(Points))
        Assert.Equal(New General.XYZ(3, 5, 9), General.MaxXYZ(Points))
        ' An empty array gives Double.MaxValue components for the minimum and Double.MinValue
        ' components for the maximum.
        Assert.Equal(Double.MaxValue, General.MinXYZ(New General.XYZ() {}).Y)
        Assert.Equal(Double.MinValue, General.MaxXYZ(New General.XYZ() {}).Z)
    End Sub

    <Fact>
    Public Sub MaxY_ReturnsTheFirstWholePointWithTheLargestY()
        ' (1, 5, 2) and (2, 5, 7) both have Y = 5; the first one is returned whole.
        Assert.Equal(New General.XYZ(1, 5, 2), General.MaxY(Points))
    End Sub

    <Fact>
    Public Sub QuickSortXYZ_SortsByXAndMovesYAndZAlong()
        ' A fixed seed makes the data repeatable; 200 values from 0 to 49 are sure to repeat, and
        ' because Y and Z are derived from X they show whether whole points moved.
        Dim rnd As New Random(7)
        Dim a(199) As General.XYZ
        For i As Integer = 0 To a.Length - 1
            Dim x As Double = rnd.Next(0, 50)
            a(i) = New General.XYZ(x, x * 2, -x)
        Next
        General.QuickSortXYZ(a)
        For i As Integer = 1 To a.Length - 1
            Assert.True(a(i - 1).X <= a(i).X)
            Assert.Equal(a(i).X * 2, a(i).Y)
            Assert.Equal(-a(i).X, a(i).Z)
        Next
    End Sub

    <Fact>
    Public Sub QuickSortXYZ_SortsOnlyTheGivenRange()
        Dim a() As General.XYZ = {New General.XYZ(9), New General.XYZ(3), New General.XYZ(2), New General.XYZ(1)}
        ' Bounds 1 and 2 are inclusive: only 3 and 2 swap, while 9 and 1 stay put.
        General.QuickSortXYZ(a, 1, 2)
        Assert.Equal(New Double() {9, 2, 3, 1}, a.Select(Function(p) p.X).ToArray())
    End Sub

    <Fact>
    Public Sub ChangePressureType_AddsAndRemovesTheDynamicPressures()
        Dim p As New General.XYZ(12, 100, 4)
        ' Inlet area 2 gives 21.6 Pa, outlet area 3 gives 9.6 Pa, annulus area 4 gives 5.4 Pa.
        Dim absolute = General.ChangePressureType(p, PressureType.Absolute, PressureType.InletBased, 2, 3, 4)
        ' The conversion subtracts the inlet figure and adds the outlet one: 100 + 9.6 - 21.6 =
        ' 88. Each figure is 0.6 × (12 / area)², e.g. 0.6 × 6² = 21.6.
        Assert.Equal(New General.XYZ(12, 100 + 9.6 - 21.6, 4).Y, absolute.Y, 9)
        Assert.Equal(4.0, absolute.Z)
        ' Only the annulus figure 5.4 is added here: 100 + 5.4.
        Assert.Equal(105.4, General.ChangePressureType(p, PressureType.AnnulusBased, PressureType.Absolute, 2, 3, 4).Y, 9)
        Assert.Equal(100.0, General.ChangePressureType(p, PressureType.InletBased, PressureType.AnnulusBased, 2, 3, 4).Y)
    End Sub

End Class
