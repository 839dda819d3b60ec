Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' The technical sheet of a fan, opened from the selection's results as the user opens it.
''' </summary>
Public Class TechnicalTests

    <Fact>
    Public Sub TechnicalSheet_ShowsTheSelectedFanAndAddsItToTheProject()
        Gui.Run(Sub()
                    ProjectSteps.NewProject()
                    ' The duty and the fan description are given, as in the selection tests. The
                    ' sheet is expected to be for the results row that has focus.
                    Dim Tech = ProjectSteps.OpenTechnical("2", "500", "CBR-500")
                    Dim Sel = Global.ObreNix.My.MyProject.Forms.frmSelection
                    Dim Row = Sel.tregrdResults.FocusedNode
                    Dim Fan = Tech.myFan
                    ' Same, not Equal: the sheet works on the very object in the row, so edits on
                    ' the sheet reach the results.
                    Assert.Same(Row.Tag, Fan)
                    Assert.StartsWith("CBR-500 - ", Tech.Text)

                    ' The values agree with the row of the results.
                    Assert.Equal({"2.000 m³/s", "500 Pa", "20 °C", "0 m", "1.200 kg/m³", "CBR-500", "2.000 m³/s", "500 Pa"},
                                 {Tech.lblVolumeValue.Text, Tech.lblPressureValue.Text, Tech.lblOperatingTemperatureValue.Text, Tech.lblOperatingAltitudeValue.Text,
                                  Tech.lblOperatingDensityValue.Text, Tech.lblVentilatorValue.Text, Tech.lblActualVolumeValue.Text, Tech.lblActualPressureValue.Text})
                    ' These labels are the row's cell text with a unit suffix, so both views
                    ' format the numbers alike.
                    Assert.Equal(Row(Sel.colSpeed) & " tr/mn", Tech.lblRotationSpeedValue.Text)
                    Assert.Equal(Row(Sel.colAbsorbedPower) & " W", Tech.lblAbsorbedPowerValue.Text)
                    Assert.Equal(Row(Sel.colEfficiency) & "%", Tech.lblTotalEfficiencyValue.Text)

                    ' The chart: the curves with the operating point on the duty.
                    Dim Curves = Tech.chtVolumePressure.GraphPane.CurveList
                    ' At least seven curves are drawn, with exactly one of them tagged as the
                    ' operating point.
                    Assert.True(Curves.Count >= 7)
                    Dim Operating = Curves.Cast(Of ZedGraph.CurveItem).Single(Function(c) "OperatingPoint".Equals(c.Tag))
                    ' The operating point sits on the duty: X is 2.0 to three places and Y is 500
                    ' to the pascal.
                    Assert.Equal(2.0, Operating.Points(0).X, 3)
                    Assert.Equal(500.0, Operating.Points(0).Y, 0)

                    ' Sound power and the sound pressure at the configured distance, 8 bands and overall.
                    Assert.Equal(2, Tech.lstSoundSpectrums.Items.Count)
                    ' The first subitem is the row's label. The rest are numbers: eight bands
                    ' followed by the overall value at index 8.
                    Dim Lw = Tech.lstSoundSpectrums.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) CDbl(s.Text)).ToList()
                    Dim Lp = Tech.lstSoundSpectrums.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) CDbl(s.Text)).ToList()
                    Assert.Equal(9, Lw.Count)
                    Assert.Equal(CDbl(Row(Sel.colSound)), Lw(8))
                    Dim Distance = Drabetec.Cheetah2.Conversion.ChangeDistanceUnit(Global.ObreNix.My.Settings.SoundDistance, Global.ObreNix.My.Settings.SoundDistanceUnit, Drabetec.Cheetah2.Constants.DistanceUnit.Metre)
                    ' The overall sound pressure must sit 20·log10(distance) + 10 to +12 dB below
                    ' the sound power. At 1 m that is 10 to 12 dB; at 10 m it is 30 to 32 dB.
                    Assert.InRange(Lw(8) - Lp(8), 20 * Math.Log10(Distance) + 10, 20 * Math.Log10(Distance) + 12)

                    ' The discharges of the range with their images, the first chosen, and its drawing.
                    Assert.Equal({"LG 0", "LG 90", "LG 180", "LG 270"}, Tech.cmbDischarge.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.ImageComboBoxItem).Select(Function(i) i.Description))
                    Assert.Equal(4, Tech.dischargeImgCollection.Images.Count)
                    Assert.Equal(1, Fan.Discharge)
                    Assert.NotNull(Tech.imgDrawing2.Image)

                    ' The fan's drive types, the centrifugal motor chosen, and the motors that drive it.
                    Dim Drives = CType(Tech.cmbDriveType.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("fDriveTypeId")))
                    ' The drive types come from the editor's data table. They are sorted before
                    ' comparing because the table's order is not checked.
                    Assert.Equal({2, 3, 4}, Drives.OrderBy(Function(d) d))
                    Assert.Equal(Drabetec.Cheetah2.Constants.DriveType.Motor_Centrifugal, Fan.SelectionInformation.DriveType)
                    Assert.True(Fan.Motors.Count > 0)
                    ' The active motor must have at least 10 % margin over the power the fan
                    ' needs. For example, 5 kW absorbed requires a motor of 5.5 kW or more.
                    Assert.True(Fan.Motors.ActiveMotor.RatedPower >= Fan.SelectionPower * 1.1)
                    ' StartsWith takes the expected start first, so the motor editor's text must
                    ' begin with the motor's enclosure.
                    Assert.StartsWith(Fan.Motors.ActiveMotor.Enclosure, Tech.cmbMotor.Text)

                    ' Opening it again brings the same sheet back.
                    Sel.btnTechInfo.PerformClick()
                    ' Clicking again must not open a second sheet for the same fan.
                    Assert.Equal(1, Gui.MainWindow().MdiChildren.OfType(Of frmTechnical).Count(Function(t) t.myFan Is Fan))

                    Tech.btnAddToProject2.PerformClick()
                    Dim Prj = Global.ObreNix.My.MyProject.Forms.frmProject
                    Assert.Equal("CBR-500", CType(Prj.tlProject.Nodes.Cast(Of TreeListNode).Last().Tag, ObreNixFan).Description)
                    Tech.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub DriveTypeAndMotor_ChangesSelectTheFanAgain()
        Gui.Run(Sub()
                    Dim Tech = ProjectSteps.OpenTechnical("2", "500", "AXP-500")
                    Dim Fan = Tech.myFan
                    Dim FreeSpeed = Fan.SelectionSpeed
                    ' Choosing the motor row with value 1 makes Motors(1) the active motor. With
                    ' this drive the fan's speed stays where the duty put it.
                    Tech.cmbMotor.EditValue = 1
                    Assert.Same(Fan.Motors(1), Fan.Motors.ActiveMotor)
                    Assert.Equal(FreeSpeed, Fan.SelectionSpeed, 6)

                    ' An axial fan on its motor's shaft turns at the motor's speed.
                    Tech.cmbDriveType.EditValue = Drabetec.Cheetah2.Constants.DriveType.Motor_AxialDirect
                    Assert.Equal(Drabetec.Cheetah2.Constants.DriveType.Motor_AxialDirect, Fan.SelectionInformation.DriveType)
                    Dim Motor = Fan.Motors.ActiveMotor
                    Assert.Equal(Motor.RatedSpeed, Fan.SelectionSpeed)
                    Assert.Equal(Motor.RatedSpeed.ToString("F0") & " tr/mn", Tech.lblRotationSpeedValue.Text)
                    ' At the motor's fixed speed the fan no longer meets the duty exactly, and the
                    ' test expects more than 2 m³/s.
                    Assert.True(Fan.SelectionVolume > 2.0)

                    ' On an inverter it turns at the duty's speed again, the motor at a lower frequency.
                    Tech.cmbDriveType.EditValue = Drabetec.Cheetah2.Constants.DriveType.DirectInverter
                    Assert.Equal(FreeSpeed, Fan.SelectionSpeed, 6)
                    Assert.Equal(2.0, Fan.SelectionVolume, 3)
                    ' The frequency scales with speed. For example, a 50 Hz motor rated at 1450
                    ' with a fan speed of 1160 runs at 50 × 1160 / 1450 = 40 Hz.
                    Assert.Equal(Fan.Motors.ActiveMotor.RatedHertz * FreeSpeed / Fan.Motors.ActiveMotor.RatedSpeed, Fan.Motors.ActiveMotor.Hertz, 6)
                    ' The motor table shows that frequency rounded to one decimal.
                    Assert.Equal(Math.Round(Fan.Motors.ActiveMotor.Hertz, 1), CDbl(CType(Tech.cmbMotor.Properties.DataSource, DataTable).Rows(0)("Hertz")))
                    Tech.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub Edits_AreWrittenBackToTheFan()
        Gui.Run(Sub()
                    Dim Tech = ProjectSteps.OpenTechnical("2", "500", "CBR-630")
                    Tech.txtNatureConveyedFluid.Text = "Flue gas"
                    Tech.txtMaximumFluidTemp.Text = "250"
                    ' The unit indexes are only recorded on the fan. The texts are kept as typed,
                    ' so 250 stays "250" in Fahrenheit.
                    Tech.cmbFluidTempUnit.SelectedIndex = 1
                    Tech.txtMinTemp.Text = "-20"
                    Tech.txtMaxTemp.Text = "45"
                    Tech.cmbTempUnit.SelectedIndex = 1
                    Tech.txtZoneClassification.Text = "ATEX zone 22"
                    ' Index 2 is the third discharge, LG 180, which the fan stores as 3.
                    Tech.cmbDischarge.SelectedIndex = 2
                    Dim Fan = Tech.myFan
                    Assert.Equal({"Flue gas", "250", "-20", "45", "ATEX zone 22"}, {Fan.NatureOfFluid, Fan.MaximumTemperatureFluid, Fan.MinimumDesignTemperature, Fan.MaximumDesignTemperature, Fan.ZoneClassification})
                    Assert.Equal(Drabetec.Cheetah2.Constants.TemperatureUnit.Fahrenheit, Fan.MaximumTemperatureFluidUnit)
                    Assert.Equal(Drabetec.Cheetah2.Constants.TemperatureUnit.Fahrenheit, Fan.DesignTemperatureUnit)
                    Assert.Equal(3, Fan.Discharge)

                    ' Opened again from the project, the sheet keeps the discharge chosen.
                    ProjectSteps.NewProject()
                    Tech.btnAddtoProject.PerformClick()
                    Tech.Close()
                    Dim Prj = Global.ObreNix.My.MyProject.Forms.frmProject
                    Prj.btnViewTechnical.PerformClick()
                    ' Single checks that exactly one sheet is open for the project's fan.
                    Dim Again = Gui.MainWindow().MdiChildren.OfType(Of frmTechnical).Single(Function(t) t.myFan Is Prj.tlProject.Nodes(0).Tag)
                    Assert.Equal(3, Again.myFan.Discharge)
                    Assert.Equal("LG 180", Again.cmbDischarge.Text)
                    Again.Close()
                    ' The project is left empty for the tests that follow.
                    ProjectSteps.NewProject()
                End Sub)
    End Sub

End Class
