Imports System.Configuration

Public Class ConfigurationTests

    ''' <summary>
    ''' Runs Body and puts every setting back as it was, saved and passed on to the open forms as the
    ''' configuration's Save does, since the configuration saves what it changes.
    ''' </summary>
    Friend Shared Sub KeepingTheSettings(ByVal Body As Action)
        ' Every setting is taken by name, so whatever Body changes, directly or through the form's
        ' Save, is written back.
        Dim Settings = Global.ObreNix.My.MySettings.Default
        Dim Kept = Settings.Properties.Cast(Of SettingsProperty).ToDictionary(Function(p) p.Name, Function(p) Settings(p.Name))
        Try
            Body()
        Finally
            For Each Pair In Kept
                Settings(Pair.Key) = Pair.Value
            Next
            ' The restored values are saved too, because a Save inside Body has already persisted
            ' the changed ones and later Reload calls read the saved store.
            Settings.Save()
            ' Restarting the language engine, retranslating, resetting the selection and reloading
            ' the print options push the restored settings into forms left open for later tests.
            clsLanguageEngine.InitialiseLanguageEngine()
            clsLanguageEngine.UpdateForms()
            Global.ObreNix.My.MyProject.Forms.frmSelection.ResetSelection()
            Global.ObreNix.My.MyProject.Forms.frmPrintOptions.ReloadSettings()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the configuration from the main window and hands the form to Use; what Use throws is
    ''' thrown once the form is closed.
    ''' </summary>
    Private Shared Sub WithConfiguration(ByVal Use As Action(Of frmConfig))
        ' Use runs inside the dialog answerer while the form is modal, so an exception there is
        ' held rather than thrown out of the timer's handler.
        Dim Failure As Exception = Nothing
        Gui.AnswerNextDialog(Function(f)
                                 ' Returning False for any other modal form keeps this answer
                                 ' waiting for the configuration.
                                 If TypeOf f IsNot frmConfig Then Return False
                                 Try
                                     Use(CType(f, frmConfig))
                                 Catch ex As Exception
                                     Failure = ex
                                 End Try
                                 ' Use may already have closed the form through Save or Cancel;
                                 ' otherwise it is closed here so that the click below can return.
                                 If f.Visible Then f.Close()
                                 Return True
                             End Function)
        Gui.MainWindow().btnConfiguration.PerformClick()
        ' Rethrown with the same message, keeping the original as the inner exception.
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    <Fact>
    Public Sub Save_PersistsTheSettingsAndFrenchRetranslatesTheOpenForms()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    ' The selection form is opened first so that the retranslation of an already
                    ' open form can be checked.
                    Main.btnSelection.PerformClick()
                    KeepingTheSettings(
                        Sub()
                            WithConfiguration(Sub(c)
                                                  ' One flag per language of the lexicon.
                                                  Assert.Equal(2, c.cmbCountryImages.Properties.Items.Count)
                                                  Assert.Equal(2, c.cmbCountryImages.Properties.LargeImages.Images.Count)
                                                  c.cmbCountryImages.EditValue = Language.French
                                                  c.txtCompanyName.Text = "Ventilation SA"
                                                  c.chkPrintChart.Checked = False
                                                  c.cmbUpdateMode.SelectedIndex = UpdateMode.Weekly
                                                  c.cmbMotorRange.EditValue = 2
                                                  c.cmbUnitPreset.SelectedIndex = 1
                                                  c.cmbVolumeUnit.EditValue = CShort(VolumeUnit.SI)
                                                  c.btnSave.PerformClick()
                                              End Sub)
                            ' Captions on the main window and on the open selection form change to
                            ' French straight after Save.
                            Assert.Equal("Sélection", Main.btnSelection.Caption)
                            Assert.Equal("Sélectionner", Global.ObreNix.My.MyProject.Forms.frmSelection.btnSelect.Caption)
                            ' The chart option also reaches the open print options form.
                            Assert.False(Global.ObreNix.My.MyProject.Forms.frmPrintOptions.chkPrintChart.Checked)

                            Dim Settings = Global.ObreNix.My.MySettings.Default
                            ' Reload reads the saved values in place of the in-memory ones, which
                            ' shows that Save persisted them.
                            Settings.Reload()
                            ' Pressure 3, power 1 and temperature 1 come from preset 1, as in the
                            ' preset test below; the volume unit comes from the choice made after
                            ' the preset.
                            Assert.Equal({Language.French, 0, 3, 1, 1, UpdateMode.Weekly, 2},
                                         {Settings.Language, Settings.VolumeUnit, Settings.PressureUnit, Settings.PowerUnit, Settings.TemperatureUnit, Settings.WU_UpdateMode, Settings.MotorGroup})
                            Assert.Equal("Ventilation SA", Settings.CompanyName)
                            Assert.False(Settings.ChartPrintout)
                            ' Reopened with a mix of the presets, the distance keeps its stored unit.
                            WithConfiguration(Sub(c) Assert.Equal("ft", c.lblConfigSoundDistanceUnit.Text))
                        End Sub)
                    ' Once the settings are restored, the English caption is back.
                    Assert.Equal("Selection", Main.btnSelection.Caption)
                End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_AsksFirstAndKeepsNothing()
        Gui.Run(Sub()
                    ' The company name from before the test, kept to show that the edit below is
                    ' not saved.
                    Dim Kept = Global.ObreNix.My.MySettings.Default.CompanyName
                    Dim Asked As Integer = 0
                    Gui.AnswerNextDialog(Function(f)
                                             Dim c = TryCast(f, frmConfig)
                                             If c Is Nothing Then Return False
                                             Asked += 1
                                             c.txtCompanyName.Text = "Not kept"
                                             ' Cancel is clicked through BeginInvoke so that this
                                             ' answer returns and is dequeued before the
                                             ' confirmation box opens; a direct click would open
                                             ' that modal box inside the timer's handler while
                                             ' this answer is still first in the queue.
                                             c.BeginInvoke(New Action(Sub() c.btnCancel.PerformClick()))
                                             Return True
                                         End Function)
                    ' Answers are queued in the order the dialogs open: the form, the
                    ' confirmation, the form again, then the confirmation again.
                    Gui.ClickInNextDialog("No")
                    Gui.AnswerNextDialog(Function(f)
                                             Dim c = TryCast(f, frmConfig)
                                             If c Is Nothing Then Return False
                                             ' Still open after No.
                                             Asked += 1
                                             c.BeginInvoke(New Action(Sub() c.btnCancel.PerformClick()))
                                             Return True
                                         End Function)
                    ' Yes confirms the close and ends the dialog, which lets the click below
                    ' return.
                    Gui.ClickInNextDialog("Yes")
                    Gui.MainWindow().btnConfiguration.PerformClick()

                    ' The configuration was handed over twice, once for each Cancel.
                    Assert.Equal(2, Asked)
                    ' Two answered dialogs carry the translated close-confirmation text, one
                    ' answered No and one answered Yes.
                    Assert.Equal(2, Gui.Answered.Where(Function(t) t.Contains(clsLanguageEngine.Lang("Dialogs.CloseConfig", ""))).Count)
                    ' Closing by Cancel kept the typed name out of the settings.
                    Assert.Equal(Kept, Global.ObreNix.My.MySettings.Default.CompanyName)
                End Sub)
    End Sub

    <Fact>
    Public Sub SoundDistance_IsConvertedWhenItsUnitChanges()
        Gui.Run(Sub()
                    KeepingTheSettings(
                        Sub()
                            ' The stored distance is in its stored unit and is shown as it is.
                            Global.ObreNix.My.MySettings.Default.SoundDistanceUnit = 1
                            Global.ObreNix.My.MySettings.Default.SoundDistance = 10
                            WithConfiguration(Sub(c)
                                                  Assert.Equal("10", c.txtSoundDistance.Text)
                                                  ' Index 0 turns 10 into 3.05, which matches 10 ft ×
                                                  ' 0.3048 = 3.048 m rounded to two decimals.
                                                  c.cmbSoundDistance.SelectedIndex = 0
                                                  Assert.Equal("3.05", c.txtSoundDistance.Text)
                                                  c.txtSoundDistance.Text = "3"
                                                  ' The imperial preset also switches the distance
                                                  ' unit, converting 3 into 3 / 0.3048 = 9.84.
                                                  c.cmbUnitPreset.SelectedIndex = 1
                                                  Assert.Equal("9.84", c.txtSoundDistance.Text)
                                                  ' 9.84 × 0.3048 = 2.999 rounds to 3, which is shown
                                                  ' without trailing zeros.
                                                  c.cmbSoundDistance.SelectedIndex = 0
                                                  Assert.Equal("3", c.txtSoundDistance.Text)
                                                  ' Text that is no number is left as it is.
                                                  c.txtSoundDistance.Text = "three"
                                                  c.cmbSoundDistance.SelectedIndex = 1
                                                  Assert.Equal("three", c.txtSoundDistance.Text)
                                              End Sub)
                        End Sub)
                End Sub)
    End Sub

    <Fact>
    Public Sub UnitPreset_FollowsTheUnitsChosen()
        Gui.Run(Sub()
                    WithConfiguration(Sub(c)
                                          ' Starts from the settings the other tests restore, and
                                          ' these show the metric preset.
                                          Assert.Equal("Metric", c.cmbUnitPreset.Text)
                                          c.cmbUnitPreset.SelectedIndex = 1
                                          ' Preset 1 sets volume 3, pressure 3 and power 1, and
                                          ' selects index 1 in each of the five other unit lists.
                                          Assert.Equal({3, 3, 1}, {CInt(c.cmbVolumeUnit.EditValue), CInt(c.cmbPressureUnit.EditValue), CInt(c.cmbPowerUnit.EditValue)})
                                          Assert.Equal({1, 1, 1, 1, 1}, {c.cmbVelocityUnit.SelectedIndex, c.cmbDensity.SelectedIndex, c.cmbTemperature.SelectedIndex, c.cmbAltitude.SelectedIndex, c.cmbSoundDistance.SelectedIndex})
                                          Assert.Equal("ft", c.lblConfigSoundDistanceUnit.Text)
                                          ' A mix of the two shows neither preset.
                                          c.cmbTemperature.SelectedIndex = 0
                                          Assert.Equal("...", c.cmbUnitPreset.Text)
                                          ' Setting the temperature back brings the preset name
                                          ' back, so the preset is worked out from the units
                                          ' themselves.
                                          c.cmbTemperature.SelectedIndex = 1
                                          Assert.Equal("Imperial", c.cmbUnitPreset.Text)
                                      End Sub)
                End Sub)
    End Sub

    <Fact>
    Public Sub Permissions_ARefusedRightLocksItsField()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    Try
                        ' Clears fLevel0 in two access rows held in memory, one looked up by
                        ' number and one by the web update right, before the configuration opens.
                        Main.Access.FindByfCase(22)("fLevel0") = False
                        Main.Access.FindByfCase(UserDefined.AccessRights.WebUpdate)("fLevel0") = False
                        WithConfiguration(Sub(c)
                                              Assert.False(c.txtCompanyName.Enabled)
                                              Assert.True(c.txtAddress.Enabled)
                                              ' The address field, which falls under neither
                                              ' refused row, stays enabled.
                                              Assert.False(c.grpProgramUpdates.Enabled)
                                          End Sub)
                    Finally
                        ' Refilling the table from its adapter brings back the stored rights, and
                        ' ResetPermissions applies them, so later tests run with those rights.
                        Using Adapter As New dsObreNixTableAdapters.tAccessTableAdapter
                            Adapter.Fill(Main.Access)
                        End Using
                        Main.ResetPermissions()
                    End Try
                End Sub)
    End Sub

End Class
