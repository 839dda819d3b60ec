Imports System.IO
Imports Drabetec.Cheetah2.Interpolation

''' <summary>
''' Collects what a selection run reports; CancelAfter makes the handler cancel at that kept fan.
''' </summary>
Friend Class SelectionRecorder
    ''' <summary>
    ''' The handlers below are wired to this engine through WithEvents, and every fan it reports
    ''' lands in Kept or Rejected.
    ''' </summary>
    Public WithEvents Engine As New Selection
    Public Kept As New List(Of ObreNixFan)
    Public Rejected As New List(Of ObreNixFan)
    ''' <summary>
    ''' Holds -1 until the completion event reports its count.
    ''' </summary>
    Public Completed As Integer = -1
    ''' <summary>
    ''' Integer.MaxValue means the handler never cancels.
    ''' </summary>
    Public CancelAfter As Integer = Integer.MaxValue

    Public Shared Function Duty(ByVal Volume As Double, ByVal Pressure As Double, Optional ByVal Type As Constants.SelectionType = Constants.SelectionType.TranslationSpeedPitchAngle) As SelectionInformation
        Return New SelectionInformation With {.Volume = Volume, .Pressure = Pressure, .SelectionType = Type}
    End Function

    ''' <summary>
    ''' Returns itself so a run can be set up and read in one expression. Groups is a
    ''' comma-separated list of range ids.
    ''' </summary>
    Public Function Run(ByVal Info As SelectionInformation, ByVal Groups As String) As SelectionRecorder
        Engine.Selection(Info, Groups)
        Return Me
    End Function

    Private Sub Selected(ByVal Fan As ObreNixFan, ByRef Cancel As Boolean) Handles Engine.OnFanSelected
        Kept.Add(Fan)
        ' Cancel is raised once the kept count reaches CancelAfter; with CancelAfter set to 1, the
        ' first kept fan stops the run.
        Cancel = Kept.Count >= CancelAfter
    End Sub

    Private Sub UnSelected(ByVal Fan As ObreNixFan, ByRef Cancel As Boolean) Handles Engine.OnFanUnSelected
        Rejected.Add(Fan)
    End Sub

    Private Sub Complete(ByVal Count As Integer) Handles Engine.OnFanSelectionComplete
        Completed = Count
    End Sub
End Class

Public Class SelectionTests

    <Fact>
    Public Sub Selection_KeepsFansWorkingOnTheDutyWithinBounds_AndReportsTheOthers()
        Dim Run = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1,2,3")

        ' Ranges 1 to 3 hold ten fans in all, and each one is reported as either kept or rejected.
        Assert.Equal(10, Run.Kept.Count + Run.Rejected.Count)
        Assert.NotEmpty(Run.Kept)
        Assert.NotEmpty(Run.Rejected)
        ' The completion count is the number of fans kept, not the number tried.
        Assert.Equal(Run.Kept.Count, Run.Completed)
        For Each Fan As ObreNixFan In Run.Kept
            Assert.InRange(Fan.SelectionDuty, 80, 120)
            Assert.Equal(2.0, Fan.SelectionVolume, 3)
            Assert.Equal(500, Fan.SelectionPressure, 1)
            ' Total efficiency is 100·Q·pt/P with Q = 2.0; for example, pt 600 and P 1500 give 80.
            Assert.Equal(Fan.SelectionTotalEfficiency, 100 * 2.0 * Fan.SelectionTotalPressure / Fan.SelectionPower, 6)
            ' Tip speed is π times Diameter/1000, times revolutions per second; for example, 500
            ' and 1500 rpm give about 39.27.
            Assert.Equal(Math.PI * Fan.Diameter / 1000 * Fan.SelectionSpeed / 60, Fan.SelectionTipSpeed, 6)
        Next
        ' A rejected fan lies outside the 80 to 120 duty band or has no volume.
        Assert.All(Run.Rejected, Sub(f) Assert.False(f.SelectionDuty >= 80 And f.SelectionDuty <= 120 And f.SelectionVolume > 0))
    End Sub

    <Fact>
    Public Sub Selection_StopsWhenAHandlerCancels()
        Dim Run As New SelectionRecorder With {.CancelAfter = 1}
        Run.Run(SelectionRecorder.Duty(2.0, 500), "1,2,3")

        Assert.Single(Run.Kept)
        Assert.Equal(1, Run.Completed)
    End Sub

    <Fact>
    Public Sub Selection_ByTypeUsesEveryPitch_TheSpecifiedPitch_OrTheGivenSpeed()
        ' Fan 5 of range 2 is selected under three types: free pitch, pitch fixed at 15, and speed
        ' fixed at 2500.
        Dim Best = New SelectionRecorder().Run(SelectionRecorder.Duty(3.0, 300), "2").Kept.Find(Function(f) f.FanId = 5)
        Dim Info = SelectionRecorder.Duty(3.0, 300, Constants.SelectionType.TranslationSpeedSpecifiedPitchAngle)
        Info.PitchSpecified = 15
        Dim Specified = New SelectionRecorder().Run(Info, "2").Kept.Find(Function(f) f.FanId = 5)
        Info = SelectionRecorder.Duty(3.0, 300, Constants.SelectionType.BYSPEED)
        Info.SpeedSpecified = 2500
        Dim BySpeed = New SelectionRecorder().Run(Info, "2").Kept.Find(Function(f) f.FanId = 5)

        Assert.NotEqual(15, Best.SelectionPitchAngle)
        Assert.Equal(15, Specified.SelectionPitchAngle)
        ' Fixing the pitch away from the best one must cost efficiency.
        Assert.True(Best.SelectionTotalEfficiency > Specified.SelectionTotalEfficiency)
        Assert.Equal(2500, BySpeed.SelectionSpeed)
        ' At a given speed the point moves along the system curve p = k·Q².
        Assert.Equal(300 / 3.0 ^ 2, BySpeed.SelectionPressure / BySpeed.SelectionVolume ^ 2, 6)
        ' At 2500 the fan no longer meets 3.0 exactly, because the point slides along the system
        ' curve instead.
        Assert.NotEqual(3.0, BySpeed.SelectionVolume, 2)
    End Sub

    <Fact>
    Public Sub AerodynamicSelection_RecomputesTheFanOnItsOwnCurveAtItsOwnSpeed()
        Dim Fan = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Dim Engine As New AeroDynamicSelection
        Dim Speed As Double = Fan.SelectionSpeed

        ' With type None, the fan is recomputed at its own speed, which must stay unchanged.
        Fan.SelectionInformation.SelectionType = Constants.SelectionType.None
        Assert.True(Engine.AerodynamicSelection(Fan, Nothing))
        Assert.Equal(Speed, Fan.SelectionSpeed, 6)

        Fan.SelectionInformation.SelectionType = Constants.SelectionType.BYSPEED
        Fan.SelectionInformation.SpeedSpecified = Speed * 1.1
        Engine.AerodynamicSelection(Fan, Nothing)
        ' Ten percent more speed along the same system curve scales volume by 1.1, to 2.2, and
        ' pressure by 1.21, to 605.
        Assert.Equal(2.0 * 1.1, Fan.SelectionVolume, 6)
        Assert.Equal(500 * 1.1 ^ 2, Fan.SelectionPressure, 6)
    End Sub

End Class
