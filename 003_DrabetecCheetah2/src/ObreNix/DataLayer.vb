Imports Mono.Data.Sqlite
Imports Drabetec.Cheetah2.Interpolation

Namespace ObreNix

    ''' <summary>
    ''' Reads the engine tables of the database: the fans with their curves and sound, and the
    ''' motors that can drive a selected fan.
    ''' </summary>
    Public Class DataLayer

        ''' <summary>
        ''' Fills the fan's Motors with the motors of the group that can drive it at its operating
        ''' point, for each pole count the smallest that can, and makes the first one active. Direct
        ''' and axial direct drives take motors turning within 10 % and 20 % of the fan's speed with
        ''' the power the fan needs at the motor's speed (P ∝ n³); an inverter runs the motor at
        ''' RatedHertz · n / RatedSpeed (40 to 120 % of RatedHertz) with the power in proportion to
        ''' the frequency; the other drives (belt, centrifugal motor, undefined) take the absorbed
        ''' power plus 10 %. Direct and inverter motors come nearest speed first, the others
        ''' smallest power first. RatedPower is given in the power unit of the fan's selection.
        ''' </summary>
        Public Sub MotorSelection(ByVal Fan As Fan, ByVal MotorGroup As Integer)
            Dim Info As SelectionInformation = Fan.SelectionInformation
            Dim Needed As Double = Conversion.ChangePowerUnit(Fan.SelectionPower, Info.PowerUnit, Constants.PowerUnit.Kilowatt)
            Dim n As Double = Fan.SelectionSpeed
            Dim Found As New List(Of Motor)

            Using Connection As SqliteConnection = Database.OpenConnection()
                Using Command As SqliteCommand = Connection.CreateCommand()
                    Command.CommandText = "SELECT Description, Enclosure, RatedPower, RatedSpeed, RatedHertz, Poles, Phase, MaximumVoltage FROM tMotors WHERE MotorGroupId = @Group ORDER BY Poles, RatedPower"
                    Command.Parameters.AddWithValue("@Group", MotorGroup)
                    Using Reader As SqliteDataReader = Command.ExecuteReader()
                        Do While Reader.Read()
                            Dim m As New Motor With {.Description = Reader.GetString(0), .Enclosure = Reader.GetString(1),
                                .RatedPower = Reader.GetDouble(2), .RatedSpeed = Reader.GetDouble(3), .RatedHertz = Reader.GetDouble(4),
                                .Poles = Reader.GetInt32(5), .Phase = Reader.GetInt32(6), .MaximumVoltage = Reader.GetDouble(7)}
                            m.Hertz = m.RatedHertz
                            If Found.Exists(Function(f) f.Poles = m.Poles) OrElse n <= 0 Then Continue Do
                            Dim Ratio As Double = m.RatedSpeed / n
                            Dim Fits As Boolean
                            Select Case Info.DriveType
                                Case Constants.DriveType.Direct
                                    Fits = Math.Abs(Ratio - 1) <= 0.1 And m.RatedPower >= Needed * Ratio ^ 3
                                Case Constants.DriveType.Motor_AxialDirect
                                    Fits = Math.Abs(Ratio - 1) <= 0.2 And m.RatedPower >= Needed * Ratio ^ 3
                                Case Constants.DriveType.DirectInverter
                                    m.Hertz = m.RatedHertz / Ratio
                                    Fits = m.Hertz >= 0.4 * m.RatedHertz And m.Hertz <= 1.2 * m.RatedHertz And m.RatedPower * Math.Min(1, 1 / Ratio) >= Needed
                                Case Else
                                    Fits = m.RatedPower >= Needed * 1.1
                            End Select
                            If Fits Then Found.Add(m)
                        Loop
                    End Using
                End Using
            End Using

            Select Case Info.DriveType
                Case Constants.DriveType.Direct, Constants.DriveType.Motor_AxialDirect, Constants.DriveType.DirectInverter
                    Found.Sort(Function(a, b) Math.Abs(a.RatedSpeed - n).CompareTo(Math.Abs(b.RatedSpeed - n)))
                Case Else
                    Found.Sort(Function(a, b) a.RatedPower.CompareTo(b.RatedPower))
            End Select

            Fan.Motors.Clear()
            For Each m As Motor In Found
                m.RatedPower = Conversion.ChangePowerUnit(m.RatedPower, Constants.PowerUnit.Kilowatt, Info.PowerUnit)
                Fan.Motors.Add(m)
            Next
            If Fan.Motors.Count > 0 Then Fan.Motors.ActiveMotor = Fan.Motors(0)
        End Sub

        ''' <summary>
        ''' The fans of the given ranges (a comma-separated list of fFanGroupId) with their smoothed
        ''' curves and their sound, by range and diameter.
        ''' </summary>
        Friend Shared Function LoadFans(ByVal Groups As String) As List(Of ObreNixFan)
            Dim Fans As New List(Of ObreNixFan)
            Using Connection As SqliteConnection = Database.OpenConnection()
                Using Command As SqliteCommand = Connection.CreateCommand()
                    Dim Names As New List(Of String)
                    For Each Group As String In Groups.Split(","c)
                        If Group.Trim() = "" Then Continue For
                        Names.Add("@g" & Names.Count)
                        Command.Parameters.AddWithValue(Names(Names.Count - 1), CInt(Group))
                    Next
                    If Names.Count = 0 Then Return Fans
                    Command.CommandText = "SELECT FanId, FanGroupId, Description, Diameter, TestSpeed, MaximumSpeed, OutletArea, Price FROM tFans WHERE FanGroupId IN (" & String.Join(",", Names) & ") ORDER BY FanGroupId, Diameter"
                    Using Reader As SqliteDataReader = Command.ExecuteReader()
                        Do While Reader.Read()
                            Fans.Add(New ObreNixFan With {.FanId = Reader.GetInt32(0), .FanGroupId = Reader.GetInt32(1), .Description = Reader.GetString(2),
                                .Diameter = Reader.GetDouble(3), .TestSpeed = Reader.GetDouble(4), .MaximumSpeed = Reader.GetDouble(5),
                                .OutletArea = Reader.GetDouble(6), .Price = Reader.GetDouble(7)})
                        Loop
                    End Using
                End Using

                For Each Fan As ObreNixFan In Fans
                    Using Command As SqliteCommand = Connection.CreateCommand()
                        Command.CommandText = "SELECT PitchAngle, Volume, StaticPressure, Power FROM tFanCurves WHERE FanId = @FanId ORDER BY PitchAngle, PointNo"
                        Command.Parameters.AddWithValue("@FanId", Fan.FanId)
                        Dim Points As New List(Of General.XYZ), Pitch As Double = Double.NaN
                        Using Reader As SqliteDataReader = Command.ExecuteReader()
                            Do While Reader.Read()
                                If Reader.GetDouble(0) <> Pitch And Points.Count > 0 Then
                                    Fan.AddCurve(Pitch, Points.ToArray())
                                    Points.Clear()
                                End If
                                Pitch = Reader.GetDouble(0)
                                Points.Add(New General.XYZ(Reader.GetDouble(1), Reader.GetDouble(2), Reader.GetDouble(3)))
                            Loop
                        End Using
                        If Points.Count > 0 Then Fan.AddCurve(Pitch, Points.ToArray())
                    End Using
                    Using Command As SqliteCommand = Connection.CreateCommand()
                        Command.CommandText = "SELECT Band, Kw FROM tFanSound WHERE FanId = @FanId"
                        Command.Parameters.AddWithValue("@FanId", Fan.FanId)
                        Using Reader As SqliteDataReader = Command.ExecuteReader()
                            Do While Reader.Read()
                                Fan.InletSpectrum.Kw(Reader.GetInt32(0)) = Reader.GetDouble(1)
                            Loop
                        End Using
                    End Using
                Next
            End Using
            Return Fans
        End Function

        ''' <summary>The rated speeds of the motors in the database.</summary>
        Friend Shared Function MotorSpeeds() As List(Of Double)
            Dim Speeds As New List(Of Double)
            Using Connection As SqliteConnection = Database.OpenConnection()
                Using Command As SqliteCommand = Connection.CreateCommand()
                    Command.CommandText = "SELECT DISTINCT RatedSpeed FROM tMotors"
                    Using Reader As SqliteDataReader = Command.ExecuteReader()
                        Do While Reader.Read()
                            Speeds.Add(Reader.GetDouble(0))
                        Loop
                    End Using
                End Using
            End Using
            Return Speeds
        End Function

    End Class

End Namespace
