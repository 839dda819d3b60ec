Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Adds the check-mark column "CheckMarkSelection" to a GridView so the user can tick rows. The
''' ticked rows are kept in the order they were ticked and read back with GetSelectedRow.
''' </summary>
Public Class GridCheckMarksSelection

#Region "Declarations"
    Private ReadOnly m_View As GridView
    Private ReadOnly m_Column As GridColumn
    ''' <summary>
    ''' The ticked data source rows (DataRowView for a DataTable), as the view returns them.
    ''' </summary>
    Private ReadOnly m_Selection As New ArrayList
#End Region

    ''' <summary>
    ''' The handler is attached before the column is added, so the column asks it for its
    ''' check marks from the first time it is shown.
    ''' </summary>
    Public Sub New(ByVal view As GridView)
        m_View = view
        m_Column = New GridColumn
        With m_Column
            .FieldName = "CheckMarkSelection"
            .UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        End With

        AddHandler m_View.CustomUnboundColumnData, AddressOf View_CustomUnboundColumnData
        m_View.Columns.Add(m_Column)
        m_Column.Visible = True
    End Sub

#Region "Properties"
    Public ReadOnly Property CheckMarkColumn() As GridColumn
        Get
            Return m_Column
        End Get
    End Property

    Public ReadOnly Property SelectedCount() As Integer
        Get
            Return m_Selection.Count
        End Get
    End Property
#End Region

#Region "Selection"
    ''' <summary>
    ''' Returns the index-th ticked row, counted in the order of ticking.
    ''' </summary>
    Public Function GetSelectedRow(ByVal index As Integer) As Object
        Return m_Selection(index)
    End Function

    ''' <summary>
    ''' Ticks every row of the view.
    ''' </summary>
    Public Sub SelectAll()
        m_Selection.Clear()
        For i As Integer = 0 To m_View.DataRowCount - 1
            m_Selection.Add(m_View.GetRow(i))
        Next
        m_View.RefreshData()
    End Sub

    Private Sub View_CustomUnboundColumnData(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)
        If Not e.Column Is m_Column Then Exit Sub

        If e.IsGetData Then
            e.Value = m_Selection.Contains(e.Row)
        ElseIf CBool(e.Value) Then
            If Not m_Selection.Contains(e.Row) Then m_Selection.Add(e.Row)
        Else
            m_Selection.Remove(e.Row)
        End If
    End Sub
#End Region

End Class
