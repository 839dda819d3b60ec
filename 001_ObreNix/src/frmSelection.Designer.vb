Partial Class frmSelection
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelection))
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.btnReset = New DevExpress.XtraBars.BarButtonItem
        Me.btnSelect = New DevExpress.XtraBars.BarButtonItem
        Me.btnTechInfo = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddToProject = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tabSelectionOptions = New DevExpress.XtraTab.XtraTabControl
        Me.tabSelection = New DevExpress.XtraTab.XtraTabPage
        Me.grpSelection = New DevExpress.XtraEditors.GroupControl
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl
        Me.lblCustomSizeUnit = New DevExpress.XtraEditors.LabelControl
        Me.lblCustomSize = New DevExpress.XtraEditors.LabelControl
        Me.txtCustomSize = New DevExpress.XtraEditors.TextEdit
        Me.lblCustomBladeAngle = New DevExpress.XtraEditors.LabelControl
        Me.txtCustomBladeAngle = New DevExpress.XtraEditors.TextEdit
        Me.lblCustomSpeed = New DevExpress.XtraEditors.LabelControl
        Me.txtCustomSpeed = New DevExpress.XtraEditors.TextEdit
        Me.cmbSelectionStyle = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.tabMotors = New DevExpress.XtraTab.XtraTabPage
        Me.grpMotors = New DevExpress.XtraEditors.GroupControl
        Me.cmbSupply = New DevExpress.XtraEditors.GridLookUpEdit
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.tabOperatingConditions = New DevExpress.XtraTab.XtraTabPage
        Me.grpSomething = New DevExpress.XtraEditors.GroupControl
        Me.tabAncillaries = New DevExpress.XtraTab.XtraTabPage
        Me.grpAncillaries = New DevExpress.XtraEditors.GroupControl
        Me.btnNone = New DevExpress.XtraEditors.SimpleButton
        Me.btnAll = New DevExpress.XtraEditors.SimpleButton
        Me.chkAncillaries = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.tabConstruction = New DevExpress.XtraTab.XtraTabPage
        Me.grpArrangement = New DevExpress.XtraEditors.GroupControl
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit
        Me.grpDischarge = New DevExpress.XtraEditors.GroupControl
        Me.cmbDischarge = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.dischargeImgCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lblCalcDensityUnit = New DevExpress.XtraEditors.LabelControl
        Me.cmbAltitudeUnit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cmbTemperatureUnit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cmbDensityUnit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtCalcDensity = New DevExpress.XtraEditors.TextEdit
        Me.lblCalcDensity = New DevExpress.XtraEditors.LabelControl
        Me.txtAltitude = New DevExpress.XtraEditors.TextEdit
        Me.lblAltitude = New DevExpress.XtraEditors.LabelControl
        Me.txtTemperature = New DevExpress.XtraEditors.TextEdit
        Me.lblTemperature = New DevExpress.XtraEditors.LabelControl
        Me.txtDensity = New DevExpress.XtraEditors.TextEdit
        Me.lblDensity = New DevExpress.XtraEditors.LabelControl
        Me.arrangementImgCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lblVolume = New DevExpress.XtraEditors.LabelControl
        Me.lblPressureText = New DevExpress.XtraEditors.LabelControl
        Me.txtVolume = New DevExpress.XtraEditors.TextEdit
        Me.txtPressure = New DevExpress.XtraEditors.TextEdit
        Me.lblDiameter = New DevExpress.XtraEditors.LabelControl
        Me.cmbMinDiameter = New DevExpress.XtraEditors.LookUpEdit
        Me.cmbMaxDiameter = New DevExpress.XtraEditors.LookUpEdit
        Me.gcProductRanges = New DevExpress.XtraGrid.GridControl
        Me.gvProductRanges = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colFanGroup = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFanGroupDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFanImage = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.cmbPressureUnit = New DevExpress.XtraEditors.LookUpEdit
        Me.cmbVolumeUnit = New DevExpress.XtraEditors.LookUpEdit
        Me.rangesImgCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.tregrdResults = New DevExpress.XtraTreeList.TreeList
        Me.colVentilator = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colSpeed = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colVelocity = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colAbsorbedPower = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colFlow = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colSound = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colTotalPressure = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colDynamicPressure = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colStaticPressure = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colEfficiency = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colUnitPrice = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colNRelevance = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.colDirectIndicator = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.grpProductRanges = New DevExpress.XtraEditors.GroupControl
        Me.grpDuty = New DevExpress.XtraEditors.GroupControl
        Me.cmbVolumeType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btnReset2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnSelect2 = New DevExpress.XtraEditors.SimpleButton
        Me.grpOperatingConditions = New DevExpress.XtraEditors.GroupControl
        Me.chtQuickView = New ZedGraph.ZedGraphControl
        Me.grpQuickView = New DevExpress.XtraEditors.GroupControl
        Me.lblPleaseSelectFan = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSelectionOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSelectionOptions.SuspendLayout()
        Me.tabSelection.SuspendLayout()
        CType(Me.grpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelection.SuspendLayout()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomBladeAngle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomSpeed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelectionStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMotors.SuspendLayout()
        CType(Me.grpMotors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMotors.SuspendLayout()
        CType(Me.cmbSupply.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOperatingConditions.SuspendLayout()
        CType(Me.grpSomething, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAncillaries.SuspendLayout()
        CType(Me.grpAncillaries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAncillaries.SuspendLayout()
        CType(Me.chkAncillaries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConstruction.SuspendLayout()
        CType(Me.grpArrangement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpArrangement.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDischarge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDischarge.SuspendLayout()
        CType(Me.cmbDischarge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dischargeImgCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAltitudeUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTemperatureUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDensityUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCalcDensity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltitude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTemperature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDensity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arrangementImgCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVolume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPressure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMinDiameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaxDiameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcProductRanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvProductRanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPressureUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVolumeUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rangesImgCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tregrdResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpProductRanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProductRanges.SuspendLayout()
        CType(Me.grpDuty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDuty.SuspendLayout()
        CType(Me.cmbVolumeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOperatingConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOperatingConditions.SuspendLayout()
        CType(Me.grpQuickView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpQuickView.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.BarAndDockingController1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnReset, Me.btnSelect, Me.btnTechInfo, Me.btnAddToProject})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 4
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnReset, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSelect, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTechInfo, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAddToProject, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnReset
        '
        Me.btnReset.Caption = "Reset"
        Me.btnReset.Glyph = CType(resources.GetObject("btnReset.Glyph"), System.Drawing.Image)
        Me.btnReset.Id = 0
        Me.btnReset.Name = "btnReset"
        '
        'btnSelect
        '
        Me.btnSelect.Caption = "Select"
        Me.btnSelect.Glyph = CType(resources.GetObject("btnSelect.Glyph"), System.Drawing.Image)
        Me.btnSelect.Id = 1
        Me.btnSelect.Name = "btnSelect"
        '
        'btnTechInfo
        '
        Me.btnTechInfo.Caption = "View Technical Information"
        Me.btnTechInfo.Glyph = CType(resources.GetObject("btnTechInfo.Glyph"), System.Drawing.Image)
        Me.btnTechInfo.Id = 2
        Me.btnTechInfo.Name = "btnTechInfo"
        '
        'btnAddToProject
        '
        Me.btnAddToProject.Caption = "Add to project"
        Me.btnAddToProject.Glyph = CType(resources.GetObject("btnAddToProject.Glyph"), System.Drawing.Image)
        Me.btnAddToProject.Id = 3
        Me.btnAddToProject.Name = "btnAddToProject"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1023, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 630)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1023, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 606)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1023, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 606)
        '
        'tabSelectionOptions
        '
        Me.tabSelectionOptions.Location = New System.Drawing.Point(754, 114)
        Me.tabSelectionOptions.LookAndFeel.SkinName = "Office 2007 Silver"
        Me.tabSelectionOptions.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tabSelectionOptions.Name = "tabSelectionOptions"
        Me.tabSelectionOptions.SelectedTabPage = Me.tabSelection
        Me.tabSelectionOptions.Size = New System.Drawing.Size(403, 161)
        Me.tabSelectionOptions.TabIndex = 4
        Me.tabSelectionOptions.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMotors, Me.tabOperatingConditions, Me.tabAncillaries, Me.tabSelection})
        Me.tabSelectionOptions.Visible = False
        '
        'tabSelection
        '
        Me.tabSelection.Controls.Add(Me.grpSelection)
        Me.tabSelection.Name = "tabSelection"
        Me.tabSelection.PageVisible = False
        Me.tabSelection.Size = New System.Drawing.Size(396, 133)
        '
        'grpSelection
        '
        Me.grpSelection.Controls.Add(Me.PopupContainerControl1)
        Me.grpSelection.Controls.Add(Me.lblCustomSizeUnit)
        Me.grpSelection.Controls.Add(Me.lblCustomSize)
        Me.grpSelection.Controls.Add(Me.txtCustomSize)
        Me.grpSelection.Controls.Add(Me.lblCustomBladeAngle)
        Me.grpSelection.Controls.Add(Me.txtCustomBladeAngle)
        Me.grpSelection.Controls.Add(Me.lblCustomSpeed)
        Me.grpSelection.Controls.Add(Me.txtCustomSpeed)
        Me.grpSelection.Controls.Add(Me.cmbSelectionStyle)
        Me.grpSelection.Controls.Add(Me.LabelControl2)
        Me.grpSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSelection.Location = New System.Drawing.Point(0, 0)
        Me.grpSelection.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpSelection.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpSelection.Name = "grpSelection"
        Me.grpSelection.Size = New System.Drawing.Size(396, 133)
        Me.grpSelection.TabIndex = 0
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.Location = New System.Drawing.Point(117, 94)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(301, 152)
        Me.PopupContainerControl1.TabIndex = 48
        '
        'lblCustomSizeUnit
        '
        Me.lblCustomSizeUnit.Enabled = False
        Me.lblCustomSizeUnit.Location = New System.Drawing.Point(227, 106)
        Me.lblCustomSizeUnit.Name = "lblCustomSizeUnit"
        Me.lblCustomSizeUnit.Size = New System.Drawing.Size(0, 13)
        Me.lblCustomSizeUnit.TabIndex = 8
        '
        'lblCustomSize
        '
        Me.lblCustomSize.Enabled = False
        Me.lblCustomSize.Location = New System.Drawing.Point(14, 106)
        Me.lblCustomSize.Name = "lblCustomSize"
        Me.lblCustomSize.Size = New System.Drawing.Size(0, 13)
        Me.lblCustomSize.TabIndex = 7
        '
        'txtCustomSize
        '
        Me.txtCustomSize.Enabled = False
        Me.txtCustomSize.Location = New System.Drawing.Point(121, 103)
        Me.txtCustomSize.Name = "txtCustomSize"
        Me.txtCustomSize.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomSize.TabIndex = 6
        '
        'lblCustomBladeAngle
        '
        Me.lblCustomBladeAngle.Enabled = False
        Me.lblCustomBladeAngle.Location = New System.Drawing.Point(14, 80)
        Me.lblCustomBladeAngle.Name = "lblCustomBladeAngle"
        Me.lblCustomBladeAngle.Size = New System.Drawing.Size(0, 13)
        Me.lblCustomBladeAngle.TabIndex = 5
        '
        'txtCustomBladeAngle
        '
        Me.txtCustomBladeAngle.Enabled = False
        Me.txtCustomBladeAngle.Location = New System.Drawing.Point(121, 77)
        Me.txtCustomBladeAngle.Name = "txtCustomBladeAngle"
        Me.txtCustomBladeAngle.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomBladeAngle.TabIndex = 4
        '
        'lblCustomSpeed
        '
        Me.lblCustomSpeed.Enabled = False
        Me.lblCustomSpeed.Location = New System.Drawing.Point(14, 54)
        Me.lblCustomSpeed.Name = "lblCustomSpeed"
        Me.lblCustomSpeed.Size = New System.Drawing.Size(0, 13)
        Me.lblCustomSpeed.TabIndex = 3
        '
        'txtCustomSpeed
        '
        Me.txtCustomSpeed.Enabled = False
        Me.txtCustomSpeed.Location = New System.Drawing.Point(121, 51)
        Me.txtCustomSpeed.Name = "txtCustomSpeed"
        Me.txtCustomSpeed.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomSpeed.TabIndex = 2
        '
        'cmbSelectionStyle
        '
        Me.cmbSelectionStyle.EditValue = "Fixed Speed - Standard Speeds"
        Me.cmbSelectionStyle.Location = New System.Drawing.Point(121, 25)
        Me.cmbSelectionStyle.Name = "cmbSelectionStyle"
        Me.cmbSelectionStyle.Properties.AllowFocused = False
        Me.cmbSelectionStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSelectionStyle.Properties.Items.AddRange(New Object() {"Fixed Speed - Standard Speeds", "Variable Speed - Highest Efficiency"})
        Me.cmbSelectionStyle.Properties.ReadOnly = True
        Me.cmbSelectionStyle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSelectionStyle.Size = New System.Drawing.Size(222, 20)
        Me.cmbSelectionStyle.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl2.TabIndex = 0
        '
        'tabMotors
        '
        Me.tabMotors.Controls.Add(Me.grpMotors)
        Me.tabMotors.Name = "tabMotors"
        Me.tabMotors.Size = New System.Drawing.Size(396, 133)
        '
        'grpMotors
        '
        Me.grpMotors.Controls.Add(Me.cmbSupply)
        Me.grpMotors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMotors.Location = New System.Drawing.Point(0, 0)
        Me.grpMotors.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpMotors.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpMotors.Name = "grpMotors"
        Me.grpMotors.Size = New System.Drawing.Size(396, 133)
        Me.grpMotors.TabIndex = 0
        Me.grpMotors.Text = "Specify a motor"
        '
        'cmbSupply
        '
        Me.cmbSupply.Location = New System.Drawing.Point(6, 24)
        Me.cmbSupply.Name = "cmbSupply"
        Me.cmbSupply.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSupply.Properties.View = Me.GridLookUpEdit1View
        Me.cmbSupply.Size = New System.Drawing.Size(383, 20)
        Me.cmbSupply.TabIndex = 0
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'tabOperatingConditions
        '
        Me.tabOperatingConditions.Controls.Add(Me.grpSomething)
        Me.tabOperatingConditions.Name = "tabOperatingConditions"
        Me.tabOperatingConditions.Size = New System.Drawing.Size(396, 133)
        '
        'grpSomething
        '
        Me.grpSomething.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSomething.Location = New System.Drawing.Point(0, 0)
        Me.grpSomething.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpSomething.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpSomething.Name = "grpSomething"
        Me.grpSomething.Size = New System.Drawing.Size(396, 133)
        Me.grpSomething.TabIndex = 0
        Me.grpSomething.Text = "Specify operating conditions"
        '
        'tabAncillaries
        '
        Me.tabAncillaries.Controls.Add(Me.grpAncillaries)
        Me.tabAncillaries.Name = "tabAncillaries"
        Me.tabAncillaries.Size = New System.Drawing.Size(396, 133)
        '
        'grpAncillaries
        '
        Me.grpAncillaries.Controls.Add(Me.btnNone)
        Me.grpAncillaries.Controls.Add(Me.btnAll)
        Me.grpAncillaries.Controls.Add(Me.chkAncillaries)
        Me.grpAncillaries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAncillaries.Location = New System.Drawing.Point(0, 0)
        Me.grpAncillaries.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpAncillaries.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpAncillaries.Name = "grpAncillaries"
        Me.grpAncillaries.Size = New System.Drawing.Size(396, 133)
        Me.grpAncillaries.TabIndex = 1
        Me.grpAncillaries.Text = "Specify ancillaries"
        '
        'btnNone
        '
        Me.btnNone.Location = New System.Drawing.Point(327, 76)
        Me.btnNone.LookAndFeel.SkinName = "London Liquid Sky"
        Me.btnNone.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(61, 43)
        Me.btnNone.TabIndex = 2
        Me.btnNone.Text = "None"
        '
        'btnAll
        '
        Me.btnAll.Location = New System.Drawing.Point(327, 29)
        Me.btnAll.LookAndFeel.SkinName = "London Liquid Sky"
        Me.btnAll.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(61, 43)
        Me.btnAll.TabIndex = 1
        Me.btnAll.Text = "All"
        '
        'chkAncillaries
        '
        Me.chkAncillaries.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkAncillaries.CheckOnClick = True
        Me.chkAncillaries.Location = New System.Drawing.Point(5, 23)
        Me.chkAncillaries.LookAndFeel.SkinName = "Office 2007 Black"
        Me.chkAncillaries.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkAncillaries.Name = "chkAncillaries"
        Me.chkAncillaries.Size = New System.Drawing.Size(317, 103)
        Me.chkAncillaries.TabIndex = 0
        '
        'tabConstruction
        '
        Me.tabConstruction.Controls.Add(Me.grpArrangement)
        Me.tabConstruction.Controls.Add(Me.grpDischarge)
        Me.tabConstruction.Name = "tabConstruction"
        Me.tabConstruction.Size = New System.Drawing.Size(396, 133)
        '
        'grpArrangement
        '
        Me.grpArrangement.Controls.Add(Me.PictureEdit1)
        Me.grpArrangement.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpArrangement.Location = New System.Drawing.Point(0, 0)
        Me.grpArrangement.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpArrangement.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpArrangement.Name = "grpArrangement"
        Me.grpArrangement.Size = New System.Drawing.Size(196, 133)
        Me.grpArrangement.TabIndex = 2
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources._5
        Me.PictureEdit1.Location = New System.Drawing.Point(27, 36)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(53, 49)
        Me.PictureEdit1.TabIndex = 0
        '
        'grpDischarge
        '
        Me.grpDischarge.Controls.Add(Me.cmbDischarge)
        Me.grpDischarge.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpDischarge.Location = New System.Drawing.Point(200, 0)
        Me.grpDischarge.LookAndFeel.SkinName = "The Asphalt World"
        Me.grpDischarge.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpDischarge.Name = "grpDischarge"
        Me.grpDischarge.Size = New System.Drawing.Size(196, 133)
        Me.grpDischarge.TabIndex = 1
        '
        'cmbDischarge
        '
        Me.cmbDischarge.EditValue = "R0"
        Me.cmbDischarge.Location = New System.Drawing.Point(17, 36)
        Me.cmbDischarge.Name = "cmbDischarge"
        Me.cmbDischarge.Properties.AllowFocused = False
        Me.cmbDischarge.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cmbDischarge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDischarge.Properties.LargeImages = Me.dischargeImgCollection
        Me.cmbDischarge.Size = New System.Drawing.Size(160, 70)
        Me.cmbDischarge.TabIndex = 0
        '
        'dischargeImgCollection
        '
        Me.dischargeImgCollection.ImageSize = New System.Drawing.Size(70, 70)
        Me.dischargeImgCollection.ImageStream = CType(resources.GetObject("dischargeImgCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'lblCalcDensityUnit
        '
        Me.lblCalcDensityUnit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCalcDensityUnit.Location = New System.Drawing.Point(166, 110)
        Me.lblCalcDensityUnit.Name = "lblCalcDensityUnit"
        Me.lblCalcDensityUnit.Size = New System.Drawing.Size(29, 13)
        Me.lblCalcDensityUnit.TabIndex = 11
        Me.lblCalcDensityUnit.Text = "kg/m3"
        '
        'cmbAltitudeUnit
        '
        Me.cmbAltitudeUnit.EditValue = "m"
        Me.cmbAltitudeUnit.Location = New System.Drawing.Point(166, 81)
        Me.cmbAltitudeUnit.Name = "cmbAltitudeUnit"
        Me.cmbAltitudeUnit.Properties.AllowFocused = False
        Me.cmbAltitudeUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAltitudeUnit.Properties.Items.AddRange(New Object() {"m", "ft"})
        Me.cmbAltitudeUnit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAltitudeUnit.Size = New System.Drawing.Size(52, 20)
        Me.cmbAltitudeUnit.TabIndex = 10
        '
        'cmbTemperatureUnit
        '
        Me.cmbTemperatureUnit.EditValue = "°C"
        Me.cmbTemperatureUnit.Location = New System.Drawing.Point(166, 55)
        Me.cmbTemperatureUnit.Name = "cmbTemperatureUnit"
        Me.cmbTemperatureUnit.Properties.AllowFocused = False
        Me.cmbTemperatureUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTemperatureUnit.Properties.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbTemperatureUnit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTemperatureUnit.Size = New System.Drawing.Size(52, 20)
        Me.cmbTemperatureUnit.TabIndex = 9
        '
        'cmbDensityUnit
        '
        Me.cmbDensityUnit.EditValue = "kg/m3"
        Me.cmbDensityUnit.Location = New System.Drawing.Point(166, 29)
        Me.cmbDensityUnit.Name = "cmbDensityUnit"
        Me.cmbDensityUnit.Properties.AllowFocused = False
        Me.cmbDensityUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDensityUnit.Properties.Items.AddRange(New Object() {"kg/m3", "lb/ft3"})
        Me.cmbDensityUnit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDensityUnit.Size = New System.Drawing.Size(52, 20)
        Me.cmbDensityUnit.TabIndex = 8
        '
        'txtCalcDensity
        '
        Me.txtCalcDensity.Location = New System.Drawing.Point(107, 107)
        Me.txtCalcDensity.Name = "txtCalcDensity"
        Me.txtCalcDensity.Properties.NullText = "0"
        Me.txtCalcDensity.Size = New System.Drawing.Size(53, 20)
        Me.txtCalcDensity.TabIndex = 7
        '
        'lblCalcDensity
        '
        Me.lblCalcDensity.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCalcDensity.Location = New System.Drawing.Point(12, 110)
        Me.lblCalcDensity.Name = "lblCalcDensity"
        Me.lblCalcDensity.Size = New System.Drawing.Size(89, 13)
        Me.lblCalcDensity.TabIndex = 6
        Me.lblCalcDensity.Text = "Calculated Density"
        '
        'txtAltitude
        '
        Me.txtAltitude.Location = New System.Drawing.Point(107, 81)
        Me.txtAltitude.Name = "txtAltitude"
        Me.txtAltitude.Size = New System.Drawing.Size(53, 20)
        Me.txtAltitude.TabIndex = 5
        '
        'lblAltitude
        '
        Me.lblAltitude.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAltitude.Location = New System.Drawing.Point(12, 84)
        Me.lblAltitude.Name = "lblAltitude"
        Me.lblAltitude.Size = New System.Drawing.Size(37, 13)
        Me.lblAltitude.TabIndex = 4
        Me.lblAltitude.Text = "Altitude"
        '
        'txtTemperature
        '
        Me.txtTemperature.Location = New System.Drawing.Point(107, 55)
        Me.txtTemperature.Name = "txtTemperature"
        Me.txtTemperature.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTemperature.Size = New System.Drawing.Size(53, 20)
        Me.txtTemperature.TabIndex = 3
        '
        'lblTemperature
        '
        Me.lblTemperature.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTemperature.Location = New System.Drawing.Point(12, 58)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(62, 13)
        Me.lblTemperature.TabIndex = 2
        Me.lblTemperature.Text = "Temperature"
        '
        'txtDensity
        '
        Me.txtDensity.Location = New System.Drawing.Point(107, 29)
        Me.txtDensity.Name = "txtDensity"
        Me.txtDensity.Size = New System.Drawing.Size(53, 20)
        Me.txtDensity.TabIndex = 1
        '
        'lblDensity
        '
        Me.lblDensity.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDensity.Location = New System.Drawing.Point(12, 32)
        Me.lblDensity.Name = "lblDensity"
        Me.lblDensity.Size = New System.Drawing.Size(36, 13)
        Me.lblDensity.TabIndex = 0
        Me.lblDensity.Text = "Density"
        '
        'arrangementImgCollection
        '
        Me.arrangementImgCollection.ImageSize = New System.Drawing.Size(70, 70)
        Me.arrangementImgCollection.ImageStream = CType(resources.GetObject("arrangementImgCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'lblVolume
        '
        Me.lblVolume.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolume.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblVolume.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblVolume.Location = New System.Drawing.Point(5, 32)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(34, 13)
        Me.lblVolume.TabIndex = 5
        Me.lblVolume.Text = "Volume"
        '
        'lblPressureText
        '
        Me.lblPressureText.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureText.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblPressureText.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPressureText.Location = New System.Drawing.Point(5, 58)
        Me.lblPressureText.Name = "lblPressureText"
        Me.lblPressureText.Size = New System.Drawing.Size(42, 13)
        Me.lblPressureText.TabIndex = 6
        Me.lblPressureText.Text = "Pressure"
        '
        'txtVolume
        '
        Me.txtVolume.EditValue = ""
        Me.txtVolume.Location = New System.Drawing.Point(53, 29)
        Me.txtVolume.Name = "txtVolume"
        Me.txtVolume.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVolume.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtVolume.Size = New System.Drawing.Size(50, 20)
        Me.txtVolume.TabIndex = 7
        '
        'txtPressure
        '
        Me.txtPressure.EditValue = ""
        Me.txtPressure.Location = New System.Drawing.Point(53, 55)
        Me.txtPressure.Name = "txtPressure"
        Me.txtPressure.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPressure.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPressure.Size = New System.Drawing.Size(50, 20)
        Me.txtPressure.TabIndex = 8
        '
        'lblDiameter
        '
        Me.lblDiameter.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiameter.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDiameter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDiameter.Location = New System.Drawing.Point(5, 116)
        Me.lblDiameter.Name = "lblDiameter"
        Me.lblDiameter.Size = New System.Drawing.Size(70, 13)
        Me.lblDiameter.TabIndex = 12
        Me.lblDiameter.Text = "Diameter (mm)"
        Me.lblDiameter.Visible = False
        '
        'cmbMinDiameter
        '
        Me.cmbMinDiameter.Location = New System.Drawing.Point(123, 113)
        Me.cmbMinDiameter.Name = "cmbMinDiameter"
        Me.cmbMinDiameter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMinDiameter.Properties.NullText = "Any"
        Me.cmbMinDiameter.Size = New System.Drawing.Size(60, 20)
        Me.cmbMinDiameter.TabIndex = 14
        Me.cmbMinDiameter.Visible = False
        '
        'cmbMaxDiameter
        '
        Me.cmbMaxDiameter.EditValue = "Any"
        Me.cmbMaxDiameter.Location = New System.Drawing.Point(123, 139)
        Me.cmbMaxDiameter.Name = "cmbMaxDiameter"
        Me.cmbMaxDiameter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMaxDiameter.Properties.NullText = "Any"
        Me.cmbMaxDiameter.Size = New System.Drawing.Size(60, 20)
        Me.cmbMaxDiameter.TabIndex = 16
        Me.cmbMaxDiameter.Visible = False
        '
        'gcProductRanges
        '
        Me.gcProductRanges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcProductRanges.Location = New System.Drawing.Point(2, 22)
        Me.gcProductRanges.LookAndFeel.SkinName = "Seven Classic"
        Me.gcProductRanges.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gcProductRanges.MainView = Me.gvProductRanges
        Me.gcProductRanges.MenuManager = Me.BarManager1
        Me.gcProductRanges.Name = "gcProductRanges"
        Me.gcProductRanges.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.gcProductRanges.Size = New System.Drawing.Size(121, 216)
        Me.gcProductRanges.TabIndex = 32
        Me.gcProductRanges.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvProductRanges})
        '
        'gvProductRanges
        '
        Me.gvProductRanges.Appearance.VertLine.BackColor = System.Drawing.Color.Transparent
        Me.gvProductRanges.Appearance.VertLine.Options.UseBackColor = True
        Me.gvProductRanges.AppearancePrint.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvProductRanges.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.gvProductRanges.AppearancePrint.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gvProductRanges.AppearancePrint.Row.BorderColor = System.Drawing.Color.Transparent
        Me.gvProductRanges.AppearancePrint.Row.Options.UseBackColor = True
        Me.gvProductRanges.AppearancePrint.Row.Options.UseBorderColor = True
        Me.gvProductRanges.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gvProductRanges.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFanGroup, Me.colFanGroupDescription, Me.colFanImage})
        Me.gvProductRanges.GridControl = Me.gcProductRanges
        Me.gvProductRanges.Name = "gvProductRanges"
        Me.gvProductRanges.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvProductRanges.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvProductRanges.OptionsView.ShowColumnHeaders = False
        Me.gvProductRanges.OptionsView.ShowGroupPanel = False
        Me.gvProductRanges.OptionsView.ShowIndicator = False
        Me.gvProductRanges.RowHeight = 32
        '
        'colFanGroup
        '
        Me.colFanGroup.Caption = "FanGroup"
        Me.colFanGroup.FieldName = "fFanGroup"
        Me.colFanGroup.Name = "colFanGroup"
        Me.colFanGroup.OptionsColumn.AllowEdit = False
        Me.colFanGroup.OptionsColumn.AllowFocus = False
        '
        'colFanGroupDescription
        '
        Me.colFanGroupDescription.Caption = "FanDescription"
        Me.colFanGroupDescription.FieldName = "fFanGroupDescription"
        Me.colFanGroupDescription.Name = "colFanGroupDescription"
        Me.colFanGroupDescription.OptionsColumn.AllowEdit = False
        Me.colFanGroupDescription.OptionsColumn.AllowFocus = False
        Me.colFanGroupDescription.Visible = True
        Me.colFanGroupDescription.VisibleIndex = 0
        '
        'colFanImage
        '
        Me.colFanImage.Caption = "Image"
        Me.colFanImage.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colFanImage.FieldName = "fImage"
        Me.colFanImage.Name = "colFanImage"
        Me.colFanImage.OptionsColumn.AllowEdit = False
        Me.colFanImage.OptionsColumn.AllowFocus = False
        Me.colFanImage.Visible = True
        Me.colFanImage.VisibleIndex = 1
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.NullText = " "
        Me.RepositoryItemPictureEdit1.UseParentBackground = True
        '
        'cmbPressureUnit
        '
        Me.cmbPressureUnit.Location = New System.Drawing.Point(109, 55)
        Me.cmbPressureUnit.MenuManager = Me.BarManager1
        Me.cmbPressureUnit.Name = "cmbPressureUnit"
        Me.cmbPressureUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPressureUnit.Size = New System.Drawing.Size(55, 20)
        Me.cmbPressureUnit.TabIndex = 29
        '
        'cmbVolumeUnit
        '
        Me.cmbVolumeUnit.Location = New System.Drawing.Point(109, 29)
        Me.cmbVolumeUnit.MenuManager = Me.BarManager1
        Me.cmbVolumeUnit.Name = "cmbVolumeUnit"
        Me.cmbVolumeUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVolumeUnit.Size = New System.Drawing.Size(55, 20)
        Me.cmbVolumeUnit.TabIndex = 28
        '
        'rangesImgCollection
        '
        Me.rangesImgCollection.ImageSize = New System.Drawing.Size(32, 32)
        Me.rangesImgCollection.ImageStream = CType(resources.GetObject("rangesImgCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'tregrdResults
        '
        Me.tregrdResults.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tregrdResults.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colVentilator, Me.colSpeed, Me.colVelocity, Me.colAbsorbedPower, Me.colFlow, Me.colSound, Me.colTotalPressure, Me.colDynamicPressure, Me.colStaticPressure, Me.colEfficiency, Me.colUnitPrice, Me.colNRelevance, Me.colDirectIndicator})
        Me.tregrdResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tregrdResults.Location = New System.Drawing.Point(0, 0)
        Me.tregrdResults.LookAndFeel.SkinName = "Seven Classic"
        Me.tregrdResults.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tregrdResults.Name = "tregrdResults"
        Me.tregrdResults.OptionsBehavior.AutoSelectAllInEditor = False
        Me.tregrdResults.OptionsBehavior.Editable = False
        Me.tregrdResults.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.tregrdResults.OptionsSelection.MultiSelect = True
        Me.tregrdResults.OptionsSelection.UseIndicatorForSelection = True
        Me.tregrdResults.OptionsView.ShowFocusedFrame = False
        Me.tregrdResults.OptionsView.ShowHorzLines = False
        Me.tregrdResults.OptionsView.ShowIndicator = False
        Me.tregrdResults.OptionsView.ShowVertLines = False
        Me.tregrdResults.Size = New System.Drawing.Size(1023, 356)
        Me.tregrdResults.TabIndex = 24
        '
        'colVentilator
        '
        Me.colVentilator.Caption = "Ventilator"
        Me.colVentilator.FieldName = "colVentilator"
        Me.colVentilator.Name = "colVentilator"
        Me.colVentilator.Visible = True
        Me.colVentilator.VisibleIndex = 0
        '
        'colSpeed
        '
        Me.colSpeed.Caption = "tr/min"
        Me.colSpeed.FieldName = "colSpeed"
        Me.colSpeed.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSpeed.Name = "colSpeed"
        Me.colSpeed.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.colSpeed.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.colSpeed.Visible = True
        Me.colSpeed.VisibleIndex = 2
        Me.colSpeed.Width = 50
        '
        'colVelocity
        '
        Me.colVelocity.Caption = "Velocity (m/s)"
        Me.colVelocity.FieldName = "colVelocity"
        Me.colVelocity.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colVelocity.Name = "colVelocity"
        Me.colVelocity.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.colVelocity.Visible = True
        Me.colVelocity.VisibleIndex = 3
        Me.colVelocity.Width = 50
        '
        'colAbsorbedPower
        '
        Me.colAbsorbedPower.Caption = "Abs. Power"
        Me.colAbsorbedPower.FieldName = "colAbsorbedPower"
        Me.colAbsorbedPower.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAbsorbedPower.Name = "colAbsorbedPower"
        Me.colAbsorbedPower.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.colAbsorbedPower.Visible = True
        Me.colAbsorbedPower.VisibleIndex = 4
        Me.colAbsorbedPower.Width = 50
        '
        'colFlow
        '
        Me.colFlow.Caption = "Flow"
        Me.colFlow.FieldName = "colFlow"
        Me.colFlow.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFlow.Name = "colFlow"
        Me.colFlow.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.colFlow.Visible = True
        Me.colFlow.VisibleIndex = 5
        Me.colFlow.Width = 50
        '
        'colSound
        '
        Me.colSound.Caption = "Lw (dBA)"
        Me.colSound.FieldName = "colSound"
        Me.colSound.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSound.Name = "colSound"
        Me.colSound.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal]
        Me.colSound.Visible = True
        Me.colSound.VisibleIndex = 6
        Me.colSound.Width = 50
        '
        'colTotalPressure
        '
        Me.colTotalPressure.Caption = "Total Pressure"
        Me.colTotalPressure.FieldName = "colTotalPressure"
        Me.colTotalPressure.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalPressure.Name = "colTotalPressure"
        Me.colTotalPressure.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.colTotalPressure.Visible = True
        Me.colTotalPressure.VisibleIndex = 7
        Me.colTotalPressure.Width = 50
        '
        'colDynamicPressure
        '
        Me.colDynamicPressure.AppearanceHeader.Options.UseTextOptions = True
        Me.colDynamicPressure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDynamicPressure.Caption = "Dyn. Pressure"
        Me.colDynamicPressure.FieldName = "colDynamicPressure"
        Me.colDynamicPressure.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDynamicPressure.Name = "colDynamicPressure"
        Me.colDynamicPressure.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.colDynamicPressure.Visible = True
        Me.colDynamicPressure.VisibleIndex = 8
        Me.colDynamicPressure.Width = 50
        '
        'colStaticPressure
        '
        Me.colStaticPressure.AppearanceCell.Options.UseTextOptions = True
        Me.colStaticPressure.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colStaticPressure.AppearanceHeader.Options.UseTextOptions = True
        Me.colStaticPressure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colStaticPressure.Caption = "Static Pressure"
        Me.colStaticPressure.FieldName = "colStaticPressure"
        Me.colStaticPressure.Name = "colStaticPressure"
        Me.colStaticPressure.Visible = True
        Me.colStaticPressure.VisibleIndex = 9
        Me.colStaticPressure.Width = 50
        '
        'colEfficiency
        '
        Me.colEfficiency.Caption = "Efficiency (%)"
        Me.colEfficiency.FieldName = "colEfficiency"
        Me.colEfficiency.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colEfficiency.Name = "colEfficiency"
        Me.colEfficiency.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal]
        Me.colEfficiency.Visible = True
        Me.colEfficiency.VisibleIndex = 10
        Me.colEfficiency.Width = 50
        '
        'colUnitPrice
        '
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal]
        Me.colUnitPrice.Width = 50
        '
        'colNRelevance
        '
        Me.colNRelevance.Caption = "N"
        Me.colNRelevance.FieldName = "colNRelevance"
        Me.colNRelevance.Name = "colNRelevance"
        Me.colNRelevance.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal]
        Me.colNRelevance.Visible = True
        Me.colNRelevance.VisibleIndex = 1
        Me.colNRelevance.Width = 20
        '
        'colDirectIndicator
        '
        Me.colDirectIndicator.Caption = "DD"
        Me.colDirectIndicator.FieldName = "colDirectIndicator"
        Me.colDirectIndicator.Name = "colDirectIndicator"
        Me.colDirectIndicator.Visible = True
        Me.colDirectIndicator.VisibleIndex = 11
        Me.colDirectIndicator.Width = 20
        '
        'grpProductRanges
        '
        Me.grpProductRanges.Controls.Add(Me.gcProductRanges)
        Me.grpProductRanges.Location = New System.Drawing.Point(4, 4)
        Me.grpProductRanges.LookAndFeel.SkinName = "Money Twins"
        Me.grpProductRanges.Name = "grpProductRanges"
        Me.grpProductRanges.Size = New System.Drawing.Size(125, 240)
        Me.grpProductRanges.TabIndex = 35
        Me.grpProductRanges.Text = "Product Ranges"
        '
        'grpDuty
        '
        Me.grpDuty.Controls.Add(Me.cmbVolumeType)
        Me.grpDuty.Controls.Add(Me.btnReset2)
        Me.grpDuty.Controls.Add(Me.btnSelect2)
        Me.grpDuty.Controls.Add(Me.lblPressureText)
        Me.grpDuty.Controls.Add(Me.txtPressure)
        Me.grpDuty.Controls.Add(Me.cmbPressureUnit)
        Me.grpDuty.Controls.Add(Me.txtVolume)
        Me.grpDuty.Controls.Add(Me.cmbMinDiameter)
        Me.grpDuty.Controls.Add(Me.cmbMaxDiameter)
        Me.grpDuty.Controls.Add(Me.cmbVolumeUnit)
        Me.grpDuty.Controls.Add(Me.lblDiameter)
        Me.grpDuty.Controls.Add(Me.lblVolume)
        Me.grpDuty.Location = New System.Drawing.Point(134, 4)
        Me.grpDuty.Name = "grpDuty"
        Me.grpDuty.Size = New System.Drawing.Size(241, 240)
        Me.grpDuty.TabIndex = 36
        Me.grpDuty.Text = "Volume and Pressure"
        '
        'cmbVolumeType
        '
        Me.cmbVolumeType.EditValue = "Actual"
        Me.cmbVolumeType.Location = New System.Drawing.Point(170, 29)
        Me.cmbVolumeType.Name = "cmbVolumeType"
        Me.cmbVolumeType.Properties.AllowFocused = False
        Me.cmbVolumeType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVolumeType.Properties.Items.AddRange(New Object() {"Actual", "Normal 0°C - DIN", "Normal 15°C - ISO"})
        Me.cmbVolumeType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbVolumeType.Size = New System.Drawing.Size(66, 20)
        Me.cmbVolumeType.TabIndex = 32
        '
        'btnReset2
        '
        Me.btnReset2.Location = New System.Drawing.Point(78, 209)
        Me.btnReset2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnReset2.Name = "btnReset2"
        Me.btnReset2.Size = New System.Drawing.Size(76, 24)
        Me.btnReset2.TabIndex = 31
        Me.btnReset2.Text = "Reset"
        '
        'btnSelect2
        '
        Me.btnSelect2.Location = New System.Drawing.Point(160, 209)
        Me.btnSelect2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSelect2.Name = "btnSelect2"
        Me.btnSelect2.Size = New System.Drawing.Size(76, 24)
        Me.btnSelect2.TabIndex = 30
        Me.btnSelect2.Text = "Select"
        '
        'grpOperatingConditions
        '
        Me.grpOperatingConditions.Controls.Add(Me.lblCalcDensityUnit)
        Me.grpOperatingConditions.Controls.Add(Me.txtDensity)
        Me.grpOperatingConditions.Controls.Add(Me.cmbAltitudeUnit)
        Me.grpOperatingConditions.Controls.Add(Me.lblDensity)
        Me.grpOperatingConditions.Controls.Add(Me.cmbTemperatureUnit)
        Me.grpOperatingConditions.Controls.Add(Me.lblTemperature)
        Me.grpOperatingConditions.Controls.Add(Me.cmbDensityUnit)
        Me.grpOperatingConditions.Controls.Add(Me.txtTemperature)
        Me.grpOperatingConditions.Controls.Add(Me.txtCalcDensity)
        Me.grpOperatingConditions.Controls.Add(Me.lblAltitude)
        Me.grpOperatingConditions.Controls.Add(Me.lblCalcDensity)
        Me.grpOperatingConditions.Controls.Add(Me.txtAltitude)
        Me.grpOperatingConditions.Location = New System.Drawing.Point(381, 4)
        Me.grpOperatingConditions.Name = "grpOperatingConditions"
        Me.grpOperatingConditions.Size = New System.Drawing.Size(224, 240)
        Me.grpOperatingConditions.TabIndex = 43
        Me.grpOperatingConditions.Text = "Operating Conditions"
        '
        'chtQuickView
        '
        Me.chtQuickView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtQuickView.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtQuickView.IsEnableHPan = False
        Me.chtQuickView.IsEnableHZoom = False
        Me.chtQuickView.IsEnableVPan = False
        Me.chtQuickView.IsEnableVZoom = False
        Me.chtQuickView.IsEnableWheelZoom = False
        Me.chtQuickView.IsShowContextMenu = False
        Me.chtQuickView.Location = New System.Drawing.Point(2, 22)
        Me.chtQuickView.Margin = New System.Windows.Forms.Padding(0)
        Me.chtQuickView.Name = "chtQuickView"
        Me.chtQuickView.ScrollGrace = 0
        Me.chtQuickView.ScrollMaxX = 0
        Me.chtQuickView.ScrollMaxY = 0
        Me.chtQuickView.ScrollMaxY2 = 0
        Me.chtQuickView.ScrollMinX = 0
        Me.chtQuickView.ScrollMinY = 0
        Me.chtQuickView.ScrollMinY2 = 0
        Me.chtQuickView.Size = New System.Drawing.Size(381, 216)
        Me.chtQuickView.TabIndex = 25
        Me.chtQuickView.Visible = False
        '
        'grpQuickView
        '
        Me.grpQuickView.Controls.Add(Me.chtQuickView)
        Me.grpQuickView.Controls.Add(Me.lblPleaseSelectFan)
        Me.grpQuickView.Location = New System.Drawing.Point(611, 4)
        Me.grpQuickView.Name = "grpQuickView"
        Me.grpQuickView.Size = New System.Drawing.Size(385, 240)
        Me.grpQuickView.TabIndex = 48
        Me.grpQuickView.Text = "Quick View"
        '
        'lblPleaseSelectFan
        '
        Me.lblPleaseSelectFan.Location = New System.Drawing.Point(142, 122)
        Me.lblPleaseSelectFan.Name = "lblPleaseSelectFan"
        Me.lblPleaseSelectFan.Size = New System.Drawing.Size(94, 13)
        Me.lblPleaseSelectFan.TabIndex = 26
        Me.lblPleaseSelectFan.Text = "Please Select A Fan"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.grpProductRanges)
        Me.PanelControl1.Controls.Add(Me.grpQuickView)
        Me.PanelControl1.Controls.Add(Me.grpDuty)
        Me.PanelControl1.Controls.Add(Me.grpOperatingConditions)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1023, 250)
        Me.PanelControl1.TabIndex = 54
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.tregrdResults)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 274)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1023, 356)
        Me.PanelControl2.TabIndex = 55
        '
        'frmSelection
        '
        Me.AcceptButton = Me.btnSelect2
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1023, 630)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.LookAndFeel.SkinName = "Money Twins"
        Me.KeyPreview = True
        Me.Name = "frmSelection"
        Me.Text = "Selection"
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSelectionOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSelectionOptions.ResumeLayout(False)
        Me.tabSelection.ResumeLayout(False)
        CType(Me.grpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelection.ResumeLayout(False)
        Me.grpSelection.PerformLayout()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomBladeAngle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomSpeed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelectionStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMotors.ResumeLayout(False)
        CType(Me.grpMotors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMotors.ResumeLayout(False)
        CType(Me.cmbSupply.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOperatingConditions.ResumeLayout(False)
        CType(Me.grpSomething, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAncillaries.ResumeLayout(False)
        CType(Me.grpAncillaries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAncillaries.ResumeLayout(False)
        CType(Me.chkAncillaries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConstruction.ResumeLayout(False)
        CType(Me.grpArrangement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpArrangement.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDischarge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDischarge.ResumeLayout(False)
        CType(Me.cmbDischarge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dischargeImgCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAltitudeUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTemperatureUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDensityUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCalcDensity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltitude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTemperature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDensity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arrangementImgCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVolume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPressure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMinDiameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaxDiameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcProductRanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvProductRanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPressureUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVolumeUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangesImgCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tregrdResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpProductRanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProductRanges.ResumeLayout(False)
        CType(Me.grpDuty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDuty.ResumeLayout(False)
        Me.grpDuty.PerformLayout()
        CType(Me.cmbVolumeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOperatingConditions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOperatingConditions.ResumeLayout(False)
        Me.grpOperatingConditions.PerformLayout()
        CType(Me.grpQuickView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpQuickView.ResumeLayout(False)
        Me.grpQuickView.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
