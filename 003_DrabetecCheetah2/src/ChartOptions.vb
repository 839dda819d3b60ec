''' <summary>
''' What Tools.Charting.CreateGraph draws and how: chart type, captions (axis titles and legend
''' labels, already translated by the caller), colours and sizes.
''' </summary>
Public Class ChartOptions
    Public ChartType As Constants.ChartType = Constants.ChartType.Technical
    ''' <summary>Fonts follow the size of the chart (ZedGraph's IsFontsScaled).</summary>
    Public ScaleChart As Boolean
    ''' <summary>Curves are drawn as smoothed lines.</summary>
    Public Smooth As Boolean
    Public FontSize As Single = 10
    Public SymbolSize As Single = 8
    ''' <summary>Total or TotalPressure draws total efficiency; anything else static efficiency.</summary>
    Public EfficiencyType As Constants.PressureType = Constants.PressureType.Absolute

    Public ColorSystem As Color = Color.SlateGray
    Public ColorPressure As Color = Color.Blue
    Public ColorEfficiency As Color = Color.Green
    Public ColorDynamic As Color = Color.Red
    Public ColorPower As Color = Color.Purple

    Public LangVolumeAxis As String = ""
    Public LangPressureAxis As String = ""
    Public LangPowerAxis As String = ""
    Public LangEfficiencyAxis As String = ""
    Public LangStaticPressureLabel As String = ""
    Public LangTotalPressureLabel As String = ""
    Public LangPowerLabel As String = ""
    Public LangEfficiencyLabel As String = ""
    Public LangDynamicPressureLabel As String = ""
    Public LangSystemCurveLabel As String = ""
End Class
