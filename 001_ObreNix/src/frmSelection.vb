' Declares a DevExpress form that lays out its controls through InitializeComponent when
' constructed and releases its designer component container on disposal. Its fields hold the unit
' lookups, the product-range grid, the quick-view chart and the buttons, plus selection state: a
' results list, selection information, a group string, a density override and a cancel flag.
Imports Drabetec.Cheetah2.ObreNix.dsObreNix
Imports Drabetec.Cheetah2
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSelection
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' In VB the field initializers below, including SelectEngine, myResults and myInfo, run
        ' right after MyBase.New and before InitializeComponent, so they already exist when the
        ' layout is built.
        MyBase.New()

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; on the finalizer path
        ' disposing is False and they are skipped.
        If disposing Then
            ' The container can be Nothing, so it is checked before disposing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths, after the components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbPressureUnit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbVolumeUnit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colSound As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents gcProductRanges As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvProductRanges As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFanGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFanGroupDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFanImage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents grpDuty As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpProductRanges As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpOperatingConditions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents colFlow As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents chtQuickView As ZedGraph.ZedGraphControl
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents grpQuickView As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSelect2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPleaseSelectFan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnReset2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colNRelevance As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDirectIndicator As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents cmbVolumeType As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Starts as an empty list rather than Nothing.
    ''' </summary>
    Private myResults As ArrayList = New ArrayList
    Private myInfo As SelectionInformation = New SelectionInformation
    Private myGroups As String
    ''' <summary>
    ''' The trailing ! makes this a Single literal, so the override starts at zero.
    ''' </summary>
    Private calcDensityOverride As Single = 0.0!
    Private Canceled As Boolean = False

#End Region

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to this engine's events, and the engine is created
    ''' with the form.
    ''' </summary>
    Private WithEvents SelectEngine As New Drabetec.Cheetah2.ObreNix.Selection
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned.
    ''' </summary>
    Private FanRanges As tFanGroupsDataTable
    Private m_selection As GridCheckMarksSelection

End Class
