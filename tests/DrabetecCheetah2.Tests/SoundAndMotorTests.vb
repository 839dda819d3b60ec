''' <summary>
''' Checks the fan's sound spectrum and its motor choice against figures worked out in the test from
''' a real selection. The spectrum is rebuilt by hand from the specific levels Kw, the volume, the
''' total pressure and A-weighting, with the bands summed energetically. It is then checked again at
''' double speed and at 10 m given in feet, and CalculateSpectrum is expected to update and return
''' the fan's own spectrum object. Motor selection is checked for belt, inverter and direct drive on
''' the same fan and data layer.
''' </summary>
Public Class SoundAndMotorTests

    ''' <summary>
    ''' A-weighting values per octave band, from 63 Hz to 8 kHz.
    ''' </summary>
    Private Shared ReadOnly AWeighting() As Double = {-26.2, -16.1, -8.6, -3.2, 0, 1.2, 1.0, -1.1}

    <Fact>
    Public Sub Spectrum_GivesLwAAndLpAFromKw_AndFollowsSpeedAndDistance()
        Dim Fan = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Dim Kw() As Double = CType(Fan.InletSpectrum.Kw.Clone(), Double())
        ' Band level is Lw = Kw + 10·log Q + 20·log pt + A-weighting, with Q = 2.0.
        Dim Lw As Double() = Enumerable.Range(0, 8).Select(Function(i) Kw(i) + 10 * Math.Log10(2.0) + 20 * Math.Log10(Fan.SelectionTotalPressure) + AWeighting(i)).ToArray()
        Dim Overall As Double = 10 * Math.Log10(Lw.Sum(Function(l) 10 ^ (l / 10)))

        Dim Spectrum = Fan.InletSpectrum.CalculateSpectrum(Constants.SoundUnit.dBA_Lw, Fan.SelectionSpeed, 3, Constants.DistanceUnit.Metre)
        For i As Integer = 0 To 7
            Assert.Equal(Lw(i), Spectrum.dB(i), 9)
        Next
        Assert.Equal(Overall, Spectrum.Overall(Constants.SoundUnit.dB), 9)
        ' Sound pressure at 3 m is the overall Lw minus 20·log r minus 11.
        Assert.Equal(Overall - 20 * Math.Log10(3) - 11, Spectrum.Overall(Constants.SoundUnit.dBA_Lp), 9)

        Spectrum = Fan.InletSpectrum.CalculateSpectrum(Constants.SoundUnit.dBA, Fan.SelectionSpeed * 2, 10 / 0.3048, Constants.DistanceUnit.Foot)
        ' Band 4 has zero A-weighting, so doubling the speed adds 50·log 2, about 15.05 dB, and 10
        ' m takes off 20 + 11.
        Assert.Equal(Lw(4) + 50 * Math.Log10(2) - 20 - 11, Spectrum.dB(4), 9)
        Assert.Same(Spectrum, Fan.InletSpectrum)
    End Sub

    <Fact>
    Public Sub MotorSelection_OffersTheSmallestMotorPerPoleThatDrivesTheFan_ByDriveType()
        Dim Fan = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Dim Layer As New DataLayer

        Fan.SelectionInformation.DriveType = Constants.DriveType.Belt
        Layer.MotorSelection(Fan, 1)
        Assert.Equal(3, Fan.Motors.Count)
        Assert.Same(Fan.Motors(0), Fan.Motors.ActiveMotor)
        ' Group 1 has 1.5 and 2.2 kW motors at each pole count; the fan absorbs about 1.44 kW.
        Assert.InRange(Fan.SelectionPower * 1.1, 1500, 2200)
        For i As Integer = 0 To Fan.Motors.Count - 1
            Assert.Equal(i, Fan.Motors(i).Index)
            ' Every pole count gets the 2.2 kW motor, because 1.5 kW falls short once the 10%
            ' margin is added.
            Assert.Equal(2200, Fan.Motors(i).RatedPower)
            Assert.Equal(50, Fan.Motors(i).Hertz)
        Next

        Fan.SelectionInformation.DriveType = Constants.DriveType.DirectInverter
        Layer.MotorSelection(Fan, 1)
        Assert.NotEqual(0, Fan.Motors.Count)
        For i As Integer = 0 To Fan.Motors.Count - 1
            ' The inverter frequency scales 50 Hz by fan speed over rated speed. Below 50 Hz the
            ' rated power is derated by that ratio and must still cover the fan.
            Assert.Equal(50 * Fan.SelectionSpeed / Fan.Motors(i).RatedSpeed, Fan.Motors(i).Hertz, 9)
            Assert.True(Fan.Motors(i).RatedPower * Math.Min(1, Fan.Motors(i).Hertz / 50) >= Fan.SelectionPower)
        Next

        Fan.SelectionInformation.DriveType = Constants.DriveType.Direct
        Layer.MotorSelection(Fan, 1)
        ' Direct drive keeps only motors whose rated speed is within 10% of the fan speed.
        Assert.All(Enumerable.Range(0, Fan.Motors.Count), Sub(i) Assert.InRange(Fan.Motors(i).RatedSpeed, Fan.SelectionSpeed * 0.9, Fan.SelectionSpeed * 1.1))
    End Sub

End Class
