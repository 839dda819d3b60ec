Imports System.Drawing.Printing
Imports Drabetec.Cheetah2.ObreNix

''' <summary>
''' One-page chart datasheet for a single fan, passed in at construction and read again on every
''' print.
''' </summary>
Public Class rptChart

    ' Variables
    Private myFan As ObreNixFan

    ' Constructor
    Sub New(ByVal Fan As ObreNixFan)

        'Fan associated with this specific report
        myFan = Fan

        ' Initialize the Designer
        InitializeComponent()

    End Sub

    ' Properly assign content to this specific report type
    Private Sub UpdateLanguages()

        ' Translated captions replace the designer text. Some keys differ from the control names,
        ' such as lblVolumeLabel for the volume flow caption.
        lblVolumeFlowLabel.Text = clsLanguageEngine.Lang("Printouts.lblVolumeLabel", "")
        lblStaticPressureLabel.Text = clsLanguageEngine.Lang("Printouts.lblPressureLabel", "")
        lblTotalPressureLabel.Text = clsLanguageEngine.Lang("Printouts.lblTotalPressureLabel", "")
        lblOperatingTemperatureLabel.Text = clsLanguageEngine.Lang("Printouts.lblOperatingTemperatureLabel", "")
        lblDynamicPressureLabel.Text = clsLanguageEngine.Lang("Printouts.lblDynamicPressureLabel", "")
        lblRotationSpeedLabel.Text = clsLanguageEngine.Lang("Printouts.lblRotationSpeedLabel", "")
        lblImpellerMaximumSpeedLabel.Text = clsLanguageEngine.Lang("Printouts.lblImpellerMaximumSpeedLabel", "")
        lblAbsorbedPowerLabel.Text = clsLanguageEngine.Lang("Printouts.lblActualAbsorbedPowerLabel", "")
        lblTotalEfficiencyLabel.Text = clsLanguageEngine.Lang("Printouts.lblTotalEfficiencyLabel", "")
        lblChartDisclaimer.Text = clsLanguageEngine.Lang("Printouts.prtChartDisclaimer", "")

    End Sub

    ''' <summary>
    ''' Fills the operating-point values in the units chosen in the fan's selection information,
    ''' then renders the curve chart into imgChart.
    ''' </summary>
    Private Sub ProcessChart()

        'Actual Volume
        lblVolumeFlowValue.Text = Drabetec.Cheetah2.Conversion.VolumeToString(myFan.SelectionVolume, myFan.SelectionInformation.VolumeUnit, True, Drabetec.Cheetah2.Constants.VolumeType.Actual)

        'Static Pressure
        lblStaticPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.SelectionStaticPressure, myFan.SelectionInformation.PressureUnit, True)

        'Total Pressure
        lblTotalPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.SelectionTotalPressure, myFan.SelectionInformation.PressureUnit, True)

        'Dynamic Pressure
        lblDynamicPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.SelectionDynamicPressure, myFan.SelectionInformation.PressureUnit, True)

        'Actual Absorbed Power
        lblAbsorbedPowerValue.Text = Drabetec.Cheetah2.Conversion.PowerToString(myFan.SelectionPower, myFan.SelectionInformation.PowerUnit, True)

        'Total Efficiency
        lblTotalEfficiencyValue.Text = myFan.SelectionTotalEfficiency.ToString("F0") & "%"

        'Speed
        lblRotationSpeedValue.Text = myFan.SelectionSpeed.ToString("F0") & " tr/mn"

        'Operating Temperature
        lblOperatingTemperatureValue.Text = Math.Round(myFan.SelectionInformation.Conditions.OperatingTemperature) _
            & " " & Drabetec.Cheetah2.Conversion.TemperatureUnitToString(myFan.SelectionInformation.Conditions.TemperatureUnit)

        'Maximum RPM
        lblImpellerMaximumSpeedValue.Text = myFan.MaximumSpeed.ToString("F0") & " tr/mn"

        ' Draw Chart

        'Dummy chart for scale purposes
        Dim objCharting As New ZedGraph.ZedGraphControl
        ' The control is never shown; it only gives the pane a large 1800 x 1800 canvas, matching
        ' the GetImage size below.
        With objCharting
            .Width = 1800
            .Height = 1800

            ' We don't need scroll bars
            .ScrollMaxX = 0
            .ScrollMaxY = 0
            .ScrollMaxY2 = 0
            .ScrollMinX = 0
            .ScrollMinY = 0
            .ScrollMinY2 = 0

            ' Set the color for the BACKGROUND to CHART
            .BackColor = Color.White

            ' Zoom
            .IsEnableVZoom = False

            ' Remove Wheel Zoom
            .IsEnableWheelZoom = False

            .IsShowContextMenu = False

            ' Grid
            .GraphPane.YAxis.MinSpace = 35

            ' Borders turn off
            .GraphPane.Border.IsVisible = False

            ' Title turning off
            .GraphPane.Title.IsVisible = False

            ' Borders of the whole area
            .MasterPane.Border.IsVisible = False

            ' Set grid to DASH and GRAY
            .GraphPane.XAxis.MajorGrid.DashOn = 0
            .GraphPane.XAxis.MajorGrid.DashOff = 0
            .GraphPane.YAxis.MajorGrid.DashOn = 0
            .GraphPane.YAxis.MajorGrid.DashOff = 0
            .GraphPane.YAxis.MajorGrid.Color = Color.Gray
            .GraphPane.XAxis.MajorGrid.Color = Color.Gray

        End With

        ' Transfer this chart to the Printout
        Dim objChartOptions As New Drabetec.Cheetah2.ChartOptions
        ' Colours, symbol size and translated axis and legend captions handed to CreateGraph.
        With objChartOptions
            .ChartType = Drabetec.Cheetah2.Constants.ChartType.Chart
            .ColorSystem = Color.SlateGray
            .ColorPressure = Color.Blue
            .ColorEfficiency = Color.Green
            .ColorDynamic = Color.Red
            .ColorPower = Color.Purple
            .SymbolSize = 20
            ' Efficiency is based on total pressure, matching the total efficiency value printed
            ' above the chart.
            .EfficiencyType = Drabetec.Cheetah2.Constants.PressureType.TotalPressure

            ' Multi-Language
            .LangVolumeAxis = clsLanguageEngine.Lang("Charting.VolumeAxis", "")
            .LangPressureAxis = clsLanguageEngine.Lang("Charting.PressureAxis", "")
            .LangPowerAxis = clsLanguageEngine.Lang("Charting.PowerAxis", "")
            .LangEfficiencyAxis = clsLanguageEngine.Lang("Charting.EfficiencyAxis", "")
            .LangStaticPressureLabel = clsLanguageEngine.Lang("Charting.StaticPressureLabel", "")
            .LangTotalPressureLabel = clsLanguageEngine.Lang("Charting.TotalPressureLabel", "")
            .LangPowerLabel = clsLanguageEngine.Lang("Charting.PowerLabel", "")
            .LangEfficiencyLabel = clsLanguageEngine.Lang("Charting.EfficiencyLabel", "")
            .LangDynamicPressureLabel = clsLanguageEngine.Lang("Charting.DynamicPressureLabel", "")
            .LangSystemCurveLabel = clsLanguageEngine.Lang("Charting.SystemCurveLabel", "")
        End With

        ' Regenerate the Graph, this time, we need to create a totally new image (not using screen)
        Drabetec.Cheetah2.Tools.Charting.CreateGraph(objCharting, myFan, objChartOptions)

        ' Change colors
        objCharting.GraphPane.Chart.Fill.Color = Color.White

        ' Apply the image to the appropriate field
        With objCharting
            ' Set after CreateGraph so these sizes overwrite whatever it applied. The 1800 image
            ' is zoomed into a 727-wide box, about 0.4x, so 28-point text prints at roughly 11
            ' points.
            .GraphPane.YAxis.Scale.FontSpec.Size = 28
            .GraphPane.Y2Axis.Scale.FontSpec.Size = 28
            .GraphPane.XAxis.Scale.FontSpec.Size = 28
            ' A second Y2 axis exists only when the list holds more than one entry; the check
            ' avoids an index error.
            If .GraphPane.Y2AxisList.Count > 1 Then .GraphPane.Y2AxisList(1).Scale.FontSpec.Size = 28
            .GraphPane.XAxis.Title.FontSpec.Size = 28
            .GraphPane.YAxis.Title.FontSpec.Size = 28
            .GraphPane.Y2Axis.Title.FontSpec.Size = 28
            If .GraphPane.Y2AxisList.Count > 1 Then .GraphPane.Y2AxisList(1).Title.FontSpec.Size = 28
            .GraphPane.Legend.FontSpec.Size = 28
            ' Doubles the width left by CreateGraph. A new control is built on each print, so the
            ' doubling never compounds.
            .GraphPane.XAxis.MajorGrid.PenWidth = .GraphPane.XAxis.MajorGrid.PenWidth * 2
            .GraphPane.YAxis.MajorGrid.PenWidth = .GraphPane.YAxis.MajorGrid.PenWidth * 2

            ' Make curves thicker
            Dim iCurve As Integer
            ' Only line curves get a width; other curve types are skipped.
            For iCurve = 0 To .GraphPane.CurveList.Count - 1
                'defined to improve printout quality
                If .GraphPane.CurveList(iCurve).IsLine Then
                    'specific to line type items
                    Dim myCurve As ZedGraph.LineItem
                    ' Narrowed from the list item to LineItem, which the IsLine check above
                    ' permits.
                    myCurve = .GraphPane.CurveList(iCurve)
                    'curve width defined here
                    myCurve.Line.Width = 2
                End If
            Next

            ' Charting - Export to an image (libgdiplus records nothing into a metafile)
            imgChart.Image = .MasterPane.GetImage(1800, 1800, 96)
        End With
        objCharting.Dispose()


    End Sub

    ''' <summary>
    ''' Runs on each print, so captions, values and the chart reflect the fan's selection at that
    ''' moment.
    ''' </summary>
    Private Sub rptChart_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Print Report Header
        lblReportName.Text = clsLanguageEngine.Lang("Printouts.prtChartDatasheet", "")

        ' Print Model type
        lblFanModel.Text = myFan.Description

        ' Update Language
        UpdateLanguages()

        ' Process current fan for this chart
        ProcessChart()

    End Sub

End Class
