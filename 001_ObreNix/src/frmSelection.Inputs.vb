' Sets up the input side of a fan selection form. It loads the fan ranges with thumbnails into a
' check-mark grid, fills the unit lookups and impeller size lists from table adapters, and enables
' controls by access right. It also keeps the calculated density in step with the density,
' temperature and altitude boxes. Load runs ResetSelection, ResetPermissions, UpdateLanguages and
' then UpdateCalculatedDensity, so the density is worked out from the defaults that ResetSelection
' has just written. The input handlers call ResetGrid, which clears the results tree and hides the
' quick-view chart. State shared across handlers lives in myInfo.Conditions and
' calcDensityOverride; while the override is nonzero, automatic density updates are skipped.
Option Explicit On
Imports Drabetec.Cheetah2.ObreNix
Imports Drabetec.Cheetah2

Imports DevExpress.XtraGrid.Views.Grid

Imports System.Drawing.Printing
Imports System.IO

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList.Columns

Partial Public Class frmSelection
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Nested Classes"
#End Region

#Region "Get Selected Rows"
    ''' <summary>
    ''' m_selection is assigned only in frmSelection_Load, so this returns Nothing until the form
    ''' has loaded.
    ''' </summary>
    Friend ReadOnly Property Selection() As GridCheckMarksSelection
        Get
            Return m_selection
        End Get
    End Property
 
#Region "Pictures"
    ''' <summary>
    ''' Encodes the image as BMP into memory so it can be stored in the byte-array column that Load
    ''' adds to FanRanges; the stored bytes are BMP whatever format the source file had.
    ''' </summary>
    Private Function GetImageData(ByVal SourceImage As Image) As Byte()
        Dim StreamImage As MemoryStream

        StreamImage = New MemoryStream
        SourceImage.Save(StreamImage, System.Drawing.Imaging.ImageFormat.Bmp)
        Return StreamImage.ToArray
    End Function

#End Region

#End Region

#Region "UI Settings"
    ''' <summary>
    ''' BestFitColumns runs after the language pass so the results columns are sized to the
    ''' translated captions.
    ''' </summary>
    Sub UpdateLanguages()
        'Call the language engine to process the language for this form
        Call clsLanguageEngine.ProcessLanguage(Me)
        'Ugly but an easy workaround to format grid columns
        tregrdResults.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Each control's Enabled state comes from frmMain.GetAccessRight with a fixed index. The
    ''' paired reset buttons share index 18 and the paired select buttons share index 19, so each
    ''' pair is always enabled or disabled together.
    ''' </summary>
    Sub ResetPermissions()
        Dim objMain As frmMain = frmMain

        btnAddToProject.Enabled = objMain.GetAccessRight(4)
        gcProductRanges.Enabled = objMain.GetAccessRight(5)
        txtVolume.Enabled = objMain.GetAccessRight(6)
        txtPressure.Enabled = objMain.GetAccessRight(7)
        cmbVolumeUnit.Enabled = objMain.GetAccessRight(8)
        cmbPressureUnit.Enabled = objMain.GetAccessRight(9)
        cmbVolumeType.Enabled = objMain.GetAccessRight(10)
        txtDensity.Enabled = objMain.GetAccessRight(11)
        txtTemperature.Enabled = objMain.GetAccessRight(12)
        txtAltitude.Enabled = objMain.GetAccessRight(13)
        txtCalcDensity.Enabled = objMain.GetAccessRight(14)
        cmbDensityUnit.Enabled = objMain.GetAccessRight(15)
        cmbTemperatureUnit.Enabled = objMain.GetAccessRight(16)
        cmbAltitudeUnit.Enabled = objMain.GetAccessRight(17)
        btnReset.Enabled = objMain.GetAccessRight(18)
        btnReset2.Enabled = objMain.GetAccessRight(18)
        btnSelect.Enabled = objMain.GetAccessRight(19)
        btnSelect2.Enabled = objMain.GetAccessRight(19)
        objMain = Nothing
    End Sub

    Private Sub frmSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' ZedGraph makes the chart's window as it is built, before the group has one; Mono seats
        ' such a window in its parent only if it is visible when the parent is shown, so the hidden
        ' chart is seated again here, in front of the "Please Select A Fan" label.
        grpQuickView.Controls.Remove(chtQuickView)
        grpQuickView.Controls.Add(chtQuickView)
        chtQuickView.BringToFront()
        ' ResetSelection must run before UpdateCalculatedDensity, which reads the density,
        ' temperature and altitude boxes and the unit combos that ResetSelection fills.
        Call ResetSelection()
        Call ResetPermissions()
        Call UpdateLanguages()
        Call UpdateCalculatedDensity()

        'Load Product Ranges
        Using da As New dsObreNixTableAdapters.tFanGroupsTableAdapter()
            ' GetData returns a new table on each load, so the fImage column added below never
            ' collides with one from an earlier load.
            FanRanges = da.GetData()
        End Using

        FanRanges.Columns.Add("fImage", GetType(System.Byte()))

        For i As Integer = 0 To FanRanges.Rows.Count - 1
            ' The image name is joined into the format string itself, so "{0}" becomes the base
            ' directory and a "{1}" inside the name is replaced by the row's fFanGroup. For
            ' example, with group "A", an image name "{1}.png" becomes
            ' "<base>/Images/Ranges/Small/A.png".
            If System.IO.File.Exists(String.Format("{0}/Images/Ranges/Small/" & FanRanges.Item(i).fFanGroupImage, System.AppDomain.CurrentDomain.BaseDirectory, FanRanges.Item(i).fFanGroup)) Then
                Dim tempImage As Image
                tempImage = Image.FromFile(String.Format("{0}/Images/Ranges/Small/" & FanRanges.Item(i).fFanGroupImage, System.AppDomain.CurrentDomain.BaseDirectory, FanRanges.Item(i).fFanGroup))

                FanRanges.Item(i)("fImage") = GetImageData(tempImage)
                tempImage.Dispose()
            Else
                Dim tempImage As Image
                ' A row whose own file is not found gets the shared missing.png thumbnail, so this
                ' fallback file has to exist under the same folder.
                tempImage = Image.FromFile(System.AppDomain.CurrentDomain.BaseDirectory & "/Images/Ranges/Small/missing.png")
                FanRanges.Item(i)("fImage") = GetImageData(tempImage)
                tempImage.Dispose()
            End If
        Next

        gcProductRanges.DataSource = FanRanges

        ' The check-mark column is added only if the view does not already have one. All rows
        ' start checked, and the check column is moved to the first visible position.
        If gvProductRanges.Columns.ColumnByFieldName("CheckMarkSelection") Is Nothing Then
            m_selection = New GridCheckMarksSelection(gvProductRanges)
            m_selection.SelectAll()
            m_selection.CheckMarkColumn.VisibleIndex = 0
        End If
        txtVolume.Focus()

        System.Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A close started by the user is cancelled, so the form instance and its inputs survive.
    ''' Closes for any other reason, such as the application exiting, go ahead.
    ''' </summary>
    Private Sub frmSelection_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds every lookup from the database and puts all inputs back to their defaults, taking
    ''' the units from the saved settings. It runs from Load and from the reset button.
    ''' </summary>
    Public Sub ResetSelection()

        Dim MySet As My.MySettings = My.Settings
        Dim dtDistinctFanSizes As dsObreNix.tDistinctFanSizeDataTable

        'Volume Units
        Dim dtVolumeUnits As New dsUnits.tVolumeUnitsDataTable
        Using da As New dsUnitsTableAdapters.tVolumeUnitsTableAdapter
            da.Fill(dtVolumeUnits)
        End Using

        'Power Units
        Dim dtPowerUnits As New dsUnits.tPowerUnitsDataTable
        Using da As New dsUnitsTableAdapters.tPowerUnitsTableAdapter
            da.Fill(dtPowerUnits)
        End Using

        'Pressure Units
        Dim dtPressureUnits As New dsUnits.tPressureUnitsDataTable
        Using da As New dsUnitsTableAdapters.tPressureUnitsTableAdapter
            da.Fill(dtPressureUnits)
        End Using

        'DistinctFanSizes
        Using da As New dsObreNixTableAdapters.tDistinctFanSizeTableAdapter
            dtDistinctFanSizes = da.GetData()
            Dim tempFanRow As dsObreNix.tDistinctFanSizeRow
            tempFanRow = dtDistinctFanSizes.NewtDistinctFanSizeRow
            tempFanRow.fImpellerSize = "Any"
            ' "Any" is inserted at position 0, and both diameter combos are bound to this one
            ' table, so each of them defaults to "Any".
            dtDistinctFanSizes.Rows.InsertAt(tempFanRow, 0)
        End Using


        With cmbVolumeUnit.Properties
            ' The data source is cleared and the columns are emptied before rebinding, so repeated
            ' resets do not pile up duplicate lookup columns.
            .DataSource = Nothing
            .Columns.Clear()
            .DataSource = dtVolumeUnits
            .DisplayMember = "fVolumeText"
            .ValueMember = "fVolumeUnitId"

            Dim col1 As New LookUpColumnInfo("fVolumeText")
            col1.Visible = True
            .Columns.Add(col1)

            Dim col2 As New LookUpColumnInfo("fVolumeUnitId")
            col2.Visible = False
            .Columns.Add(col2)

            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New System.Drawing.Size(50, 30)
        End With

        With cmbPressureUnit.Properties
            .DataSource = Nothing
            .Columns.Clear()
            .DataSource = dtPressureUnits
            .DisplayMember = "fPressureText"
            .ValueMember = "fPressureUnitId"

            Dim col1 As New LookUpColumnInfo("fPressureText")
            col1.Visible = True
            .Columns.Add(col1)

            Dim col2 As New LookUpColumnInfo("fPressureUnitId")
            col2.Visible = False
            .Columns.Add(col2)

            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New System.Drawing.Size(50, 30)
        End With

        'Distinct Fan Sizes

        With cmbMinDiameter.Properties
            ' Min and max share one DataTable instance, so a change to its rows shows up in both
            ' lists.
            .DataSource = dtDistinctFanSizes
            .DisplayMember = "fImpellerSize"
            .ValueMember = "fImpellerSize"
            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New System.Drawing.Size(50, 50)
            Me.cmbMinDiameter.EditValue = "Any"
        End With


        With cmbMaxDiameter.Properties
            .DataSource = dtDistinctFanSizes
            .DisplayMember = "fImpellerSize"
            .ValueMember = "fImpellerSize"
            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New System.Drawing.Size(50, 50)
            Me.cmbMaxDiameter.EditValue = "Any"
        End With

        tregrdResults.Nodes.Clear()
        txtVolume.Text = ""
        txtPressure.Text = ""
        Me.cmbVolumeUnit.EditValue = CShort(MySet.VolumeUnit)
        Me.cmbPressureUnit.EditValue = CShort(MySet.PressureUnit)

        myInfo.PowerUnit = CType(MySet.PowerUnit, Constants.PowerUnit)
        myInfo.VelocityUnit = CType(MySet.VelocityType, Constants.VelocityUnit)
        myInfo.Conditions.DensityUnit = CType(MySet.DensityUnit, Constants.DensityUnit)

        ' The saved setting values are used directly as combo indexes, so they must fall within
        ' each combo's item range.
        Me.cmbTemperatureUnit.SelectedIndex = MySet.TemperatureUnit
        Me.cmbDensityUnit.SelectedIndex = MySet.DensityUnit
        Me.cmbAltitudeUnit.SelectedIndex = MySet.AltitudeUnit

        Me.lblCalcDensityUnit.Text = Me.cmbDensityUnit.SelectedItem

        ' The default density depends only on whether kg/m³ is selected. Any other unit gets
        ' 0.075.
        If Me.cmbDensityUnit.SelectedIndex = DensityUnit.kgm3 Then
            Me.txtDensity.Text = 1.2D
        Else
            Me.txtDensity.Text = 0.075
        End If

        ' Same rule for temperature: 20 in Celsius, otherwise 68.
        If Me.cmbTemperatureUnit.SelectedIndex = TemperatureUnit.Celsius Then
            Me.txtTemperature.Text = 20D
        Else
            Me.txtTemperature.Text = 68
        End If

        ' When a value actually changes, each of these text assignments raises that box's
        ' EditValueChanged handler, which recalculates the density and clears the results.
        Me.txtAltitude.Text = 0
        MySet = Nothing

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.ItemClick
        Call ResetSelection()
    End Sub

    ''' <summary>
    ''' Cleared on every input change so results and the chart never reflect inputs that have since
    ''' been edited.
    ''' </summary>
    Private Sub ResetGrid()

        tregrdResults.Nodes.Clear()

        chtQuickView.Visible = False
    End Sub

    Private Sub txtVolume_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVolume.EditValueChanged
        Call ResetGrid()
    End Sub
    Private Sub cmbVolume_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call ResetGrid()
    End Sub

    Private Sub cmbPressure_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call ResetGrid()
    End Sub
    Private Sub txtPressure_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressure.EditValueChanged
        Call ResetGrid()
    End Sub

    Private Sub txtCalculatedDensity_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCalcDensity.EditValueChanged
        Call ResetGrid()
    End Sub

    Private Sub cmbSupply_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSupply.EditValueChanged
        Call ResetGrid()
    End Sub

    Private Sub cmbDischarge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDischarge.SelectedIndexChanged
        Call ResetGrid()
    End Sub

    ''' <summary>
    ''' The entered density is converted from the previous unit, still held in
    ''' myInfo.Conditions.DensityUnit, before that field is updated. Doing it the other way round
    ''' would convert from the new unit to itself and leave the number unchanged. Writing
    ''' txtDensity.Text also triggers txtDensity_EditValueChanged, which recomputes the calculated
    ''' density.
    ''' </summary>
    Private Sub cmbDensity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDensityUnit.SelectedIndexChanged
        If Me.txtDensity.Text.Length > 0 Then
            Me.txtDensity.Text = Conversion.ChangeDensityUnit(CDbl(Me.txtDensity.Text), myInfo.Conditions.DensityUnit, CType(Me.cmbDensityUnit.SelectedIndex, Constants.DensityUnit))
        End If

        myInfo.Conditions.DensityUnit = CType(Me.cmbDensityUnit.SelectedIndex, Constants.DensityUnit)

        Me.lblCalcDensityUnit.Text = Me.cmbDensityUnit.SelectedItem

        Call ResetGrid()
    End Sub

    ''' <summary>
    ''' Copies the condition inputs into myInfo.Conditions and recomputes the calculated density. It
    ''' does nothing while a manual override is active. An empty box leaves that field at its
    ''' previous value, while the units are always taken from the combos.
    ''' </summary>
    Private Sub UpdateCalculatedDensity()
        With myInfo.Conditions
            'RH to be implemented.So Set RH to 0
            .RelativeHumidity = 0
            ' A value of zero means the user has not typed their own calculated density.
            If calcDensityOverride = 0 Then
                If Me.txtDensity.Text.Length > 0 Then
                    .StandardDensity = Me.ConvertDecimal(Me.txtDensity.Text) 'Set Density in the density units from 
                End If
                .DensityUnit = CType(Me.cmbDensityUnit.SelectedIndex, Constants.DensityUnit)
                If Me.txtTemperature.Text.Length > 0 Then
                    .OperatingTemperature = Me.ConvertDecimal(txtTemperature.Text)
                End If
                .TemperatureUnit = CType(Me.cmbTemperatureUnit.SelectedIndex, Constants.TemperatureUnit)
                ''Altitude unit
                If Me.txtAltitude.Text.Length > 0 Then
                    .Altitude = Me.ConvertDecimal(txtAltitude.Text)
                End If
                .AltitudeUnit = CType(Me.cmbAltitudeUnit.SelectedIndex, Constants.DistanceUnit)
                ' The argument is true only when kg/m³ is selected. The result is shown with two
                ' decimals, e.g. 1.2 becomes "1.20". Setting the text raises
                ' txtCalcDensity.EditValueChanged, which clears the results.
                Me.txtCalcDensity.Text = .ComputeDensity(Me.cmbDensityUnit.SelectedIndex = DensityUnit.kgm3).ToString("F2")
            End If
        End With

    End Sub

    ''' <summary>
    ''' A value that does not parse is replaced by 20 °C in the selected unit, and a value above 80
    ''' °C is clamped to 80 °C. Both corrections set EditValue, which re-enters this handler with a
    ''' value that parses and sits at or below the limit, so the second pass changes nothing. For
    ''' example, 176 in the unit shown in the comment below converts back to exactly 80 °C and is
    ''' kept.
    ''' </summary>
    Private Sub txtTemp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTemperature.EditValueChanged
        Dim tempTemperature As Double

        'Make sure the value in the textbox is a double
        If Not Double.TryParse(txtTemperature.EditValue, tempTemperature) Then
            txtTemperature.EditValue = Conversion.ChangeTemperatureUnit(20, Constants.TemperatureUnit.Celsius, CType(Me.cmbTemperatureUnit.SelectedIndex, Constants.TemperatureUnit))

        Else
            ' The limit is checked in Celsius whatever unit is selected. Above 80 °C, 80 °C in the
            ' selected unit is written into the box, e.g. 176 when index 1 is selected.
            If Conversion.ChangeTemperatureUnit(tempTemperature, CType(Me.cmbTemperatureUnit.SelectedIndex, Constants.TemperatureUnit), Constants.TemperatureUnit.Celsius) > 80 Then
                txtTemperature.EditValue = Conversion.ChangeTemperatureUnit(80, Constants.TemperatureUnit.Celsius, CType(Me.cmbTemperatureUnit.SelectedIndex, Constants.TemperatureUnit))
            End If
        End If

        Call UpdateCalculatedDensity()

        Call ResetGrid()
    End Sub

    ''' <summary>
    ''' Text that does not parse becomes 0, which re-enters this handler once with a valid number.
    ''' No range check is made, so negative altitudes pass through.
    ''' </summary>
    Private Sub txtAltitude_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAltitude.EditValueChanged
        Dim nd As Double
        If Not Double.TryParse(txtAltitude.EditValue, nd) Then
            txtAltitude.EditValue = 0
        End If

        Call UpdateCalculatedDensity()
        Call ResetGrid()
    End Sub

    Private Sub txtDensity_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDensity.EditValueChanged
        Call UpdateCalculatedDensity()
        Call ResetGrid()
    End Sub

    ''' <summary>
    ''' Only typing sets the override. The text written by UpdateCalculatedDensity raises
    ''' EditValueChanged but not KeyUp, so a computed value never becomes an override. Emptying the
    ''' box sets both copies back to 0, and automatic calculation resumes.
    ''' </summary>
    Private Sub txtCalculatedDensity_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCalcDensity.KeyUp
        If txtCalcDensity.Text <> "" Then
            calcDensityOverride = txtCalcDensity.Text
            myInfo.Conditions.CalculatedDensityOverride = txtCalcDensity.Text
        Else
            calcDensityOverride = 0
            myInfo.Conditions.CalculatedDensityOverride = 0
        End If
    End Sub

    ''' <summary>
    ''' A bold label marks a manual density override. Leaving the box empty restores the regular
    ''' font and recomputes at once, rather than waiting for the next input change.
    ''' </summary>
    Private Sub txtCalculatedDensity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCalcDensity.Leave
        If calcDensityOverride > 0 Then
            lblCalcDensity.Font = New Drawing.Font(lblCalcDensity.Font, FontStyle.Bold)
        Else
            lblCalcDensity.Font = New Drawing.Font(lblCalcDensity.Font, FontStyle.Regular)
            Call UpdateCalculatedDensity()

        End If
    End Sub

#End Region


End Class
