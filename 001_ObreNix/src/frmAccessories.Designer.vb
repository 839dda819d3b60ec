<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessories
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccessories))
        Me.btnNone = New DevExpress.XtraEditors.SimpleButton
        Me.btnAll = New DevExpress.XtraEditors.SimpleButton
        Me.chkAncillaries = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.grpAccessories = New DevExpress.XtraEditors.GroupControl
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem
        Me.btnCancel = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        CType(Me.chkAncillaries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAccessories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAccessories.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnNone
        '
        Me.btnNone.Location = New System.Drawing.Point(364, 52)
        Me.btnNone.LookAndFeel.SkinName = "Sharp Plus"
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(66, 21)
        Me.btnNone.TabIndex = 5
        Me.btnNone.Text = "None"
        '
        'btnAll
        '
        Me.btnAll.Location = New System.Drawing.Point(364, 25)
        Me.btnAll.LookAndFeel.SkinName = "Sharp Plus"
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(66, 21)
        Me.btnAll.TabIndex = 4
        Me.btnAll.Text = "All"
        '
        'chkAncillaries
        '
        Me.chkAncillaries.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkAncillaries.CheckOnClick = True
        Me.chkAncillaries.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkAncillaries.HorizontalScrollbar = True
        Me.chkAncillaries.Location = New System.Drawing.Point(2, 22)
        Me.chkAncillaries.LookAndFeel.SkinName = "Office 2007 Black"
        Me.chkAncillaries.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkAncillaries.Name = "chkAncillaries"
        Me.chkAncillaries.Size = New System.Drawing.Size(356, 240)
        Me.chkAncillaries.TabIndex = 3
        '
        'grpAccessories
        '
        Me.grpAccessories.Controls.Add(Me.chkAncillaries)
        Me.grpAccessories.Controls.Add(Me.btnNone)
        Me.grpAccessories.Controls.Add(Me.btnAll)
        Me.grpAccessories.Location = New System.Drawing.Point(4, 29)
        Me.grpAccessories.Name = "grpAccessories"
        Me.grpAccessories.Size = New System.Drawing.Size(435, 264)
        Me.grpAccessories.TabIndex = 6
        Me.grpAccessories.Text = "Select your accessories"
        '
        'BarManager1
        '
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
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCancel, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnSave
        '
        Me.btnSave.Caption = "&Save"
        Me.btnSave.Glyph = CType(resources.GetObject("btnSave.Glyph"), System.Drawing.Image)
        Me.btnSave.Id = 1
        Me.btnSave.Name = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.Caption = "&Cancel"
        Me.btnCancel.Glyph = CType(resources.GetObject("btnCancel.Glyph"), System.Drawing.Image)
        Me.btnCancel.Id = 0
        Me.btnCancel.Name = "btnCancel"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(444, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 296)
        Me.barDockControlBottom.Size = New System.Drawing.Size(444, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 272)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(444, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 272)
        '
        'frmAccessories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 296)
        Me.Controls.Add(Me.grpAccessories)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAccessories"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accessories"
        CType(Me.chkAncillaries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAccessories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAccessories.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAncillaries As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents grpAccessories As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
End Class
