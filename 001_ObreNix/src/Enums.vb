''' <summary>
''' Languages of the program; the values are the fLanguageKey ids of tLexiconLanguage, the values
''' My.Settings.Language holds.
''' </summary>
Public Enum Language
    English = 0
    French = 1
End Enum

''' <summary>
''' Volume units; the values are the ids of tVolumeUnits (My.Settings.VolumeUnit).
''' </summary>
Public Enum VolumeUnit
    ''' <summary>m³/s</summary>
    SI = 0
    ''' <summary>m³/h</summary>
    m3h = 1
    ''' <summary>l/s</summary>
    ls = 2
    ''' <summary>cfm</summary>
    cfm = 3
End Enum

''' <summary>
''' Pressure units; the values are the ids of tPressureUnits (My.Settings.PressureUnit).
''' </summary>
Public Enum PressureUnit
    Pa = 0
    mmWC = 1
    kPa = 2
    inWG = 3
End Enum

''' <summary>
''' Power units; the values are the ids of tPowerUnits (My.Settings.PowerUnit).
''' </summary>
Public Enum PowerUnit
    W = 0
    hp = 1
    kW = 2
End Enum

''' <summary>
''' In the order of the density unit combos (My.Settings.DensityUnit).
''' </summary>
Public Enum DensityUnit
    kgm3 = 0
    lbft3 = 1
End Enum

''' <summary>
''' In the order of the temperature unit combos (My.Settings.TemperatureUnit).
''' </summary>
Public Enum TemperatureUnit
    Celsius = 0
    Fahrenheit = 1
End Enum

''' <summary>
''' In the order of the altitude unit combos (My.Settings.AltitudeUnit).
''' </summary>
Public Enum AltitudeUnit
    Meter = 0
    Feet = 1
End Enum

''' <summary>
''' Velocity units in the order of frmConfig's velocity combo (My.Settings.VelocityType): m/s
''' with the cubic-metre units, ft/min with the imperial ones.
''' </summary>
Public Enum VelocityType
    Cubic = 0
    Imperial = 1
End Enum

''' <summary>
''' Sound pressure distances, in the distance unit (My.Settings.SoundDistance).
''' </summary>
Public Enum SoundDistance
    _1m = 1
    _3m = 3
End Enum

''' <summary>
''' When clsWU checks for updates, in the order of frmConfig's update mode combo
''' (My.Settings.WU_UpdateMode).
''' </summary>
Public Enum UpdateMode
    Startup = 0
    Daily = 1
    Weekly = 2
    Monthly = 3
    Never = 4
End Enum
