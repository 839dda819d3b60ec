Imports ZedGraph
Imports Drabetec.Cheetah2.Interpolation

Partial Public Class Tools

    ''' <summary>
    ''' Charts of a fan at its selection speed and density, over the range of its curve.
    ''' </summary>
    Public Class Charting

        ''' <summary>
        ''' Draws into the control, in the units of the fan's selection: static pressure, total and
        ''' dynamic pressure (not on the FanCharacteristic quick view) and the system curve on the Y
        ''' axis, absorbed power on the Y2 axis, efficiency on a second Y2 axis (Y2AxisList(1)), and
        ''' the operating point as a symbol.
        ''' </summary>
        Public Shared Sub CreateGraph(ByVal Chart As ZedGraphControl, ByVal Fan As Fan, ByVal Options As ChartOptions)
            ' The pane is reused between calls, so its curves and extra axes are cleared and every
            ' setting below is applied again on each call.
            Dim Pane As GraphPane = Chart.GraphPane
            Dim Info As SelectionInformation = Fan.SelectionInformation
            Pane.CurveList.Clear()
            ' Trims the Y2 axes down to one and then adds one, so the pane's default single Y2
            ' axis leaves exactly two: index 0 for power and index 1 for efficiency. Without the
            ' trim, each redraw would pile up another axis.
            Do While Pane.Y2AxisList.Count > 1
                Pane.Y2AxisList.RemoveAt(Pane.Y2AxisList.Count - 1)
            Loop
            Pane.Y2AxisList.Add("")
            Pane.IsFontsScaled = Options.ScaleChart
            Pane.Title.IsVisible = False

            ' Total only chooses which pressure goes into the efficiency curve: total (static plus
            ' dynamic) or static alone.
            Dim Total As Boolean = Options.EfficiencyType = Constants.PressureType.Total
            Dim Full As Boolean = Options.ChartType <> Constants.ChartType.FanCharacteristic
            Dim StaticCurve As New PointPairList, TotalCurve As New PointPairList, DynamicCurve As New PointPairList
            Dim PowerCurve As New PointPairList, EfficiencyCurve As New PointPairList, SystemCurve As New PointPairList

            ' CurveAt falls back to the first element when no pitch angle matches, and gives
            ' Nothing when there are no curves. In that case, or with TestSpeed 0 (which would
            ' divide by zero on the speed ratio), every list stays empty and only the operating
            ' point is drawn.
            Dim Element As PerformanceElement = Fan.CurveAt(Fan.SelectionPitchAngle)
            If Element IsNot Nothing AndAlso Fan.TestSpeed > 0 Then
                Dim rho As Double = Info.Conditions.OperatingDensity
                ' Fan laws: volume scales with the speed ratio r, pressure with r² times the
                ' density ratio, power with r³ times it. For example, test 1000 rpm and selection
                ' 1500 rpm give r = 1.5; at equal density, a point of 2 m³/s and 400 Pa becomes 3
                ' m³/s and 900 Pa, and its power grows 3.375 times.
                Dim Density As Double = rho / Fan.TestDensity
                Dim r As Double = Fan.SelectionSpeed / Fan.TestSpeed
                For Each Point As General.XYZ In Element.QP.XYZ
                    Dim Q As Double = Point.X * r
                    Dim ps As Double = Point.Y * r ^ 2 * Density
                    Dim pd As Double = AeroDynamicSelection.DynamicPressure(Fan, Q, rho)
                    ' Power is read on the test curve at the unscaled test volume Point.X, because
                    ' QK holds test-condition values; it is scaled only afterwards.
                    Dim P As Double = Fan.PowerAt(Element, Point.X) * r ^ 3 * Density
                    ' All values stay in SI until this point; x is converted once and shared by
                    ' every curve.
                    Dim x As Double = Conversion.ChangeVolumeUnit(Q, Constants.VolumeUnit.CubicMetresPerSecond, Info.VolumeUnit)
                    StaticCurve.Add(x, Conversion.ChangePressureUnit(ps, Constants.PressureUnit.PascalStatic, Info.PressureUnit))
                    TotalCurve.Add(x, Conversion.ChangePressureUnit(ps + pd, Constants.PressureUnit.PascalStatic, Info.PressureUnit))
                    DynamicCurve.Add(x, Conversion.ChangePressureUnit(pd, Constants.PressureUnit.PascalStatic, Info.PressureUnit))
                    PowerCurve.Add(x, Conversion.ChangePowerUnit(P, Constants.PowerUnit.Watt, Info.PowerUnit))
                    ' SI units make Q·p/P a fraction, so ×100 gives percent: 3 m³/s · 900 Pa /
                    ' 3000 W = 90 %. Points with no positive power are skipped, which avoids
                    ' dividing by zero.
                    If P > 0 Then EfficiencyCurve.Add(x, 100 * Q * If(Total, ps + pd, ps) / P)
                Next
                ' The system curve p = k·Q² through the operating point, from 0 to the end of the fan curve.
                If Fan.SelectionVolume > 0 And StaticCurve.Count > 0 Then
                    ' k and Last are both in the selection's display units, so the curve shares
                    ' the chart's axes. With 2 volume units at 400 pressure, k = 100; with Last =
                    ' 4, the point at i = 10 is (2, 400), and the curve ends at (4, 1600).
                    Dim k As Double = Fan.SelectionPressure / Fan.SelectionVolume ^ 2
                    Dim Last As Double = StaticCurve(StaticCurve.Count - 1).X
                    ' 21 points, from volume 0 up to Last inclusive.
                    For i As Integer = 0 To 20
                        SystemCurve.Add(Last * i / 20, k * (Last * i / 20) ^ 2)
                    Next
                End If
            End If

            ' Curves enter the legend in the order they are added here.
            AddLine(Pane, Options.LangStaticPressureLabel, StaticCurve, Options.ColorPressure, Options, 0)
            If Full Then
                ' Total pressure shares the static colour and is told apart by its dashed line.
                AddLine(Pane, Options.LangTotalPressureLabel, TotalCurve, Options.ColorPressure, Options, 0).Line.Style = Drawing2D.DashStyle.Dash
                AddLine(Pane, Options.LangDynamicPressureLabel, DynamicCurve, Options.ColorDynamic, Options, 0)
            End If
            AddLine(Pane, Options.LangSystemCurveLabel, SystemCurve, Options.ColorSystem, Options, 0)
            AddLine(Pane, Options.LangPowerLabel, PowerCurve, Options.ColorPower, Options, 1)
            AddLine(Pane, Options.LangEfficiencyLabel, EfficiencyCurve, Options.ColorEfficiency, Options, 2)

            ' The operating point.
            Dim Operating As LineItem = Pane.AddCurve("", New Double() {Fan.SelectionVolume}, New Double() {Fan.SelectionPressure}, Options.ColorPressure, SymbolType.Circle)
            Operating.Line.IsVisible = False
            Operating.Symbol.Size = Options.SymbolSize
            Operating.Symbol.Fill = New Fill(Options.ColorPressure)
            Operating.Tag = "OperatingPoint"

            Pane.XAxis.Title.Text = Options.LangVolumeAxis & " (" & Conversion.VolumeUnitToString(Info.VolumeUnit) & ")"
            Pane.YAxis.Title.Text = Options.LangPressureAxis & " (" & Conversion.PressureUnitToString(Info.PressureUnit) & ")"
            Pane.Y2Axis.Title.Text = Options.LangPowerAxis & " (" & Conversion.PowerUnitToString(Info.PowerUnit) & ")"
            Pane.Y2AxisList(1).Title.Text = Options.LangEfficiencyAxis & " (%)"
            Pane.Y2Axis.IsVisible = True
            Pane.Y2AxisList(1).IsVisible = True
            ' Efficiency is in percent, so its axis stops at 100. The loop below starts all four
            ' axes at 0.
            Pane.Y2AxisList(1).Scale.Max = 100
            For Each Axis As Axis In New Axis() {Pane.XAxis, Pane.YAxis, Pane.Y2Axis, Pane.Y2AxisList(1)}
                Axis.Scale.Min = 0
                Axis.Title.FontSpec.Size = Options.FontSize
                Axis.Scale.FontSpec.Size = Options.FontSize
            Next
            Pane.Legend.FontSpec.Size = Options.FontSize
            ' AxisChange recomputes the scale ranges from the new data and must come before
            ' Invalidate, which repaints.
            Chart.AxisChange()
            Chart.Invalidate()
        End Sub

        ''' <summary>Axis 0 is the Y axis, 1 the power (first Y2) axis, 2 the efficiency (second Y2) axis.</summary>
        Private Shared Function AddLine(ByVal Pane As GraphPane, ByVal Label As String, ByVal Points As PointPairList, ByVal Colour As Color, ByVal Options As ChartOptions, ByVal Axis As Integer) As LineItem
            Dim Curve As LineItem = Pane.AddCurve(Label, Points, Colour, SymbolType.None)
            Curve.Line.IsSmooth = Options.Smooth
            ' Axis 0 keeps the default Y axis; 1 and 2 map to Y2AxisList indices 0 and 1.
            If Axis > 0 Then
                Curve.IsY2Axis = True
                Curve.YAxisIndex = Axis - 1
            End If
            Return Curve
        End Function

    End Class

End Class
