' Shows one fan's technical sheet: its operating point, performance chart, sound spectrum,
' dimension drawing, discharge orientation, drive type and motor, and lets the user edit design
' and fluid data that go straight back into the fan object. The constructor sets permissions and
' texts, stores the fan, then ProcessFan loads the lookup lists and calls the render routines
' (ProcessChart, ProcessTechnical, ProcessSound, ProcessDrawing). Later changes to the drive type
' or motor rerun the aerodynamic selection on the same fan and then repaint. The form and the fan
' share state throughout: control events write into myFan, and the render routines read it back.
Imports Drabetec.Cheetah2
Imports Drabetec.Cheetah2.Conversion
Imports Drabetec.Cheetah2.ObreNix

Public Class frmTechnical

    ''' <summary>
    ''' The fan being shown. The editors write into it directly, so changes here reach any project
    ''' that holds the same object.
    ''' </summary>
    Public myFan As ObreNixFan
    ''' <summary>
    ''' The metafile shown in imgDrawing2. ProcessDrawing disposes it once a replacement is in
    ''' place.
    ''' </summary>
    Public imgDrawing As System.Drawing.Imaging.Metafile

    ''' <summary>
    ''' Can run again after a language switch. Chart axis and legend texts are built from language
    ''' keys, so the chart is rebuilt here too, but only once a fan is set.
    ''' </summary>
    Public Sub UpdateLanguages()
        clsLanguageEngine.ProcessLanguage(Me)

        With lstSoundSpectrums
            ' Column 0 holds the row label and column 9 the overall level. The eight columns
            ' between them take the band values written by ProcessSound.
            .Columns(0).Text = clsLanguageEngine.Lang("frmTechnical.SoundSpectrum", "")
            .Columns(9).Text = clsLanguageEngine.Lang("frmTechnical.SoundOverall", "")
        End With

        If Not myFan Is Nothing Then
            Me.Text = myFan.Description & " - " & clsLanguageEngine.Lang("frmTechnical.CaptionLabel", "")

            'Update Chart
            ProcessChart()
        End If


    End Sub

    ''' <summary>
    ''' Each editor is enabled from a numbered right in the main form. Both temperature unit combos
    ''' share right 47 and both add-to-project buttons share right 53, so each pair is always
    ''' enabled or disabled together.
    ''' </summary>
    Public Sub ResetPermissions()
        With frmMain
            txtNatureConveyedFluid.Enabled = .GetAccessRight(43)
            txtMaximumFluidTemp.Enabled = .GetAccessRight(44)
            txtMinTemp.Enabled = .GetAccessRight(45)
            txtMaxTemp.Enabled = .GetAccessRight(46)
            cmbTempUnit.Enabled = .GetAccessRight(47)
            cmbFluidTempUnit.Enabled = .GetAccessRight(47)
            txtZoneClassification.Enabled = .GetAccessRight(48)
            cmbDischarge.Enabled = .GetAccessRight(49)
            cmbDriveType.Enabled = .GetAccessRight(50)
            cmbMotor.Enabled = .GetAccessRight(51)
            btnAccessories.Enabled = .GetAccessRight(52)
            btnAddtoProject.Enabled = .GetAccessRight(53)
            btnAddToProject2.Enabled = .GetAccessRight(53)
            btnPrintPDF.Enabled = .GetAccessRight(54)
        End With
    End Sub

    ''' <summary>
    ''' Permissions and languages are applied before myFan is assigned. At that point
    ''' UpdateLanguages skips the caption and chart, and they are filled later by ProcessFan and
    ''' again by the Load handler.
    ''' </summary>
    Public Sub New(ByVal Fan As ObreNixFan)
        InitializeComponent()
        ResetPermissions()
        UpdateLanguages()

        Me.myFan = Fan
        ' With no fan the form opens with empty values, and ProcessFan is never called.
        If Not Fan Is Nothing Then
            ProcessFan()
        End If

    End Sub
    Public Sub ProcessFan()


        Try
            ' The Finally block puts the arrow cursor back even if a table load or image read
            ' throws.
            Cursor.Current = Cursors.WaitCursor
            Me.Text = myFan.Description & " - " & clsLanguageEngine.Lang("frmTechnical.CaptionLabel", "")

            cmbDischarge.Properties.Items.Clear()

            Using orientationTa As New dsObreNixTableAdapters.tOrientationTableAdapter
                Using tOrientation As New dsObreNix.tOrientationDataTable()
                    orientationTa.FillByFanGroup(tOrientation, myFan.FanGroupId)
                    ' Row i's image is added to dischargeImgCollection, and the combo item refers
                    ' to it by image index i. The image order must therefore follow the row order.
                    For i As Integer = 0 To tOrientation.Rows.Count - 1
                        'VERIFY THE IMAGE EXIST
                        If System.IO.File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "/Images/Discharge/" & tOrientation(i).fOrientationImage) Then
                            dischargeImgCollection.AddImage(Image.FromFile(System.AppDomain.CurrentDomain.BaseDirectory & "/Images/Discharge/" & tOrientation(i).fOrientationImage))
                        Else
                            ' When an orientation image file is missing, a placeholder image is
                            ' added instead. This keeps every image index aligned with its row.
                            dischargeImgCollection.AddImage(Image.FromFile(System.AppDomain.CurrentDomain.BaseDirectory & "/Images/Discharge/missing.png"))
                        End If
                        cmbDischarge.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(tOrientation(i).fOrientation, tOrientation(i).fOrientationID, i))
                    Next


                    If cmbDischarge.Properties.Items.Count > 0 Then
                        ' The fan's saved discharge is chosen, the first one when it has none of
                        ' this list. A change raises cmbDischarge_SelectedIndexChanged. That writes
                        ' myFan.Discharge and reloads the drawing.
                        cmbDischarge.EditValue = myFan.Discharge
                        ' Example: if the saved discharge is not among the loaded IDs,
                        ' SelectedIndex stays at -1 and is forced to 0.
                        If cmbDischarge.SelectedIndex < 0 Then cmbDischarge.SelectedIndex = 0

                    End If
                End Using
            End Using
            ' The order follows the dependencies: chart, figures and sound read the current
            ' selection result, and the drawing reads the discharge chosen above.
            ProcessChart()
            ProcessTechnical()
            ProcessSound()
            ProcessDrawing()
            'MOTORS
            If myFan.SelectionInformation.DriveType = Constants.DriveType.Undefined And myFan.FanGroupId = 1 Then
                myFan.SelectionInformation.DriveType = Constants.DriveType.Motor_Centrifugal
            End If

            Using driveTypeTa As New dsUnitsTableAdapters.tDriveTypeTableAdapter
                Using driveTypeTable As New dsUnits.tDriveTypeDataTable()
                    driveTypeTa.FillByFanID(driveTypeTable, myFan.FanId, myFan.FanId)
                    For i As Integer = 0 To driveTypeTable.Count - 1
                        ' The drive type names in the table are replaced by their translations
                        ' before the table is bound. The lookup therefore shows translated text
                        ' while keeping the IDs as values.
                        driveTypeTable(i).fDriveType = clsLanguageEngine.Lang(driveTypeTable(i).fDriveType, "")
                    Next i
                    With Me.cmbDriveType.Properties
                        .Columns.Clear()
                        .DataSource = driveTypeTable
                        .DisplayMember = "fDriveType"
                        .ValueMember = "fDriveTypeId"
                        Dim column As New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fDriveType")
                        column.Visible = True
                        .Columns.Add(column)
                        column = New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fDriveTypeId")
                        column.Visible = False
                        .Columns.Add(column)
                        .ShowHeader = False
                        .ShowFooter = False
                        .PopupWidth = 50
                        .PopupFormMinSize = New Size(50, 30)
                    End With
                End Using
            End Using

            ' cmbDriveType_SelectedIndexChanged is wired to EditValueChanged. If this assignment
            ' changes the value, the handler runs and redoes the selection and motor lookup.
            cmbDriveType.EditValue = myFan.SelectionInformation.DriveType

            ' A fan that still has no motors gets an explicit run of the drive type handler, which
            ' fills its motor list. Otherwise the motor combo would stay empty.
            If myFan.Motors.Count = 0 Then
                cmbDriveType_SelectedIndexChanged(Me.cmbDriveType, Nothing)

            End If
            PopulateMotorsCombo()

        Finally
            Cursor.Current = Cursors.Arrow
        End Try


    End Sub

    ''' <summary>
    ''' The drawing query uses the fan ID, the discharge in the combo, and 1 for an Undefined drive
    ''' type or 5 for any other. Only the first returned row is used.
    ''' </summary>
    Private Sub ProcessDrawing()
        Using drawingTa As New dsObreNixTableAdapters.tDrawingsTableAdapter
            Using drawingTable As New dsObreNix.tDrawingsDataTable()
                drawingTa.FillByFanID(drawingTable, myFan.FanId, IIf(myFan.SelectionInformation.DriveType = Constants.DriveType.Undefined, 1, 5), cmbDischarge.Value)
                ' If no row comes back or the file is absent, the current drawing stays on screen
                ' unchanged.
                If drawingTable.Rows.Count > 0 AndAlso System.IO.File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "/Drawings/" & drawingTable(0).fDrawing) Then
                    Dim Previous As System.Drawing.Imaging.Metafile = imgDrawing
                    imgDrawing = New System.Drawing.Imaging.Metafile(System.AppDomain.CurrentDomain.BaseDirectory & "/Drawings/" & drawingTable(0).fDrawing)
                    imgDrawing2.Image = imgDrawing
                    ' The old metafile is disposed only after the picture box holds the new one,
                    ' so the control is never left pointing at a disposed image.
                    If Not Previous Is Nothing Then Previous.Dispose()
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Builds two rows from the inlet spectrum at the selected speed. The first is in Db, and the
    ''' second is in Dba at the distance and unit taken from My.Settings.
    ''' </summary>
    Private Sub ProcessSound()
        lstSoundSpectrums.Items.Clear()
        Dim mySound As SoundSpectrum = myFan.InletSpectrum.CalculateSpectrum(Drabetec.Cheetah2.Constants.SoundUnit.Db, myFan.SelectionSpeed, My.Settings.SoundDistance, My.Settings.SoundDistanceUnit)
        Dim li As ListViewItem = lstSoundSpectrums.Items.Add("DIDO Lw(A)")
        ' Indexes 0 to 7 fill the eight band columns, and the overall value goes in last, under
        ' column 9.
        For i As Integer = 0 To 7
            ' Math.Round uses banker's rounding by default, so a band of 72.5 shows as 72 and 73.5
            ' shows as 74.
            li.SubItems.Add(Math.Round(mySound.dB(i)))
        Next
        li.SubItems.Add(Math.Round(mySound.Overall(Drabetec.Cheetah2.Constants.SoundUnit.Db)))
        mySound = myFan.InletSpectrum.CalculateSpectrum(Drabetec.Cheetah2.Constants.SoundUnit.Dba, myFan.SelectionSpeed, My.Settings.SoundDistance, My.Settings.SoundDistanceUnit)
        li = lstSoundSpectrums.Items.Add("DIDO Lp(A) @ " & My.Settings.SoundDistance & Conversion.DistanceUnitToString(My.Settings.SoundDistanceUnit))

        For i As Integer = 0 To 7
            li.SubItems.Add(Math.Round(mySound.dB(i)))
        Next
        li.SubItems.Add(Math.Round(mySound.Overall(Drabetec.Cheetah2.Constants.SoundUnit.Dba)))
    End Sub

    ''' <summary>
    ''' The chart is built from scratch each time from myFan's current selection. The options fix
    ''' the colours and take the axis and legend labels from the active language.
    ''' </summary>
    Private Sub ProcessChart()
        chtVolumePressure.GraphPane.Chart.Fill = New ZedGraph.Fill(Color.FromArgb(255, 255, 255), Color.FromArgb(240, 240, 240), 90.0F)
        Dim myOptions As New ChartOptions
        myOptions.ChartType = Constants.ChartType.Technical
        myOptions.ColorSystem = Color.SlateGray
        myOptions.ColorPressure = Color.Blue
        myOptions.ColorEfficiency = Color.Green
        myOptions.ColorDynamic = Color.Red
        myOptions.ColorPower = Color.Purple
        ' The efficiency curve is set to use total pressure.
        myOptions.EfficiencyType = Constants.PressureType.Total
        myOptions.LangVolumeAxis = clsLanguageEngine.Lang("Charting.VolumeAxis", "")
        myOptions.LangPressureAxis = clsLanguageEngine.Lang("Charting.PressureAxis", "")
        myOptions.LangPowerAxis = clsLanguageEngine.Lang("Charting.PowerAxis", "")
        myOptions.LangEfficiencyAxis = clsLanguageEngine.Lang("Charting.EfficiencyAxis", "")
        myOptions.LangStaticPressureLabel = clsLanguageEngine.Lang("Charting.StaticPressureLabel", "")
        myOptions.LangTotalPressureLabel = clsLanguageEngine.Lang("Charting.TotalPressureLabel", "")
        myOptions.LangPowerLabel = clsLanguageEngine.Lang("Charting.PowerLabel", "")
        myOptions.LangEfficiencyLabel = clsLanguageEngine.Lang("Charting.EfficiencyLabel", "")
        myOptions.LangDynamicPressureLabel = clsLanguageEngine.Lang("Charting.DynamicPressureLabel", "")
        myOptions.LangSystemCurveLabel = clsLanguageEngine.Lang("Charting.SystemCurveLabel", "")

        Drabetec.Cheetah2.Tools.Charting.CreateGraph(chtVolumePressure, myFan, myOptions)
        ' Set after CreateGraph has built the pane, this keeps at least 65 units of space for the
        ' Y axis labels.
        chtVolumePressure.GraphPane.YAxis.MinSpace = 65

    End Sub

    ''' <summary>
    ''' Fills the result labels and the editable fields from myFan. Setting the editors raises their
    ''' change handlers, which write the same values back into the fan.
    ''' </summary>
    Private Sub ProcessTechnical()
        lblVolumeValue.Text = VolumeToString(myFan.SelectionInformation.Volume, myFan.SelectionInformation.VolumeUnit, True, myFan.SelectionInformation.VolumeType)
        lblPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.SelectionInformation.Pressure, myFan.SelectionInformation.PressureUnit, True)
        lblOperatingTemperatureValue.Text = Math.Round(myFan.SelectionInformation.Conditions.OperatingTemperature) & " " & Conversion.TemperatureUnitToString(myFan.SelectionInformation.Conditions.TemperatureUnit)
        lblOperatingAltitudeValue.Text = Math.Round(myFan.SelectionInformation.Conditions.Altitude) & " " & Conversion.DistanceUnitToString(myFan.SelectionInformation.Conditions.AltitudeUnit)
        lblOperatingDensityValue.Text = Conversion.DensityToString(myFan.SelectionInformation.Conditions.CalculatedDensity, myFan.SelectionInformation.Conditions.DensityUnit, True, -1)


        txtNatureConveyedFluid.Text = myFan.NatureOfFluid
        txtMaximumFluidTemp.Text = myFan.MaximumTemperatureFluid
        ' The combo's SelectedIndex is taken as the unit value, so the item order in the combo
        ' must match the unit numbering. The same applies to cmbTempUnit below.
        cmbFluidTempUnit.SelectedIndex = myFan.MaximumTemperatureFluidUnit

        txtMinTemp.Text = myFan.MinimumDesignTemperature
        txtMaxTemp.Text = myFan.MaximumDesignTemperature
        cmbTempUnit.SelectedIndex = myFan.DesignTemperatureUnit

        lblVentilatorValue.Text = myFan.Description
        ' The F0 format drops the decimals with rounding. A speed of 1449.6 shows as "1450 tr/mn".
        lblRotationSpeedValue.Text = myFan.SelectionSpeed.ToString("F0") & " tr/mn"

        lblImpellerMaximumSpeedValue.Text = myFan.MaximumSpeed.ToString("F0") & " tr/mn"
        lblTipSpeedValue.Text = VelocityToString(myFan.SelectionTipSpeed, myFan.SelectionInformation.VelocityUnit, True)
        ' Example: a selected speed of 1500 against a maximum of 1450 shows the speed in red.
        ' Equal speeds stay black.
        If myFan.SelectionSpeed > myFan.MaximumSpeed Then
            lblRotationSpeedValue.ForeColor = Color.Red
        Else
            lblRotationSpeedValue.ForeColor = Color.Black
        End If


        lblActualVolumeValue.Text = VolumeToString(myFan.SelectionVolume, myFan.SelectionInformation.VolumeUnit, True)
        lblActualPressureValue.Text = PressureToString(myFan.SelectionPressure, myFan.SelectionInformation.PressureUnit, True)
        lblAbsorbedPowerValue.Text = PowerToString(myFan.SelectionPower, myFan.SelectionInformation.PowerUnit, True)
        ' A zero or negative efficiency is shown as "-" rather than "0%".
        If myFan.SelectionTotalEfficiency > 0 Then
            lblTotalEfficiencyValue.Text = myFan.SelectionTotalEfficiency.ToString("F0") & "%"
        Else
            lblTotalEfficiencyValue.Text = "-"
        End If

        txtZoneClassification.Text = myFan.ZoneClassification
        cmbDischarge.EditValue = myFan.Discharge
    End Sub

    Private Sub btnClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClose.ItemClick
        Me.Close()

    End Sub

    ''' <summary>
    ''' Uses the default frmProject instance as an MDI child of frmMain. The fan object itself is
    ''' passed, not a copy made here.
    ''' </summary>
    Private Sub btnAddtoProject_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAddtoProject.ItemClick
        frmProject.AddFan(myFan)
        frmProject.MdiParent = frmMain
        frmProject.Show()
        frmProject.BringToFront()


    End Sub

    Private Sub btnPrintPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintPDF.ItemClick


        ' Summary and selection pages are disabled for this sheet, so only the technical, chart
        ' and drawing options can be chosen.
        frmPrintOptions.chkPrintSummary.Enabled = False
        frmPrintOptions.chkPrintSelection.Enabled = False
        If frmPrintOptions.ShowDialog() = DialogResult.OK Then
            ' The chosen reports are rendered one by one and their pages appended in a fixed
            ' order: technical, chart, drawing. If nothing is checked, the preview is empty.
            Dim myDoc As New rptCommonPortrait
            If frmPrintOptions.chkPrintTechnical.Checked Then
                Dim rptTechnical As New rptTechnical(myFan)
                rptTechnical.CreateDocument()
                myDoc.Pages.AddRange(rptTechnical.Pages)
            End If

            If frmPrintOptions.chkPrintChart.Checked Then
                Dim rptGraph As New rptChart(myFan)
                rptGraph.CreateDocument()
                myDoc.Pages.AddRange(rptGraph.Pages)
            End If
            If frmPrintOptions.chkPrintDrawing.Checked Then
                Dim rptDrawing As New rptDrawing(myFan)
                rptDrawing.CreateDocument()
                myDoc.Pages.AddRange(rptDrawing.Pages)
            End If


            With New frmReport()
                .Report = myDoc
                .DocumentName = "ObreNix Printed Output - " & myFan.Description
                .Icon = Me.ParentForm.Icon
                .ShowDialog(Me)
                ' The preview is modal, so disposing it right after ShowDialog returns is safe.
                .Dispose()
            End With

        End If
    End Sub

    Private Sub btnViewDrawing_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnViewDrawing.ItemClick
        tabTechControl.SelectedTabPage = tabDrawing
        ' Down keeps the toolbar button pressed so that it matches the visible tab.
        btnViewDrawing.Down = True

    End Sub

    Private Sub btnViewGraph_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnViewGraph.ItemClick
        tabTechControl.SelectedTabPage = tabGraph
        btnViewGraph.Down = True
    End Sub

    Private Sub btnAccessories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessories.Click
        ' The accessories dialog gets the same fan and is disposed when it closes.
        Using frmAcc As New frmAccessories(myFan)
            frmAcc.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Builds one row per motor with the row's position as its ID. A combo EditValue can therefore
    ''' be used as an index into myFan.Motors.
    ''' </summary>
    Private Sub PopulateMotorsCombo()
        Using TempTable = New DataTable
            TempTable.Columns.Add("ID", GetType(System.Int32))
            TempTable.Columns.Add("Text")
            TempTable.Columns.Add("Enclosure")
            TempTable.Columns.Add("Power")
            TempTable.Columns.Add("Frame")
            TempTable.Columns.Add("Poles")
            TempTable.Columns.Add("Hertz")
            TempTable.Columns.Add("Phase")
            TempTable.Columns.Add("Voltage")
            TempTable.Columns.Add("InverterHertz")

            For i As Integer = 0 To myFan.Motors.Count - 1
                Dim myRow As DataRow
                Dim Motor As Motor = myFan.Motors(i)
                myRow = TempTable.NewRow

                myRow("ID") = i
                ' Example of the Text column: enclosure, rated power in the selection's power
                ' unit, then voltage/rated hertz/phase separated by slashes.
                myRow("Text") = String.Format("{0} {1} {2}/{3}/{4}", Motor.Enclosure, Conversion.PowerToString(Motor.RatedPower, myFan.SelectionInformation.PowerUnit, True), Motor.MaximumVoltage, Motor.RatedHertz, Motor.Phase)
                myRow("Enclosure") = Motor.Enclosure
                myRow("Power") = Conversion.PowerToString(Motor.RatedPower, myFan.SelectionInformation.PowerUnit, True)
                myRow("Frame") = Motor.Description
                myRow("Poles") = Motor.Poles
                myRow("Hertz") = Math.Round(Motor.Hertz, 1)
                myRow("Phase") = Motor.Phase
                myRow("Voltage") = Motor.MaximumVoltage
                myRow("InverterHertz") = Motor.Hertz
                TempTable.Rows.Add(myRow)
            Next
            cmbMotor.Properties.DataSource = TempTable

            If Not myFan.Motors.ActiveMotor Is Nothing Then
                ' Assumes ActiveMotor.Index equals the motor's position in the list, since that is
                ' the ID given to each row above.
                cmbMotor.EditValue = myFan.Motors.ActiveMotor.Index
            End If
            ' Called directly because assigning an unchanged EditValue raises no event. This makes
            ' the active motor and the recalculation always follow the rebuilt list.
            cmbMotor_EditValueChanged(cmbMotor, Nothing)
        End Using
    End Sub
    ''' <summary>
    ''' Handles EditValueChanged despite its name. It stores the new drive type, clears the
    ''' selection type, reruns the aerodynamic selection, and then lets the data layer pick motors
    ''' from the motor group in My.Settings.
    ''' </summary>
    Private Sub cmbDriveType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDriveType.EditValueChanged


        myFan.SelectionInformation.DriveType = cmbDriveType.EditValue
        Dim myDAL As New Drabetec.Cheetah2.ObreNix.DataLayer
        Dim mySelection As New Drabetec.Cheetah2.AeroDynamicSelection
        myFan.SelectionInformation.SelectionType = Constants.SelectionType.None

        mySelection.AerodynamicSelection(myFan, Nothing)


        myDAL.MotorSelection(myFan, My.Settings.MotorGroup)
        PopulateMotorsCombo()
        ' The drawing query depends on the drive type, so the drawing is reloaded after every
        ' drive type change.
        ProcessDrawing()
    End Sub

    Private Sub cmbMotor_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMotor.EditValueChanged

        ' -1 or an empty value clears the active motor. Any index at or beyond the motor count
        ' clears it too: with 3 motors, an EditValue of 3 leaves no motor.
        If cmbMotor.EditValue = -1 Or cmbMotor.EditValue Is Nothing Then
            myFan.Motors.ActiveMotor = Nothing
        ElseIf myFan.Motors.Count > cmbMotor.EditValue Then
            myFan.Motors.ActiveMotor = myFan.Motors(cmbMotor.EditValue)
        Else
            myFan.Motors.ActiveMotor = Nothing

        End If
        Dim mySelection As New Drabetec.Cheetah2.AeroDynamicSelection

        If Not myFan.Motors.ActiveMotor Is Nothing Then
            ' Centrifugal and Undefined drives reselect freely. A direct axial drive is reselected
            ' at the motor's rated speed, so a 1450 rpm motor fixes the fan speed at 1450. Other
            ' drive types keep the current selection.
            Select Case myFan.SelectionInformation.DriveType
                Case Constants.DriveType.Motor_Centrifugal, Constants.DriveType.Undefined
                    myFan.SelectionInformation.SelectionType = Constants.SelectionType.None
                    mySelection.AerodynamicSelection(myFan, Nothing)
                Case Constants.DriveType.Motor_AxialDirect
                    myFan.SelectionInformation.SelectionType = Constants.SelectionType.BYSPEED
                    myFan.SelectionInformation.SpeedSpecified = myFan.Motors.ActiveMotor.RatedSpeed
                    mySelection.AerodynamicSelection(myFan, Nothing)
            End Select


            ' The display is refreshed only when a motor is active. Clearing the motor leaves the
            ' previous figures on screen.
            ProcessChart()
            ProcessTechnical()
            ProcessSound()

        End If

    End Sub

    Private Sub btnAddToProject2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToProject2.Click
        ' The second button replays the first button's click, so both share one code path and one
        ' access right.
        btnAddtoProject.PerformClick()
    End Sub

    ''' <summary>
    ''' The fan guards below are needed because these events can fire while the form is built,
    ''' before myFan is assigned.
    ''' </summary>
    Private Sub txtMinTemp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinTemp.EditValueChanged
        If Not (myFan Is Nothing) Then
            myFan.MinimumDesignTemperature = txtMinTemp.EditValue
        End If
    End Sub
    Private Sub txtMaxTemp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxTemp.EditValueChanged
        If Not (myFan Is Nothing) Then
            myFan.MaximumDesignTemperature = txtMaxTemp.EditValue
        End If
    End Sub

    Private Sub cmbTempUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTempUnit.SelectedIndexChanged
        If Not (myFan Is Nothing) Then
            myFan.DesignTemperatureUnit = cmbTempUnit.SelectedIndex
        End If
    End Sub

    Private Sub cmbFluidTempUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFluidTempUnit.SelectedIndexChanged
        If Not (myFan Is Nothing) Then
            myFan.MaximumTemperatureFluidUnit = cmbFluidTempUnit.SelectedIndex
        End If
    End Sub

    Private Sub txtZoneClassification_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZoneClassification.EditValueChanged
        If Not (myFan Is Nothing) Then
            myFan.ZoneClassification = txtZoneClassification.EditValue

        End If
    End Sub

    Private Sub txtNatureConveyedFluid_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNatureConveyedFluid.EditValueChanged
        If Not (myFan Is Nothing) Then
            myFan.NatureOfFluid = txtNatureConveyedFluid.EditValue
        End If
    End Sub

    Private Sub txtMaximumFluidTemp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaximumFluidTemp.EditValueChanged
        If Not (myFan Is Nothing) Then
            myFan.MaximumTemperatureFluid = txtMaximumFluidTemp.EditValue
        End If
    End Sub

    Private Sub cmbDischarge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDischarge.SelectedIndexChanged
        If Not (myFan Is Nothing) Then
            ' The combo value is the orientation ID loaded in ProcessFan, and the drawing is
            ' reloaded to match it.
            myFan.Discharge = cmbDischarge.EditValue
        End If
        ProcessDrawing()
    End Sub

    Private Sub frmTechnical_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' By now the constructor has set myFan, so this second pass also fills the caption and the
        ' chart.
        UpdateLanguages()
    End Sub

    Private Sub txtInletPressure_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not (myFan Is Nothing) Then
        End If
    End Sub

End Class
