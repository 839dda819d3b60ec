Namespace Global.Drabetec.Cheetah2

    ''' <summary>
    ''' The enums of the Cheetah2 engine. The interpolation library uses the curve enums; the
    ''' engine adds the rest here, so that no project references another in a cycle.
    ''' </summary>
    Public Class Constants

        Public Enum CurveMode
            Pressure = 0
            Power = 1
            Efficiency = 2
        End Enum

        Public Enum CurveType
            Undefined = 0
            Test = 1
            Interpolated = 2
        End Enum

        Public Enum SmoothingMethod
            None = 0
            Linear = 1
            Polynomial = 2
            Bezier = 3
            CubicSpline = 4
        End Enum

        Public Enum InterpolationMethod
            McIntAng = 0
        End Enum

        Public Enum PressureType
            Absolute = 0
            AnnulusBased = 1
            InletBased = 2
            ''' <summary>Efficiency on total pressure (static plus dynamic).</summary>
            Total = 3
            TotalPressure = 3
        End Enum

        ''' <summary>Volume units; the values are the ids of tVolumeUnits.</summary>
        Public Enum VolumeUnit
            CubicMetresPerSecond = 0
            CubicMetresPerHour = 1
            LitresPerSecond = 2
            CubicFeetPerMinute = 3
        End Enum

        ''' <summary>In the order of frmSelection's volume type combo.</summary>
        Public Enum VolumeType
            Actual = 0
            ''' <summary>Normal volume at 0 °C (DIN).</summary>
            Standard = 1
            ''' <summary>Normal volume at 15 °C (ISO).</summary>
            NormalISO = 2
        End Enum

        ''' <summary>Pressure units; the values are the ids of tPressureUnits.</summary>
        Public Enum PressureUnit
            PascalStatic = 0
            MillimetresWaterColumn = 1
            Kilopascal = 2
            InchesWaterGauge = 3
        End Enum

        ''' <summary>Power units; the values are the ids of tPowerUnits.</summary>
        Public Enum PowerUnit
            Watt = 0
            Horsepower = 1
            Kilowatt = 2
        End Enum

        Public Enum DensityUnit
            KilogramsPerCubicMetre = 0
            PoundsPerCubicFoot = 1
        End Enum

        Public Enum TemperatureUnit
            Celsius = 0
            Fahrenheit = 1
        End Enum

        Public Enum DistanceUnit
            Metre = 0
            Foot = 1
        End Enum

        Public Enum VelocityUnit
            MetresPerSecond = 0
            FeetPerMinute = 1
        End Enum

        ''' <summary>
        ''' As the program labels them: dB and dBA_Lw the A-weighted sound power Lw(A); dBA and
        ''' dBA_Lp the A-weighted sound pressure Lp(A) at the spectrum's distance.
        ''' </summary>
        Public Enum SoundUnit
            dB = 0
            dBA = 1
            dBA_Lw = 2
            dBA_Lp = 3
        End Enum

        Public Enum SelectionType
            ''' <summary>Speed translation of the fan's own curve (its selected blade angle).</summary>
            None = 0
            ''' <summary>The operating point at SpeedSpecified.</summary>
            BYSPEED = 1
            ''' <summary>Speed translation of a single curve (centrifugal fans).</summary>
            TranslationSpeed = 2
            ''' <summary>Speed translation over each blade pitch angle, the best one kept.</summary>
            TranslationSpeedPitchAngle = 3
            ''' <summary>Speed translation at PitchAngleSpecified.</summary>
            TranslationSpeedSpecifiedPitchAngle = 4
        End Enum

        Public Enum InterpolationType
            Speed = 0
        End Enum

        Public Enum ChartType
            FanCharacteristic = 0
            Technical = 1
            Chart = 2
        End Enum

        ''' <summary>The values are the ids of tDriveType.</summary>
        Public Enum DriveType
            Undefined = 0
            Direct = 1
            Belt = 2
            DirectInverter = 3
            Motor_Centrifugal = 4
            Motor_AxialDirect = 5
        End Enum

    End Class

End Namespace
