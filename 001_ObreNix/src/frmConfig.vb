' Edits the program's user settings: unit choices, the sound distance and its unit, language,
' company details, printout options and the update check mode, and shows contact details and the
' level from the licence. On load the form translates itself, applies access rights, fills the
' unit, language and motor group tables into lookup combos, builds the flag image lists, and only
' then copies My.Settings into the controls and works out the unit preset. The unit combos and the
' preset combo keep each other in step, with ComboChange stopping the preset's own assignments
' from re-running CheckUnits. Saving writes the controls back to My.Settings, reloads the language
' engine if the language changed, refreshes the selection and print options forms and closes.
Imports DevExpress.XtraEditors.Controls
Imports Drabetec.Cheetah2.ObreNix
Imports Drabetec.Cheetah2.Constants
Imports Drabetec.Cheetah2


Public Class frmConfig



    'Language
    Public Sub UpdateLanguages()
        'Translate form
        Me.Text = clsLanguageEngine.Lang(Me.Name, Me.Text)
        clsLanguageEngine.ProcessLanguage(Me)

        'Update check modes
        cmbUpdateMode.Properties.Items.Clear()
        ' The order of these five items, that of UpdateMode, defines the index saved as
        ' WU_UpdateMode and the UpdateMode.Never index used in ResetPermissions. Clearing first
        ' stops duplicates when the language is reapplied.
        With cmbUpdateMode.Properties.Items
            .Add(clsLanguageEngine.Lang("frmConfig.cmbUpdateMode.ProgramStartup", "+|+"))
            .Add(clsLanguageEngine.Lang("frmConfig.cmbUpdateMode.OnceDay", "+|+"))
            .Add(clsLanguageEngine.Lang("frmConfig.cmbUpdateMode.OnceWeek", "+|+"))
            .Add(clsLanguageEngine.Lang("frmConfig.cmbUpdateMode.OnceMonth", "+|+"))
            .Add(clsLanguageEngine.Lang("frmConfig.cmbUpdateMode.Manually", "+|+"))
        End With

    End Sub

    ''' <summary>
    ''' Enables or disables each editable control by a numbered right from frmMain.GetAccessRight. A
    ''' disabled control still shows its loaded value, and SaveSettings still writes that value
    ''' back. The read-only contact fields and the level label are then filled from frmMain.Licence,
    ''' with the default passed to each AsString or AsInteger call.
    ''' </summary>
    Public Sub ResetPermissions()

        With My.Forms.frmMain
            'All
            txtCompanyName.Enabled = .GetAccessRight(22)
            txtAddress.Enabled = .GetAccessRight(23)
            txtTelephone.Enabled = .GetAccessRight(24)
            txtFax.Enabled = .GetAccessRight(25)
            txtEmail.Enabled = .GetAccessRight(26)
            txtWebsite.Enabled = .GetAccessRight(27)

            cmbCountryImages.Enabled = .GetAccessRight(28)
            cmbUnitPreset.Enabled = .GetAccessRight(29)
            cmbVolumeUnit.Enabled = .GetAccessRight(30)
            cmbPressureUnit.Enabled = .GetAccessRight(31)
            cmbPowerUnit.Enabled = .GetAccessRight(32)
            cmbDensity.Enabled = .GetAccessRight(33)
            cmbTemperature.Enabled = .GetAccessRight(34)
            cmbAltitude.Enabled = .GetAccessRight(35)
            cmbVelocityUnit.Enabled = .GetAccessRight(36)
            txtSoundDistance.Enabled = .GetAccessRight(37)
            chkPrintTechnical.Enabled = .GetAccessRight(38)
            chkPrintChart.Enabled = .GetAccessRight(39)
            chkPrintDrawing.Enabled = .GetAccessRight(40)
            chkPrintSelection.Enabled = .GetAccessRight(41)
            chkPrintSummary.Enabled = .GetAccessRight(42)

            ' The web update right is checked through the named UserDefined.AccessRights member,
            ' not a raw number like the rights above.
            If .GetAccessRight(UserDefined.AccessRights.WebUpdate) Then
                grpProgramUpdates.Enabled = True
            Else
                grpProgramUpdates.Enabled = False
                ' Never is the fifth item, Manually. The items must already exist, so
                ' UpdateLanguages runs before this.
                cmbUpdateMode.SelectedIndex = UpdateMode.Never
            End If

            txtContactCompanyName.Text = .Licence.Item("ContactName").AsString("Example Company")
            txtContactAddress.Text = .Licence.Item("ContactAddress").AsString("1 Example Street, 00000 Example Town")
            txtContactTelephone.Text = .Licence.Item("ContactTelephone").AsString("+00 000 000 0000")
            txtContactFax.Text = .Licence.Item("ContactFax").AsString("+00 000 000 0001")
            txtContactEmail.Text = .Licence.Item("ContactEmail").AsString("info@company.example")
            txtContactWebsite.Text = .Licence.Item("ContactWebsite").AsString("www.company.example")
            ' UserLevel is read as an integer, with 0 as the default, and is shown as the label
            ' text.
            lblLicenceClass.Text = .Licence.Item("UserLevel").AsInteger(0)
        End With

    End Sub

    ''' <summary>
    ''' Order matters here. The tables are filled and the lookup combos bound before LoadSettings,
    ''' so the stored Ids in EditValue can match rows. CheckUnits runs last, so the preset reflects
    ''' the loaded units.
    ''' </summary>
    Private Sub frmConfigure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Language
        UpdateLanguages()

        'Reset Permissions
        ResetPermissions()

        ' Local table used only to build the country list. Its row position becomes each flag's
        ' image index.
        Dim LangTable As New dsLanguages.tLexiconLanguageDataTable
        Dim CountryLargeImageStorage As DevExpress.Utils.ImageCollection
        Dim CountrySmallImageStorage As DevExpress.Utils.ImageCollection

        'Fill units
        Using VolumeUnitTableAdapter As New dsUnitsTableAdapters.tVolumeUnitsTableAdapter
            ' Fills the form-level tables declared further down, which the lookup combos below use
            ' as their DataSource.
            VolumeUnitTableAdapter.Fill(VolumeUnits)
        End Using

        Using PowerUnitTableAdapter As New dsUnitsTableAdapters.tPowerUnitsTableAdapter
            PowerUnitTableAdapter.Fill(PowerUnits)
        End Using

        Using PressureUnitTableAdapter As New dsUnitsTableAdapters.tPressureUnitsTableAdapter
            PressureUnitTableAdapter.Fill(PressureUnits)
        End Using

        'Get Language Table
        Using tLexiconLanguageTableAdapter As New dsLanguagesTableAdapters.tLexiconLanguageTableAdapter
            tLexiconLanguageTableAdapter.Fill(LangTable)
        End Using

        'Motor Groups Table
        Using MotorGroupsTableAdapter As New dsMotorsTableAdapters.tMotorGroupsTableAdapter
            MotorGroupsTableAdapter.Fill(MotorGroups)
        End Using

        'Configure unit combos
        cmbVolumeUnit.Properties.DataSource = Nothing
        With cmbVolumeUnit.Properties
            .Columns.Clear()
            .DataSource = VolumeUnits
            .DisplayMember = "fVolumeText"
            .ValueMember = "fVolumeUnitId"

            ' The popup shows only the text column. The Id column is added hidden, so the combo
            ' displays the unit name while EditValue holds the unit Id that is saved.
            Dim VolumeColumn As LookUpColumnInfo
            VolumeColumn = New LookUpColumnInfo("fVolumeText")
            VolumeColumn.Visible = True
            .Columns.Add(VolumeColumn)
            VolumeColumn = New LookUpColumnInfo("fVolumeUnitId")
            VolumeColumn.Visible = False
            .Columns.Add(VolumeColumn)
            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New Size(50, 30)
        End With

        cmbPressureUnit.Properties.DataSource = Nothing
        ' Same popup layout as the volume combo, keyed by the pressure unit Id.
        With cmbPressureUnit.Properties
            .Columns.Clear()
            .DataSource = PressureUnits
            .DisplayMember = "fPressureText"
            .ValueMember = "fPressureUnitId"

            Dim PressureColumn As LookUpColumnInfo
            PressureColumn = New LookUpColumnInfo("fPressureText")
            PressureColumn.Visible = True
            .Columns.Add(PressureColumn)
            PressureColumn = New LookUpColumnInfo("fPressureUnitId")
            PressureColumn.Visible = False
            .Columns.Add(PressureColumn)
            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New Size(50, 30)
        End With


        cmbPowerUnit.Properties.DataSource = Nothing
        ' Same popup layout as the volume combo, keyed by the power unit Id.
        With cmbPowerUnit.Properties
            .Columns.Clear()
            .DataSource = PowerUnits
            .DisplayMember = "fPowerText"
            .ValueMember = "fPowerUnitId"

            Dim PowerColumn As LookUpColumnInfo
            PowerColumn = New LookUpColumnInfo("fPowerText")
            PowerColumn.Visible = True
            .Columns.Add(PowerColumn)
            PowerColumn = New LookUpColumnInfo("fPowerUnitId")
            PowerColumn.Visible = False
            .Columns.Add(PowerColumn)
            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New Size(50, 30)
        End With

        cmbMotorRange.Properties.DataSource = Nothing
        ' The motor range shows the language string column and holds fMotorGroup as EditValue,
        ' which is what is stored as My.Settings.MotorGroup.
        With cmbMotorRange.Properties
            .Columns.Clear()
            .DataSource = MotorGroups
            .DisplayMember = "fLanguageString"
            .ValueMember = "fMotorGroup"

            Dim MotorColumn As LookUpColumnInfo
            MotorColumn = New LookUpColumnInfo("fLanguageString")
            MotorColumn.Visible = True
            .Columns.Add(MotorColumn)
            MotorColumn = New LookUpColumnInfo("fMotorGroup")
            MotorColumn.Visible = False
            .Columns.Add(MotorColumn)
            .ShowHeader = False
            .ShowFooter = False
            .PopupWidth = 50
            .PopupFormMinSize = New Size(50, 30)
        End With

        'Country Flag Image Lists
        CountryLargeImageStorage = New DevExpress.Utils.ImageCollection
        CountrySmallImageStorage = New DevExpress.Utils.ImageCollection

        CountryLargeImageStorage.ImageSize = New Size(48, 48)
        CountrySmallImageStorage.ImageSize = New Size(16, 16)

        'Country List
        cmbCountryImages.Properties.LargeImages = CountryLargeImageStorage
        cmbCountryImages.Properties.SmallImages = CountrySmallImageStorage

        'Build country lists
        For iCount = 0 To LangTable.Count - 1

            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/Images/Flags/" & LangTable(iCount).fFlag) Then
                CountryLargeImageStorage.AddImage(Image.FromFile(My.Application.Info.DirectoryPath & "/Images/Flags/" & LangTable(iCount).fFlag))
                CountrySmallImageStorage.AddImage(Image.FromFile(My.Application.Info.DirectoryPath & "/Images/Flags/" & LangTable(iCount).fFlag))
            Else
                CountryLargeImageStorage.AddImage(Image.FromFile(My.Application.Info.DirectoryPath & "/Images/Flags/noimage.png"))
                CountrySmallImageStorage.AddImage(Image.FromFile(My.Application.Info.DirectoryPath & "/Images/Flags/noimage.png"))
            End If

            cmbCountryImages.Properties.Items.Add(New ImageComboBoxItem(LangTable(iCount).fLanguage, LangTable(iCount).fLanguageKey, iCount))

        Next

        Dim myMenu As DevExpress.XtraBars.BarButtonItem

        ' Each bar item's caption is translated under the key form name plus item name, for
        ' example "frmConfig.btnSave", with the current caption passed along.
        For Each myMenu In BarManager1.Items
            myMenu.Caption = clsLanguageEngine.Lang(Me.Name & "." & myMenu.Name, myMenu.Caption)
        Next



        ' Each value set inside LoadSettings raises the unit change handlers, so CheckUnits runs
        ' per combo. The final CheckUnits settles the preset once all units are in place.
        LoadSettings()
        CheckUnits()

    End Sub

    ''' <summary>
    ''' Copies My.Settings into the controls. Lookup combos take stored Ids through EditValue, and
    ''' plain combos take stored positions through SelectedIndex. It runs again from
    ''' btnChangeLicence_Click after the licence dialog returns OK.
    ''' </summary>
    Private Sub LoadSettings()

        With My.Settings

            ' Ids are converted with CShort, the same type cmbUnitPreset_SelectedIndexChanged
            ' assigns.
            cmbVolumeUnit.EditValue = CShort(.VolumeUnit)
            cmbPressureUnit.EditValue = CShort(.PressureUnit)
            cmbPowerUnit.EditValue = CShort(.PowerUnit)

            cmbVelocityUnit.SelectedIndex = .VelocityType
            cmbDensity.SelectedIndex = .DensityUnit
            cmbTemperature.SelectedIndex = .TemperatureUnit
            cmbAltitude.SelectedIndex = .AltitudeUnit
            cmbSoundDistance.SelectedIndex = .SoundDistanceUnit

            cmbMotorRange.EditValue = .MotorGroup
            txtSoundDistance.Text = .SoundDistance

            cmbCountryImages.EditValue = .Language
            txtCompanyName.Text = .CompanyName
            txtAddress.Text = .Address
            txtTelephone.Text = .Telephone
            txtFax.Text = .Fax
            txtEmail.Text = .Email
            txtWebsite.Text = .Website

            ' Records the unit the displayed distance is in, once both the unit combo and the text
            ' are set. The next unit change converts from this unit.
            CurrentSoundDistanceUnit = cmbSoundDistance.SelectedIndex

            chkPrintTechnical.Checked = .TechnicalPrintout
            chkPrintChart.Checked = .ChartPrintout
            chkPrintDrawing.Checked = .DrawingPrintout
            chkPrintSummary.Checked = .SummaryPrintout
            chkPrintSelection.Checked = .SelectionPrintout

            ' The stored value is a position in the list built by UpdateLanguages, which must
            ' already be filled.
            cmbUpdateMode.SelectedIndex = .WU_UpdateMode
            If My.Forms.frmMain.Licence.IsValid Then
                lblLicenceStatus.Text = clsLanguageEngine.Lang("frmConfig.lblLicenceStatus.Valid", "+|+") 'Valid licence key
            Else
                lblLicenceStatus.Text = clsLanguageEngine.Lang("frmConfig.lblLicenceStatus.Invalid", "+|+") 'Invalid licence key
            End If

        End With

    End Sub

    ''' <summary>
    ''' The language comparison must come before SaveSettings overwrites My.Settings.Language.
    ''' Otherwise a change could never be detected.
    ''' </summary>
    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        If My.Settings.Language <> cmbCountryImages.EditValue Then
            clsLanguageEngine.LanguageUpdate = True
        End If

        SaveSettings()

        ' LanguageUpdate can also be set by chkShowControlLabels_CheckedChanged. When it is set,
        ' the engine is reinitialised and UpdateForms re-translates the forms.
        If clsLanguageEngine.LanguageUpdate Then
            clsLanguageEngine.ShowLabels = False
            clsLanguageEngine.InitialiseLanguageEngine()
            clsLanguageEngine.UpdateForms()
        End If

        ' Lets the selection and print options forms pick up the newly saved settings before this
        ' form closes.
        frmSelection.ResetSelection()
        frmPrintOptions.ReloadSettings()


        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel asks for confirmation. Yes closes without calling SaveSettings, so edits are dropped;
    ''' No keeps the form open.
    ''' </summary>
    Private Sub btnClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancel.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.CloseConfig", ""), "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

#Region "Save Settings"
    ''' <summary>
    ''' Mirror of LoadSettings. Lookup combos save their EditValue Id and plain combos their
    ''' SelectedIndex, and .Save persists everything in one call.
    ''' </summary>
    Private Sub SaveSettings()

        With My.Settings

            .VolumeUnit = cmbVolumeUnit.EditValue
            .PressureUnit = cmbPressureUnit.EditValue
            .PowerUnit = cmbPowerUnit.EditValue
            .MotorGroup = cmbMotorRange.EditValue

            .VelocityType = cmbVelocityUnit.SelectedIndex
            .SoundDistanceUnit = cmbSoundDistance.SelectedIndex
            ' The distance is stored as text in whichever unit is selected at save time, next to
            ' SoundDistanceUnit.
            .SoundDistance = txtSoundDistance.Text

            'Language
            .Language = cmbCountryImages.EditValue

            .DensityUnit = cmbDensity.SelectedIndex
            .TemperatureUnit = cmbTemperature.SelectedIndex
            .AltitudeUnit = cmbAltitude.SelectedIndex

            'User details
            .CompanyName = txtCompanyName.Text
            .Address = txtAddress.Text
            .Telephone = txtTelephone.Text
            .Fax = txtFax.Text
            .Email = txtEmail.Text
            .Website = txtWebsite.Text

            .TechnicalPrintout = chkPrintTechnical.Checked
            .ChartPrintout = chkPrintChart.Checked
            .DrawingPrintout = chkPrintDrawing.Checked
            .SummaryPrintout = chkPrintSummary.Checked
            .SelectionPrintout = chkPrintSelection.Checked


            .WU_UpdateMode = cmbUpdateMode.SelectedIndex

            .Save()

        End With

    End Sub
#End Region

    ''' <summary>
    ''' True only while cmbUnitPreset_SelectedIndexChanged assigns units. Without it, the first
    ''' assignment would leave a mixed set, and CheckUnits would change the preset to "..." partway
    ''' through.
    ''' </summary>
    Private ComboChange As Boolean = False
    Private VolumeUnits As New dsUnits.tVolumeUnitsDataTable
    Private PowerUnits As New dsUnits.tPowerUnitsDataTable
    Private PressureUnits As New dsUnits.tPressureUnitsDataTable
    Private MotorGroups As New dsMotors.tMotorGroupsDataTable
    ''' <summary>
    ''' The unit txtSoundDistance currently holds its number in, used as the source unit for
    ''' conversion.
    ''' </summary>
    Private CurrentSoundDistanceUnit As DistanceUnit

    ''' <summary>
    ''' One handler for seven combos. Any unit change by the user re-evaluates which preset, if any,
    ''' still matches.
    ''' </summary>
    Private Sub cmbVolumeUnit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDensity.SelectedIndexChanged, cmbTemperature.SelectedIndexChanged, cmbAltitude.SelectedIndexChanged, cmbVelocityUnit.EditValueChanged, cmbPressureUnit.EditValueChanged, cmbPowerUnit.EditValueChanged, cmbVolumeUnit.EditValueChanged
        If ComboChange = False Then
            CheckUnits()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other unit combos, this one also converts the entered distance. The conversion
    ''' runs even while ComboChange is True, so picking a preset converts the distance as well.
    ''' </summary>
    Private Sub cmbSoundDistance_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSoundDistance.SelectedIndexChanged

        If ComboChange = False Then
            CheckUnits()
        End If

        If IsNumeric(txtSoundDistance.Text) Then
            ' This converts the entered distance from the previous unit (CurrentSoundDistanceUnit) to
            ' the newly chosen one and rounds to 2 decimals, e.g. 3.2808 becomes 3.28. Empty or
            ' other non-numeric text is skipped.
            txtSoundDistance.Text = Math.Round(Drabetec.Cheetah2.Conversion.ChangeDistanceUnit(CDbl(txtSoundDistance.Text), CurrentSoundDistanceUnit, CType(cmbSoundDistance.SelectedIndex, DistanceUnit)), 2)
        End If

        ' Updated only after the conversion, so the next change converts from the unit now shown.
        CurrentSoundDistanceUnit = cmbSoundDistance.SelectedIndex
        lblConfigSoundDistanceUnit.Text = cmbSoundDistance.Text

    End Sub

    ''' <summary>
    ''' Finds the preset matching all eight unit controls. For example, with every control on its SI
    ''' choice the result is index 0. With only the temperature switched to Fahrenheit, neither
    ''' branch matches and the text "..." is shown.
    ''' </summary>
    Private Sub CheckUnits()
        ' The two branches must mirror the values set in cmbUnitPreset_SelectedIndexChanged.
        ' If one side changes without the other, that preset shows as "...".
        If cmbVolumeUnit.EditValue = VolumeUnit.SI And cmbPressureUnit.EditValue = PressureUnit.Pa And cmbPowerUnit.EditValue = PowerUnit.W _
        And cmbVelocityUnit.SelectedIndex = VelocityType.Cubic And cmbDensity.SelectedIndex = DensityUnit.kgm3 And cmbTemperature.SelectedIndex = TemperatureUnit.Celsius And cmbAltitude.SelectedIndex = AltitudeUnit.Meter _
        And cmbSoundDistance.SelectedIndex = DistanceUnit.Metre Then
            ' Changing the index raises cmbUnitPreset_SelectedIndexChanged, which assigns the same
            ' values that are already set.
            cmbUnitPreset.SelectedIndex = 0
        ElseIf cmbVolumeUnit.EditValue = VolumeUnit.cfm And cmbPressureUnit.EditValue = PressureUnit.inWG And cmbPowerUnit.EditValue = PowerUnit.hp _
        And cmbVelocityUnit.SelectedIndex = VelocityType.Imperial And cmbDensity.SelectedIndex = DensityUnit.lbft3 And cmbTemperature.SelectedIndex = TemperatureUnit.Fahrenheit And cmbAltitude.SelectedIndex = AltitudeUnit.Feet _
        And cmbSoundDistance.SelectedIndex = DistanceUnit.Foot Then
            cmbUnitPreset.SelectedIndex = 1
        Else
            ' Sets Text rather than an index, because no preset item matches the mixed units.
            cmbUnitPreset.Text = "..."
        End If
    End Sub

    ''' <summary>
    ''' Applies a whole unit set at once. Any index other than 0 or 1 matches no Case and leaves the
    ''' units alone.
    ''' </summary>
    Private Sub cmbUnitPreset_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnitPreset.SelectedIndexChanged

        ComboChange = True

        Select Case cmbUnitPreset.SelectedIndex
            Case 0
                cmbVolumeUnit.EditValue = CShort(VolumeUnit.SI)
                cmbPressureUnit.EditValue = CShort(PressureUnit.Pa)
                cmbPowerUnit.EditValue = CShort(PowerUnit.W)

                cmbVelocityUnit.SelectedIndex = VelocityType.Cubic
                cmbDensity.SelectedIndex = DensityUnit.kgm3
                cmbTemperature.SelectedIndex = TemperatureUnit.Celsius
                cmbAltitude.SelectedIndex = AltitudeUnit.Meter

                'Sound Distance
                cmbSoundDistance.SelectedIndex = DistanceUnit.Metre
                ' Runs after the sound distance handler set the label to the combo text, and
                ' replaces that text with the short symbol.
                lblConfigSoundDistanceUnit.Text = "m"

            Case 1
                cmbVolumeUnit.EditValue = CShort(VolumeUnit.cfm)
                cmbPressureUnit.EditValue = CShort(PressureUnit.inWG)
                cmbPowerUnit.EditValue = CShort(PowerUnit.hp)

                cmbVelocityUnit.SelectedIndex = VelocityType.Imperial
                cmbDensity.SelectedIndex = DensityUnit.lbft3
                cmbTemperature.SelectedIndex = TemperatureUnit.Fahrenheit
                cmbAltitude.SelectedIndex = AltitudeUnit.Feet

                'Sound Distance
                cmbSoundDistance.SelectedIndex = DistanceUnit.Foot
                lblConfigSoundDistanceUnit.Text = "ft"
        End Select

        ' Cleared so that later edits by the user re-check the preset.
        ComboChange = False

    End Sub


    Private Sub chkShowControlLabels_CheckedChanged(sender As Object, e As EventArgs)
        ' Makes the next save reinitialise the language engine even if the language itself is
        ' unchanged.
        clsLanguageEngine.LanguageUpdate = True
    End Sub

    ''' <summary>
    ''' Loads a .lic file into frmMain.Licence. If the licence is valid, its contents and its stated
    ''' defaults are copied straight into My.Settings and saved at once, independent of the Save
    ''' button. The controls on this form are not reloaded here.
    ''' </summary>
    Private Sub btnLicence_Click(sender As System.Object, e As System.EventArgs)

        Using OpenLicenceKeyFile As New OpenFileDialog
            'Standard filters
            OpenLicenceKeyFile.Filter = "Licence file (*.lic)|*.lic"
            OpenLicenceKeyFile.RestoreDirectory = True

            ' Cleared so the dialog opens with no file name filled in.
            OpenLicenceKeyFile.FileName = ""

            If OpenLicenceKeyFile.ShowDialog = Windows.Forms.DialogResult.OK Then

                frmMain.Licence.LoadLicenceFile(OpenLicenceKeyFile.FileName)

                If frmMain.Licence.IsValid Then
                    lblLicenceStatus.Text = "Valid licence key loaded"
                    With frmMain.Licence
                        ' The raw licence contents are kept in settings along with the values read
                        ' from it.
                        My.Settings.LicenceKey = .Contents
                        My.Settings.CompanyName = .Item("Company Name").AsString(Nothing)
                        My.Settings.Address = .Item("Address").AsString(Nothing)
                        My.Settings.Telephone = .Item("Telephone").AsString(Nothing)
                        My.Settings.Fax = .Item("Fax").AsString(Nothing)
                        My.Settings.Email = .Item("Email").AsString(Nothing)
                        My.Settings.Website = .Item("Website").AsString(Nothing)
                        My.Settings.Language = .Item("Language").AsInteger(0)
                        ' Unit items default to 0 and printout flags to False when the licence has
                        ' no value for them.
                        My.Settings.VolumeUnit = .Item("Volume Unit").AsInteger(0)
                        My.Settings.PressureUnit = .Item("Pressure Unit").AsInteger(0)
                        My.Settings.PowerUnit = .Item("Power Unit").AsInteger(0)
                        My.Settings.DensityUnit = .Item("Density Unit").AsInteger(0)
                        My.Settings.TemperatureUnit = .Item("Temperature Unit").AsInteger(0)
                        My.Settings.AltitudeUnit = .Item("Altitude Unit").AsInteger(0)
                        My.Settings.VelocityType = .Item("Velocity Unit").AsInteger(0)
                        My.Settings.SoundDistance = .Item("Sound Pressure Distance").AsInteger(0)
                        My.Settings.TechnicalPrintout = .Item("Technical Datasheet").AsBoolean(False)
                        My.Settings.ChartPrintout = .Item("Chart Datasheet").AsBoolean(False)
                        My.Settings.DrawingPrintout = .Item("Drawing Datasheet").AsBoolean(False)
                        My.Settings.SelectionPrintout = .Item("Selection Datasheet").AsBoolean(False)
                        My.Settings.SummaryPrintout = .Item("Summary Datasheet").AsBoolean(False)
                    End With

                    My.Settings.Save()
                Else
                    lblLicenceStatus.Text = "Invalid licence key"
                End If

            End If
        End Using

    End Sub

    Private Sub btnChangeLicence_Click(sender As System.Object, e As System.EventArgs) Handles btnChangeLicence.Click
        ' Hands the main form's licence object to the licence dialog, so changes made there apply
        ' to frmMain.Licence.
        frmLicenceKey.Licence = frmMain.Licence

        ' On OK the controls are reloaded from My.Settings to show any settings changed while the
        ' dialog was open.
        If frmLicenceKey.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadSettings()
        End If
    End Sub

    Private Sub GroupControl1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles grpConfigContactDetails.Paint

    End Sub
End Class
