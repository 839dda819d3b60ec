' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Base and .Views.Grid):
' the grid view, which shows the rows of its GridControl's data source in the control's
' DataGridView, written over System.Windows.Forms for ObreNix.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>
    ''' A cell of an unbound column: IsGetData asks for its Value, IsSetData hands over the Value
    ''' the user entered.
    ''' </summary>
    Public Class CustomColumnDataEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As GridColumn, ByVal row As Object, ByVal value As Object, ByVal isGetData As Boolean)
            Me.Column = column
            Me.Row = row
            Me.Value = value
            Me.IsGetData = isGetData
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Row As Object
        Public ReadOnly Property IsGetData As Boolean
        Public Property Value As Object

        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _GridControl As GridControl
        Private _InitCount As Integer

        Public Property Name As String = ""

        ''' <summary>
        ''' The control that shows the view.
        ''' </summary>
        Public Property GridControl As GridControl
            Get
                Return _GridControl
            End Get
            Set(ByVal value As GridControl)
                _GridControl = value
                RefreshData()
            End Set
        End Property

        Protected ReadOnly Property Initializing As Boolean
            Get
                Return _InitCount > 0
            End Get
        End Property

        ''' <summary>
        ''' Reads the data source again and shows it.
        ''' </summary>
        Public MustOverride Sub RefreshData()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _InitCount -= 1
            RefreshData()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
    End Enum

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class

    Public Class GridOptionsView
        Public Property ShowColumnHeaders As Boolean = True
        ''' <summary>
        ''' ShowGroupPanel is stored but never read, so this stub draws no group panel, unlike the
        ''' DevExpress grid view, which shows one above the column headers while this is true.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property VertLine As New AppearanceObject
    End Class

    Public Class GridViewPrintAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
    End Class

    ''' <summary>
    ''' Shows the rows of its GridControl's DataSource, one grid row per list row, in the order of
    ''' the list. Row handles are the list positions.
    ''' </summary>
    Public Class GridView
        Inherits BaseView

        ''' <summary>The rows of the data source, read once per refresh so each keeps its object.</summary>
        Private ReadOnly _Rows As New List(Of Object)
        Private _Properties As PropertyDescriptorCollection
        ''' <summary>True while the grid is filled by code, so its events are not the user's.</summary>
        Private _Filling As Boolean

        ''' <summary>
        ''' Asks for and hands over the values of unbound columns.
        ''' </summary>
        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>
        ''' AppearancePrint and Appearance are kept but not applied to anything in this stub,
        ''' whereas DevExpress uses them when drawing and printing the view.
        ''' </summary>
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        ''' <summary>
        ''' BorderStyle and FocusRectStyle are only stored: RefreshData never passes them to the
        ''' DataGridView. The DevExpress grid view uses them to draw its border and its focus
        ''' rectangle.
        ''' </summary>
        Public Property BorderStyle As BorderStyles
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property RowHeight As Integer = -1

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return _Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The data source row shown at the row handle (a DataRowView for a DataTable), or Nothing.
        ''' </summary>
        Public Function GetRow(ByVal rowHandle As Integer) As Object
            If rowHandle < 0 OrElse rowHandle >= _Rows.Count Then Return Nothing
            Return _Rows(rowHandle)
        End Function

        Public Overrides Sub RefreshData()
            If GridControl Is Nothing OrElse Initializing OrElse GridControl.Initializing Then Return
            Dim grid As DataGridView = GridControl.Grid

            _Rows.Clear()
            _Properties = Nothing
            If GridControl.DataSource IsNot Nothing Then
                Dim list As IList = ListBindingHelper.GetList(GridControl.DataSource)
                If list IsNot Nothing Then _Rows.AddRange(list.Cast(Of Object)())
                _Properties = ListBindingHelper.GetListItemProperties(GridControl.DataSource)
            End If

            _Filling = True
            Try
                grid.Rows.Clear()
                grid.Columns.Clear()
                grid.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
                grid.RowHeadersVisible = OptionsView.ShowIndicator
                If RowHeight > 0 Then grid.RowTemplate.Height = RowHeight

                Dim shown As List(Of GridColumn) = ColumnPlacement.Arrange(Columns, Function(c) c.Place)
                For Each column As GridColumn In shown
                    Dim gridColumn As DataGridViewColumn
                    If column.UnboundType = Data.UnboundColumnType.Boolean Then
                        gridColumn = New DataGridViewCheckBoxColumn
                        gridColumn.Width = 24
                    ElseIf TypeOf column.ColumnEdit Is RepositoryItemPictureEdit Then
                        gridColumn = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                        gridColumn.DefaultCellStyle.NullValue = Nothing
                        gridColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    Else
                        gridColumn = New DataGridViewTextBoxColumn
                        gridColumn.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        gridColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    End If
                    gridColumn.HeaderText = column.Caption
                    gridColumn.Tag = column
                    gridColumn.ReadOnly = Not column.OptionsColumn.AllowEdit
                    grid.Columns.Add(gridColumn)
                Next

                If grid.Columns.Count > 0 Then
                    For i As Integer = 0 To _Rows.Count - 1
                        Dim rowHandle As Integer = i
                        grid.Rows.Add(shown.Select(Function(c) GetCellValue(rowHandle, c)).ToArray())
                    Next
                End If
            Finally
                _Filling = False
            End Try
        End Sub

        Private Function FieldProperty(ByVal column As GridColumn) As PropertyDescriptor
            If _Properties Is Nothing OrElse column.FieldName = "" Then Return Nothing
            Return _Properties.Find(column.FieldName, True)
        End Function

        Private Function GetCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            Dim value As Object = Nothing
            If column.UnboundType <> Data.UnboundColumnType.Bound Then
                Dim e As New CustomColumnDataEventArgs(column, _Rows(rowHandle), Nothing, True)
                RaiseEvent CustomUnboundColumnData(Me, e)
                value = e.Value
            ElseIf FieldProperty(column) IsNot Nothing Then
                value = FieldProperty(column).GetValue(_Rows(rowHandle))
            End If
            If IsDBNull(value) Then Return Nothing
            If TypeOf value Is Byte() AndAlso TypeOf column.ColumnEdit Is RepositoryItemPictureEdit Then
                Return Image.FromStream(New MemoryStream(CType(value, Byte())))
            End If
            Return value
        End Function

        ''' <summary>
        ''' A value the user entered goes to the unbound column's handler or to the data source.
        ''' </summary>
        Friend Sub OnCellValueChanged(ByVal rowIndex As Integer, ByVal columnIndex As Integer)
            If _Filling OrElse rowIndex < 0 OrElse rowIndex >= _Rows.Count Then Return
            Dim grid As DataGridView = GridControl.Grid
            Dim column As GridColumn = CType(grid.Columns(columnIndex).Tag, GridColumn)
            Dim value As Object = grid.Rows(rowIndex).Cells(columnIndex).Value
            If column.UnboundType <> Data.UnboundColumnType.Bound Then
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, _Rows(rowIndex), value, False))
            ElseIf FieldProperty(column) IsNot Nothing Then
                FieldProperty(column).SetValue(_Rows(rowIndex), value)
            End If
        End Sub
    End Class

End Namespace
