' Builds a printable technical summary of a project's fans as a report with one grid row per fan.
' The constructor stores the project. PopulateFans then adds one single-row table per fan to the
' Detail band, stacking each table under the last control already in that band. Each value is
' converted from the unit stored in the fan's SelectionInformation to the unit chosen in
' My.Settings. At BeforePrint, the title and column headers are filled with localized text and the
' same setting units, so header units match the converted cell values.
Imports Drabetec.Cheetah2.Utility
Imports Drabetec.Cheetah2
Imports Drabetec.Cheetah2.[TypeOf]
Imports Drabetec.Cheetah2.ObreNix
Imports Drabetec.Cheetah2.Settings
Imports Drabetec.Cheetah2.Conversion
Public Class rptTechnicalSummary

    ''' <summary>
    ''' Set by the constructor and read by PopulateFans for its Fans collection; it is public, so
    ''' other code can replace the project before the fans are populated.
    ''' </summary>
    Public myProject As Drabetec.Cheetah2.ObreNix.Project

    Public Sub New(ByVal Project As Project)
        MyBase.New()

        ' Assigned before InitializeComponent, so the project is available as soon as the designer
        ' controls exist.
        myProject = Project
        'This call is required by the Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs when printing starts, so the title and headers reflect the language and unit settings
    ''' current at print time rather than at construction.
    ''' </summary>
    Private Sub rptTechnicalSummary_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        'Update Languages
        lblReportName.Text = clsLanguageEngine.Lang("Printouts.prtTechnicalSummaryDatasheet", "")
        ' The fan-model label is cleared, so this summary shows no single model in that label.
        lblFanModel.Text = ""

        UpdateLanguages()
    End Sub

    ''' <summary>
    ''' Each header is reassigned from the language engine before its unit suffix is appended.
    ''' Because of that, calling this again rebuilds the text instead of adding a second suffix.
    ''' </summary>
    Private Sub UpdateLanguages()

        'Column Header Labels
        cellGridReference.Text = clsLanguageEngine.Lang("Printouts.cellGridReference", "")
        cellGridQty.Text = clsLanguageEngine.Lang("Printouts.cellGridQty", "")
        cellGridModel.Text = clsLanguageEngine.Lang("Printouts.cellGridModel", "")
        cellGridSpeed.Text = clsLanguageEngine.Lang("Printouts.cellGridSpeed", "")
        cellGridVelocity.Text = clsLanguageEngine.Lang("Printouts.cellGridVelocity", "")
        cellGridAbsorbedPower.Text = clsLanguageEngine.Lang("Printouts.cellGridAbsorbedPower", "")
        cellGridVolume.Text = clsLanguageEngine.Lang("Printouts.cellGridVolume", "")
        cellGridTotalPressure.Text = clsLanguageEngine.Lang("Printouts.cellGridTotalPressure", "")
        cellGridDynPressure.Text = clsLanguageEngine.Lang("Printouts.cellGridDynPressure", "")
        cellGridStaticPressure.Text = clsLanguageEngine.Lang("Printouts.cellGridStaticPressure", "")
        cellGridTotalEff.Text = clsLanguageEngine.Lang("Printouts.cellGridTotalEff", "") & " (%)"
        cellGridStaticEff.Text = clsLanguageEngine.Lang("Printouts.cellGridStaticEff", "") & " (%)"
        cellGridLw.Text = clsLanguageEngine.Lang("Printouts.cellGridLw", "") & " (dB)"
        cellGridLp.Text = clsLanguageEngine.Lang("Printouts.cellGridLp", "") & " (dB)"
        cellGridMotor.Text = clsLanguageEngine.Lang("Printouts.cellGridMotor", "")

        'Column Units
        cellGridAbsorbedPower.Text = cellGridAbsorbedPower.Text & " (" & PowerUnitToString(My.Settings.PowerUnit) & ")"
        cellGridVolume.Text = cellGridVolume.Text & " (" & VolumeUnitToString(My.Settings.VolumeUnit) & ")"
        cellGridTotalPressure.Text = cellGridTotalPressure.Text & " (" & PressureUnitToString(My.Settings.PressureUnit) & ")"
        cellGridDynPressure.Text = cellGridDynPressure.Text & " (" & PressureUnitToString(My.Settings.PressureUnit) & ")"
        cellGridStaticPressure.Text = cellGridStaticPressure.Text & " (" & PressureUnitToString(My.Settings.PressureUnit) & ")"
        ' Velocity uses the VelocityType setting, the same one the tip-speed cells are converted
        ' to.
        cellGridVelocity.Text = cellGridVelocity.Text & " (" & VelocityUnitToString(My.Settings.VelocityType) & ")"

    End Sub

    ''' <summary>
    ''' Project Fans
    ''' </summary>
    Public Sub PopulateFans()

        ' Each fan gets its own new table, row and cells. With no fans in the project, nothing is
        ' added to the band.
        For Each Fan As Drabetec.Cheetah2.ObreNix.ObreNixFan In myProject.Fans

            ' x sums the cell widths and y sums the row heights; together they give the table's
            ' final size.
            Dim x As Integer = 0
            Dim y As Integer = 0

            'Create the table for the Fan
            Dim tblFan As New DevExpress.XtraReports.UI.XRTable
            Dim row As New DevExpress.XtraReports.UI.XRTableRow
            ' The cell variable is pointed at a fresh XRTableCell before each column, so every
            ' column added to the row is a distinct object.
            Dim cell As New DevExpress.XtraReports.UI.XRTableCell

            tblFan.BeginInit()
            ' This width is later replaced by the size computed from the summed cell widths.
            tblFan.Width = tblSummaryGrid.WidthF

            'Reference
            cell.Text = Fan.Reference
            ' Each cell copies the width of its header cell so the fan's columns line up under the
            ' header grid; the height is a fixed 10.
            cell.Size = New Size(cellGridReference.SizeF.Width, 10)
            x += cell.Width
            row.Cells.Add(cell)

            'Qty
            cell = New DevExpress.XtraReports.UI.XRTableCell
            ' Quantity is assigned to Text by implicit conversion.
            cell.Text = Fan.Quantity
            cell.Size = New Size(cellGridQty.SizeF.Width, 10)
            x += cell.Width
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            row.Cells.Add(cell)

            'Model
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = Fan.Description
            cell.Size = New Size(cellGridModel.SizeF.Width, 10)
            x += cell.Width
            row.Cells.Add(cell)

            'FanSpeed
            cell = New DevExpress.XtraReports.UI.XRTableCell
            ' Math.Round without digits rounds half to even, so a speed of 1450.5 shows as 1450
            ' and 1451.5 as 1452.
            cell.Text = Math.Round(Fan.SelectionSpeed)
            cell.Size = New Size(cellGridSpeed.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'FanTipSpeed
            cell = New DevExpress.XtraReports.UI.XRTableCell
            ' Every measured column follows the same path: convert from the unit recorded for the
            ' fan's selection to the setting unit, then format it in that setting unit.
            cell.Text = VelocityToString(Conversion.ChangeVelocityUnit(Fan.SelectionTipSpeed, Fan.SelectionInformation.VelocityUnit, My.Settings.VelocityType), My.Settings.VelocityType, False)
            cell.Size = New Size(cellGridVelocity.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'FanPower
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = PowerToString(Conversion.ChangePowerUnit(Fan.SelectionPower, Fan.SelectionInformation.PowerUnit, My.Settings.PowerUnit), My.Settings.PowerUnit, False)
            cell.Size = New Size(cellGridAbsorbedPower.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Volume
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = VolumeToString(Conversion.ChangeVolumeUnit(Fan.SelectionVolume, Fan.SelectionInformation.VolumeUnit, My.Settings.VolumeUnit), My.Settings.VolumeUnit, False)
            cell.Size = New Size(cellGridVolume.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Total Pressure
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = PressureToString(Conversion.ChangePressureUnit(Fan.SelectionTotalPressure, Fan.SelectionInformation.PressureUnit, My.Settings.PressureUnit), My.Settings.PressureUnit, False)
            cell.Size = New Size(cellGridTotalPressure.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Dynamic Pressure
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = PressureToString(Conversion.ChangePressureUnit(Fan.SelectionDynamicPressure, Fan.SelectionInformation.PressureUnit, My.Settings.PressureUnit), My.Settings.PressureUnit, False)
            cell.Size = New Size(cellGridDynPressure.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Static Pressure
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = PressureToString(Conversion.ChangePressureUnit(Fan.SelectionStaticPressure, Fan.SelectionInformation.PressureUnit, My.Settings.PressureUnit), My.Settings.PressureUnit, False)
            cell.Size = New Size(cellGridStaticPressure.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Total Efficiency
            cell = New DevExpress.XtraReports.UI.XRTableCell
            ' Rounded to one decimal place, so 78.46 shows as 78.5.
            cell.Text = Math.Round(Fan.SelectionTotalEfficiency, 1)
            cell.Size = New Size(cellGridTotalEff.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Static Efficiency
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = Math.Round(Fan.SelectionStaticEfficiency, 1)
            cell.Size = New Size(cellGridStaticEff.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Lw
            cell = New DevExpress.XtraReports.UI.XRTableCell
            ' Lw is the inlet spectrum's overall level in dB, rounded to a whole number.
            cell.Text = Math.Round(Fan.InletSpectrum.Overall(Constants.SoundUnit.dB))
            cell.Size = New Size(cellGridLw.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Lp and Distance
            cellGridLp.Text = "Lp dB(A) @ " & Fan.InletSpectrum.Distance & DistanceUnitToString(Fan.InletSpectrum.DistanceUnit)
            cell = New DevExpress.XtraReports.UI.XRTableCell
            cell.Text = Math.Round(Fan.InletSpectrum.Overall(Constants.SoundUnit.dBA))
            cell.Size = New Size(cellGridLp.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Motor
            cell = New DevExpress.XtraReports.UI.XRTableCell
            ' Motor text combines enclosure, rated power, poles with a "P" suffix, and
            ' voltage/hertz/phase, e.g. 4 poles gives "4P". Power is formatted in the fan's stored
            ' PowerUnit, with no conversion to the setting unit.
            If Not Fan.Motors.ActiveMotor Is Nothing Then
                Dim m As Motor = Fan.Motors.ActiveMotor
                cell.Text = String.Format("{0} {1} {2} {3}/{4}/{5}", m.Enclosure, PowerToString(m.RatedPower, Fan.SelectionInformation.PowerUnit, True), CStr(m.Poles) & "P", m.MaximumVoltage, m.RatedHertz, m.Phase)
            Else
                ' A dash marks a fan with no active motor.
                cell.Text = "-"
            End If
            cell.Size = New Size(cellGridMotor.SizeF.Width, 10)
            cell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
            x += cell.Width
            row.Cells.Add(cell)

            'Finish
            y += row.Height
            tblFan.Rows.Add(row)

            ' Keeps the fan's table from being split across pages.
            tblFan.KeepTogether = True
            tblFan.Font = New Font("Arial", 7, FontStyle.Regular)

            tblFan.Left = 6
            ' Places the table 10 units below the bottom of the last control in the Detail band.
            ' Because each new table is added last, the next fan lands under the previous one. The
            ' band must already contain at least one control, or the index Count - 1 is invalid.
            tblFan.Top = Me.Bands("Detail").Controls(Me.Bands("Detail").Controls.Count - 1).Height + Me.Bands("Detail").Controls(Me.Bands("Detail").Controls.Count - 1).Top + 10

            ' With one row, x stays the summed width; for example, cell widths totalling 700
            ' divided by 1 row stay 700.
            x = x / tblFan.Rows.Count

            ' The table is sized to the summed cell widths and the row height.
            tblFan.Size = New Size(x, y)

            ' EndInit closes the BeginInit started before the cells were built, after the final
            ' size and position are set.
            tblFan.EndInit()

            'add the table to the group.
            Me.Bands("Detail").Controls.Add(tblFan)

        Next

    End Sub

    ''' <summary>
    ''' Project Data
    ''' </summary>
    Public Sub PopulateProject()

    End Sub

End Class
