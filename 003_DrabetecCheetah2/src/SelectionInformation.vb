''' <summary>
''' The duty a fan is selected for: volume and static pressure with their units, the units the
''' results are shown in, the selection rules and the operating conditions. Each selected fan
''' carries its own copy, so frmTechnical can change its drive and selection type.
''' </summary>
<Serializable()> _
Public Class SelectionInformation
    Public Volume As Double
    Public VolumeUnit As Constants.VolumeUnit = Constants.VolumeUnit.CubicMetresPerSecond
    Public VolumeType As Constants.VolumeType = Constants.VolumeType.Actual
    ''' <summary>Static pressure of the duty.</summary>
    Public Pressure As Double
    Public PressureUnit As Constants.PressureUnit = Constants.PressureUnit.PascalStatic
    Public PowerUnit As Constants.PowerUnit = Constants.PowerUnit.Watt
    Public VelocityUnit As Constants.VelocityUnit = Constants.VelocityUnit.MetresPerSecond

    ''' <summary>Bounds of the working point, in percent of the best-efficiency volume.</summary>
    Public MinimumDuty As Double = 80
    Public MaximumDuty As Double = 120
    Public SelectionType As Constants.SelectionType = Constants.SelectionType.TranslationSpeedPitchAngle
    Public InterpolationType As Constants.InterpolationType = Constants.InterpolationType.Speed
    Public PitchAngleStepping As Double
    ''' <summary>Speed (rpm) of a BYSPEED selection; 0 is none.</summary>
    Public SpeedSpecified As Double
    ''' <summary>Blade pitch angle of a TranslationSpeedSpecifiedPitchAngle selection.</summary>
    Public PitchSpecified As Double
    Public DriveType As Constants.DriveType = Constants.DriveType.Undefined

    Public Conditions As New OperatingConditions

    ''' <summary>
    ''' The duty volume in actual m³/s at the operating density. A normal volume is referred to
    ''' dry air at 1013.25 mbar: 1.293 kg/m³ at 0 °C (DIN), 1.225 kg/m³ at 15 °C (ISO).
    ''' </summary>
    Friend Function ActualVolume() As Double
        Dim Q As Double = Conversion.ChangeVolumeUnit(Volume, VolumeUnit, Constants.VolumeUnit.CubicMetresPerSecond)
        Select Case VolumeType
            Case Constants.VolumeType.Standard : Return Q * 1.293 / Conditions.OperatingDensity
            Case Constants.VolumeType.NormalISO : Return Q * 1.225 / Conditions.OperatingDensity
            Case Else : Return Q
        End Select
    End Function

    ''' <summary>The duty static pressure in Pa.</summary>
    Friend Function StaticPressure() As Double
        Return Conversion.ChangePressureUnit(Pressure, PressureUnit, Constants.PressureUnit.PascalStatic)
    End Function

    Friend Function Clone() As SelectionInformation
        Dim Copy As SelectionInformation = CType(MemberwiseClone(), SelectionInformation)
        Copy.Conditions = CType(Conditions.Clone(), OperatingConditions)
        Return Copy
    End Function

End Class

''' <summary>
''' Operating conditions. StandardDensity is the density at 20 °C and sea level, in DensityUnit;
''' OperatingTemperature is in TemperatureUnit and Altitude in AltitudeUnit.
''' </summary>
<Serializable()> _
Public Class OperatingConditions
    Public TemperatureUnit As Constants.TemperatureUnit = Constants.TemperatureUnit.Celsius
    Public DensityUnit As Constants.DensityUnit = Constants.DensityUnit.KilogramsPerCubicMetre
    Public AltitudeUnit As Constants.DistanceUnit = Constants.DistanceUnit.Metre
    Public OperatingTemperature As Double = 20
    Public Altitude As Double
    Public StandardDensity As Double = 1.2
    ''' <summary>Kept for the callers; humidity does not enter the density.</summary>
    Public RelativeHumidity As Double
    ''' <summary>A density typed by the user, in DensityUnit; 0 is none.</summary>
    Public CalculatedDensityOverride As Double

    ''' <summary>
    ''' rho = rho_std · 293.15 / (273.15 + t) · (1 − 2.25577e-5 · h)^5.25588, with t in °C and h in
    ''' m; the result in kg/m³ when Metric is set, otherwise in lb/ft³.
    ''' </summary>
    Public Function ComputeDensity(ByVal Metric As Boolean) As Double
        Dim rhoStd As Double = Conversion.ChangeDensityUnit(StandardDensity, DensityUnit, Constants.DensityUnit.KilogramsPerCubicMetre)
        Dim t As Double = Conversion.ChangeTemperatureUnit(OperatingTemperature, TemperatureUnit, Constants.TemperatureUnit.Celsius)
        Dim h As Double = Conversion.ChangeDistanceUnit(Altitude, AltitudeUnit, Constants.DistanceUnit.Metre)
        Dim rho As Double = rhoStd * 293.15 / (273.15 + t) * (1 - 0.0000225577 * h) ^ 5.25588
        If Metric Then Return rho
        Return Conversion.ChangeDensityUnit(rho, Constants.DensityUnit.KilogramsPerCubicMetre, Constants.DensityUnit.PoundsPerCubicFoot)
    End Function

    ''' <summary>
    ''' The density the selection works at, in DensityUnit: the override when it is not zero,
    ''' otherwise the computed one.
    ''' </summary>
    Public ReadOnly Property CalculatedDensity() As Double
        Get
            If CalculatedDensityOverride <> 0 Then Return CalculatedDensityOverride
            Return ComputeDensity(DensityUnit = Constants.DensityUnit.KilogramsPerCubicMetre)
        End Get
    End Property

    ''' <summary>CalculatedDensity in kg/m³.</summary>
    Friend ReadOnly Property OperatingDensity() As Double
        Get
            Return Conversion.ChangeDensityUnit(CalculatedDensity, DensityUnit, Constants.DensityUnit.KilogramsPerCubicMetre)
        End Get
    End Property

    Friend Function Clone() As Object
        Return MemberwiseClone()
    End Function

End Class
