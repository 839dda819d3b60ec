<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem
        Me.btnCancel = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.grpConfigDefaultUnits = New DevExpress.XtraEditors.GroupControl
        Me.cmbMotorRange = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigSoundDistanceUnit = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigUnitPreset = New DevExpress.XtraEditors.LabelControl
        Me.cmbPowerUnit = New DevExpress.XtraEditors.LookUpEdit
        Me.cmbUnitPreset = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cmbPressureUnit = New DevExpress.XtraEditors.LookUpEdit
        Me.cmbVolumeUnit = New DevExpress.XtraEditors.LookUpEdit
        Me.txtSoundDistance = New DevExpress.XtraEditors.TextEdit
        Me.lblConfigSoundDistance = New DevExpress.XtraEditors.LabelControl
        Me.cmbSoundDistance = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblAltitude = New DevExpress.XtraEditors.LabelControl
        Me.cmbAltitude = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblConfigVolumeUnit = New DevExpress.XtraEditors.LabelControl
        Me.lblTemperature = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigPressureUnit = New DevExpress.XtraEditors.LabelControl
        Me.cmbTemperature = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblConfigPowerUnit = New DevExpress.XtraEditors.LabelControl
        Me.lblDensity = New DevExpress.XtraEditors.LabelControl
        Me.cmbVelocityUnit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cmbDensity = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblConfigVelocityUnit = New DevExpress.XtraEditors.LabelControl
        Me.grpConfigUserDetails = New DevExpress.XtraEditors.GroupControl
        Me.cmbCountryImages = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit
        Me.lblConfigCompanyName = New DevExpress.XtraEditors.LabelControl
        Me.txtCompanyName = New DevExpress.XtraEditors.TextEdit
        Me.lblConfigWebsite = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigEmail = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigFax = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigTelephone = New DevExpress.XtraEditors.LabelControl
        Me.txtWebsite = New DevExpress.XtraEditors.TextEdit
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit
        Me.txtFax = New DevExpress.XtraEditors.TextEdit
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit
        Me.lblConfigAddress = New DevExpress.XtraEditors.LabelControl
        Me.dlgOpenLicenceKey = New System.Windows.Forms.OpenFileDialog
        Me.ComboBoxEdit2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.grpConfigPrintOptions = New DevExpress.XtraEditors.GroupControl
        Me.chkPrintSummary = New DevExpress.XtraEditors.CheckEdit
        Me.chkPrintSelection = New DevExpress.XtraEditors.CheckEdit
        Me.chkPrintDrawing = New DevExpress.XtraEditors.CheckEdit
        Me.chkPrintChart = New DevExpress.XtraEditors.CheckEdit
        Me.chkPrintTechnical = New DevExpress.XtraEditors.CheckEdit
        Me.grpProgramUpdates = New DevExpress.XtraEditors.GroupControl
        Me.cmbUpdateMode = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblUpdateMode = New DevExpress.XtraEditors.LabelControl
        Me.grpLicenceKey = New DevExpress.XtraEditors.GroupControl
        Me.lblLicenceClass = New System.Windows.Forms.Label
        Me.btnChangeLicence = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblLicenceStatus = New DevExpress.XtraEditors.LabelControl
        Me.grpConfigContactDetails = New DevExpress.XtraEditors.GroupControl
        Me.txtContactAddress = New DevExpress.XtraEditors.MemoEdit
        Me.lblConfigContactCompanyName = New DevExpress.XtraEditors.LabelControl
        Me.txtContactCompanyName = New DevExpress.XtraEditors.TextEdit
        Me.lblConfigContactWebsite = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigContactEmail = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigContactFax = New DevExpress.XtraEditors.LabelControl
        Me.lblConfigContactTelephone = New DevExpress.XtraEditors.LabelControl
        Me.txtContactWebsite = New DevExpress.XtraEditors.TextEdit
        Me.txtContactEmail = New DevExpress.XtraEditors.TextEdit
        Me.txtContactFax = New DevExpress.XtraEditors.TextEdit
        Me.txtContactTelephone = New DevExpress.XtraEditors.TextEdit
        Me.lblConfigContactAddress = New DevExpress.XtraEditors.LabelControl
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConfigDefaultUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConfigDefaultUnits.SuspendLayout()
        CType(Me.cmbMotorRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPowerUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUnitPreset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPressureUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVolumeUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoundDistance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSoundDistance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAltitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTemperature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVelocityUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDensity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConfigUserDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConfigUserDetails.SuspendLayout()
        CType(Me.cmbCountryImages.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConfigPrintOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConfigPrintOptions.SuspendLayout()
        CType(Me.chkPrintSummary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintSelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintDrawing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintTechnical.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpProgramUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProgramUpdates.SuspendLayout()
        CType(Me.cmbUpdateMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLicenceKey, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLicenceKey.SuspendLayout()
        CType(Me.grpConfigContactDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConfigContactDetails.SuspendLayout()
        CType(Me.txtContactAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactCompanyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.AllowMoveBarOnToolbar = False
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCancel, Me.btnSave})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 2
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCancel)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.Text = "Main menu"
        '
        'btnSave
        '
        Me.btnSave.Caption = "&Save"
        Me.btnSave.Glyph = CType(resources.GetObject("btnSave.Glyph"), System.Drawing.Image)
        Me.btnSave.Id = 1
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnCancel
        '
        Me.btnCancel.Caption = "&Cancel"
        Me.btnCancel.Glyph = CType(resources.GetObject("btnCancel.Glyph"), System.Drawing.Image)
        Me.btnCancel.Id = 0
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(725, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 586)
        Me.barDockControlBottom.Size = New System.Drawing.Size(725, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 562)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(725, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 562)
        '
        'grpConfigDefaultUnits
        '
        Me.grpConfigDefaultUnits.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.grpConfigDefaultUnits.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigDefaultUnits.Appearance.Options.UseBackColor = True
        Me.grpConfigDefaultUnits.Appearance.Options.UseBorderColor = True
        Me.grpConfigDefaultUnits.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigDefaultUnits.AppearanceCaption.Options.UseBackColor = True
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbMotorRange)
        Me.grpConfigDefaultUnits.Controls.Add(Me.LabelControl1)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigSoundDistanceUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigUnitPreset)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbPowerUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbUnitPreset)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbPressureUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbVolumeUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.txtSoundDistance)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigSoundDistance)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbSoundDistance)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblAltitude)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbAltitude)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigVolumeUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblTemperature)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigPressureUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbTemperature)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigPowerUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblDensity)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbVelocityUnit)
        Me.grpConfigDefaultUnits.Controls.Add(Me.cmbDensity)
        Me.grpConfigDefaultUnits.Controls.Add(Me.lblConfigVelocityUnit)
        Me.grpConfigDefaultUnits.Location = New System.Drawing.Point(4, 293)
        Me.grpConfigDefaultUnits.Name = "grpConfigDefaultUnits"
        Me.grpConfigDefaultUnits.Size = New System.Drawing.Size(717, 152)
        Me.grpConfigDefaultUnits.TabIndex = 25
        Me.grpConfigDefaultUnits.Text = "Default Units"
        '
        'cmbMotorRange
        '
        Me.cmbMotorRange.Location = New System.Drawing.Point(132, 127)
        Me.cmbMotorRange.MenuManager = Me.BarManager1
        Me.cmbMotorRange.Name = "cmbMotorRange"
        Me.cmbMotorRange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMotorRange.Properties.LookAndFeel.SkinName = "Black"
        Me.cmbMotorRange.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbMotorRange.Size = New System.Drawing.Size(318, 20)
        Me.cmbMotorRange.TabIndex = 41
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Location = New System.Drawing.Point(12, 130)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl1.TabIndex = 40
        Me.LabelControl1.Text = "Motor Range"
        '
        'lblConfigSoundDistanceUnit
        '
        Me.lblConfigSoundDistanceUnit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigSoundDistanceUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigSoundDistanceUnit.Location = New System.Drawing.Point(694, 83)
        Me.lblConfigSoundDistanceUnit.Name = "lblConfigSoundDistanceUnit"
        Me.lblConfigSoundDistanceUnit.Size = New System.Drawing.Size(8, 13)
        Me.lblConfigSoundDistanceUnit.TabIndex = 39
        Me.lblConfigSoundDistanceUnit.Text = "m"
        '
        'lblConfigUnitPreset
        '
        Me.lblConfigUnitPreset.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigUnitPreset.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigUnitPreset.Location = New System.Drawing.Point(12, 33)
        Me.lblConfigUnitPreset.Name = "lblConfigUnitPreset"
        Me.lblConfigUnitPreset.Size = New System.Drawing.Size(53, 13)
        Me.lblConfigUnitPreset.TabIndex = 28
        Me.lblConfigUnitPreset.Text = "Unit Preset"
        '
        'cmbPowerUnit
        '
        Me.cmbPowerUnit.Location = New System.Drawing.Point(132, 103)
        Me.cmbPowerUnit.MenuManager = Me.BarManager1
        Me.cmbPowerUnit.Name = "cmbPowerUnit"
        Me.cmbPowerUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPowerUnit.Properties.LookAndFeel.SkinName = "Black"
        Me.cmbPowerUnit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPowerUnit.Size = New System.Drawing.Size(90, 20)
        Me.cmbPowerUnit.TabIndex = 38
        '
        'cmbUnitPreset
        '
        Me.cmbUnitPreset.EditValue = ""
        Me.cmbUnitPreset.Location = New System.Drawing.Point(132, 30)
        Me.cmbUnitPreset.Name = "cmbUnitPreset"
        Me.cmbUnitPreset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUnitPreset.Properties.Items.AddRange(New Object() {"Metric", "Imperial"})
        Me.cmbUnitPreset.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbUnitPreset.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbUnitPreset.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbUnitPreset.Size = New System.Drawing.Size(90, 20)
        Me.cmbUnitPreset.TabIndex = 27
        '
        'cmbPressureUnit
        '
        Me.cmbPressureUnit.Location = New System.Drawing.Point(132, 79)
        Me.cmbPressureUnit.MenuManager = Me.BarManager1
        Me.cmbPressureUnit.Name = "cmbPressureUnit"
        Me.cmbPressureUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPressureUnit.Properties.LookAndFeel.SkinName = "Black"
        Me.cmbPressureUnit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbPressureUnit.Size = New System.Drawing.Size(90, 20)
        Me.cmbPressureUnit.TabIndex = 37
        '
        'cmbVolumeUnit
        '
        Me.cmbVolumeUnit.Location = New System.Drawing.Point(132, 56)
        Me.cmbVolumeUnit.MenuManager = Me.BarManager1
        Me.cmbVolumeUnit.Name = "cmbVolumeUnit"
        Me.cmbVolumeUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVolumeUnit.Properties.LookAndFeel.SkinName = "Black"
        Me.cmbVolumeUnit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVolumeUnit.Size = New System.Drawing.Size(90, 20)
        Me.cmbVolumeUnit.TabIndex = 36
        '
        'txtSoundDistance
        '
        Me.txtSoundDistance.EditValue = ""
        Me.txtSoundDistance.Location = New System.Drawing.Point(618, 79)
        Me.txtSoundDistance.Name = "txtSoundDistance"
        Me.txtSoundDistance.Size = New System.Drawing.Size(70, 20)
        Me.txtSoundDistance.TabIndex = 24
        '
        'lblConfigSoundDistance
        '
        Me.lblConfigSoundDistance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigSoundDistance.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigSoundDistance.Location = New System.Drawing.Point(471, 82)
        Me.lblConfigSoundDistance.Name = "lblConfigSoundDistance"
        Me.lblConfigSoundDistance.Size = New System.Drawing.Size(119, 13)
        Me.lblConfigSoundDistance.TabIndex = 24
        Me.lblConfigSoundDistance.Text = "Sound Pressure Distance"
        '
        'cmbSoundDistance
        '
        Me.cmbSoundDistance.EditValue = "m"
        Me.cmbSoundDistance.Location = New System.Drawing.Point(764, 106)
        Me.cmbSoundDistance.Name = "cmbSoundDistance"
        Me.cmbSoundDistance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSoundDistance.Properties.Items.AddRange(New Object() {"m", "ft"})
        Me.cmbSoundDistance.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbSoundDistance.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbSoundDistance.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbSoundDistance.Size = New System.Drawing.Size(45, 20)
        Me.cmbSoundDistance.TabIndex = 23
        '
        'lblAltitude
        '
        Me.lblAltitude.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltitude.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblAltitude.Location = New System.Drawing.Point(238, 106)
        Me.lblAltitude.Name = "lblAltitude"
        Me.lblAltitude.Size = New System.Drawing.Size(59, 13)
        Me.lblAltitude.TabIndex = 22
        Me.lblAltitude.Text = "Altitude Unit"
        '
        'cmbAltitude
        '
        Me.cmbAltitude.EditValue = "m"
        Me.cmbAltitude.Location = New System.Drawing.Point(360, 103)
        Me.cmbAltitude.Name = "cmbAltitude"
        Me.cmbAltitude.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAltitude.Properties.Items.AddRange(New Object() {"m", "ft"})
        Me.cmbAltitude.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbAltitude.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbAltitude.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbAltitude.Size = New System.Drawing.Size(90, 20)
        Me.cmbAltitude.TabIndex = 21
        '
        'lblConfigVolumeUnit
        '
        Me.lblConfigVolumeUnit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigVolumeUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigVolumeUnit.Location = New System.Drawing.Point(12, 59)
        Me.lblConfigVolumeUnit.Name = "lblConfigVolumeUnit"
        Me.lblConfigVolumeUnit.Size = New System.Drawing.Size(56, 13)
        Me.lblConfigVolumeUnit.TabIndex = 4
        Me.lblConfigVolumeUnit.Text = "Volume Unit"
        '
        'lblTemperature
        '
        Me.lblTemperature.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperature.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTemperature.Location = New System.Drawing.Point(238, 82)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(84, 13)
        Me.lblTemperature.TabIndex = 20
        Me.lblTemperature.Text = "Temperature Unit"
        '
        'lblConfigPressureUnit
        '
        Me.lblConfigPressureUnit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigPressureUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigPressureUnit.Location = New System.Drawing.Point(12, 82)
        Me.lblConfigPressureUnit.Name = "lblConfigPressureUnit"
        Me.lblConfigPressureUnit.Size = New System.Drawing.Size(64, 13)
        Me.lblConfigPressureUnit.TabIndex = 6
        Me.lblConfigPressureUnit.Text = "Pressure Unit"
        '
        'cmbTemperature
        '
        Me.cmbTemperature.EditValue = "°C"
        Me.cmbTemperature.Location = New System.Drawing.Point(360, 79)
        Me.cmbTemperature.Name = "cmbTemperature"
        Me.cmbTemperature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTemperature.Properties.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbTemperature.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbTemperature.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbTemperature.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbTemperature.Size = New System.Drawing.Size(90, 20)
        Me.cmbTemperature.TabIndex = 19
        '
        'lblConfigPowerUnit
        '
        Me.lblConfigPowerUnit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigPowerUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigPowerUnit.Location = New System.Drawing.Point(12, 106)
        Me.lblConfigPowerUnit.Name = "lblConfigPowerUnit"
        Me.lblConfigPowerUnit.Size = New System.Drawing.Size(52, 13)
        Me.lblConfigPowerUnit.TabIndex = 8
        Me.lblConfigPowerUnit.Text = "Power Unit"
        '
        'lblDensity
        '
        Me.lblDensity.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDensity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDensity.Location = New System.Drawing.Point(238, 59)
        Me.lblDensity.Name = "lblDensity"
        Me.lblDensity.Size = New System.Drawing.Size(58, 13)
        Me.lblDensity.TabIndex = 18
        Me.lblDensity.Text = "Density Unit"
        '
        'cmbVelocityUnit
        '
        Me.cmbVelocityUnit.EditValue = "m/s"
        Me.cmbVelocityUnit.Location = New System.Drawing.Point(618, 56)
        Me.cmbVelocityUnit.Name = "cmbVelocityUnit"
        Me.cmbVelocityUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVelocityUnit.Properties.Items.AddRange(New Object() {"m/s", "fpm"})
        Me.cmbVelocityUnit.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbVelocityUnit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbVelocityUnit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbVelocityUnit.Size = New System.Drawing.Size(90, 20)
        Me.cmbVelocityUnit.TabIndex = 9
        '
        'cmbDensity
        '
        Me.cmbDensity.EditValue = "kg/m3"
        Me.cmbDensity.Location = New System.Drawing.Point(360, 56)
        Me.cmbDensity.Name = "cmbDensity"
        Me.cmbDensity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDensity.Properties.Items.AddRange(New Object() {"kg/m3", "lb/ft3"})
        Me.cmbDensity.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbDensity.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbDensity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbDensity.Size = New System.Drawing.Size(90, 20)
        Me.cmbDensity.TabIndex = 17
        '
        'lblConfigVelocityUnit
        '
        Me.lblConfigVelocityUnit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigVelocityUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigVelocityUnit.Location = New System.Drawing.Point(471, 59)
        Me.lblConfigVelocityUnit.Name = "lblConfigVelocityUnit"
        Me.lblConfigVelocityUnit.Size = New System.Drawing.Size(59, 13)
        Me.lblConfigVelocityUnit.TabIndex = 10
        Me.lblConfigVelocityUnit.Text = "Velocity Unit"
        '
        'grpConfigUserDetails
        '
        Me.grpConfigUserDetails.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.grpConfigUserDetails.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigUserDetails.Appearance.Options.UseBackColor = True
        Me.grpConfigUserDetails.Appearance.Options.UseBorderColor = True
        Me.grpConfigUserDetails.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigUserDetails.AppearanceCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grpConfigUserDetails.AppearanceCaption.Options.UseBackColor = True
        Me.grpConfigUserDetails.Controls.Add(Me.cmbCountryImages)
        Me.grpConfigUserDetails.Controls.Add(Me.txtAddress)
        Me.grpConfigUserDetails.Controls.Add(Me.lblConfigCompanyName)
        Me.grpConfigUserDetails.Controls.Add(Me.txtCompanyName)
        Me.grpConfigUserDetails.Controls.Add(Me.lblConfigWebsite)
        Me.grpConfigUserDetails.Controls.Add(Me.lblConfigEmail)
        Me.grpConfigUserDetails.Controls.Add(Me.lblConfigFax)
        Me.grpConfigUserDetails.Controls.Add(Me.lblConfigTelephone)
        Me.grpConfigUserDetails.Controls.Add(Me.txtWebsite)
        Me.grpConfigUserDetails.Controls.Add(Me.txtEmail)
        Me.grpConfigUserDetails.Controls.Add(Me.txtFax)
        Me.grpConfigUserDetails.Controls.Add(Me.txtTelephone)
        Me.grpConfigUserDetails.Controls.Add(Me.lblConfigAddress)
        Me.grpConfigUserDetails.Location = New System.Drawing.Point(4, 149)
        Me.grpConfigUserDetails.Name = "grpConfigUserDetails"
        Me.grpConfigUserDetails.Size = New System.Drawing.Size(717, 141)
        Me.grpConfigUserDetails.TabIndex = 25
        Me.grpConfigUserDetails.Text = "User Details"
        '
        'cmbCountryImages
        '
        Me.cmbCountryImages.EditValue = "R0"
        Me.cmbCountryImages.Location = New System.Drawing.Point(459, 117)
        Me.cmbCountryImages.Name = "cmbCountryImages"
        Me.cmbCountryImages.Properties.AllowFocused = False
        Me.cmbCountryImages.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCountryImages.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbCountryImages.Size = New System.Drawing.Size(249, 20)
        Me.cmbCountryImages.TabIndex = 30
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(107, 48)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.txtAddress.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtAddress.Size = New System.Drawing.Size(249, 89)
        Me.txtAddress.TabIndex = 23
        '
        'lblConfigCompanyName
        '
        Me.lblConfigCompanyName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigCompanyName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigCompanyName.Location = New System.Drawing.Point(9, 28)
        Me.lblConfigCompanyName.Name = "lblConfigCompanyName"
        Me.lblConfigCompanyName.Size = New System.Drawing.Size(74, 13)
        Me.lblConfigCompanyName.TabIndex = 22
        Me.lblConfigCompanyName.Text = "Company name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.EditValue = ""
        Me.txtCompanyName.Location = New System.Drawing.Point(107, 25)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(249, 20)
        Me.txtCompanyName.TabIndex = 21
        '
        'lblConfigWebsite
        '
        Me.lblConfigWebsite.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigWebsite.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigWebsite.Location = New System.Drawing.Point(381, 97)
        Me.lblConfigWebsite.Name = "lblConfigWebsite"
        Me.lblConfigWebsite.Size = New System.Drawing.Size(39, 13)
        Me.lblConfigWebsite.TabIndex = 20
        Me.lblConfigWebsite.Text = "Website"
        '
        'lblConfigEmail
        '
        Me.lblConfigEmail.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigEmail.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigEmail.Location = New System.Drawing.Point(381, 74)
        Me.lblConfigEmail.Name = "lblConfigEmail"
        Me.lblConfigEmail.Size = New System.Drawing.Size(24, 13)
        Me.lblConfigEmail.TabIndex = 19
        Me.lblConfigEmail.Text = "Email"
        '
        'lblConfigFax
        '
        Me.lblConfigFax.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigFax.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigFax.Location = New System.Drawing.Point(381, 51)
        Me.lblConfigFax.Name = "lblConfigFax"
        Me.lblConfigFax.Size = New System.Drawing.Size(18, 13)
        Me.lblConfigFax.TabIndex = 18
        Me.lblConfigFax.Text = "Fax"
        '
        'lblConfigTelephone
        '
        Me.lblConfigTelephone.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigTelephone.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigTelephone.Location = New System.Drawing.Point(381, 28)
        Me.lblConfigTelephone.Name = "lblConfigTelephone"
        Me.lblConfigTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblConfigTelephone.TabIndex = 17
        Me.lblConfigTelephone.Text = "Telephone"
        '
        'txtWebsite
        '
        Me.txtWebsite.EditValue = ""
        Me.txtWebsite.Location = New System.Drawing.Point(459, 94)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(249, 20)
        Me.txtWebsite.TabIndex = 16
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.Location = New System.Drawing.Point(459, 71)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(249, 20)
        Me.txtEmail.TabIndex = 15
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.Location = New System.Drawing.Point(459, 48)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(249, 20)
        Me.txtFax.TabIndex = 14
        '
        'txtTelephone
        '
        Me.txtTelephone.EditValue = ""
        Me.txtTelephone.Location = New System.Drawing.Point(459, 25)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(249, 20)
        Me.txtTelephone.TabIndex = 13
        '
        'lblConfigAddress
        '
        Me.lblConfigAddress.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigAddress.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigAddress.Location = New System.Drawing.Point(9, 54)
        Me.lblConfigAddress.Name = "lblConfigAddress"
        Me.lblConfigAddress.Size = New System.Drawing.Size(39, 13)
        Me.lblConfigAddress.TabIndex = 9
        Me.lblConfigAddress.Text = "Address"
        '
        'dlgOpenLicenceKey
        '
        Me.dlgOpenLicenceKey.FileName = "OpenFileDialog1"
        '
        'ComboBoxEdit2
        '
        Me.ComboBoxEdit2.EditValue = "m"
        Me.ComboBoxEdit2.Location = New System.Drawing.Point(764, 106)
        Me.ComboBoxEdit2.Name = "ComboBoxEdit2"
        Me.ComboBoxEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit2.Properties.Items.AddRange(New Object() {"m", "ft"})
        Me.ComboBoxEdit2.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.ComboBoxEdit2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ComboBoxEdit2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEdit2.Size = New System.Drawing.Size(45, 20)
        Me.ComboBoxEdit2.TabIndex = 23
        '
        'grpConfigPrintOptions
        '
        Me.grpConfigPrintOptions.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.grpConfigPrintOptions.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigPrintOptions.Appearance.Options.UseBackColor = True
        Me.grpConfigPrintOptions.Appearance.Options.UseBorderColor = True
        Me.grpConfigPrintOptions.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigPrintOptions.AppearanceCaption.Options.UseBackColor = True
        Me.grpConfigPrintOptions.Controls.Add(Me.chkPrintSummary)
        Me.grpConfigPrintOptions.Controls.Add(Me.chkPrintSelection)
        Me.grpConfigPrintOptions.Controls.Add(Me.chkPrintDrawing)
        Me.grpConfigPrintOptions.Controls.Add(Me.chkPrintChart)
        Me.grpConfigPrintOptions.Controls.Add(Me.chkPrintTechnical)
        Me.grpConfigPrintOptions.Controls.Add(Me.ComboBoxEdit2)
        Me.grpConfigPrintOptions.Location = New System.Drawing.Point(4, 448)
        Me.grpConfigPrintOptions.Name = "grpConfigPrintOptions"
        Me.grpConfigPrintOptions.Size = New System.Drawing.Size(312, 134)
        Me.grpConfigPrintOptions.TabIndex = 30
        Me.grpConfigPrintOptions.Text = "Printout Options"
        '
        'chkPrintSummary
        '
        Me.chkPrintSummary.Location = New System.Drawing.Point(172, 53)
        Me.chkPrintSummary.MenuManager = Me.BarManager1
        Me.chkPrintSummary.Name = "chkPrintSummary"
        Me.chkPrintSummary.Properties.Caption = "Summary Datasheet"
        Me.chkPrintSummary.Size = New System.Drawing.Size(259, 19)
        Me.chkPrintSummary.TabIndex = 28
        '
        'chkPrintSelection
        '
        Me.chkPrintSelection.Location = New System.Drawing.Point(172, 28)
        Me.chkPrintSelection.MenuManager = Me.BarManager1
        Me.chkPrintSelection.Name = "chkPrintSelection"
        Me.chkPrintSelection.Properties.Caption = "Selection Datasheet"
        Me.chkPrintSelection.Size = New System.Drawing.Size(259, 19)
        Me.chkPrintSelection.TabIndex = 27
        '
        'chkPrintDrawing
        '
        Me.chkPrintDrawing.Location = New System.Drawing.Point(9, 78)
        Me.chkPrintDrawing.MenuManager = Me.BarManager1
        Me.chkPrintDrawing.Name = "chkPrintDrawing"
        Me.chkPrintDrawing.Properties.Caption = "Drawing Datasheet"
        Me.chkPrintDrawing.Size = New System.Drawing.Size(259, 19)
        Me.chkPrintDrawing.TabIndex = 26
        '
        'chkPrintChart
        '
        Me.chkPrintChart.Location = New System.Drawing.Point(9, 53)
        Me.chkPrintChart.MenuManager = Me.BarManager1
        Me.chkPrintChart.Name = "chkPrintChart"
        Me.chkPrintChart.Properties.Caption = "Chart Datasheet"
        Me.chkPrintChart.Size = New System.Drawing.Size(259, 19)
        Me.chkPrintChart.TabIndex = 25
        '
        'chkPrintTechnical
        '
        Me.chkPrintTechnical.Location = New System.Drawing.Point(9, 28)
        Me.chkPrintTechnical.MenuManager = Me.BarManager1
        Me.chkPrintTechnical.Name = "chkPrintTechnical"
        Me.chkPrintTechnical.Properties.Caption = "Technical Datasheet"
        Me.chkPrintTechnical.Size = New System.Drawing.Size(259, 19)
        Me.chkPrintTechnical.TabIndex = 24
        '
        'grpProgramUpdates
        '
        Me.grpProgramUpdates.Controls.Add(Me.cmbUpdateMode)
        Me.grpProgramUpdates.Controls.Add(Me.lblUpdateMode)
        Me.grpProgramUpdates.Location = New System.Drawing.Point(320, 448)
        Me.grpProgramUpdates.Name = "grpProgramUpdates"
        Me.grpProgramUpdates.Size = New System.Drawing.Size(215, 134)
        Me.grpProgramUpdates.TabIndex = 64
        Me.grpProgramUpdates.Text = "Program Updates"
        '
        'cmbUpdateMode
        '
        Me.cmbUpdateMode.EditValue = ""
        Me.cmbUpdateMode.Location = New System.Drawing.Point(14, 54)
        Me.cmbUpdateMode.Name = "cmbUpdateMode"
        Me.cmbUpdateMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUpdateMode.Properties.Items.AddRange(New Object() {"Program Startup", "Once Per Day", "Once Per Week", "Once Per Month", "Manually"})
        Me.cmbUpdateMode.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.cmbUpdateMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbUpdateMode.Size = New System.Drawing.Size(192, 20)
        Me.cmbUpdateMode.TabIndex = 48
        '
        'lblUpdateMode
        '
        Me.lblUpdateMode.Location = New System.Drawing.Point(14, 32)
        Me.lblUpdateMode.Name = "lblUpdateMode"
        Me.lblUpdateMode.Size = New System.Drawing.Size(95, 13)
        Me.lblUpdateMode.TabIndex = 22
        Me.lblUpdateMode.Text = "Check For Updates:"
        '
        'grpLicenceKey
        '
        Me.grpLicenceKey.Controls.Add(Me.lblLicenceClass)
        Me.grpLicenceKey.Controls.Add(Me.btnChangeLicence)
        Me.grpLicenceKey.Controls.Add(Me.Label2)
        Me.grpLicenceKey.Controls.Add(Me.lblLicenceStatus)
        Me.grpLicenceKey.Location = New System.Drawing.Point(539, 448)
        Me.grpLicenceKey.Name = "grpLicenceKey"
        Me.grpLicenceKey.Size = New System.Drawing.Size(181, 134)
        Me.grpLicenceKey.TabIndex = 69
        Me.grpLicenceKey.Text = "Licence Key"
        '
        'lblLicenceClass
        '
        Me.lblLicenceClass.AutoSize = True
        Me.lblLicenceClass.Location = New System.Drawing.Point(68, 73)
        Me.lblLicenceClass.Name = "lblLicenceClass"
        Me.lblLicenceClass.Size = New System.Drawing.Size(32, 13)
        Me.lblLicenceClass.TabIndex = 3
        Me.lblLicenceClass.Text = "Class"
        Me.lblLicenceClass.Visible = False
        '
        'btnChangeLicence
        '
        Me.btnChangeLicence.Location = New System.Drawing.Point(15, 93)
        Me.btnChangeLicence.Name = "btnChangeLicence"
        Me.btnChangeLicence.Size = New System.Drawing.Size(148, 34)
        Me.btnChangeLicence.TabIndex = 58
        Me.btnChangeLicence.Text = "Change Licence"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Class:"
        Me.Label2.Visible = False
        '
        'lblLicenceStatus
        '
        Me.lblLicenceStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblLicenceStatus.Location = New System.Drawing.Point(20, 32)
        Me.lblLicenceStatus.Name = "lblLicenceStatus"
        Me.lblLicenceStatus.Size = New System.Drawing.Size(143, 26)
        Me.lblLicenceStatus.TabIndex = 0
        Me.lblLicenceStatus.Text = "No licence key has been loaded"
        '
        'grpConfigContactDetails
        '
        Me.grpConfigContactDetails.Appearance.BackColor = System.Drawing.Color.SlateGray
        Me.grpConfigContactDetails.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigContactDetails.Appearance.Options.UseBackColor = True
        Me.grpConfigContactDetails.Appearance.Options.UseBorderColor = True
        Me.grpConfigContactDetails.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.grpConfigContactDetails.AppearanceCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grpConfigContactDetails.AppearanceCaption.Options.UseBackColor = True
        Me.grpConfigContactDetails.Controls.Add(Me.txtContactAddress)
        Me.grpConfigContactDetails.Controls.Add(Me.lblConfigContactCompanyName)
        Me.grpConfigContactDetails.Controls.Add(Me.txtContactCompanyName)
        Me.grpConfigContactDetails.Controls.Add(Me.lblConfigContactWebsite)
        Me.grpConfigContactDetails.Controls.Add(Me.lblConfigContactEmail)
        Me.grpConfigContactDetails.Controls.Add(Me.lblConfigContactFax)
        Me.grpConfigContactDetails.Controls.Add(Me.lblConfigContactTelephone)
        Me.grpConfigContactDetails.Controls.Add(Me.txtContactWebsite)
        Me.grpConfigContactDetails.Controls.Add(Me.txtContactEmail)
        Me.grpConfigContactDetails.Controls.Add(Me.txtContactFax)
        Me.grpConfigContactDetails.Controls.Add(Me.txtContactTelephone)
        Me.grpConfigContactDetails.Controls.Add(Me.lblConfigContactAddress)
        Me.grpConfigContactDetails.Location = New System.Drawing.Point(4, 29)
        Me.grpConfigContactDetails.Name = "grpConfigContactDetails"
        Me.grpConfigContactDetails.Size = New System.Drawing.Size(717, 117)
        Me.grpConfigContactDetails.TabIndex = 74
        Me.grpConfigContactDetails.Text = "Contact Details"
        '
        'txtContactAddress
        '
        Me.txtContactAddress.Location = New System.Drawing.Point(107, 47)
        Me.txtContactAddress.Name = "txtContactAddress"
        Me.txtContactAddress.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.txtContactAddress.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtContactAddress.Properties.ReadOnly = True
        Me.txtContactAddress.Size = New System.Drawing.Size(249, 66)
        Me.txtContactAddress.TabIndex = 23
        '
        'lblConfigContactCompanyName
        '
        Me.lblConfigContactCompanyName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigContactCompanyName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigContactCompanyName.Location = New System.Drawing.Point(9, 27)
        Me.lblConfigContactCompanyName.Name = "lblConfigContactCompanyName"
        Me.lblConfigContactCompanyName.Size = New System.Drawing.Size(74, 13)
        Me.lblConfigContactCompanyName.TabIndex = 22
        Me.lblConfigContactCompanyName.Text = "Company name"
        '
        'txtContactCompanyName
        '
        Me.txtContactCompanyName.EditValue = ""
        Me.txtContactCompanyName.Location = New System.Drawing.Point(107, 24)
        Me.txtContactCompanyName.Name = "txtContactCompanyName"
        Me.txtContactCompanyName.Properties.ReadOnly = True
        Me.txtContactCompanyName.Size = New System.Drawing.Size(249, 20)
        Me.txtContactCompanyName.TabIndex = 21
        '
        'lblConfigContactWebsite
        '
        Me.lblConfigContactWebsite.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigContactWebsite.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigContactWebsite.Location = New System.Drawing.Point(381, 96)
        Me.lblConfigContactWebsite.Name = "lblConfigContactWebsite"
        Me.lblConfigContactWebsite.Size = New System.Drawing.Size(39, 13)
        Me.lblConfigContactWebsite.TabIndex = 20
        Me.lblConfigContactWebsite.Text = "Website"
        '
        'lblConfigContactEmail
        '
        Me.lblConfigContactEmail.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigContactEmail.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigContactEmail.Location = New System.Drawing.Point(381, 73)
        Me.lblConfigContactEmail.Name = "lblConfigContactEmail"
        Me.lblConfigContactEmail.Size = New System.Drawing.Size(24, 13)
        Me.lblConfigContactEmail.TabIndex = 19
        Me.lblConfigContactEmail.Text = "Email"
        '
        'lblConfigContactFax
        '
        Me.lblConfigContactFax.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigContactFax.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigContactFax.Location = New System.Drawing.Point(381, 50)
        Me.lblConfigContactFax.Name = "lblConfigContactFax"
        Me.lblConfigContactFax.Size = New System.Drawing.Size(18, 13)
        Me.lblConfigContactFax.TabIndex = 18
        Me.lblConfigContactFax.Text = "Fax"
        '
        'lblConfigContactTelephone
        '
        Me.lblConfigContactTelephone.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigContactTelephone.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigContactTelephone.Location = New System.Drawing.Point(381, 27)
        Me.lblConfigContactTelephone.Name = "lblConfigContactTelephone"
        Me.lblConfigContactTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblConfigContactTelephone.TabIndex = 17
        Me.lblConfigContactTelephone.Text = "Telephone"
        '
        'txtContactWebsite
        '
        Me.txtContactWebsite.EditValue = ""
        Me.txtContactWebsite.Location = New System.Drawing.Point(459, 93)
        Me.txtContactWebsite.Name = "txtContactWebsite"
        Me.txtContactWebsite.Properties.ReadOnly = True
        Me.txtContactWebsite.Size = New System.Drawing.Size(249, 20)
        Me.txtContactWebsite.TabIndex = 16
        '
        'txtContactEmail
        '
        Me.txtContactEmail.EditValue = ""
        Me.txtContactEmail.Location = New System.Drawing.Point(459, 70)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Properties.ReadOnly = True
        Me.txtContactEmail.Size = New System.Drawing.Size(249, 20)
        Me.txtContactEmail.TabIndex = 15
        '
        'txtContactFax
        '
        Me.txtContactFax.EditValue = ""
        Me.txtContactFax.Location = New System.Drawing.Point(459, 47)
        Me.txtContactFax.Name = "txtContactFax"
        Me.txtContactFax.Properties.ReadOnly = True
        Me.txtContactFax.Size = New System.Drawing.Size(249, 20)
        Me.txtContactFax.TabIndex = 14
        '
        'txtContactTelephone
        '
        Me.txtContactTelephone.EditValue = ""
        Me.txtContactTelephone.Location = New System.Drawing.Point(459, 24)
        Me.txtContactTelephone.Name = "txtContactTelephone"
        Me.txtContactTelephone.Properties.ReadOnly = True
        Me.txtContactTelephone.Size = New System.Drawing.Size(249, 20)
        Me.txtContactTelephone.TabIndex = 13
        '
        'lblConfigContactAddress
        '
        Me.lblConfigContactAddress.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigContactAddress.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblConfigContactAddress.Location = New System.Drawing.Point(9, 50)
        Me.lblConfigContactAddress.Name = "lblConfigContactAddress"
        Me.lblConfigContactAddress.Size = New System.Drawing.Size(39, 13)
        Me.lblConfigContactAddress.TabIndex = 9
        Me.lblConfigContactAddress.Text = "Address"
        '
        'frmConfig
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 586)
        Me.Controls.Add(Me.grpConfigContactDetails)
        Me.Controls.Add(Me.grpLicenceKey)
        Me.Controls.Add(Me.grpProgramUpdates)
        Me.Controls.Add(Me.grpConfigPrintOptions)
        Me.Controls.Add(Me.grpConfigUserDetails)
        Me.Controls.Add(Me.grpConfigDefaultUnits)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Money Twins"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuration"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConfigDefaultUnits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConfigDefaultUnits.ResumeLayout(False)
        Me.grpConfigDefaultUnits.PerformLayout()
        CType(Me.cmbMotorRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPowerUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUnitPreset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPressureUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVolumeUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoundDistance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSoundDistance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAltitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTemperature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVelocityUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDensity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConfigUserDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConfigUserDetails.ResumeLayout(False)
        Me.grpConfigUserDetails.PerformLayout()
        CType(Me.cmbCountryImages.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConfigPrintOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConfigPrintOptions.ResumeLayout(False)
        CType(Me.chkPrintSummary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintSelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintDrawing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintTechnical.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpProgramUpdates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProgramUpdates.ResumeLayout(False)
        Me.grpProgramUpdates.PerformLayout()
        CType(Me.cmbUpdateMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLicenceKey, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLicenceKey.ResumeLayout(False)
        Me.grpLicenceKey.PerformLayout()
        CType(Me.grpConfigContactDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConfigContactDetails.ResumeLayout(False)
        Me.grpConfigContactDetails.PerformLayout()
        CType(Me.txtContactAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactCompanyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grpConfigUserDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblConfigCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfigWebsite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfigAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpConfigDefaultUnits As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtSoundDistance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfigSoundDistance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSoundDistance As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblAltitude As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAltitude As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblTemperature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTemperature As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblDensity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDensity As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblConfigVelocityUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbVelocityUnit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblConfigPowerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigPressureUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigVolumeUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigUnitPreset As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbUnitPreset As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbVolumeUnit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbPressureUnit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbPowerUnit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dlgOpenLicenceKey As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbCountryImages As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents grpConfigPrintOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkPrintSummary As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintSelection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintDrawing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintChart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrintTechnical As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblConfigSoundDistanceUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbMotorRange As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpProgramUpdates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbUpdateMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblUpdateMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpLicenceKey As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblLicenceClass As System.Windows.Forms.Label
    Friend WithEvents btnChangeLicence As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblLicenceStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpConfigContactDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtContactAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblConfigContactCompanyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactCompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfigContactWebsite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigContactEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigContactFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConfigContactTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblConfigContactAddress As DevExpress.XtraEditors.LabelControl

End Class
