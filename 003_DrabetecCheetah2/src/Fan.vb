Imports Drabetec.Cheetah2.Interpolation

''' <summary>
''' A fan: its identity, its measured curves (one PerformanceElement per blade pitch angle, a
''' single one at pitch 0 for centrifugal fans), and the operating point of its selection. The
''' curves are measured at TestSpeed and TestDensity; each element's QP holds the static pressure
''' curve (X volume m³/s, Y Pa) and its QK the power curve (X volume m³/s, Y W), both smoothed.
''' The selection values are held in the units of SelectionInformation.
''' </summary>
<Serializable()> _
Public Class Fan
    Public FanId As Integer
    Public FanGroupId As Integer
    Public Description As String
    ''' <summary>Impeller diameter in mm.</summary>
    Public Diameter As Double
    ''' <summary>Speed of the measured curves, rpm.</summary>
    Public TestSpeed As Double
    Public MaximumSpeed As Double
    ''' <summary>Outlet area in m².</summary>
    Public OutletArea As Double
    Public Price As Double
    Public TestDensity As Double = 1.2
    Public Curves As New PerformanceElements

    Public SelectionInformation As New SelectionInformation
    Public SelectionPitchAngle As Double
    Public SelectionSpeed As Double
    Public SelectionTipSpeed As Double
    Public SelectionVolume As Double
    ''' <summary>Static pressure of the operating point.</summary>
    Public SelectionPressure As Double
    Public SelectionDynamicPressure As Double
    Public SelectionPower As Double
    Public SelectionTotalEfficiency As Double
    Public SelectionStaticEfficiency As Double
    ''' <summary>Volume of the working point in percent of the best-efficiency volume.</summary>
    Public SelectionDuty As Double
    ''' <summary>Relevance 0..1, the closeness of the working point to best efficiency; -1 none.</summary>
    Public N As Double = -1
    ''' <summary>Set when a motor of the database turns at the selection speed (±3 %).</summary>
    Public DirectIndicator As Boolean
    Public InletSpectrum As New SoundSpectrum
    Public Motors As New MotorCollection
    Public Accessories As New AccessoryCollection

    Public ReadOnly Property SelectionStaticPressure() As Double
        Get
            Return SelectionPressure
        End Get
    End Property

    Public ReadOnly Property SelectionTotalPressure() As Double
        Get
            Return SelectionPressure + SelectionDynamicPressure
        End Get
    End Property

    ''' <summary>
    ''' Adds a measured curve at a pitch angle (points as X volume m³/s, Y static pressure Pa,
    ''' Z power W) and smooths it with a cubic least-squares polynomial.
    ''' </summary>
    Friend Sub AddCurve(ByVal PitchAngle As Double, ByVal Points() As General.XYZ)
        Dim Element As PerformanceElement = Curves.ManagePitchAngle(PitchAngle, Constants.CurveType.Test)
        Dim PowerPoints(Points.Length - 1) As General.XYZ
        For i As Integer = 0 To Points.Length - 1
            PowerPoints(i) = New General.XYZ(Points(i).X, Points(i).Z)
        Next
        Element.QP.TestXYZ = Points
        Element.QP.CurveMode = Constants.CurveMode.Pressure
        Element.QK.TestXYZ = PowerPoints
        Element.QK.CurveMode = Constants.CurveMode.Power
        For Each Vector As PerformanceVector In New PerformanceVector() {Element.QP, Element.QK}
            Vector.ExtrapolateToZeroY = False
            Smoothing.Polynomial(Vector, 4, 50)
        Next
    End Sub

    ''' <summary>The element at the given pitch angle, or the first one.</summary>
    Friend Function CurveAt(ByVal PitchAngle As Double) As PerformanceElement
        If Curves.Count = 0 Then Return Nothing
        For i As Integer = 0 To Curves.Count - 1
            If Curves(i).PitchAngle1 = PitchAngle Then Return Curves(i)
        Next
        Return Curves(0)
    End Function

    ''' <summary>Static pressure (Pa) and power (W) of a curve at a volume, at test conditions.</summary>
    Friend Shared Function PressureAt(ByVal Element As PerformanceElement, ByVal Volume As Double) As Double
        Return Interpolation.Interpolation.InterpolateVectorY(Element.QP.XYZ, Volume).Y
    End Function

    Friend Shared Function PowerAt(ByVal Element As PerformanceElement, ByVal Volume As Double) As Double
        Return Interpolation.Interpolation.InterpolateVectorY(Element.QK.XYZ, Volume).Y
    End Function

End Class
