<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTechnical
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTechnical))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.btnClose = New DevExpress.XtraBars.BarButtonItem
        Me.btnViewGraph = New DevExpress.XtraBars.BarButtonItem
        Me.btnViewDrawing = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddtoProject = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintPDF = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.grpTechnicalInformation = New DevExpress.XtraEditors.GroupControl
        Me.tblTechnicalInformation = New System.Windows.Forms.TableLayoutPanel
        Me.lblCustomerRequirements = New DevExpress.XtraEditors.LabelControl
        Me.lblVolume = New DevExpress.XtraEditors.LabelControl
        Me.lblPressure = New DevExpress.XtraEditors.LabelControl
        Me.lblOperatingTemperature = New DevExpress.XtraEditors.LabelControl
        Me.lblVolumeValue = New DevExpress.XtraEditors.LabelControl
        Me.lblOperatingTemperatureValue = New DevExpress.XtraEditors.LabelControl
        Me.lblOperatingAltitude = New DevExpress.XtraEditors.LabelControl
        Me.lblOperatingAltitudeValue = New DevExpress.XtraEditors.LabelControl
        Me.lblOperatingDensity = New DevExpress.XtraEditors.LabelControl
        Me.lblOperatingDensityValue = New DevExpress.XtraEditors.LabelControl
        Me.lblConveyedFluid = New DevExpress.XtraEditors.LabelControl
        Me.txtNatureConveyedFluid = New DevExpress.XtraEditors.TextEdit
        Me.lblFanSelection = New DevExpress.XtraEditors.LabelControl
        Me.lblVentilator = New DevExpress.XtraEditors.LabelControl
        Me.lblVentilatorValue = New DevExpress.XtraEditors.LabelControl
        Me.lblActualPressure = New DevExpress.XtraEditors.LabelControl
        Me.lblActualVolume = New DevExpress.XtraEditors.LabelControl
        Me.lblActualPressureValue = New DevExpress.XtraEditors.LabelControl
        Me.lblActualVolumeValue = New DevExpress.XtraEditors.LabelControl
        Me.lblRotationSpeed = New DevExpress.XtraEditors.LabelControl
        Me.lblRotationSpeedValue = New DevExpress.XtraEditors.LabelControl
        Me.lblAbsorbedPower = New DevExpress.XtraEditors.LabelControl
        Me.lblAbsorbedPowerValue = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalEfficiency = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalEfficiencyValue = New DevExpress.XtraEditors.LabelControl
        Me.lblZoneClassification = New DevExpress.XtraEditors.LabelControl
        Me.txtZoneClassification = New DevExpress.XtraEditors.TextEdit
        Me.lblDischarge = New DevExpress.XtraEditors.LabelControl
        Me.cmbDischarge = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.dischargeImgCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lblMotorSelection = New DevExpress.XtraEditors.LabelControl
        Me.lblDrive = New DevExpress.XtraEditors.LabelControl
        Me.lblMotor = New DevExpress.XtraEditors.LabelControl
        Me.cmbMotor = New DevExpress.XtraEditors.LookUpEdit
        Me.lblFluidMaxTemperature = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.txtMaximumFluidTemp = New DevExpress.XtraEditors.TextEdit
        Me.cmbFluidTempUnit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
        Me.txtMinTemp = New DevExpress.XtraEditors.TextEdit
        Me.lblTo = New DevExpress.XtraEditors.LabelControl
        Me.txtMaxTemp = New DevExpress.XtraEditors.TextEdit
        Me.cmbTempUnit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblAtmosphereTemperature = New DevExpress.XtraEditors.LabelControl
        Me.btnAccessories = New DevExpress.XtraEditors.SimpleButton
        Me.lblAccessories = New DevExpress.XtraEditors.LabelControl
        Me.btnAddToProject2 = New DevExpress.XtraEditors.SimpleButton
        Me.lblProject = New DevExpress.XtraEditors.LabelControl
        Me.lblImpellerMaximumSpeed = New DevExpress.XtraEditors.LabelControl
        Me.lblImpellerMaximumSpeedValue = New DevExpress.XtraEditors.LabelControl
        Me.cmbDriveType = New DevExpress.XtraEditors.LookUpEdit
        Me.lblPressureValue = New DevExpress.XtraEditors.LabelControl
        Me.lblTipSpeed = New DevExpress.XtraEditors.LabelControl
        Me.lblTipSpeedValue = New DevExpress.XtraEditors.LabelControl
        Me.chtVolumePressure = New ZedGraph.ZedGraphControl
        Me.grpSound = New DevExpress.XtraEditors.GroupControl
        Me.lstSoundSpectrums = New System.Windows.Forms.ListView
        Me.colSpectrum = New System.Windows.Forms.ColumnHeader
        Me.col63 = New System.Windows.Forms.ColumnHeader
        Me.col125 = New System.Windows.Forms.ColumnHeader
        Me.col250 = New System.Windows.Forms.ColumnHeader
        Me.col500 = New System.Windows.Forms.ColumnHeader
        Me.col1k = New System.Windows.Forms.ColumnHeader
        Me.col2k = New System.Windows.Forms.ColumnHeader
        Me.col4k = New System.Windows.Forms.ColumnHeader
        Me.col8k = New System.Windows.Forms.ColumnHeader
        Me.colTotal = New System.Windows.Forms.ColumnHeader
        Me.tabTechControl = New DevExpress.XtraTab.XtraTabControl
        Me.tabGraph = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.grpTechnicalPerformanceChart = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.tabDrawing = New DevExpress.XtraTab.XtraTabPage
        Me.imgDrawing2 = New DevExpress.XtraEditors.PictureEdit
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTechnicalInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTechnicalInformation.SuspendLayout()
        Me.tblTechnicalInformation.SuspendLayout()
        CType(Me.txtNatureConveyedFluid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZoneClassification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDischarge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dischargeImgCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMotor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtMaximumFluidTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFluidTempUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtMinTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTempUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDriveType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSound.SuspendLayout()
        CType(Me.tabTechControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTechControl.SuspendLayout()
        Me.tabGraph.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.grpTechnicalPerformanceChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTechnicalPerformanceChart.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.tabDrawing.SuspendLayout()
        CType(Me.imgDrawing2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnViewGraph, Me.btnViewDrawing, Me.btnPrintPDF, Me.btnAddtoProject, Me.btnClose})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 6
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnClose), New DevExpress.XtraBars.LinkPersistInfo(Me.btnViewGraph, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnViewDrawing), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddtoProject, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintPDF, True)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnClose
        '
        Me.btnClose.Caption = "Close / Back"
        Me.btnClose.Glyph = CType(resources.GetObject("btnClose.Glyph"), System.Drawing.Image)
        Me.btnClose.Id = 4
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnViewGraph
        '
        Me.btnViewGraph.AllowAllUp = True
        Me.btnViewGraph.Caption = "View Technical / Graph"
        Me.btnViewGraph.DropDownEnabled = False
        Me.btnViewGraph.Glyph = CType(resources.GetObject("btnViewGraph.Glyph"), System.Drawing.Image)
        Me.btnViewGraph.GroupIndex = 1
        Me.btnViewGraph.Id = 0
        Me.btnViewGraph.Name = "btnViewGraph"
        Me.btnViewGraph.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnViewDrawing
        '
        Me.btnViewDrawing.AllowAllUp = True
        Me.btnViewDrawing.Caption = "View Drawing"
        Me.btnViewDrawing.DropDownEnabled = False
        Me.btnViewDrawing.Glyph = CType(resources.GetObject("btnViewDrawing.Glyph"), System.Drawing.Image)
        Me.btnViewDrawing.GroupIndex = 1
        Me.btnViewDrawing.Id = 1
        Me.btnViewDrawing.Name = "btnViewDrawing"
        Me.btnViewDrawing.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnAddtoProject
        '
        Me.btnAddtoProject.Caption = "Add To Project"
        Me.btnAddtoProject.Glyph = CType(resources.GetObject("btnAddtoProject.Glyph"), System.Drawing.Image)
        Me.btnAddtoProject.Id = 3
        Me.btnAddtoProject.Name = "btnAddtoProject"
        Me.btnAddtoProject.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrintPDF
        '
        Me.btnPrintPDF.Caption = "Print Preview"
        Me.btnPrintPDF.Glyph = CType(resources.GetObject("btnPrintPDF.Glyph"), System.Drawing.Image)
        Me.btnPrintPDF.Id = 2
        Me.btnPrintPDF.Name = "btnPrintPDF"
        Me.btnPrintPDF.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(945, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 595)
        Me.barDockControlBottom.Size = New System.Drawing.Size(945, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 571)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(945, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 571)
        '
        'grpTechnicalInformation
        '
        Me.grpTechnicalInformation.Controls.Add(Me.tblTechnicalInformation)
        Me.grpTechnicalInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTechnicalInformation.Location = New System.Drawing.Point(2, 2)
        Me.grpTechnicalInformation.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpTechnicalInformation.Name = "grpTechnicalInformation"
        Me.grpTechnicalInformation.Size = New System.Drawing.Size(374, 561)
        Me.grpTechnicalInformation.TabIndex = 1
        Me.grpTechnicalInformation.Text = "Technical Information"
        '
        'tblTechnicalInformation
        '
        Me.tblTechnicalInformation.AutoScroll = True
        Me.tblTechnicalInformation.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tblTechnicalInformation.ColumnCount = 2
        Me.tblTechnicalInformation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.08108!))
        Me.tblTechnicalInformation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.91892!))
        Me.tblTechnicalInformation.Controls.Add(Me.lblCustomerRequirements, 0, 0)
        Me.tblTechnicalInformation.Controls.Add(Me.lblVolume, 0, 1)
        Me.tblTechnicalInformation.Controls.Add(Me.lblPressure, 0, 2)
        Me.tblTechnicalInformation.Controls.Add(Me.lblOperatingTemperature, 0, 3)
        Me.tblTechnicalInformation.Controls.Add(Me.lblVolumeValue, 1, 1)
        Me.tblTechnicalInformation.Controls.Add(Me.lblOperatingTemperatureValue, 1, 3)
        Me.tblTechnicalInformation.Controls.Add(Me.lblOperatingAltitude, 0, 4)
        Me.tblTechnicalInformation.Controls.Add(Me.lblOperatingAltitudeValue, 1, 4)
        Me.tblTechnicalInformation.Controls.Add(Me.lblOperatingDensity, 0, 5)
        Me.tblTechnicalInformation.Controls.Add(Me.lblOperatingDensityValue, 1, 5)
        Me.tblTechnicalInformation.Controls.Add(Me.lblConveyedFluid, 0, 6)
        Me.tblTechnicalInformation.Controls.Add(Me.txtNatureConveyedFluid, 1, 6)
        Me.tblTechnicalInformation.Controls.Add(Me.lblFanSelection, 0, 9)
        Me.tblTechnicalInformation.Controls.Add(Me.lblVentilator, 0, 10)
        Me.tblTechnicalInformation.Controls.Add(Me.lblVentilatorValue, 1, 10)
        Me.tblTechnicalInformation.Controls.Add(Me.lblActualPressure, 0, 15)
        Me.tblTechnicalInformation.Controls.Add(Me.lblActualVolume, 0, 14)
        Me.tblTechnicalInformation.Controls.Add(Me.lblActualPressureValue, 1, 15)
        Me.tblTechnicalInformation.Controls.Add(Me.lblActualVolumeValue, 1, 14)
        Me.tblTechnicalInformation.Controls.Add(Me.lblRotationSpeed, 0, 11)
        Me.tblTechnicalInformation.Controls.Add(Me.lblRotationSpeedValue, 1, 11)
        Me.tblTechnicalInformation.Controls.Add(Me.lblAbsorbedPower, 0, 16)
        Me.tblTechnicalInformation.Controls.Add(Me.lblAbsorbedPowerValue, 1, 16)
        Me.tblTechnicalInformation.Controls.Add(Me.lblTotalEfficiency, 0, 17)
        Me.tblTechnicalInformation.Controls.Add(Me.lblTotalEfficiencyValue, 1, 17)
        Me.tblTechnicalInformation.Controls.Add(Me.lblZoneClassification, 0, 18)
        Me.tblTechnicalInformation.Controls.Add(Me.txtZoneClassification, 1, 18)
        Me.tblTechnicalInformation.Controls.Add(Me.lblDischarge, 0, 19)
        Me.tblTechnicalInformation.Controls.Add(Me.cmbDischarge, 1, 19)
        Me.tblTechnicalInformation.Controls.Add(Me.lblMotorSelection, 0, 20)
        Me.tblTechnicalInformation.Controls.Add(Me.lblDrive, 0, 21)
        Me.tblTechnicalInformation.Controls.Add(Me.lblMotor, 0, 22)
        Me.tblTechnicalInformation.Controls.Add(Me.cmbMotor, 1, 22)
        Me.tblTechnicalInformation.Controls.Add(Me.lblFluidMaxTemperature, 0, 7)
        Me.tblTechnicalInformation.Controls.Add(Me.PanelControl5, 1, 7)
        Me.tblTechnicalInformation.Controls.Add(Me.PanelControl6, 1, 8)
        Me.tblTechnicalInformation.Controls.Add(Me.lblAtmosphereTemperature, 0, 8)
        Me.tblTechnicalInformation.Controls.Add(Me.btnAccessories, 1, 23)
        Me.tblTechnicalInformation.Controls.Add(Me.lblAccessories, 0, 23)
        Me.tblTechnicalInformation.Controls.Add(Me.btnAddToProject2, 1, 24)
        Me.tblTechnicalInformation.Controls.Add(Me.lblProject, 0, 24)
        Me.tblTechnicalInformation.Controls.Add(Me.lblImpellerMaximumSpeed, 0, 12)
        Me.tblTechnicalInformation.Controls.Add(Me.lblImpellerMaximumSpeedValue, 1, 12)
        Me.tblTechnicalInformation.Controls.Add(Me.cmbDriveType, 1, 21)
        Me.tblTechnicalInformation.Controls.Add(Me.lblPressureValue, 1, 2)
        Me.tblTechnicalInformation.Controls.Add(Me.lblTipSpeed, 0, 13)
        Me.tblTechnicalInformation.Controls.Add(Me.lblTipSpeedValue, 1, 13)
        Me.tblTechnicalInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblTechnicalInformation.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tblTechnicalInformation.Location = New System.Drawing.Point(2, 22)
        Me.tblTechnicalInformation.Name = "tblTechnicalInformation"
        Me.tblTechnicalInformation.RowCount = 25
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblTechnicalInformation.Size = New System.Drawing.Size(370, 537)
        Me.tblTechnicalInformation.TabIndex = 0
        '
        'lblCustomerRequirements
        '
        Me.lblCustomerRequirements.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCustomerRequirements.Location = New System.Drawing.Point(3, 3)
        Me.lblCustomerRequirements.Name = "lblCustomerRequirements"
        Me.lblCustomerRequirements.Size = New System.Drawing.Size(138, 13)
        Me.lblCustomerRequirements.TabIndex = 36
        Me.lblCustomerRequirements.Text = "Customer Requirements"
        '
        'lblVolume
        '
        Me.lblVolume.Location = New System.Drawing.Point(3, 29)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(34, 13)
        Me.lblVolume.TabIndex = 37
        Me.lblVolume.Text = "Volume"
        '
        'lblPressure
        '
        Me.lblPressure.Location = New System.Drawing.Point(3, 55)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(72, 13)
        Me.lblPressure.TabIndex = 39
        Me.lblPressure.Text = "Static Pressure"
        '
        'lblOperatingTemperature
        '
        Me.lblOperatingTemperature.Location = New System.Drawing.Point(3, 81)
        Me.lblOperatingTemperature.Name = "lblOperatingTemperature"
        Me.lblOperatingTemperature.Size = New System.Drawing.Size(113, 13)
        Me.lblOperatingTemperature.TabIndex = 34
        Me.lblOperatingTemperature.Text = "Operating Temperature"
        '
        'lblVolumeValue
        '
        Me.lblVolumeValue.Location = New System.Drawing.Point(192, 29)
        Me.lblVolumeValue.Name = "lblVolumeValue"
        Me.lblVolumeValue.Size = New System.Drawing.Size(70, 13)
        Me.lblVolumeValue.TabIndex = 40
        Me.lblVolumeValue.Text = "lblVolumeValue"
        '
        'lblOperatingTemperatureValue
        '
        Me.lblOperatingTemperatureValue.Location = New System.Drawing.Point(192, 81)
        Me.lblOperatingTemperatureValue.Name = "lblOperatingTemperatureValue"
        Me.lblOperatingTemperatureValue.Size = New System.Drawing.Size(146, 13)
        Me.lblOperatingTemperatureValue.TabIndex = 42
        Me.lblOperatingTemperatureValue.Text = "lblOperatingTemperatureValue"
        '
        'lblOperatingAltitude
        '
        Me.lblOperatingAltitude.Location = New System.Drawing.Point(3, 107)
        Me.lblOperatingAltitude.Name = "lblOperatingAltitude"
        Me.lblOperatingAltitude.Size = New System.Drawing.Size(88, 13)
        Me.lblOperatingAltitude.TabIndex = 43
        Me.lblOperatingAltitude.Text = "Operating Altitude"
        '
        'lblOperatingAltitudeValue
        '
        Me.lblOperatingAltitudeValue.Location = New System.Drawing.Point(192, 107)
        Me.lblOperatingAltitudeValue.Name = "lblOperatingAltitudeValue"
        Me.lblOperatingAltitudeValue.Size = New System.Drawing.Size(121, 13)
        Me.lblOperatingAltitudeValue.TabIndex = 44
        Me.lblOperatingAltitudeValue.Text = "lblOperatingAltitudeValue"
        '
        'lblOperatingDensity
        '
        Me.lblOperatingDensity.Location = New System.Drawing.Point(3, 133)
        Me.lblOperatingDensity.Name = "lblOperatingDensity"
        Me.lblOperatingDensity.Size = New System.Drawing.Size(87, 13)
        Me.lblOperatingDensity.TabIndex = 45
        Me.lblOperatingDensity.Text = "Operating Density"
        '
        'lblOperatingDensityValue
        '
        Me.lblOperatingDensityValue.Location = New System.Drawing.Point(192, 133)
        Me.lblOperatingDensityValue.Name = "lblOperatingDensityValue"
        Me.lblOperatingDensityValue.Size = New System.Drawing.Size(120, 13)
        Me.lblOperatingDensityValue.TabIndex = 46
        Me.lblOperatingDensityValue.Text = "lblOperatingDensityValue"
        '
        'lblConveyedFluid
        '
        Me.lblConveyedFluid.Location = New System.Drawing.Point(3, 159)
        Me.lblConveyedFluid.Name = "lblConveyedFluid"
        Me.lblConveyedFluid.Size = New System.Drawing.Size(74, 13)
        Me.lblConveyedFluid.TabIndex = 47
        Me.lblConveyedFluid.Text = "Conveyed Fluid"
        '
        'txtNatureConveyedFluid
        '
        Me.txtNatureConveyedFluid.Location = New System.Drawing.Point(192, 159)
        Me.txtNatureConveyedFluid.MenuManager = Me.BarManager1
        Me.txtNatureConveyedFluid.Name = "txtNatureConveyedFluid"
        Me.txtNatureConveyedFluid.Size = New System.Drawing.Size(170, 20)
        Me.txtNatureConveyedFluid.TabIndex = 20
        '
        'lblFanSelection
        '
        Me.lblFanSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFanSelection.Location = New System.Drawing.Point(3, 237)
        Me.lblFanSelection.Name = "lblFanSelection"
        Me.lblFanSelection.Size = New System.Drawing.Size(75, 13)
        Me.lblFanSelection.TabIndex = 49
        Me.lblFanSelection.Text = "Fan Selection"
        '
        'lblVentilator
        '
        Me.lblVentilator.Location = New System.Drawing.Point(3, 263)
        Me.lblVentilator.Name = "lblVentilator"
        Me.lblVentilator.Size = New System.Drawing.Size(46, 13)
        Me.lblVentilator.TabIndex = 32
        Me.lblVentilator.Text = "Ventilator"
        '
        'lblVentilatorValue
        '
        Me.lblVentilatorValue.Location = New System.Drawing.Point(192, 263)
        Me.lblVentilatorValue.Name = "lblVentilatorValue"
        Me.lblVentilatorValue.Size = New System.Drawing.Size(82, 13)
        Me.lblVentilatorValue.TabIndex = 33
        Me.lblVentilatorValue.Text = "lblVentilatorValue"
        '
        'lblActualPressure
        '
        Me.lblActualPressure.Location = New System.Drawing.Point(3, 393)
        Me.lblActualPressure.Name = "lblActualPressure"
        Me.lblActualPressure.Size = New System.Drawing.Size(105, 13)
        Me.lblActualPressure.TabIndex = 52
        Me.lblActualPressure.Text = "Actual Static Pressure"
        '
        'lblActualVolume
        '
        Me.lblActualVolume.Location = New System.Drawing.Point(3, 367)
        Me.lblActualVolume.Name = "lblActualVolume"
        Me.lblActualVolume.Size = New System.Drawing.Size(67, 13)
        Me.lblActualVolume.TabIndex = 50
        Me.lblActualVolume.Text = "Actual Volume"
        '
        'lblActualPressureValue
        '
        Me.lblActualPressureValue.Location = New System.Drawing.Point(192, 393)
        Me.lblActualPressureValue.Name = "lblActualPressureValue"
        Me.lblActualPressureValue.Size = New System.Drawing.Size(108, 13)
        Me.lblActualPressureValue.TabIndex = 53
        Me.lblActualPressureValue.Text = "lblActualPressureValue"
        '
        'lblActualVolumeValue
        '
        Me.lblActualVolumeValue.Location = New System.Drawing.Point(192, 367)
        Me.lblActualVolumeValue.Name = "lblActualVolumeValue"
        Me.lblActualVolumeValue.Size = New System.Drawing.Size(100, 13)
        Me.lblActualVolumeValue.TabIndex = 51
        Me.lblActualVolumeValue.Text = "lblActualVolumeValue"
        '
        'lblRotationSpeed
        '
        Me.lblRotationSpeed.Location = New System.Drawing.Point(3, 289)
        Me.lblRotationSpeed.Name = "lblRotationSpeed"
        Me.lblRotationSpeed.Size = New System.Drawing.Size(74, 13)
        Me.lblRotationSpeed.TabIndex = 56
        Me.lblRotationSpeed.Text = "Rotation Speed"
        '
        'lblRotationSpeedValue
        '
        Me.lblRotationSpeedValue.Location = New System.Drawing.Point(192, 289)
        Me.lblRotationSpeedValue.Name = "lblRotationSpeedValue"
        Me.lblRotationSpeedValue.Size = New System.Drawing.Size(107, 13)
        Me.lblRotationSpeedValue.TabIndex = 57
        Me.lblRotationSpeedValue.Text = "lblRotationSpeedValue"
        '
        'lblAbsorbedPower
        '
        Me.lblAbsorbedPower.Location = New System.Drawing.Point(3, 419)
        Me.lblAbsorbedPower.Name = "lblAbsorbedPower"
        Me.lblAbsorbedPower.Size = New System.Drawing.Size(79, 13)
        Me.lblAbsorbedPower.TabIndex = 54
        Me.lblAbsorbedPower.Text = "Absorbed Power"
        '
        'lblAbsorbedPowerValue
        '
        Me.lblAbsorbedPowerValue.Location = New System.Drawing.Point(192, 419)
        Me.lblAbsorbedPowerValue.Name = "lblAbsorbedPowerValue"
        Me.lblAbsorbedPowerValue.Size = New System.Drawing.Size(112, 13)
        Me.lblAbsorbedPowerValue.TabIndex = 55
        Me.lblAbsorbedPowerValue.Text = "lblAbsorbedPowerValue"
        '
        'lblTotalEfficiency
        '
        Me.lblTotalEfficiency.Location = New System.Drawing.Point(3, 445)
        Me.lblTotalEfficiency.Name = "lblTotalEfficiency"
        Me.lblTotalEfficiency.Size = New System.Drawing.Size(73, 13)
        Me.lblTotalEfficiency.TabIndex = 58
        Me.lblTotalEfficiency.Text = "Total Efficiency"
        '
        'lblTotalEfficiencyValue
        '
        Me.lblTotalEfficiencyValue.Location = New System.Drawing.Point(192, 445)
        Me.lblTotalEfficiencyValue.Name = "lblTotalEfficiencyValue"
        Me.lblTotalEfficiencyValue.Size = New System.Drawing.Size(109, 13)
        Me.lblTotalEfficiencyValue.TabIndex = 59
        Me.lblTotalEfficiencyValue.Text = "lblStaticEfficiencyValue"
        '
        'lblZoneClassification
        '
        Me.lblZoneClassification.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZoneClassification.Location = New System.Drawing.Point(3, 471)
        Me.lblZoneClassification.Name = "lblZoneClassification"
        Me.lblZoneClassification.Size = New System.Drawing.Size(89, 13)
        Me.lblZoneClassification.TabIndex = 11
        Me.lblZoneClassification.Text = "Zone Classification"
        '
        'txtZoneClassification
        '
        Me.txtZoneClassification.Location = New System.Drawing.Point(192, 471)
        Me.txtZoneClassification.MenuManager = Me.BarManager1
        Me.txtZoneClassification.Name = "txtZoneClassification"
        Me.txtZoneClassification.Size = New System.Drawing.Size(170, 20)
        Me.txtZoneClassification.TabIndex = 28
        '
        'lblDischarge
        '
        Me.lblDischarge.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDischarge.Location = New System.Drawing.Point(3, 497)
        Me.lblDischarge.Name = "lblDischarge"
        Me.lblDischarge.Size = New System.Drawing.Size(47, 13)
        Me.lblDischarge.TabIndex = 30
        Me.lblDischarge.Text = "Discharge"
        '
        'cmbDischarge
        '
        Me.cmbDischarge.EditValue = "R0"
        Me.cmbDischarge.Location = New System.Drawing.Point(192, 497)
        Me.cmbDischarge.Name = "cmbDischarge"
        Me.cmbDischarge.Properties.AllowFocused = False
        Me.cmbDischarge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDischarge.Properties.SmallImages = Me.dischargeImgCollection
        Me.cmbDischarge.Size = New System.Drawing.Size(170, 20)
        Me.cmbDischarge.TabIndex = 29
        '
        'dischargeImgCollection
        '
        Me.dischargeImgCollection.ImageStream = CType(resources.GetObject("dischargeImgCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'lblMotorSelection
        '
        Me.lblMotorSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMotorSelection.Location = New System.Drawing.Point(3, 523)
        Me.lblMotorSelection.Name = "lblMotorSelection"
        Me.lblMotorSelection.Size = New System.Drawing.Size(89, 13)
        Me.lblMotorSelection.TabIndex = 60
        Me.lblMotorSelection.Text = "Motor Selection"
        '
        'lblDrive
        '
        Me.lblDrive.Location = New System.Drawing.Point(3, 549)
        Me.lblDrive.Name = "lblDrive"
        Me.lblDrive.Size = New System.Drawing.Size(25, 13)
        Me.lblDrive.TabIndex = 48
        Me.lblDrive.Text = "Drive"
        '
        'lblMotor
        '
        Me.lblMotor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotor.Location = New System.Drawing.Point(3, 575)
        Me.lblMotor.Name = "lblMotor"
        Me.lblMotor.Size = New System.Drawing.Size(28, 13)
        Me.lblMotor.TabIndex = 22
        Me.lblMotor.Text = "Motor"
        '
        'cmbMotor
        '
        Me.cmbMotor.Location = New System.Drawing.Point(192, 575)
        Me.cmbMotor.MenuManager = Me.BarManager1
        Me.cmbMotor.Name = "cmbMotor"
        Me.cmbMotor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMotor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Enclosure", 35, "Enclosure"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Power", "Power"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Frame", "Frame"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Poles", "Poles"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Hertz", "Hertz"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Phase", "Phase"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Voltage", "Voltage")})
        Me.cmbMotor.Properties.DisplayMember = "Text"
        Me.cmbMotor.Properties.NullText = "..."
        Me.cmbMotor.Properties.PopupFormMinSize = New System.Drawing.Size(400, 0)
        Me.cmbMotor.Properties.ValueMember = "ID"
        Me.cmbMotor.Size = New System.Drawing.Size(170, 20)
        Me.cmbMotor.TabIndex = 31
        '
        'lblFluidMaxTemperature
        '
        Me.lblFluidMaxTemperature.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFluidMaxTemperature.Location = New System.Drawing.Point(3, 185)
        Me.lblFluidMaxTemperature.Name = "lblFluidMaxTemperature"
        Me.lblFluidMaxTemperature.Size = New System.Drawing.Size(110, 13)
        Me.lblFluidMaxTemperature.TabIndex = 3
        Me.lblFluidMaxTemperature.Text = "Fluid Max Temperature"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.txtMaximumFluidTemp)
        Me.PanelControl5.Controls.Add(Me.cmbFluidTempUnit)
        Me.PanelControl5.Location = New System.Drawing.Point(192, 185)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(175, 20)
        Me.PanelControl5.TabIndex = 21
        '
        'txtMaximumFluidTemp
        '
        Me.txtMaximumFluidTemp.EditValue = "0"
        Me.txtMaximumFluidTemp.Location = New System.Drawing.Point(0, 0)
        Me.txtMaximumFluidTemp.MenuManager = Me.BarManager1
        Me.txtMaximumFluidTemp.Name = "txtMaximumFluidTemp"
        Me.txtMaximumFluidTemp.Size = New System.Drawing.Size(61, 20)
        Me.txtMaximumFluidTemp.TabIndex = 26
        '
        'cmbFluidTempUnit
        '
        Me.cmbFluidTempUnit.EditValue = "°C"
        Me.cmbFluidTempUnit.Location = New System.Drawing.Point(64, 0)
        Me.cmbFluidTempUnit.MenuManager = Me.BarManager1
        Me.cmbFluidTempUnit.Name = "cmbFluidTempUnit"
        Me.cmbFluidTempUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFluidTempUnit.Properties.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbFluidTempUnit.Size = New System.Drawing.Size(42, 20)
        Me.cmbFluidTempUnit.TabIndex = 27
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.txtMinTemp)
        Me.PanelControl6.Controls.Add(Me.lblTo)
        Me.PanelControl6.Controls.Add(Me.txtMaxTemp)
        Me.PanelControl6.Controls.Add(Me.cmbTempUnit)
        Me.PanelControl6.Location = New System.Drawing.Point(192, 211)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(175, 20)
        Me.PanelControl6.TabIndex = 22
        '
        'txtMinTemp
        '
        Me.txtMinTemp.EditValue = "0"
        Me.txtMinTemp.Location = New System.Drawing.Point(0, 0)
        Me.txtMinTemp.MenuManager = Me.BarManager1
        Me.txtMinTemp.Name = "txtMinTemp"
        Me.txtMinTemp.Size = New System.Drawing.Size(39, 20)
        Me.txtMinTemp.TabIndex = 7
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(46, 4)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(10, 13)
        Me.lblTo.TabIndex = 8
        Me.lblTo.Text = "to"
        '
        'txtMaxTemp
        '
        Me.txtMaxTemp.EditValue = "60"
        Me.txtMaxTemp.Location = New System.Drawing.Point(64, 0)
        Me.txtMaxTemp.MenuManager = Me.BarManager1
        Me.txtMaxTemp.Name = "txtMaxTemp"
        Me.txtMaxTemp.Size = New System.Drawing.Size(41, 20)
        Me.txtMaxTemp.TabIndex = 9
        '
        'cmbTempUnit
        '
        Me.cmbTempUnit.EditValue = "°C"
        Me.cmbTempUnit.Location = New System.Drawing.Point(108, 0)
        Me.cmbTempUnit.MenuManager = Me.BarManager1
        Me.cmbTempUnit.Name = "cmbTempUnit"
        Me.cmbTempUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTempUnit.Properties.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbTempUnit.Size = New System.Drawing.Size(42, 20)
        Me.cmbTempUnit.TabIndex = 19
        '
        'lblAtmosphereTemperature
        '
        Me.lblAtmosphereTemperature.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtmosphereTemperature.Location = New System.Drawing.Point(3, 211)
        Me.lblAtmosphereTemperature.Name = "lblAtmosphereTemperature"
        Me.lblAtmosphereTemperature.Size = New System.Drawing.Size(123, 13)
        Me.lblAtmosphereTemperature.TabIndex = 5
        Me.lblAtmosphereTemperature.Text = "Atmosphere Temperature"
        '
        'btnAccessories
        '
        Me.btnAccessories.Location = New System.Drawing.Point(192, 601)
        Me.btnAccessories.LookAndFeel.SkinName = "Sharp Plus"
        Me.btnAccessories.Name = "btnAccessories"
        Me.btnAccessories.Size = New System.Drawing.Size(170, 20)
        Me.btnAccessories.TabIndex = 0
        Me.btnAccessories.Text = "Choose Accessories"
        '
        'lblAccessories
        '
        Me.lblAccessories.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccessories.Location = New System.Drawing.Point(3, 601)
        Me.lblAccessories.Name = "lblAccessories"
        Me.lblAccessories.Size = New System.Drawing.Size(56, 13)
        Me.lblAccessories.TabIndex = 61
        Me.lblAccessories.Text = "Accessories"
        '
        'btnAddToProject2
        '
        Me.btnAddToProject2.Location = New System.Drawing.Point(192, 627)
        Me.btnAddToProject2.LookAndFeel.SkinName = "Sharp Plus"
        Me.btnAddToProject2.Name = "btnAddToProject2"
        Me.btnAddToProject2.Size = New System.Drawing.Size(170, 20)
        Me.btnAddToProject2.TabIndex = 24
        Me.btnAddToProject2.Text = "Add To Project"
        '
        'lblProject
        '
        Me.lblProject.Location = New System.Drawing.Point(3, 627)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(34, 13)
        Me.lblProject.TabIndex = 62
        Me.lblProject.Text = "Project"
        '
        'lblImpellerMaximumSpeed
        '
        Me.lblImpellerMaximumSpeed.Location = New System.Drawing.Point(3, 315)
        Me.lblImpellerMaximumSpeed.Name = "lblImpellerMaximumSpeed"
        Me.lblImpellerMaximumSpeed.Size = New System.Drawing.Size(131, 13)
        Me.lblImpellerMaximumSpeed.TabIndex = 64
        Me.lblImpellerMaximumSpeed.Text = "Maximum Speed (<= 60°C)"
        '
        'lblImpellerMaximumSpeedValue
        '
        Me.lblImpellerMaximumSpeedValue.Location = New System.Drawing.Point(192, 315)
        Me.lblImpellerMaximumSpeedValue.Name = "lblImpellerMaximumSpeedValue"
        Me.lblImpellerMaximumSpeedValue.Size = New System.Drawing.Size(148, 13)
        Me.lblImpellerMaximumSpeedValue.TabIndex = 65
        Me.lblImpellerMaximumSpeedValue.Text = "lblImpellerMaximumSpeedValue"
        '
        'cmbDriveType
        '
        Me.cmbDriveType.Location = New System.Drawing.Point(192, 549)
        Me.cmbDriveType.MenuManager = Me.BarManager1
        Me.cmbDriveType.Name = "cmbDriveType"
        Me.cmbDriveType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDriveType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Enclosure", 35, "Enclosure"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Power", "Power"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Frame", "Frame"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Poles", "Poles"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Hertz", "Hertz"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Phase", "Phase"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Voltage", "Voltage")})
        Me.cmbDriveType.Properties.DisplayMember = "Text"
        Me.cmbDriveType.Properties.NullText = "..."
        Me.cmbDriveType.Properties.PopupFormMinSize = New System.Drawing.Size(400, 0)
        Me.cmbDriveType.Properties.ValueMember = "ID"
        Me.cmbDriveType.Size = New System.Drawing.Size(170, 20)
        Me.cmbDriveType.TabIndex = 66
        '
        'lblPressureValue
        '
        Me.lblPressureValue.Location = New System.Drawing.Point(192, 55)
        Me.lblPressureValue.Name = "lblPressureValue"
        Me.lblPressureValue.Size = New System.Drawing.Size(78, 13)
        Me.lblPressureValue.TabIndex = 41
        Me.lblPressureValue.Text = "lblPressureValue"
        '
        'lblTipSpeed
        '
        Me.lblTipSpeed.Location = New System.Drawing.Point(3, 341)
        Me.lblTipSpeed.Name = "lblTipSpeed"
        Me.lblTipSpeed.Size = New System.Drawing.Size(47, 13)
        Me.lblTipSpeed.TabIndex = 67
        Me.lblTipSpeed.Text = "Tip Speed"
        '
        'lblTipSpeedValue
        '
        Me.lblTipSpeedValue.Location = New System.Drawing.Point(192, 341)
        Me.lblTipSpeedValue.Name = "lblTipSpeedValue"
        Me.lblTipSpeedValue.Size = New System.Drawing.Size(80, 13)
        Me.lblTipSpeedValue.TabIndex = 68
        Me.lblTipSpeedValue.Text = "lblTipSpeedValue"
        '
        'chtVolumePressure
        '
        Me.chtVolumePressure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtVolumePressure.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtVolumePressure.IsEnableHPan = False
        Me.chtVolumePressure.IsEnableHZoom = False
        Me.chtVolumePressure.IsEnableVPan = False
        Me.chtVolumePressure.IsEnableVZoom = False
        Me.chtVolumePressure.IsEnableWheelZoom = False
        Me.chtVolumePressure.IsShowContextMenu = False
        Me.chtVolumePressure.Location = New System.Drawing.Point(2, 22)
        Me.chtVolumePressure.Margin = New System.Windows.Forms.Padding(0)
        Me.chtVolumePressure.Name = "chtVolumePressure"
        Me.chtVolumePressure.ScrollGrace = 0
        Me.chtVolumePressure.ScrollMaxX = 0
        Me.chtVolumePressure.ScrollMaxY = 0
        Me.chtVolumePressure.ScrollMaxY2 = 0
        Me.chtVolumePressure.ScrollMinX = 0
        Me.chtVolumePressure.ScrollMinY = 0
        Me.chtVolumePressure.ScrollMinY2 = 0
        Me.chtVolumePressure.Size = New System.Drawing.Size(552, 449)
        Me.chtVolumePressure.TabIndex = 6
        '
        'grpSound
        '
        Me.grpSound.Controls.Add(Me.lstSoundSpectrums)
        Me.grpSound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSound.Location = New System.Drawing.Point(2, 2)
        Me.grpSound.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpSound.Name = "grpSound"
        Me.grpSound.Size = New System.Drawing.Size(553, 86)
        Me.grpSound.TabIndex = 17
        Me.grpSound.Text = "Sound Information (DIDO, at rotational speed)"
        '
        'lstSoundSpectrums
        '
        Me.lstSoundSpectrums.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lstSoundSpectrums.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstSoundSpectrums.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSpectrum, Me.col63, Me.col125, Me.col250, Me.col500, Me.col1k, Me.col2k, Me.col4k, Me.col8k, Me.colTotal})
        Me.lstSoundSpectrums.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSoundSpectrums.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSoundSpectrums.FullRowSelect = True
        Me.lstSoundSpectrums.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstSoundSpectrums.Location = New System.Drawing.Point(2, 22)
        Me.lstSoundSpectrums.MultiSelect = False
        Me.lstSoundSpectrums.Name = "lstSoundSpectrums"
        Me.lstSoundSpectrums.Size = New System.Drawing.Size(549, 62)
        Me.lstSoundSpectrums.TabIndex = 0
        Me.lstSoundSpectrums.UseCompatibleStateImageBehavior = False
        Me.lstSoundSpectrums.View = System.Windows.Forms.View.Details
        '
        'colSpectrum
        '
        Me.colSpectrum.Text = ""
        Me.colSpectrum.Width = 100
        '
        'col63
        '
        Me.col63.Text = "63Hz"
        Me.col63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col63.Width = 40
        '
        'col125
        '
        Me.col125.Text = "125Hz"
        Me.col125.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col125.Width = 45
        '
        'col250
        '
        Me.col250.Text = "250Hz"
        Me.col250.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col250.Width = 45
        '
        'col500
        '
        Me.col500.Text = "500Hz"
        Me.col500.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col500.Width = 45
        '
        'col1k
        '
        Me.col1k.Text = "1kHz"
        Me.col1k.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col1k.Width = 38
        '
        'col2k
        '
        Me.col2k.Text = "2kHz"
        Me.col2k.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col2k.Width = 38
        '
        'col4k
        '
        Me.col4k.Text = "4kHz"
        Me.col4k.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col4k.Width = 38
        '
        'col8k
        '
        Me.col8k.Text = "8kHz"
        Me.col8k.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col8k.Width = 38
        '
        'colTotal
        '
        Me.colTotal.Text = "Overall"
        Me.colTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colTotal.Width = 80
        '
        'tabTechControl
        '
        Me.tabTechControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabTechControl.Location = New System.Drawing.Point(0, 24)
        Me.tabTechControl.Name = "tabTechControl"
        Me.tabTechControl.SelectedTabPage = Me.tabGraph
        Me.tabTechControl.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tabTechControl.Size = New System.Drawing.Size(945, 571)
        Me.tabTechControl.TabIndex = 7
        Me.tabTechControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGraph, Me.tabDrawing})
        '
        'tabGraph
        '
        Me.tabGraph.Controls.Add(Me.PanelControl1)
        Me.tabGraph.Controls.Add(Me.PanelControl2)
        Me.tabGraph.Name = "tabGraph"
        Me.tabGraph.Size = New System.Drawing.Size(939, 565)
        Me.tabGraph.Text = "Graph"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(378, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(561, 565)
        Me.PanelControl1.TabIndex = 19
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.grpSound)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(2, 473)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(557, 90)
        Me.PanelControl3.TabIndex = 19
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.grpTechnicalPerformanceChart)
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(560, 477)
        Me.PanelControl4.TabIndex = 20
        '
        'grpTechnicalPerformanceChart
        '
        Me.grpTechnicalPerformanceChart.Controls.Add(Me.chtVolumePressure)
        Me.grpTechnicalPerformanceChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTechnicalPerformanceChart.Location = New System.Drawing.Point(2, 2)
        Me.grpTechnicalPerformanceChart.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpTechnicalPerformanceChart.Name = "grpTechnicalPerformanceChart"
        Me.grpTechnicalPerformanceChart.Size = New System.Drawing.Size(556, 473)
        Me.grpTechnicalPerformanceChart.TabIndex = 18
        Me.grpTechnicalPerformanceChart.Text = "Performance Chart"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.grpTechnicalInformation)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(378, 565)
        Me.PanelControl2.TabIndex = 20
        '
        'tabDrawing
        '
        Me.tabDrawing.Controls.Add(Me.imgDrawing2)
        Me.tabDrawing.Name = "tabDrawing"
        Me.tabDrawing.Size = New System.Drawing.Size(939, 565)
        Me.tabDrawing.Text = "Drawing"
        '
        'imgDrawing2
        '
        Me.imgDrawing2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgDrawing2.Location = New System.Drawing.Point(0, 0)
        Me.imgDrawing2.MenuManager = Me.BarManager1
        Me.imgDrawing2.Name = "imgDrawing2"
        Me.imgDrawing2.Properties.AllowFocused = False
        Me.imgDrawing2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.imgDrawing2.Size = New System.Drawing.Size(939, 565)
        Me.imgDrawing2.TabIndex = 0
        '
        'frmTechnical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 595)
        Me.Controls.Add(Me.tabTechControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmTechnical"
        Me.Text = "Graph"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTechnicalInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTechnicalInformation.ResumeLayout(False)
        Me.tblTechnicalInformation.ResumeLayout(False)
        Me.tblTechnicalInformation.PerformLayout()
        CType(Me.txtNatureConveyedFluid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZoneClassification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDischarge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dischargeImgCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMotor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.txtMaximumFluidTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFluidTempUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.txtMinTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTempUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDriveType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSound.ResumeLayout(False)
        CType(Me.tabTechControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTechControl.ResumeLayout(False)
        Me.tabGraph.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.grpTechnicalPerformanceChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTechnicalPerformanceChart.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.tabDrawing.ResumeLayout(False)
        CType(Me.imgDrawing2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnViewGraph As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnViewDrawing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddtoProject As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chtVolumePressure As ZedGraph.ZedGraphControl
    Friend WithEvents grpTechnicalInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpSound As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lstSoundSpectrums As System.Windows.Forms.ListView
    Friend WithEvents col63 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col125 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col250 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col500 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col1k As System.Windows.Forms.ColumnHeader
    Friend WithEvents col2k As System.Windows.Forms.ColumnHeader
    Friend WithEvents col4k As System.Windows.Forms.ColumnHeader
    Friend WithEvents col8k As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabTechControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGraph As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabDrawing As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents imgDrawing2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblAtmosphereTemperature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFluidMaxTemperature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAccessories As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblZoneClassification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMotor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tblTechnicalInformation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents colSpectrum As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDischarge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dischargeImgCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpTechnicalPerformanceChart As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVentilator As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperatingTemperature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustomerRequirements As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVolume As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPressure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperatingAltitude As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperatingDensity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblConveyedFluid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFanSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActualPressure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActualVolume As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRotationSpeed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAbsorbedPower As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalEfficiency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMotorSelection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDrive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVolumeValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPressureValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperatingTemperatureValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperatingAltitudeValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperatingDensityValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNatureConveyedFluid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblVentilatorValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActualPressureValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActualVolumeValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRotationSpeedValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAbsorbedPowerValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotalEfficiencyValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtZoneClassification As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbDischarge As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cmbMotor As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMaximumFluidTemp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbFluidTempUnit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMinTemp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaxTemp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbTempUnit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnAddToProject2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAccessories As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblImpellerMaximumSpeed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblImpellerMaximumSpeedValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDriveType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblTipSpeed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTipSpeedValue As DevExpress.XtraEditors.LabelControl
End Class
