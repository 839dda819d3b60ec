' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList): a TreeList written over
' a System.Windows.Forms.DataGridView for ObreNix. Child nodes show indented under their parent,
' sorted columns order each level, editable columns are edited in place and the summary footer
' shows the column sums.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    ''' <summary>
    ''' Only None and Sum exist in this stub, so the footer can only show sums; the DevExpress enum
    ''' also has kinds such as Count, Min, Max, Average and Custom.
    ''' </summary>
    Public Enum SummaryItemType
        None
        Sum
    End Enum

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal node As TreeListNode)
            Me.Node = node
        End Sub

        Public ReadOnly Property Node As TreeListNode
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As TreeListColumn, ByVal node As TreeListNode)
            Me.Column = column
            Me.Node = node
        End Sub

        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property Node As TreeListNode
    End Class

    ''' <summary>
    ''' Raised before a cell is shown; CellText may be changed.
    ''' </summary>
    Public Class CustomDrawNodeCellEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' The stub's arguments carry only the column, the value and the text, and the event only
        ''' changes the text shown; in DevExpress these arguments also give the node, the Graphics
        ''' and bounds to draw with, and a Handled flag for drawing the cell yourself.
        ''' </summary>
        Public Sub New(ByVal column As TreeListColumn, ByVal cellValue As Object, ByVal cellText As String)
            Me.Column = column
            Me.CellValue = cellValue
            Me.CellText = cellText
        End Sub

        Public ReadOnly Property Column As TreeListColumn
        Public ReadOnly Property CellValue As Object
        Public Property CellText As String
    End Class

    ''' <summary>
    ''' Raised before a footer cell is shown; Text may be changed.
    ''' </summary>
    Public Class CustomDrawFooterCellEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As TreeListColumn, ByVal text As String)
            Me.Column = column
            Me.Text = text
        End Sub

        Public ReadOnly Property Column As TreeListColumn
        Public Property Text As String
    End Class

    Public Class TreeListOptionsBehavior
        Private ReadOnly _Owner As TreeList
        Private _Editable As Boolean = True

        Friend Sub New(ByVal owner As TreeList)
            _Owner = owner
        End Sub

        ''' <summary>
        ''' The stub stores AutoSelectAllInEditor but never reads it, so it has no effect on the
        ''' in-place editor.
        ''' </summary>
        Public Property AutoSelectAllInEditor As Boolean = True

        Public Property Editable As Boolean
            Get
                Return _Editable
            End Get
            Set(ByVal value As Boolean)
                _Editable = value
                _Owner.OnColumnsChanged()
            End Set
        End Property
    End Class

    Public Class TreeListOptionsSelection
        Private ReadOnly _Owner As TreeList
        Private _MultiSelect As Boolean

        Friend Sub New(ByVal owner As TreeList)
            _Owner = owner
        End Sub

        ''' <summary>
        ''' The stub stores these two flags but never reads them; in DevExpress they change how the
        ''' focused cell and the selection are drawn.
        ''' </summary>
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property UseIndicatorForSelection As Boolean

        Public Property MultiSelect As Boolean
            Get
                Return _MultiSelect
            End Get
            Set(ByVal value As Boolean)
                _MultiSelect = value
                _Owner.ApplyOptions()
            End Set
        End Property
    End Class

    Public Class TreeListOptionsView
        Private ReadOnly _Owner As TreeList
        Private _ShowSummaryFooter As Boolean

        Friend Sub New(ByVal owner As TreeList)
            _Owner = owner
        End Sub

        ''' <summary>
        ''' The stub stores these view flags but never reads them. Row headers are always hidden and
        ''' the grid lines never change, whereas in DevExpress these flags show or hide the focus
        ''' frame, the indicator column and the grid lines.
        ''' </summary>
        Public Property ShowFocusedFrame As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True

        Public Property ShowSummaryFooter As Boolean
            Get
                Return _ShowSummaryFooter
            End Get
            Set(ByVal value As Boolean)
                _ShowSummaryFooter = value
                _Owner.ApplyOptions()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The selected nodes, in the order they are shown. Without MultiSelect it holds the focused
    ''' node.
    ''' </summary>
    Public Class TreeListMultiSelection
        Private ReadOnly _Owner As TreeList

        Friend Sub New(ByVal owner As TreeList)
            _Owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _Owner.GetSelectedNodes().Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeListNode
            Get
                Return _Owner.GetSelectedNodes()(index)
            End Get
        End Property

        Public Sub Clear()
            _Owner.ClearSelectedRows()
        End Sub
    End Class

    ''' <summary>
    ''' Shows its nodes as the rows of a DataGridView (all levels expanded, child rows indented
    ''' under their parent) with an optional footer of column sums.
    ''' </summary>
    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize

        Private Const IndentWidth As Integer = 16

        Private ReadOnly _Grid As New TreeGrid(Me)
        Private ReadOnly _Footer As New FooterPanel(Me)
        ''' <summary>The node of each grid row, in the order shown.</summary>
        Private ReadOnly _Rows As New List(Of TreeListNode)
        Private ReadOnly _SortColumns As New List(Of TreeListColumn)
        Private _FocusedNode As TreeListNode
        Private _LockCount As Integer
        Private _ColumnsDirty As Boolean
        Private _RowsDirty As Boolean
        ''' <summary>True while the grid is filled by code, so its events are not the user's.</summary>
        Private _Filling As Boolean

        Public Event FocusedNodeChanged As EventHandler(Of FocusedNodeChangedEventArgs)
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomDrawNodeCell As EventHandler(Of CustomDrawNodeCellEventArgs)
        Public Event CustomDrawFooterCell As EventHandler(Of CustomDrawFooterCellEventArgs)
        Public Event ShowingEditor As CancelEventHandler
        Public Event HiddenEditor As EventHandler

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            Nodes = New TreeListNodes(Me)
            Selection = New TreeListMultiSelection(Me)
            OptionsBehavior = New TreeListOptionsBehavior(Me)
            OptionsSelection = New TreeListOptionsSelection(Me)
            OptionsView = New TreeListOptionsView(Me)

            With _Grid
                .Dock = DockStyle.Fill
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .RowHeadersVisible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                .BackgroundColor = SystemColors.Window
                .BorderStyle = Windows.Forms.BorderStyle.None
            End With
            _Footer.Dock = DockStyle.Bottom
            _Footer.Visible = False
            Controls.Add(_Footer)
            Controls.Add(_Grid)
            _Grid.BringToFront()
            ApplyOptions()

            AddHandler _Grid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler _Grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler _Grid.CellPainting, AddressOf Grid_CellPainting
            AddHandler _Grid.CellClick, AddressOf Grid_CellClick
            AddHandler _Grid.CellBeginEdit, AddressOf Grid_CellBeginEdit
            AddHandler _Grid.CellEndEdit, Sub(s, e) RaiseEvent HiddenEditor(Me, EventArgs.Empty)
            AddHandler _Grid.CellParsing, AddressOf Grid_CellParsing
            AddHandler _Grid.CellValueChanged, AddressOf Grid_CellValueChanged
            AddHandler _Grid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            AddHandler _Grid.Scroll, Sub(s, e) _Footer.Invalidate()
            AddHandler _Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

#Region "Designer settings"
        ''' <summary>
        ''' The stub keeps BorderStyle, LookAndFeel and RepositoryItems only as settings for
        ''' designer code. Nothing in the stub reads them, so they change nothing on screen.
        ''' </summary>
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property OptionsBehavior As TreeListOptionsBehavior
        Public ReadOnly Property OptionsSelection As TreeListOptionsSelection
        Public ReadOnly Property OptionsView As TreeListOptionsView
#End Region

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property Nodes As TreeListNodes
        Public ReadOnly Property Selection As TreeListMultiSelection

#Region "Nodes"
        ''' <summary>
        ''' Adds a node under parentNode (at the top level when Nothing); nodeData holds the values
        ''' in the order of Columns.
        ''' </summary>
        Public Function AppendNode(ByVal nodeData As Object, ByVal parentNode As TreeListNode) As TreeListNode
            Dim node As New TreeListNode(Me, parentNode)
            Dim values As IList = TryCast(nodeData, IList)
            If values IsNot Nothing Then
                For i As Integer = 0 To Math.Min(values.Count, Columns.Count) - 1
                    node.StoreValue(Columns(i), values(i))
                Next
            End If
            If parentNode Is Nothing Then
                Nodes.Add(node)
            Else
                parentNode.Nodes.Add(node)
            End If
            Return node
        End Function

        Public Sub ClearNodes()
            Nodes.Clear()
        End Sub

        ''' <summary>
        ''' Removes the selected nodes with their children; the node shown next takes the focus.
        ''' </summary>
        Public Sub DeleteSelectedNodes()
            Dim selected As List(Of TreeListNode) = GetSelectedNodes()
            If selected.Count = 0 Then Return
            Dim nextIndex As Integer = _Rows.IndexOf(selected(0))
            BeginUpdate()
            For Each node As TreeListNode In selected
                If node.ParentNode Is Nothing Then
                    Nodes.Remove(node)
                Else
                    node.ParentNode.Nodes.Remove(node)
                End If
            Next
            EndUpdate()
            If _Rows.Count > 0 Then FocusedNode = _Rows(Math.Min(nextIndex, _Rows.Count - 1))
        End Sub

#End Region

#Region "Focus and selection"
        ''' <summary>
        ''' The node of the current row. Setting it moves the current row and raises
        ''' FocusedNodeChanged when the node changes.
        ''' </summary>
        Public Property FocusedNode As TreeListNode
            Get
                Return _FocusedNode
            End Get
            Set(ByVal value As TreeListNode)
                If _LockCount = 0 AndAlso (_ColumnsDirty OrElse _RowsDirty) Then RefreshRows()
                ShowFocus(value)
                SetFocused(If(_Rows.Contains(value), value, Nothing))
            End Set
        End Property

        Public Sub SetFocusedNode(ByVal node As TreeListNode)
            FocusedNode = node
        End Sub

        ''' <summary>
        ''' Focuses the first node shown and returns it.
        ''' </summary>
        Public Function MoveFirst() As TreeListNode
            If _Rows.Count > 0 Then FocusedNode = _Rows(0)
            Return _FocusedNode
        End Function

        Friend Function GetSelectedNodes() As List(Of TreeListNode)
            If Not OptionsSelection.MultiSelect Then
                Return If(_FocusedNode Is Nothing, New List(Of TreeListNode), New List(Of TreeListNode) From {_FocusedNode})
            End If
            Return _Grid.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).Where(Function(i) i < _Rows.Count).OrderBy(Function(i) i).Select(Function(i) _Rows(i)).ToList()
        End Function

        Friend Sub ClearSelectedRows()
            _Grid.ClearSelection()
        End Sub

        ''' <summary>
        ''' Makes the node's row the grid's current row, without raising the grid's events.
        ''' </summary>
        Private Sub ShowFocus(ByVal node As TreeListNode)
            Dim index As Integer = _Rows.IndexOf(node)
            _Filling = True
            Try
                If index < 0 OrElse _Grid.Columns.Count = 0 Then
                    _Grid.CurrentCell = Nothing
                Else
                    _Grid.CurrentCell = _Grid.Rows(index).Cells(0)
                    _Grid.Rows(index).Selected = True
                End If
            Finally
                _Filling = False
            End Try
        End Sub

        Private Sub SetFocused(ByVal node As TreeListNode)
            If node Is _FocusedNode Then Return
            _FocusedNode = node
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(node))
        End Sub

        Private Sub Grid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _Filling Then Return
            Dim index As Integer = If(_Grid.CurrentCell Is Nothing, -1, _Grid.CurrentCell.RowIndex)
            SetFocused(If(index >= 0 AndAlso index < _Rows.Count, _Rows(index), Nothing))
        End Sub
#End Region

#Region "Updates"
        Public Sub BeginUpdate()
            _LockCount += 1
        End Sub

        Public Sub EndUpdate()
            _LockCount = Math.Max(0, _LockCount - 1)
            If _LockCount = 0 AndAlso (_ColumnsDirty OrElse _RowsDirty) Then RefreshRows()
        End Sub

        Public Sub BeginUnboundLoad()
            BeginUpdate()
        End Sub

        Public Sub EndUnboundLoad()
            EndUpdate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Friend Sub OnColumnsChanged()
            _ColumnsDirty = True
            If _LockCount = 0 Then RefreshRows()
        End Sub

        Friend Sub OnNodesChanged()
            _RowsDirty = True
            If _LockCount = 0 Then RefreshRows()
        End Sub

        Friend Sub OnColumnSortChanged(ByVal column As TreeListColumn)
            _SortColumns.Remove(column)
            If column.SortOrder <> SortOrder.None Then _SortColumns.Add(column)
            OnNodesChanged()
        End Sub

        Public Sub ClearSorting()
            For Each column As TreeListColumn In _SortColumns.ToList()
                column.SortOrder = SortOrder.None
            Next
        End Sub

        ''' <summary>
        ''' A value set by code: the cell shows it at once; a sorted column orders the rows again.
        ''' </summary>
        Friend Sub OnNodeValueChanged(ByVal node As TreeListNode, ByVal column As TreeListColumn)
            If _SortColumns.Contains(column) Then
                OnNodesChanged()
                Return
            End If
            Dim rowIndex As Integer = _Rows.IndexOf(node)
            Dim columnIndex As Integer = GridColumnIndex(column)
            If rowIndex >= 0 AndAlso columnIndex >= 0 AndAlso Not _RowsDirty AndAlso Not _ColumnsDirty Then
                _Filling = True
                Try
                    _Grid.Rows(rowIndex).Cells(columnIndex).Value = node.GetValue(column)
                Finally
                    _Filling = False
                End Try
            End If
            _Footer.Invalidate()
        End Sub

        ''' <summary>
        ''' Builds the grid again from the columns and nodes, keeping the focused node when it is
        ''' still there.
        ''' </summary>
        Private Sub RefreshRows()
            Dim focused As TreeListNode = _FocusedNode
            _Filling = True
            Try
                If _ColumnsDirty Then
                    _Grid.Rows.Clear()
                    _Grid.Columns.Clear()
                    For Each column As TreeListColumn In ColumnPlacement.Arrange(Columns, Function(c) c.Place)
                        Dim gridColumn As New DataGridViewTextBoxColumn
                        gridColumn.HeaderText = column.Caption
                        gridColumn.Width = column.Width
                        gridColumn.Tag = column
                        gridColumn.SortMode = DataGridViewColumnSortMode.Programmatic
                        gridColumn.ReadOnly = Not (OptionsBehavior.Editable AndAlso column.OptionsColumn.AllowEdit)
                        _Grid.Columns.Add(gridColumn)
                    Next
                End If
                _ColumnsDirty = False
                _RowsDirty = False

                _Grid.Rows.Clear()
                _Rows.Clear()
                If _Grid.Columns.Count > 0 Then AddRows(Nodes)
                For Each gridColumn As DataGridViewColumn In _Grid.Columns
                    gridColumn.HeaderCell.SortGlyphDirection = CType(gridColumn.Tag, TreeListColumn).SortOrder
                Next
                _Grid.ClearSelection()
            Finally
                _Filling = False
            End Try
            ShowFocus(focused)
            SetFocused(If(_Rows.Contains(focused), focused, Nothing))
            _Footer.Invalidate()
        End Sub

        Private Sub AddRows(ByVal level As TreeListNodes)
            For Each node As TreeListNode In SortNodes(level)
                Dim values(_Grid.Columns.Count - 1) As Object
                For i As Integer = 0 To values.Length - 1
                    values(i) = node.GetValue(CType(_Grid.Columns(i).Tag, TreeListColumn))
                Next
                _Grid.Rows.Add(values)
                _Rows.Add(node)
                ' Each child row is added right after its parent, so every level is always shown
                ' and nothing can be collapsed; in DevExpress a node's children show only while
                ' that node is expanded.
                AddRows(node.Nodes)
            Next
        End Sub

        ''' <summary>
        ''' The nodes of one level in the order of the sorted columns; equal nodes keep the order
        ''' they were added in.
        ''' </summary>
        Private Function SortNodes(ByVal level As TreeListNodes) As List(Of TreeListNode)
            If _SortColumns.Count = 0 Then Return level.ToList()
            Return level.OrderBy(Function(n) n, Comparer(Of TreeListNode).Create(AddressOf CompareNodes)).ToList()
        End Function

        Private Function CompareNodes(ByVal a As TreeListNode, ByVal b As TreeListNode) As Integer
            For Each column As TreeListColumn In _SortColumns
                Dim result As Integer = CompareValues(a.GetValue(column), b.GetValue(column))
                If column.SortOrder = SortOrder.Descending Then result = -result
                If result <> 0 Then Return result
            Next
            Return 0
        End Function

        ''' <summary>
        ''' Numbers compare as numbers and come after text and empty cells (such as "-").
        ''' </summary>
        Private Shared Function CompareValues(ByVal x As Object, ByVal y As Object) As Integer
            Dim xNumber As Boolean = x IsNot Nothing AndAlso IsNumeric(x)
            Dim yNumber As Boolean = y IsNot Nothing AndAlso IsNumeric(y)
            If xNumber AndAlso yNumber Then Return CDbl(x).CompareTo(CDbl(y))
            If xNumber Then Return 1
            If yNumber Then Return -1
            Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCulture)
        End Function

        Private Function GridColumnIndex(ByVal column As TreeListColumn) As Integer
            For i As Integer = 0 To _Grid.Columns.Count - 1
                If _Grid.Columns(i).Tag Is column Then Return i
            Next
            Return -1
        End Function

        Friend Sub ApplyOptions()
            _Grid.MultiSelect = OptionsSelection.MultiSelect
            _Footer.Visible = OptionsView.ShowSummaryFooter
        End Sub
#End Region

#Region "Columns"
        ''' <summary>
        ''' Widens each column to its header and contents.
        ''' </summary>
        Public Sub BestFitColumns()
            If _LockCount = 0 AndAlso (_ColumnsDirty OrElse _RowsDirty) Then RefreshRows()
            _Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Friend Sub OnColumnWidthChanged(ByVal column As TreeListColumn)
            Dim index As Integer = GridColumnIndex(column)
            If index >= 0 Then _Grid.Columns(index).Width = column.Width
        End Sub

        Private Sub Grid_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            CType(e.Column.Tag, TreeListColumn).Width = e.Column.Width
            _Footer.Invalidate()
        End Sub
#End Region

#Region "Cells"
        Private Function CellColumn(ByVal columnIndex As Integer) As TreeListColumn
            Return CType(_Grid.Columns(columnIndex).Tag, TreeListColumn)
        End Function

        ''' <summary>
        ''' The text of a cell: the value in the column's format, as CustomDrawNodeCell leaves it.
        ''' </summary>
        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _Rows.Count Then Return
            Dim column As TreeListColumn = CellColumn(e.ColumnIndex)
            Dim args As New CustomDrawNodeCellEventArgs(column, e.Value, column.Format.GetDisplayText(e.Value))
            RaiseEvent CustomDrawNodeCell(Me, args)
            e.Value = args.CellText
            e.FormattingApplied = True
        End Sub

        ''' <summary>
        ''' Child rows are indented in the first column.
        ''' </summary>
        Private Sub Grid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _Rows.Count OrElse e.ColumnIndex <> 0 Then Return
            Dim level As Integer = _Rows(e.RowIndex).Level
            If level = 0 Then Return
            e.PaintBackground(e.ClipBounds, (e.State And DataGridViewElementStates.Selected) <> 0)
            Dim bounds As Rectangle = e.CellBounds
            bounds.X += level * IndentWidth
            bounds.Width -= level * IndentWidth
            Dim color As Color = If((e.State And DataGridViewElementStates.Selected) <> 0, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)
            TextRenderer.DrawText(e.Graphics, Convert.ToString(e.FormattedValue), e.CellStyle.Font, bounds, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso Not _Grid.Columns(e.ColumnIndex).ReadOnly Then _Grid.BeginEdit(True)
        End Sub

        Private Sub Grid_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            Dim args As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, args)
            e.Cancel = args.Cancel
        End Sub

        ''' <summary>
        ''' Entered text takes the type of the value it replaces; a spin editor keeps it within its
        ''' range. Text that doesn't convert leaves the old value.
        ''' </summary>
        Private Sub Grid_CellParsing(ByVal sender As Object, ByVal e As DataGridViewCellParsingEventArgs)
            Dim column As TreeListColumn = CellColumn(e.ColumnIndex)
            Dim oldValue As Object = _Rows(e.RowIndex).GetValue(column)
            Try
                Dim spin As RepositoryItemSpinEdit = TryCast(column.ColumnEdit, RepositoryItemSpinEdit)
                If spin IsNot Nothing Then
                    Dim number As Decimal = CDec(e.Value)
                    If Not spin.IsFloatValue Then number = Math.Round(number)
                    If spin.MaxValue > spin.MinValue Then number = Math.Min(Math.Max(number, spin.MinValue), spin.MaxValue)
                    e.Value = If(oldValue Is Nothing OrElse TypeOf oldValue Is String, number, Convert.ChangeType(number, oldValue.GetType()))
                ElseIf oldValue IsNot Nothing AndAlso Not TypeOf oldValue Is String AndAlso TypeOf oldValue Is IConvertible Then
                    e.Value = Convert.ChangeType(e.Value, oldValue.GetType())
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                e.Value = oldValue
            End Try
            e.ParsingApplied = True
        End Sub

        ''' <summary>
        ''' A value the user entered goes to the node, then CellValueChanged is raised.
        ''' </summary>
        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If _Filling OrElse e.RowIndex < 0 OrElse e.RowIndex >= _Rows.Count Then Return
            Dim node As TreeListNode = _Rows(e.RowIndex)
            Dim column As TreeListColumn = CellColumn(e.ColumnIndex)
            node.StoreValue(column, _Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(column, node))
            _Footer.Invalidate()
        End Sub
#End Region

#Region "Footer"
        ''' <summary>
        ''' The footer text of a column: its sum in SummaryFooterStrFormat, as CustomDrawFooterCell
        ''' leaves it. AllNodesSummary adds the child nodes too.
        ''' </summary>
        Friend Function FooterText(ByVal column As TreeListColumn) As String
            Dim total As Double = 0
            AddUp(Nodes, column, total)
            Dim format As String = If(String.IsNullOrEmpty(column.SummaryFooterStrFormat), "{0}", column.SummaryFooterStrFormat)
            Dim args As New CustomDrawFooterCellEventArgs(column, String.Format(format, total))
            RaiseEvent CustomDrawFooterCell(Me, args)
            Return args.Text
        End Function

        Private Shared Sub AddUp(ByVal level As TreeListNodes, ByVal column As TreeListColumn, ByRef total As Double)
            For Each node As TreeListNode In level
                Dim value As Object = node.GetValue(column)
                If value IsNot Nothing AndAlso IsNumeric(value) Then total += CDbl(value)
                If column.AllNodesSummary Then AddUp(node.Nodes, column, total)
            Next
        End Sub

        ''' <summary>
        ''' Draws the footer cells under the grid's columns.
        ''' </summary>
        Private Sub PaintFooter(ByVal g As Graphics)
            g.Clear(SystemColors.Control)
            For i As Integer = 0 To _Grid.Columns.Count - 1
                Dim column As TreeListColumn = CellColumn(i)
                If column.SummaryFooter = SummaryItemType.None Then Continue For
                Dim cell As Rectangle = _Grid.GetColumnDisplayRectangle(i, False)
                If cell.Width <= 0 Then Continue For
                cell = New Rectangle(cell.X, 2, cell.Width - 1, _Footer.Height - 5)
                g.DrawRectangle(SystemPens.ControlDark, cell)
                TextRenderer.DrawText(g, FooterText(column), Font, cell, ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        ''' <summary>
        ''' The grid, which keeps the focused row when it is created or rebound (Mono's grid
        ''' moves its current cell then).
        ''' </summary>
        Private Class TreeGrid
            Inherits DataGridView

            Private ReadOnly _Owner As TreeList

            Public Sub New(ByVal owner As TreeList)
                _Owner = owner
            End Sub

            Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
                _Owner._Filling = True
                Try
                    MyBase.OnHandleCreated(e)
                Finally
                    _Owner._Filling = False
                End Try
                _Owner.ShowFocus(_Owner._FocusedNode)
            End Sub

            Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
                _Owner._Filling = True
                Try
                    MyBase.OnBindingContextChanged(e)
                Finally
                    _Owner._Filling = False
                End Try
                _Owner.ShowFocus(_Owner._FocusedNode)
            End Sub
        End Class

        Private Class FooterPanel
            Inherits Control

            Private ReadOnly _Owner As TreeList

            Public Sub New(ByVal owner As TreeList)
                _Owner = owner
                DoubleBuffered = True
                Height = 24
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                _Owner.PaintFooter(e.Graphics)
            End Sub
        End Class
#End Region

    End Class

End Namespace
