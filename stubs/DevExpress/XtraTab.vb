' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTab, DevExpress.XtraTabbedMdi): tab
' pages with a header strip of buttons, and MDI children of a form shown as tabs.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top
        Bottom
        Left
        Right
    End Enum

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    ''' <summary>
    ''' A page of an XtraTabControl; hidden pages (PageVisible False) have no header.
    ''' </summary>
    Public Class XtraTabPage
        Inherits Panel

        Private _PageVisible As Boolean = True
        Friend Owner As XtraTabControl

        Public Property PageVisible As Boolean
            Get
                Return _PageVisible
            End Get
            Set(ByVal value As Boolean)
                _PageVisible = value
                If Owner IsNot Nothing Then Owner.RefreshPages()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Owner IsNot Nothing Then Owner.RefreshPages()
        End Sub
    End Class

    ''' <summary>
    ''' Shows the selected page; a header strip above offers the visible pages unless
    ''' ShowTabHeader is False.
    ''' </summary>
    Public Class XtraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Header As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top}
        Private _SelectedTabPage As XtraTabPage
        Private _ShowTabHeader As DefaultBoolean = DefaultBoolean.Default

        Public ReadOnly Property TabPages As New NotifyingCollection(Of XtraTabPage)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            Controls.Add(Header)
            AddHandler TabPages.Changed, Sub(s, e) RefreshPages()
        End Sub

        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _ShowTabHeader
            End Get
            Set(ByVal value As DefaultBoolean)
                _ShowTabHeader = value
                RefreshPages()
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return _SelectedTabPage
            End Get
            Set(ByVal value As XtraTabPage)
                _SelectedTabPage = value
                RefreshPages()
            End Set
        End Property

        ''' <summary>
        ''' Puts the pages in the control, shows the selected one (the first visible page when none
        ''' is) and rebuilds the header.
        ''' </summary>
        Friend Sub RefreshPages()
            If _SelectedTabPage Is Nothing OrElse Not TabPages.Contains(_SelectedTabPage) OrElse Not _SelectedTabPage.PageVisible Then
                _SelectedTabPage = TabPages.FirstOrDefault(Function(p) p.PageVisible)
            End If
            Header.Items.Clear()
            For Each page As XtraTabPage In TabPages
                page.Owner = Me
                If page.Parent IsNot Me Then
                    page.Dock = DockStyle.Fill
                    Controls.Add(page)
                    page.BringToFront()
                End If
                page.Visible = (page Is _SelectedTabPage)
                If page.PageVisible Then
                    Dim p As XtraTabPage = page
                    Dim b As New ToolStripButton(page.Text) With {.Checked = (page Is _SelectedTabPage)}
                    AddHandler b.Click, Sub(s, e) SelectedTabPage = p
                    Header.Items.Add(b)
                End If
            Next
            Header.Visible = (_ShowTabHeader <> DefaultBoolean.False)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTabbedMdi

    ''' <summary>
    ''' Shows the MDI children of MdiParent one at a time, each filling the MDI area without a
    ''' border, with a strip of tab buttons to switch between them (the top child's is pressed)
    ''' and a button that closes the active child.
    ''' </summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
        Private _MdiParent As Form
        Private Client As MdiClient
        Private Arranging As Boolean

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New XtraTab.PageAppearance
        Public Property AllowDragDrop As DefaultBoolean
        Public Property BorderStyle As BorderStyles
        Public Property Controller As XtraBars.BarAndDockingController
        Public Property HeaderLocation As XtraTab.TabHeaderLocation
        Public Property ShowHeaderFocus As DefaultBoolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Dim closeButton As New ToolStripButton("×") With {.Alignment = ToolStripItemAlignment.Right}
            AddHandler closeButton.Click, Sub(s, e) If _MdiParent?.ActiveMdiChild IsNot Nothing Then _MdiParent.ActiveMdiChild.Close()
            Strip.Items.Add(closeButton)
        End Sub

        Public Property MdiParent As Form
            Get
                Return _MdiParent
            End Get
            Set(ByVal value As Form)
                If _MdiParent IsNot Nothing Then RemoveHandler _MdiParent.MdiChildActivate, AddressOf Arrange
                _MdiParent = value
                If value IsNot Nothing Then AddHandler value.MdiChildActivate, AddressOf Arrange
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Puts the tab strip on the parent form, at its top or bottom edge.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _MdiParent Is Nothing Then Return
            Strip.Dock = If(HeaderLocation = XtraTab.TabHeaderLocation.Bottom, DockStyle.Bottom, DockStyle.Top)
            _MdiParent.Controls.Add(Strip)
            Arrange(Nothing, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Gives each child a tab and the whole MDI area, and presses the tab of the child on top.
        ''' Runs when a child is activated, added or brought to front, and when the area resizes.
        ''' </summary>
        Private Sub Arrange(ByVal sender As Object, ByVal e As EventArgs)
            If Arranging OrElse _MdiParent Is Nothing Then Return
            If Client Is Nothing Then
                Client = _MdiParent.Controls.OfType(Of MdiClient).FirstOrDefault
                If Client Is Nothing Then Return
                AddHandler Client.Layout, AddressOf Arrange
            End If
            Arranging = True
            Dim children As List(Of Form) = Client.Controls.OfType(Of Form).ToList
            For Each child As Form In children
                If Not Strip.Items.OfType(Of ToolStripButton).Any(Function(b) b.Tag Is child) Then AddTab(child)
                If child.Bounds <> Client.ClientRectangle Then child.Bounds = Client.ClientRectangle
            Next
            Dim top As Form = children.FirstOrDefault(Function(f) f.Visible)
            For Each b As ToolStripButton In Strip.Items.OfType(Of ToolStripButton)()
                If b.Tag IsNot Nothing Then b.Checked = (b.Tag Is top)
            Next
            Arranging = False
        End Sub

        Private Sub AddTab(ByVal child As Form)
            child.FormBorderStyle = FormBorderStyle.None
            child.WindowState = FormWindowState.Normal
            Dim tab As New ToolStripButton(child.Text) With {.Tag = child}
            AddHandler tab.Click, Sub(s, a)
                                      child.Activate()
                                      child.BringToFront()
                                  End Sub
            AddHandler child.TextChanged, Sub(s, a) tab.Text = child.Text
            AddHandler child.Disposed, Sub(s, a)
                                           Strip.Items.Remove(tab)
                                           tab.Dispose()
                                       End Sub
            Strip.Items.Insert(Strip.Items.Count - 1, tab)
        End Sub
    End Class

End Namespace
