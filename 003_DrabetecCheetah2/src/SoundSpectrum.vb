''' <summary>
''' Inlet sound spectrum of a fan in the eight octave bands 63 Hz … 8 kHz. The specific sound power
''' Kw of each band gives Lw = Kw + 10·log10(Q m³/s) + 20·log10(p Pa) at the reference point (the
''' fan's operating point, total pressure); at another speed Q and p follow the fan laws.
''' CalculateSpectrum sets the unit, speed and distance the bands are read in and returns this
''' spectrum, so the fan's InletSpectrum keeps the last ones asked for.
''' </summary>
<Serializable()> _
Public Class SoundSpectrum
    Public Kw(7) As Double
    Public ReferenceSpeed As Double
    Public ReferenceVolume As Double
    Public ReferencePressure As Double

    Public Unit As Constants.SoundUnit = Constants.SoundUnit.dB
    Public Speed As Double
    Public Distance As Double = 1
    Public DistanceUnit As Constants.DistanceUnit = Constants.DistanceUnit.Metre

    Private Shared ReadOnly AWeighting() As Double = {-26.2, -16.1, -8.6, -3.2, 0, 1.2, 1.0, -1.1}

    Public Function CalculateSpectrum(ByVal Unit As Constants.SoundUnit, ByVal Speed As Double, ByVal Distance As Double, ByVal DistanceUnit As Constants.DistanceUnit) As SoundSpectrum
        Me.Unit = Unit
        Me.Speed = Speed
        Me.Distance = Distance
        Me.DistanceUnit = DistanceUnit
        Return Me
    End Function

    ''' <summary>The level of one band (0 = 63 Hz … 7 = 8 kHz) in the spectrum's unit.</summary>
    Public ReadOnly Property dB(ByVal Band As Integer) As Double
        Get
            Return Level(Band, Unit)
        End Get
    End Property

    ''' <summary>10·log10(Σ 10^(L/10)) over the bands, in the given unit.</summary>
    Public Function Overall(ByVal Unit As Constants.SoundUnit) As Double
        Dim Sum As Double = 0
        For Band As Integer = 0 To 7
            Sum += 10 ^ (Level(Band, Unit) / 10)
        Next
        Return 10 * Math.Log10(Sum)
    End Function

    ''' <summary>
    ''' dB and dBA_Lw give the A-weighted sound power Lw(A); dBA and dBA_Lp the A-weighted free-field
    ''' sound pressure Lp(A) = Lw(A) − 20·log10(r m) − 11 at the spectrum's distance.
    ''' </summary>
    Private Function Level(ByVal Band As Integer, ByVal Unit As Constants.SoundUnit) As Double
        If ReferenceVolume <= 0 Or ReferencePressure <= 0 Or ReferenceSpeed <= 0 Or Speed <= 0 Then Return 0
        Dim Ratio As Double = Speed / ReferenceSpeed
        Dim Lw As Double = Kw(Band) + 10 * Math.Log10(ReferenceVolume * Ratio) + 20 * Math.Log10(ReferencePressure * Ratio ^ 2) + AWeighting(Band)
        Select Case Unit
            Case Constants.SoundUnit.dBA, Constants.SoundUnit.dBA_Lp
                Dim r As Double = Conversion.ChangeDistanceUnit(Distance, DistanceUnit, Constants.DistanceUnit.Metre)
                Return Lw - 20 * Math.Log10(r) - 11
            Case Else
                Return Lw
        End Select
    End Function

End Class
