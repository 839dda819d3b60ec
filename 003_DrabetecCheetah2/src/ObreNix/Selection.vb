Imports Drabetec.Cheetah2.Interpolation

Namespace ObreNix

    ''' <summary>
    ''' Selects the fans of the ticked ranges for a duty. Each fan is reported as it is found:
    ''' OnFanSelected for a fan working within MinimumDuty..MaximumDuty, OnFanUnSelected for any
    ''' other; a handler that sets Cancel stops the run. OnFanSelectionComplete ends every run.
    ''' </summary>
    Public Class Selection

        Public Event OnFanSelected(ByVal Fan As ObreNixFan, ByRef Cancel As Boolean)
        Public Event OnFanUnSelected(ByVal Fan As ObreNixFan, ByRef Cancel As Boolean)
        Public Event OnFanSelectionComplete(ByVal ResultCount As Integer)

        ''' <summary>
        ''' Groups is a comma-separated list of fFanGroupId. Each fan gets its own copy of
        ''' Information. By the selection type: TranslationSpeedPitchAngle and BYSPEED try every
        ''' blade pitch angle, TranslationSpeedSpecifiedPitchAngle the one at PitchSpecified (a fan
        ''' with a single curve uses it), None and TranslationSpeed the fan's first curve. Of the
        ''' curves within the duty bounds the one of highest total efficiency is kept, for BYSPEED
        ''' the one whose volume is nearest the duty.
        ''' </summary>
        Public Sub Selection(ByVal Information As SelectionInformation, ByVal Groups As String)
            Dim Count As Integer = 0
            Dim Cancel As Boolean = False
            Dim Speeds As List(Of Double) = DataLayer.MotorSpeeds()
            Dim Engine As New AeroDynamicSelection

            For Each Fan As ObreNixFan In DataLayer.LoadFans(Groups)
                Fan.SelectionInformation = Information.Clone()
                Dim Best As PerformanceElement = Nothing, BestScore As Double
                For Each Element As PerformanceElement In Candidates(Fan, Information)
                    If Engine.AerodynamicSelection(Fan, Element) AndAlso Fan.SelectionDuty >= Information.MinimumDuty AndAlso Fan.SelectionDuty <= Information.MaximumDuty Then
                        Dim Score As Double = Fan.SelectionTotalEfficiency
                        If Information.SelectionType = Constants.SelectionType.BYSPEED Then Score = -Math.Abs(Fan.SelectionVolume - Information.Volume)
                        If Best Is Nothing OrElse Score > BestScore Then
                            Best = Element
                            BestScore = Score
                        End If
                    End If
                Next

                If Best IsNot Nothing Then
                    Engine.AerodynamicSelection(Fan, Best)
                    Fan.DirectIndicator = Speeds.Exists(Function(s) Math.Abs(s - Fan.SelectionSpeed) <= 0.03 * Fan.SelectionSpeed)
                    Count += 1
                    RaiseEvent OnFanSelected(Fan, Cancel)
                Else
                    RaiseEvent OnFanUnSelected(Fan, Cancel)
                End If
                If Cancel Then Exit For
            Next

            RaiseEvent OnFanSelectionComplete(Count)
        End Sub

        Private Shared Function Candidates(ByVal Fan As Fan, ByVal Information As SelectionInformation) As List(Of PerformanceElement)
            Dim List As New List(Of PerformanceElement)
            For i As Integer = 0 To Fan.Curves.Count - 1
                Select Case Information.SelectionType
                    Case Constants.SelectionType.TranslationSpeedPitchAngle, Constants.SelectionType.BYSPEED
                        List.Add(Fan.Curves(i))
                    Case Constants.SelectionType.TranslationSpeedSpecifiedPitchAngle
                        If Fan.Curves.Count = 1 OrElse Fan.Curves(i).PitchAngle1 = Information.PitchSpecified Then List.Add(Fan.Curves(i))
                    Case Else
                        If i = 0 Then List.Add(Fan.Curves(i))
                End Select
            Next
            Return List
        End Function

    End Class

End Namespace
