''' <summary>
''' Checks the Conversion unit helpers and the density of OperatingConditions against well-known
''' factors, to nine decimal places. Each unit family is converted once against a known factor and
''' once there and back, so a wrong factor in either direction shows up. The string helpers are
''' checked for rounding per unit and for adding the unit text only when asked. The expected text is
''' built through ToString so the decimal separator follows the current culture. Density is checked
''' with metric and imperial settings that describe the same air. It is also checked against an
''' override that stands in for the computed value until it is set back to zero.
''' </summary>
Public Class ConversionTests

    <Fact>
    Public Sub ChangeUnit_FollowsTheUnitFacts_AndComesBack()
        Assert.Equal(3600, Conversion.ChangeVolumeUnit(1, Constants.VolumeUnit.CubicMetresPerSecond, Constants.VolumeUnit.CubicMetresPerHour), 9)
        ' 1000 L/s is 1 m³/s, so the expected 2118.88 cfm is the cfm per m³/s factor.
        Assert.Equal(2118.88, Conversion.ChangeVolumeUnit(1000, Constants.VolumeUnit.LitresPerSecond, Constants.VolumeUnit.CubicFeetPerMinute), 9)
        Assert.Equal(249.089 / 9.80665, Conversion.ChangePressureUnit(1, Constants.PressureUnit.InchesWaterGauge, Constants.PressureUnit.MillimetresWaterColumn), 9)
        Assert.Equal(745.7, Conversion.ChangePowerUnit(1, Constants.PowerUnit.Horsepower, Constants.PowerUnit.Watt), 9)
        ' 1 ft/min is 0.00508 m/s, so 1.016 m/s gives 200 ft/min.
        Assert.Equal(200, Conversion.ChangeVelocityUnit(1.016, Constants.VelocityUnit.MetresPerSecond, Constants.VelocityUnit.FeetPerMinute), 9)
        Assert.Equal(0.062428 * 1.2, Conversion.ChangeDensityUnit(1.2, Constants.DensityUnit.KilogramsPerCubicMetre, Constants.DensityUnit.PoundsPerCubicFoot), 9)
        Assert.Equal(68, Conversion.ChangeTemperatureUnit(20, Constants.TemperatureUnit.Celsius, Constants.TemperatureUnit.Fahrenheit), 9)
        Assert.Equal(1000, Conversion.ChangeDistanceUnit(304.8, Constants.DistanceUnit.Metre, Constants.DistanceUnit.Foot), 9)

        Assert.Equal(1.234, Conversion.ChangeVolumeUnit(Conversion.ChangeVolumeUnit(1.234, Constants.VolumeUnit.CubicMetresPerSecond, Constants.VolumeUnit.CubicFeetPerMinute), Constants.VolumeUnit.CubicFeetPerMinute, Constants.VolumeUnit.CubicMetresPerSecond), 9)
        Assert.Equal(500, Conversion.ChangePressureUnit(Conversion.ChangePressureUnit(500, Constants.PressureUnit.PascalStatic, Constants.PressureUnit.Kilopascal), Constants.PressureUnit.Kilopascal, Constants.PressureUnit.PascalStatic), 9)
        Assert.Equal(1500, Conversion.ChangePowerUnit(Conversion.ChangePowerUnit(1500, Constants.PowerUnit.Watt, Constants.PowerUnit.Kilowatt), Constants.PowerUnit.Kilowatt, Constants.PowerUnit.Watt), 9)
        Assert.Equal(12.5, Conversion.ChangeVelocityUnit(Conversion.ChangeVelocityUnit(12.5, Constants.VelocityUnit.MetresPerSecond, Constants.VelocityUnit.FeetPerMinute), Constants.VelocityUnit.FeetPerMinute, Constants.VelocityUnit.MetresPerSecond), 9)
        Assert.Equal(1.2, Conversion.ChangeDensityUnit(Conversion.ChangeDensityUnit(1.2, Constants.DensityUnit.KilogramsPerCubicMetre, Constants.DensityUnit.PoundsPerCubicFoot), Constants.DensityUnit.PoundsPerCubicFoot, Constants.DensityUnit.KilogramsPerCubicMetre), 9)
        Assert.Equal(-40, Conversion.ChangeTemperatureUnit(Conversion.ChangeTemperatureUnit(-40, Constants.TemperatureUnit.Celsius, Constants.TemperatureUnit.Fahrenheit), Constants.TemperatureUnit.Fahrenheit, Constants.TemperatureUnit.Celsius), 9)
        Assert.Equal(3, Conversion.ChangeDistanceUnit(Conversion.ChangeDistanceUnit(3, Constants.DistanceUnit.Metre, Constants.DistanceUnit.Foot), Constants.DistanceUnit.Foot, Constants.DistanceUnit.Metre), 9)
    End Sub

    <Fact>
    Public Sub ToString_RoundsToTheUnitAndAddsItOnRequest()
        ' mmWC keeps one decimal. On the next line, Pa rounds to a whole number and leaves out the
        ' unit because False is passed.
        Assert.Equal(1234.6.ToString("F1") & " mmWC", Conversion.PressureToString(1234.56, Constants.PressureUnit.MillimetresWaterColumn, True))
        Assert.Equal("1235", Conversion.PressureToString(1234.56, Constants.PressureUnit.PascalStatic, False))
        ' 5000.4 rounds to 5000, and the Standard volume type puts an N in front of the unit text.
        Assert.Equal("5000 Nm³/h", Conversion.VolumeToString(5000.4, Constants.VolumeUnit.CubicMetresPerHour, True, Constants.VolumeType.Standard))
        Assert.Equal(1.2.ToString("F3") & " kg/m³", Conversion.DensityToString(1.2, Constants.DensityUnit.KilogramsPerCubicMetre, True, -1))
        Assert.Equal("1500 W", Conversion.PowerToString(1499.6, Constants.PowerUnit.Watt, True))
    End Sub

    <Fact>
    Public Sub ComputeDensity_FallsWithTemperatureAndAltitude_InEitherUnitSystem()
        ' Takes the reference density 1.2 at 293.15 K and scales it by the absolute temperature
        ' ratio for 40 °C and by the standard-atmosphere pressure ratio at 1000 m.
        Dim Expected As Double = 1.2 * 293.15 / (273.15 + 40) * (1 - 0.0000225577 * 1000) ^ 5.25588
        Dim Metric As New OperatingConditions With {.OperatingTemperature = 40, .Altitude = 1000}
        ' Describes the same air in imperial settings: 104 °F is 40 °C, 1000/0.3048 ft is 1000 m,
        ' and the standard density is given in lb/ft³. The result is therefore the metric one
        ' times 0.062428.
        Dim Imperial As New OperatingConditions With {.DensityUnit = Constants.DensityUnit.PoundsPerCubicFoot, .StandardDensity = 1.2 * 0.062428,
            .TemperatureUnit = Constants.TemperatureUnit.Fahrenheit, .OperatingTemperature = 104, .AltitudeUnit = Constants.DistanceUnit.Foot, .Altitude = 1000 / 0.3048}

        Assert.Equal(Expected, Metric.ComputeDensity(True), 9)
        Assert.Equal(Expected, Metric.CalculatedDensity, 9)
        Assert.Equal(Expected * 0.062428, Imperial.CalculatedDensity, 9)
        ' Default conditions are expected to return the 1.2 reference density unchanged.
        Assert.Equal(1.2, New OperatingConditions().CalculatedDensity, 9)
    End Sub

    <Fact>
    Public Sub CalculatedDensityOverride_IsTheDensityUsed_UntilZero()
        ' The first run at 500 yields the fan. The second duty doubles the pressure and sets the
        ' override to 2.4, twice the reference density, and the same fan is then picked out by its
        ' id.
        Dim Plain = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Dim Info = SelectionRecorder.Duty(2.0, 1000)
        Info.Conditions.CalculatedDensityOverride = 2.4
        Dim Heavy = New SelectionRecorder().Run(Info, "1").Kept.Find(Function(f) f.FanId = Plain.FanId)

        Assert.Equal(2.4, Info.Conditions.CalculatedDensity)
        ' Twice the density: the same point of the curve at the same speed gives twice the
        ' pressure for twice the power (p ∝ rho, P ∝ rho).
        Assert.Equal(Plain.SelectionSpeed, Heavy.SelectionSpeed, 6)
        Assert.Equal(2 * Plain.SelectionPower, Heavy.SelectionPower, 6)
        ' Setting the override back to zero returns to the computed density.
        Info.Conditions.CalculatedDensityOverride = 0
        Assert.Equal(1.2, Info.Conditions.CalculatedDensity, 9)
    End Sub

End Class
