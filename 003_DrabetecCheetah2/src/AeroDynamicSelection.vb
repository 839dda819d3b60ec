Imports Drabetec.Cheetah2.Interpolation

''' <summary>
''' The operating point of one fan on one of its curves, by the fan laws (Q ∝ n, p ∝ n²·rho,
''' P ∝ n³·rho). The system curve p = k·Q² through the duty meets the measured curve at (Qi, pi);
''' the speed is n = n0·Q/Qi, or SpeedSpecified for a BYSPEED selection.
''' </summary>
Public Class AeroDynamicSelection

    ''' <summary>
    ''' Recomputes Fan's operating point from its own SelectionInformation on Element (Nothing: the
    ''' curve at the fan's SelectionPitchAngle). False when the system curve misses the fan curve;
    ''' the fan's values are then left as they were.
    ''' </summary>
    Public Function AerodynamicSelection(ByVal Fan As Fan, ByVal Element As PerformanceElement) As Boolean
        If Element Is Nothing Then Element = Fan.CurveAt(Fan.SelectionPitchAngle)
        If Element Is Nothing Then Return False
        Dim Info As SelectionInformation = Fan.SelectionInformation
        Dim rho As Double = Info.Conditions.OperatingDensity
        Dim Density As Double = rho / Fan.TestDensity
        Dim Q As Double = Info.ActualVolume()
        If Q <= 0 Then Return False
        ' The system curve in test conditions: p0 = k0·Q0², with k0 = k·rho0/rho.
        Dim k0 As Double = Info.StaticPressure() / (Q * Q) / Density
        Dim Qi As Double = Intersection(Element.QP.XYZ, k0)
        If Double.IsNaN(Qi) Then Return False

        Dim n As Double = Fan.TestSpeed * Q / Qi
        If Info.SelectionType = Constants.SelectionType.BYSPEED AndAlso Info.SpeedSpecified > 0 Then n = Info.SpeedSpecified
        Dim r As Double = n / Fan.TestSpeed
        Dim Volume As Double = Qi * r
        Dim StaticPressure As Double = Fan.PressureAt(Element, Qi) * r ^ 2 * Density
        Dim Power As Double = Fan.PowerAt(Element, Qi) * r ^ 3 * Density
        Dim Dynamic As Double = DynamicPressure(Fan, Volume, rho)

        With Fan
            .SelectionPitchAngle = Element.PitchAngle1
            .SelectionSpeed = n
            .SelectionTipSpeed = Conversion.ChangeVelocityUnit(Math.PI * .Diameter / 1000 * n / 60, Constants.VelocityUnit.MetresPerSecond, Info.VelocityUnit)
            .SelectionVolume = Conversion.ChangeVolumeUnit(Volume, Constants.VolumeUnit.CubicMetresPerSecond, Info.VolumeUnit)
            .SelectionPressure = Conversion.ChangePressureUnit(StaticPressure, Constants.PressureUnit.PascalStatic, Info.PressureUnit)
            .SelectionDynamicPressure = Conversion.ChangePressureUnit(Dynamic, Constants.PressureUnit.PascalStatic, Info.PressureUnit)
            .SelectionPower = Conversion.ChangePowerUnit(Power, Constants.PowerUnit.Watt, Info.PowerUnit)
            .SelectionTotalEfficiency = 0
            .SelectionStaticEfficiency = 0
            If Power > 0 Then
                .SelectionTotalEfficiency = 100 * Volume * (StaticPressure + Dynamic) / Power
                .SelectionStaticEfficiency = 100 * Volume * StaticPressure / Power
            End If
            .SelectionDuty = 100 * Qi / BestEfficiencyVolume(Fan, Element)
            .N = Math.Max(0, 1 - Math.Abs(.SelectionDuty - 100) / 100)
            .InletSpectrum.ReferenceSpeed = n
            .InletSpectrum.ReferenceVolume = Volume
            .InletSpectrum.ReferencePressure = StaticPressure + Dynamic
            .InletSpectrum.Speed = n
        End With
        Return True
    End Function

    ''' <summary>
    ''' The volume where p(Q) − k·Q² changes sign, searched from the right end of the smoothed curve
    ''' (the stable side); NaN when the curve stays above or below the system curve.
    ''' </summary>
    Private Shared Function Intersection(ByVal Points() As General.XYZ, ByVal k As Double) As Double
        For i As Integer = Points.Length - 1 To 1 Step -1
            Dim f1 As Double = Points(i - 1).Y - k * Points(i - 1).X ^ 2
            Dim f2 As Double = Points(i).Y - k * Points(i).X ^ 2
            If f1 >= 0 And f2 <= 0 And f1 <> f2 Then
                ' On the segment p = a + b·Q (the curve as it is interpolated): k·Q² = a + b·Q.
                Dim b As Double = (Points(i).Y - Points(i - 1).Y) / (Points(i).X - Points(i - 1).X)
                Dim a As Double = Points(i - 1).Y - b * Points(i - 1).X
                If k = 0 Then Return -a / b
                Return (b + Math.Sqrt(b * b + 4 * k * a)) / (2 * k)
            End If
        Next
        Return Double.NaN
    End Function

    ''' <summary>The volume of the highest total efficiency on a curve, at test conditions.</summary>
    Friend Shared Function BestEfficiencyVolume(ByVal Fan As Fan, ByVal Element As PerformanceElement) As Double
        Dim Best As Double = Double.MinValue, BestVolume As Double = 0
        For Each Point As General.XYZ In Element.QP.XYZ
            Dim Power As Double = Fan.PowerAt(Element, Point.X)
            If Power > 0 And Point.X > 0 Then
                Dim Efficiency As Double = Point.X * (Point.Y + DynamicPressure(Fan, Point.X, Fan.TestDensity)) / Power
                If Efficiency > Best Then Best = Efficiency : BestVolume = Point.X
            End If
        Next
        Return BestVolume
    End Function

    ''' <summary>0.5·rho·(Q/A)² with the outlet area, in Pa.</summary>
    Friend Shared Function DynamicPressure(ByVal Fan As Fan, ByVal Volume As Double, ByVal Density As Double) As Double
        If Fan.OutletArea <= 0 Then Return 0
        Return 0.5 * Density * (Volume / Fan.OutletArea) ^ 2
    End Function

End Class
