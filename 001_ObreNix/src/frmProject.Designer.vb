<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProject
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProject))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnClearSelected = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClearAll = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnClose = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.btnViewTechnical = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tlProject = New DevExpress.XtraTreeList.TreeList()
        Me.colDescription = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDiameter = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSpeed = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colReference = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colQuantity = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.spnQuantity = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colPrice = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTotalPrice = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.dlgXMLOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgXMLSave = New System.Windows.Forms.SaveFileDialog()
        Me.lblCustomerContact = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuoteNumber = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.txtContact = New DevExpress.XtraEditors.TextEdit()
        Me.txtDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblProjectName = New DevExpress.XtraEditors.LabelControl()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblNotes = New DevExpress.XtraEditors.LabelControl()
        Me.txtProjectName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.txtQuoteNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.txtNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.txtTelephone = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpProjectAndCustomerInformation = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProjectName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuoteNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpProjectAndCustomerInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProjectAndCustomerInformation.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.AllowMoveBarOnToolbar = False
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnClose, Me.btnOpen, Me.btnSave, Me.btnViewTechnical, Me.btnPrint, Me.btnClearSelected, Me.btnClearAll})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 8
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnClearSelected), New DevExpress.XtraBars.LinkPersistInfo(Me.btnClearAll, True)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnClearSelected
        '
        Me.btnClearSelected.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnClearSelected.Caption = "Clear selected"
        Me.btnClearSelected.Glyph = CType(resources.GetObject("btnClearSelected.Glyph"), System.Drawing.Image)
        Me.btnClearSelected.Id = 6
        Me.btnClearSelected.Name = "btnClearSelected"
        Me.btnClearSelected.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnClearAll
        '
        Me.btnClearAll.Caption = "Clear all"
        Me.btnClearAll.Glyph = CType(resources.GetObject("btnClearAll.Glyph"), System.Drawing.Image)
        Me.btnClearAll.Id = 7
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnClose), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrint, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnViewTechnical, True)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.Text = "Main menu"
        '
        'btnClose
        '
        Me.btnClose.Caption = "Close"
        Me.btnClose.Glyph = CType(resources.GetObject("btnClose.Glyph"), System.Drawing.Image)
        Me.btnClose.Id = 0
        Me.btnClose.Name = "btnClose"
        Me.btnClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.Glyph = CType(resources.GetObject("btnOpen.Glyph"), System.Drawing.Image)
        Me.btnOpen.Id = 1
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.Glyph = CType(resources.GetObject("btnSave.Glyph"), System.Drawing.Image)
        Me.btnSave.Id = 2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Print Preview"
        Me.btnPrint.Glyph = CType(resources.GetObject("btnPrint.Glyph"), System.Drawing.Image)
        Me.btnPrint.Id = 5
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnViewTechnical
        '
        Me.btnViewTechnical.Caption = "View Technical Information"
        Me.btnViewTechnical.Glyph = CType(resources.GetObject("btnViewTechnical.Glyph"), System.Drawing.Image)
        Me.btnViewTechnical.Id = 4
        Me.btnViewTechnical.Name = "btnViewTechnical"
        Me.btnViewTechnical.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(939, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 605)
        Me.barDockControlBottom.Size = New System.Drawing.Size(939, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 581)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(939, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 581)
        '
        'tlProject
        '
        Me.tlProject.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlProject.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colDescription, Me.colDiameter, Me.colSpeed, Me.colReference, Me.colQuantity, Me.colPrice, Me.colTotalPrice, Me.colID})
        Me.tlProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlProject.Location = New System.Drawing.Point(0, 0)
        Me.tlProject.LookAndFeel.SkinName = "McSkin"
        Me.tlProject.Name = "tlProject"
        Me.tlProject.OptionsView.ShowSummaryFooter = True
        Me.tlProject.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.spnQuantity})
        Me.tlProject.Size = New System.Drawing.Size(939, 364)
        Me.tlProject.TabIndex = 25
        '
        'colDescription
        '
        Me.colDescription.Caption = "Model"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.OptionsColumn.AllowFocus = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 227
        '
        'colDiameter
        '
        Me.colDiameter.Caption = "Diameter"
        Me.colDiameter.FieldName = "Diameter"
        Me.colDiameter.Name = "colDiameter"
        Me.colDiameter.OptionsColumn.AllowEdit = False
        Me.colDiameter.OptionsColumn.AllowFocus = False
        Me.colDiameter.Visible = True
        Me.colDiameter.VisibleIndex = 3
        Me.colDiameter.Width = 117
        '
        'colSpeed
        '
        Me.colSpeed.Caption = "Speed"
        Me.colSpeed.FieldName = "Speed"
        Me.colSpeed.Name = "colSpeed"
        Me.colSpeed.OptionsColumn.AllowEdit = False
        Me.colSpeed.OptionsColumn.AllowFocus = False
        Me.colSpeed.Visible = True
        Me.colSpeed.VisibleIndex = 4
        Me.colSpeed.Width = 147
        '
        'colReference
        '
        Me.colReference.Caption = "Reference"
        Me.colReference.FieldName = "Reference"
        Me.colReference.Name = "colReference"
        Me.colReference.Visible = True
        Me.colReference.VisibleIndex = 0
        Me.colReference.Width = 84
        '
        'colQuantity
        '
        Me.colQuantity.AppearanceCell.Options.UseTextOptions = True
        Me.colQuantity.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.ColumnEdit = Me.spnQuantity
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 1
        Me.colQuantity.Width = 52
        '
        'spnQuantity
        '
        Me.spnQuantity.Appearance.Options.UseTextOptions = True
        Me.spnQuantity.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.spnQuantity.AutoHeight = False
        Me.spnQuantity.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spnQuantity.IsFloatValue = False
        Me.spnQuantity.Mask.EditMask = "N00"
        Me.spnQuantity.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.spnQuantity.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnQuantity.Name = "spnQuantity"
        '
        'colPrice
        '
        Me.colPrice.AllNodesSummary = True
        Me.colPrice.AppearanceCell.Options.UseTextOptions = True
        Me.colPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPrice.Caption = "Price"
        Me.colPrice.FieldName = "Price"
        Me.colPrice.Format.FormatString = "N2"
        Me.colPrice.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrice.Name = "colPrice"
        Me.colPrice.OptionsColumn.AllowEdit = False
        Me.colPrice.OptionsColumn.AllowFocus = False
        Me.colPrice.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colPrice.SummaryFooterStrFormat = "{0:N2}"
        Me.colPrice.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal]
        Me.colPrice.Visible = True
        Me.colPrice.VisibleIndex = 5
        Me.colPrice.Width = 99
        '
        'colTotalPrice
        '
        Me.colTotalPrice.AllNodesSummary = True
        Me.colTotalPrice.AppearanceCell.Options.UseTextOptions = True
        Me.colTotalPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalPrice.Caption = "Total Price"
        Me.colTotalPrice.FieldName = "TotalPrice"
        Me.colTotalPrice.Format.FormatString = "N2"
        Me.colTotalPrice.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalPrice.Name = "colTotalPrice"
        Me.colTotalPrice.OptionsColumn.AllowEdit = False
        Me.colTotalPrice.OptionsColumn.AllowFocus = False
        Me.colTotalPrice.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum
        Me.colTotalPrice.SummaryFooterStrFormat = "{0:N2}"
        Me.colTotalPrice.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Decimal]
        Me.colTotalPrice.Visible = True
        Me.colTotalPrice.VisibleIndex = 6
        Me.colTotalPrice.Width = 94
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'dlgXMLOpen
        '
        Me.dlgXMLOpen.FileName = "OpenFileDialog1"
        '
        'lblCustomerContact
        '
        Me.lblCustomerContact.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerContact.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustomerContact.Location = New System.Drawing.Point(450, 28)
        Me.lblCustomerContact.Name = "lblCustomerContact"
        Me.lblCustomerContact.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomerContact.TabIndex = 44
        Me.lblCustomerContact.Text = "Customer Contact"
        '
        'lblDate
        '
        Me.lblDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(13, 80)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(23, 13)
        Me.lblDate.TabIndex = 35
        Me.lblDate.Text = "Date"
        '
        'lblQuoteNumber
        '
        Me.lblQuoteNumber.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuoteNumber.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuoteNumber.Location = New System.Drawing.Point(13, 54)
        Me.lblQuoteNumber.Name = "lblQuoteNumber"
        Me.lblQuoteNumber.Size = New System.Drawing.Size(70, 13)
        Me.lblQuoteNumber.TabIndex = 33
        Me.lblQuoteNumber.Text = "Quote Number"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(623, 81)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.txtAddress.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtAddress.Size = New System.Drawing.Size(282, 95)
        Me.txtAddress.TabIndex = 41
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(623, 25)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(282, 20)
        Me.txtContact.TabIndex = 38
        '
        'txtDate
        '
        Me.txtDate.EditValue = Nothing
        Me.txtDate.Location = New System.Drawing.Point(147, 77)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDate.Size = New System.Drawing.Size(287, 20)
        Me.txtDate.TabIndex = 36
        '
        'lblProjectName
        '
        Me.lblProjectName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProjectName.Location = New System.Drawing.Point(13, 28)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(64, 13)
        Me.lblProjectName.TabIndex = 32
        Me.lblProjectName.Text = "Project Name"
        '
        'lblAddress
        '
        Me.lblAddress.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddress.Location = New System.Drawing.Point(450, 83)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(39, 13)
        Me.lblAddress.TabIndex = 43
        Me.lblAddress.Text = "Address"
        '
        'lblNotes
        '
        Me.lblNotes.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotes.Location = New System.Drawing.Point(13, 105)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(28, 13)
        Me.lblNotes.TabIndex = 45
        Me.lblNotes.Text = "Notes"
        '
        'txtProjectName
        '
        Me.txtProjectName.Location = New System.Drawing.Point(147, 25)
        Me.txtProjectName.Name = "txtProjectName"
        Me.txtProjectName.Size = New System.Drawing.Size(287, 20)
        Me.txtProjectName.TabIndex = 31
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(623, 51)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(282, 20)
        Me.txtCompany.TabIndex = 40
        '
        'txtQuoteNumber
        '
        Me.txtQuoteNumber.Location = New System.Drawing.Point(147, 51)
        Me.txtQuoteNumber.Name = "txtQuoteNumber"
        Me.txtQuoteNumber.Size = New System.Drawing.Size(287, 20)
        Me.txtQuoteNumber.TabIndex = 34
        '
        'lblTelephone
        '
        Me.lblTelephone.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephone.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelephone.Location = New System.Drawing.Point(450, 185)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 46
        Me.lblTelephone.Text = "Telephone"
        '
        'lblCompany
        '
        Me.lblCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompany.Location = New System.Drawing.Point(450, 54)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(45, 13)
        Me.lblCompany.TabIndex = 39
        Me.lblCompany.Text = "Company"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(147, 103)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Properties.LookAndFeel.SkinName = "Office 2007 Black"
        Me.txtNotes.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNotes.Size = New System.Drawing.Size(287, 99)
        Me.txtNotes.TabIndex = 37
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(623, 182)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(282, 20)
        Me.txtTelephone.TabIndex = 42
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.grpProjectAndCustomerInformation)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 24)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Size = New System.Drawing.Size(939, 217)
        Me.PanelControl1.TabIndex = 47
        '
        'grpProjectAndCustomerInformation
        '
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtNotes)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtTelephone)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblProjectName)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtDate)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblCompany)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblAddress)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtProjectName)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtContact)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblTelephone)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblNotes)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblCustomerContact)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtAddress)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtQuoteNumber)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblQuoteNumber)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.lblDate)
        Me.grpProjectAndCustomerInformation.Controls.Add(Me.txtCompany)
        Me.grpProjectAndCustomerInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpProjectAndCustomerInformation.Location = New System.Drawing.Point(4, 4)
        Me.grpProjectAndCustomerInformation.Name = "grpProjectAndCustomerInformation"
        Me.grpProjectAndCustomerInformation.Size = New System.Drawing.Size(931, 209)
        Me.grpProjectAndCustomerInformation.TabIndex = 49
        Me.grpProjectAndCustomerInformation.Text = "Project && Customer Information"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.tlProject)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 241)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(939, 364)
        Me.PanelControl2.TabIndex = 48
        '
        'frmProject
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 630)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.KeyPreview = True
        Me.Name = "frmProject"
        Me.Text = "Project"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProjectName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuoteNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpProjectAndCustomerInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProjectAndCustomerInformation.ResumeLayout(False)
        Me.grpProjectAndCustomerInformation.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents tlProject As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colDescription As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDiameter As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSpeed As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colReference As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colQuantity As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents spnQuantity As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colPrice As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTotalPrice As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents btnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnViewTechnical As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClearSelected As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClearAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlgXMLOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgXMLSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTelephone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProjectName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustomerContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtQuoteNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblQuoteNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblProjectName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpProjectAndCustomerInformation As DevExpress.XtraEditors.GroupControl

End Class
