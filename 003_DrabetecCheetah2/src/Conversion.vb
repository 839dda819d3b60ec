''' <summary>
''' Unit names, unit changes and display strings of the engine. Every Change…Unit goes through the
''' SI unit (m³/s, Pa, W, m/s, kg/m³, °C, m). The …ToString functions only format a value that is
''' already in the given unit: they round it to the unit's decimals and, when asked, add the unit.
''' </summary>
Public Class Conversion

#Region "Factors to SI"

    ''' <summary>
    ''' Each factor turns a value in the unit into m³/s by multiplication: 3600 m³/h × 1/3600 = 1
    ''' m³/s. CubicMetresPerSecond and any unlisted value fall to Case Else with factor 1.
    ''' </summary>
    Private Shared Function VolumeFactor(ByVal Unit As Constants.VolumeUnit) As Double
        Select Case Unit
            Case Constants.VolumeUnit.CubicMetresPerHour : Return 1 / 3600.0
            Case Constants.VolumeUnit.LitresPerSecond : Return 1 / 1000.0
            ' 2118.88 cfm make one m³/s.
            Case Constants.VolumeUnit.CubicFeetPerMinute : Return 1 / 2118.88
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' Pascals per unit. PascalStatic and any unlisted value take factor 1, so 100 mmWC becomes
    ''' 980.665 Pa.
    ''' </summary>
    Private Shared Function PressureFactor(ByVal Unit As Constants.PressureUnit) As Double
        Select Case Unit
            Case Constants.PressureUnit.MillimetresWaterColumn : Return 9.80665
            Case Constants.PressureUnit.Kilopascal : Return 1000
            Case Constants.PressureUnit.InchesWaterGauge : Return 249.089
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>
    ''' Watts per unit; Watt falls to Case Else.
    ''' </summary>
    Private Shared Function PowerFactor(ByVal Unit As Constants.PowerUnit) As Double
        Select Case Unit
            Case Constants.PowerUnit.Horsepower : Return 745.7
            Case Constants.PowerUnit.Kilowatt : Return 1000
            Case Else : Return 1
        End Select
    End Function

#End Region

#Region "Unit changes"

    Public Shared Function ChangeVolumeUnit(ByVal Value As Double, ByVal FromUnit As Constants.VolumeUnit, ByVal ToUnit As Constants.VolumeUnit) As Double
        ' Multiplying by the source factor reaches SI, and dividing by the target factor leaves
        ' it. For 7200 m³/h to l/s: 7200/3600 = 2 m³/s, then 2/(1/1000) = 2000 l/s. The same unit
        ' on both sides returns the value unchanged.
        Return Value * VolumeFactor(FromUnit) / VolumeFactor(ToUnit)
    End Function

    Public Shared Function ChangePressureUnit(ByVal Value As Double, ByVal FromUnit As Constants.PressureUnit, ByVal ToUnit As Constants.PressureUnit) As Double
        ' 1 kPa to mmWC: 1000/9.80665 ≈ 101.97.
        Return Value * PressureFactor(FromUnit) / PressureFactor(ToUnit)
    End Function

    Public Shared Function ChangePowerUnit(ByVal Value As Double, ByVal FromUnit As Constants.PowerUnit, ByVal ToUnit As Constants.PowerUnit) As Double
        Return Value * PowerFactor(FromUnit) / PowerFactor(ToUnit)
    End Function

    ''' <summary>1 ft/min = 0.00508 m/s.</summary>
    Public Shared Function ChangeVelocityUnit(ByVal Value As Double, ByVal FromUnit As Constants.VelocityUnit, ByVal ToUnit As Constants.VelocityUnit) As Double
        ' Only two units exist here, so any target other than FeetPerMinute means converting
        ' ft/min to m/s: 500 fpm × 0.00508 = 2.54 m/s.
        If FromUnit = ToUnit Then Return Value
        If ToUnit = Constants.VelocityUnit.FeetPerMinute Then Return Value / 0.00508
        Return Value * 0.00508
    End Function

    ''' <summary>1 kg/m³ = 0.062428 lb/ft³.</summary>
    Public Shared Function ChangeDensityUnit(ByVal Value As Double, ByVal FromUnit As Constants.DensityUnit, ByVal ToUnit As Constants.DensityUnit) As Double
        If FromUnit = ToUnit Then Return Value
        ' 1.2 kg/m³ × 0.062428 ≈ 0.0749 lb/ft³.
        If ToUnit = Constants.DensityUnit.PoundsPerCubicFoot Then Return Value * 0.062428
        Return Value / 0.062428
    End Function

    ''' <summary>°F = 1.8 · °C + 32.</summary>
    Public Shared Function ChangeTemperatureUnit(ByVal Value As Double, ByVal FromUnit As Constants.TemperatureUnit, ByVal ToUnit As Constants.TemperatureUnit) As Double
        If FromUnit = ToUnit Then Return Value
        ' 20 °C gives 1.8·20 + 32 = 68 °F; the next line reverses it: (68 − 32)/1.8 = 20.
        If ToUnit = Constants.TemperatureUnit.Fahrenheit Then Return 1.8 * Value + 32
        Return (Value - 32) / 1.8
    End Function

    ''' <summary>1 ft = 0.3048 m.</summary>
    Public Shared Function ChangeDistanceUnit(ByVal Value As Double, ByVal FromUnit As Constants.DistanceUnit, ByVal ToUnit As Constants.DistanceUnit) As Double
        If FromUnit = ToUnit Then Return Value
        ' 10 m / 0.3048 ≈ 32.81 ft.
        If ToUnit = Constants.DistanceUnit.Foot Then Return Value / 0.3048
        Return Value * 0.3048
    End Function

#End Region

#Region "Unit names"

    ''' <summary>
    ''' These labels appear both in formatted values and in chart axis titles; any unlisted unit
    ''' reads as m³/s, matching its factor of 1.
    ''' </summary>
    Public Shared Function VolumeUnitToString(ByVal Unit As Constants.VolumeUnit) As String
        Select Case Unit
            Case Constants.VolumeUnit.CubicMetresPerHour : Return "m³/h"
            Case Constants.VolumeUnit.LitresPerSecond : Return "l/s"
            Case Constants.VolumeUnit.CubicFeetPerMinute : Return "cfm"
            Case Else : Return "m³/s"
        End Select
    End Function

    Public Shared Function PressureUnitToString(ByVal Unit As Constants.PressureUnit) As String
        Select Case Unit
            Case Constants.PressureUnit.MillimetresWaterColumn : Return "mmWC"
            Case Constants.PressureUnit.Kilopascal : Return "kPa"
            Case Constants.PressureUnit.InchesWaterGauge : Return "inWG"
            Case Else : Return "Pa"
        End Select
    End Function

    Public Shared Function PowerUnitToString(ByVal Unit As Constants.PowerUnit) As String
        Select Case Unit
            Case Constants.PowerUnit.Horsepower : Return "hp"
            Case Constants.PowerUnit.Kilowatt : Return "kW"
            Case Else : Return "W"
        End Select
    End Function

    Public Shared Function VelocityUnitToString(ByVal Unit As Constants.VelocityUnit) As String
        If Unit = Constants.VelocityUnit.FeetPerMinute Then Return "fpm"
        Return "m/s"
    End Function

    ''' <summary>
    ''' Private, since only DensityToString needs it.
    ''' </summary>
    Private Shared Function DensityUnitToString(ByVal Unit As Constants.DensityUnit) As String
        If Unit = Constants.DensityUnit.PoundsPerCubicFoot Then Return "lb/ft³"
        Return "kg/m³"
    End Function

    Public Shared Function TemperatureUnitToString(ByVal Unit As Constants.TemperatureUnit) As String
        If Unit = Constants.TemperatureUnit.Fahrenheit Then Return "°F"
        Return "°C"
    End Function

    Public Shared Function DistanceUnitToString(ByVal Unit As Constants.DistanceUnit) As String
        If Unit = Constants.DistanceUnit.Foot Then Return "ft"
        Return "m"
    End Function

#End Region

#Region "Display strings"

    ''' <summary>
    ''' The value with the given decimals in the current culture, and the unit after a space when
    ''' WithUnit is set. The text parses back with Double.Parse.
    ''' </summary>
    Private Shared Function Format(ByVal Value As Double, ByVal Decimals As Integer, ByVal WithUnit As Boolean, ByVal UnitText As String) As String
        ' Math.Round uses banker's rounding by default, so 2.5 with 0 decimals gives "2". The "F"
        ' format then pads to the exact number of decimals: Format(1.2, 3, True, "kg/m³") gives
        ' "1.200 kg/m³". Math.Round accepts only 0 to 15 decimals; DensityToString swaps a
        ' negative value for a default before calling here.
        Dim Text As String = Math.Round(Value, Decimals).ToString("F" & Decimals)
        If WithUnit Then Text &= " " & UnitText
        Return Text
    End Function

    ''' <summary>
    ''' A normal volume (VolumeType other than Actual) is marked with an N before the unit, for
    ''' example "Nm³/h".
    ''' </summary>
    Public Shared Function VolumeToString(ByVal Value As Double, ByVal Unit As Constants.VolumeUnit, ByVal WithUnit As Boolean, Optional ByVal VolumeType As Constants.VolumeType = Constants.VolumeType.Actual) As String
        Dim Decimals As Integer
        ' m³/s keeps 3 decimals, l/s 1, and m³/h and cfm none: 0.4567 m³/s shows as "0.457".
        Select Case Unit
            Case Constants.VolumeUnit.CubicMetresPerSecond : Decimals = 3
            Case Constants.VolumeUnit.LitresPerSecond : Decimals = 1
            Case Else : Decimals = 0
        End Select
        Dim UnitText As String = VolumeUnitToString(Unit)
        ' Every non-Actual type gets the prefix, whatever the unit, so cfm becomes "Ncfm".
        If VolumeType <> Constants.VolumeType.Actual Then UnitText = "N" & UnitText
        Return Format(Value, Decimals, WithUnit, UnitText)
    End Function

    Public Shared Function PressureToString(ByVal Value As Double, ByVal Unit As Constants.PressureUnit, ByVal WithUnit As Boolean) As String
        Dim Decimals As Integer
        ' kPa with 3 decimals resolves 1 Pa, the same as Pa with none; mmWC shows tenths and inWG
        ' hundredths.
        Select Case Unit
            Case Constants.PressureUnit.MillimetresWaterColumn : Decimals = 1
            Case Constants.PressureUnit.Kilopascal : Decimals = 3
            Case Constants.PressureUnit.InchesWaterGauge : Decimals = 2
            Case Else : Decimals = 0
        End Select
        Return Format(Value, Decimals, WithUnit, PressureUnitToString(Unit))
    End Function

    Public Shared Function PowerToString(ByVal Value As Double, ByVal Unit As Constants.PowerUnit, ByVal WithUnit As Boolean) As String
        ' Watts are whole numbers; kW and hp carry 2 decimals.
        Return Format(Value, If(Unit = Constants.PowerUnit.Watt, 0, 2), WithUnit, PowerUnitToString(Unit))
    End Function

    Public Shared Function VelocityToString(ByVal Value As Double, ByVal Unit As Constants.VelocityUnit, ByVal WithUnit As Boolean) As String
        ' ft/min is shown whole, m/s to one decimal.
        Return Format(Value, If(Unit = Constants.VelocityUnit.FeetPerMinute, 0, 1), WithUnit, VelocityUnitToString(Unit))
    End Function

    ''' <summary>
    ''' A negative Decimals takes the unit's own: 3 for kg/m³, 4 for lb/ft³.
    ''' </summary>
    Public Shared Function DensityToString(ByVal Value As Double, ByVal Unit As Constants.DensityUnit, ByVal WithUnit As Boolean, ByVal Decimals As Integer) As String
        ' A Decimals of 0 or more is kept as given; only a negative one takes the unit's default.
        If Decimals < 0 Then Decimals = If(Unit = Constants.DensityUnit.PoundsPerCubicFoot, 4, 3)
        Return Format(Value, Decimals, WithUnit, DensityUnitToString(Unit))
    End Function

#End Region

End Class
