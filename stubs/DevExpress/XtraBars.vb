' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars): a BarManager's bars are shown
' as ToolStrips in their dock controls on the form; a click on a button raises its ItemClick.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    <Flags()>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
    End Enum

    Public Enum BarMdiMenuMergeStyle
        Always
        WhenChildActivated
        OnlyWhenChildMaximized
        Never
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As BarItem

        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

#Region "Items"

    ''' <summary>
    ''' A command of a bar. Caption, Glyph, Enabled and Down show on every button made for it.
    ''' </summary>
    Public Class BarItem
        Inherits Component

        Private _Caption As String = ""
        Private _Glyph As Image
        Private _Enabled As Boolean = True
        Friend Manager As BarManager
        Friend ReadOnly Buttons As New List(Of ToolStripButton)

        Public Event ItemClick As ItemClickEventHandler

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Alignment As BarItemLinkAlignment

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(ByVal value As String)
                _Caption = If(value, "")
                UpdateButtons()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return _Glyph
            End Get
            Set(ByVal value As Image)
                _Glyph = value
                UpdateButtons()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(ByVal value As Boolean)
                _Enabled = value
                UpdateButtons()
            End Set
        End Property

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Overridable Sub UpdateButtons()
            For Each b As ToolStripButton In Buttons
                b.Text = _Caption
                b.Image = _Glyph
                b.Enabled = _Enabled
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Private _Down As Boolean

        Public Property GroupIndex As Integer
        Public Property AllowAllUp As Boolean
        Public Property DropDownEnabled As Boolean = True

        ''' <summary>
        ''' Shows the button pressed; pressing one releases the others of its GroupIndex.
        ''' </summary>
        Public Property Down As Boolean
            Get
                Return _Down
            End Get
            Set(ByVal value As Boolean)
                _Down = value
                If value AndAlso GroupIndex > 0 AndAlso Manager IsNot Nothing Then
                    For Each other As BarButtonItem In Manager.Items.OfType(Of BarButtonItem)()
                        If other IsNot Me AndAlso other.GroupIndex = GroupIndex Then other.Down = False
                    Next
                End If
                UpdateButtons()
            End Set
        End Property

        Friend Overrides Sub UpdateButtons()
            MyBase.UpdateButtons()
            For Each b As ToolStripButton In Buttons
                b.Checked = _Down
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A link of an item on a bar, with the link's own paint style and group start.
    ''' </summary>
    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public ReadOnly Property UserDefine As BarLinkUserDefines
        Public ReadOnly Property PaintStyle As BarItemPaintStyle

        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.UserDefine = userDefine
            Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(ByVal userDefine As BarLinkUserDefines, ByVal item As BarItem, ByVal caption As String, ByVal beginGroup As Boolean, ByVal mostRecentlyUsed As Boolean, ByVal visible As Boolean, ByVal width As Integer, ByVal glyph As Image, ByVal paintStyle As BarItemPaintStyle)
            ' This stub drops caption, mostRecentlyUsed, visible, width and glyph, so a link's own
            ' caption, glyph, width or hidden state never reaches its button; DevExpress keeps
            ' them on the link.
            Me.New(userDefine, item, paintStyle)
            Me.BeginGroup = beginGroup
        End Sub

        ''' <summary>
        ''' Makes the button shown for this link on a bar.
        ''' </summary>
        Friend Function CreateButton() As ToolStripButton
            Dim style As BarItemPaintStyle = If((UserDefine And BarLinkUserDefines.PaintStyle) <> 0, PaintStyle, Item.PaintStyle)
            Dim b As New ToolStripButton With {.TextImageRelation = TextImageRelation.ImageBeforeText}
            If Item.Glyph Is Nothing OrElse style = BarItemPaintStyle.Caption Then
                b.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf style = BarItemPaintStyle.CaptionGlyph Then
                b.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                b.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
            If Item.Alignment = BarItemLinkAlignment.Right Then b.Alignment = ToolStripItemAlignment.Right
            Dim target As BarItem = Item
            AddHandler b.Click, Sub(s, e) If target.Enabled Then target.PerformClick()
            Item.Buttons.Add(b)
            Item.UpdateButtons()
            Return b
        End Function
    End Class

#End Region

#Region "Bars and manager"

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>
    ''' A toolbar: its links are shown as a ToolStrip in the dock control of its DockStyle, or in
    ''' its StandaloneBarDockControl.
    ''' </summary>
    Public Class Bar
        Inherits Component

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property FloatLocation As Point
        Public Property BarItemHorzIndent As Integer
        Public Property BarItemVertIndent As Integer
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property LinksPersistInfo As New NotifyingCollection(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New BarOptions

        Friend Function CreateToolStrip() As ToolStrip
            Dim strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = Windows.Forms.DockStyle.Top, .Text = Text}
            For Each link As LinkPersistInfo In LinksPersistInfo
                If link.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                strip.Items.Add(link.CreateButton())
            Next
            Return strip
        End Function
    End Class

    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
    End Class

    Public Class DockingAppearances
        Public ReadOnly Property ActiveTab As New AppearanceObject
        Public ReadOnly Property Tabs As New AppearanceObject
    End Class

    ''' <summary>
    ''' This stub keeps the LookAndFeel, bar properties and docking appearances but applies them to
    ''' nothing, unlike DevExpress, where the controller styles the bars it is assigned to.
    ''' </summary>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property PropertiesBar As New BarManagerProperties
        Public ReadOnly Property AppearancesDocking As New DockingAppearances

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DefaultBarAndDockingController
        Inherits Component

        Public ReadOnly Property Controller As New BarAndDockingController

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class BarItems
        Inherits NotifyingCollection(Of BarItem)
    End Class

    ''' <summary>
    ''' Owns the bars and items of a form. At EndInit each bar is put on the form as a toolbar.
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Bars As New NotifyingCollection(Of Bar)
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property DockControls As New NotifyingCollection(Of BarDockControl)
        Public Property Form As Control
        Public Property Controller As BarAndDockingController
        Public Property MainMenu As Bar
        Public Property MaxItemId As Integer
        Public Property MdiMenuMergeStyle As BarMdiMenuMergeStyle
        Public Property AllowCustomization As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) Items.ToList.ForEach(Sub(i) i.Manager = Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Bars go on their dock controls only in the order of Bars. DockRow, DockCol,
            ' OptionsBar and the manager's Allow settings have no effect in this stub, while
            ' DevExpress arranges bars by DockRow and DockCol.
            For Each b As Bar In Bars
                Dim host As BarDockControl = b.StandaloneBarDockControl
                If b.DockStyle <> BarDockStyle.Standalone OrElse host Is Nothing Then
                    ' In this stub a bar with DockStyle None lands in the top dock control, while
                    ' DevExpress shows it floating at FloatLocation.
                    Dim dock As DockStyle = DockStyle.Top
                    Select Case b.DockStyle
                        Case BarDockStyle.Bottom : dock = DockStyle.Bottom
                        Case BarDockStyle.Left : dock = DockStyle.Left
                        Case BarDockStyle.Right : dock = DockStyle.Right
                    End Select
                    host = DockControls.FirstOrDefault(Function(c) c.Dock = dock AndAlso Not TypeOf c Is StandaloneBarDockControl)
                End If
                If host IsNot Nothing Then host.AddBar(b.CreateToolStrip())
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A strip of the form that holds toolbars; it takes the height of the toolbars it holds.
    ''' </summary>
    Public Class BarDockControl
        Inherits Control

        Friend Sub AddBar(ByVal strip As ToolStrip)
            Controls.Add(strip)
            Dim h As Integer = 0
            For Each c As Control In Controls
                h += c.PreferredSize.Height
            Next
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then
                Width = strip.PreferredSize.Width
            Else
                Height = h
            End If
        End Sub
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

#End Region

End Namespace
