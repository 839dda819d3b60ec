Imports ZedGraph

''' <summary>
''' Each check draws the chart for a fan from a real selection run and then reads the drawn curves
''' back by their labels, so the labels set in ChartOptions also serve as the lookup keys.
''' </summary>
Public Class ChartingTests

    ''' <summary>
    ''' Interpolates the curve at the given volume and accepts a value within 1% either way, because
    ''' the drawn curves are sampled points and not the selection's exact figures.
    ''' </summary>
    Private Shared Sub Near(ByVal Expected As Double, ByVal Curve As CurveItem, ByVal Volume As Double)
        Dim Actual As Double = CType(Curve.Points, PointPairList).InterpolateX(Volume)
        Assert.InRange(Actual, Expected * 0.99, Expected * 1.01)
    End Sub

    <Fact>
    Public Sub CreateGraph_DrawsEachCurveThroughTheSelectionAndTheOperatingPoint()
        Dim Fan = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Dim Options As New ChartOptions With {.EfficiencyType = Constants.PressureType.TotalPressure, .LangVolumeAxis = "Volume",
            .LangStaticPressureLabel = "ps", .LangTotalPressureLabel = "pt", .LangDynamicPressureLabel = "pd",
            .LangSystemCurveLabel = "system", .LangPowerLabel = "P", .LangEfficiencyLabel = "eta"}
        Dim Q As Double = Fan.SelectionVolume

        Using Chart As New ZedGraphControl
            Tools.Charting.CreateGraph(Chart, Fan, Options)
            Dim Curves As CurveList = Chart.GraphPane.CurveList

            ' The operating point is found by its Tag, not by a label, and its single point must
            ' match the selection exactly.
            Dim Operating As CurveItem = Curves.Find(Function(c) "OperatingPoint".Equals(c.Tag))
            Assert.Equal(Q, Operating.Points(0).X)
            Assert.Equal(Fan.SelectionPressure, Operating.Points(0).Y)
            Near(Fan.SelectionPressure, Curves("ps"), Q)
            Near(Fan.SelectionTotalPressure, Curves("pt"), Q)
            Near(Fan.SelectionDynamicPressure, Curves("pd"), Q)
            Near(Fan.SelectionPressure, Curves("system"), Q)
            Near(Fan.SelectionPower, Curves("P"), Q)
            Near(Fan.SelectionTotalEfficiency, Curves("eta"), Q)
            ' Power goes on the first Y2 axis and efficiency on a second one, which gives the pane
            ' two Y2 axes.
            Assert.True(Curves("P").IsY2Axis And Curves("P").YAxisIndex = 0)
            Assert.True(Curves("eta").IsY2Axis And Curves("eta").YAxisIndex = 1)
            Assert.Equal(2, Chart.GraphPane.Y2AxisList.Count)
            Assert.Equal("Volume (m³/s)", Chart.GraphPane.XAxis.Title.Text)

            ' The quick view leaves out total and dynamic pressure, and shows static efficiency.
            Options.ChartType = Constants.ChartType.FanCharacteristic
            Options.EfficiencyType = Constants.PressureType.Absolute
            ' Redrawing on the same control is expected to replace the earlier curves, so the
            ' total and dynamic pressure curves drawn before are gone and the Y2 axis count stays
            ' at two.
            Tools.Charting.CreateGraph(Chart, Fan, Options)
            Assert.Null(Chart.GraphPane.CurveList("pt"))
            Assert.Null(Chart.GraphPane.CurveList("pd"))
            Near(Fan.SelectionStaticEfficiency, Chart.GraphPane.CurveList("eta"), Q)
            Assert.Equal(2, Chart.GraphPane.Y2AxisList.Count)
        End Using
    End Sub

End Class
