' Stand-in for the DevExpress WinForms suite (XtraGrid and XtraTreeList): the order in which
' the visible columns of a grid view or a tree list are shown.

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' A column set to VisibleIndex n is shown n-th; when two columns ask for the same place, the
    ''' one set last comes first, as if it had been inserted there. -1 hides a column.
    ''' </summary>
    Friend Class ColumnPlacement
        Private Shared s_LastStamp As Integer
        Private _VisibleIndex As Integer = -1
        Private _Stamp As Integer

        Public Property VisibleIndex As Integer
            Get
                Return _VisibleIndex
            End Get
            Set(ByVal value As Integer)
                _VisibleIndex = If(value < 0, -1, value)
                s_LastStamp += 1
                _Stamp = s_LastStamp
            End Set
        End Property

        ''' <summary>
        ''' The visible columns in the order they are shown.
        ''' </summary>
        Public Shared Function Arrange(Of T)(ByVal columns As IEnumerable(Of T), ByVal place As Func(Of T, ColumnPlacement)) As List(Of T)
            Return columns.Where(Function(c) place(c).VisibleIndex >= 0).OrderBy(Function(c) place(c).VisibleIndex).ThenByDescending(Function(c) place(c)._Stamp).ToList()
        End Function

        ''' <summary>
        ''' The place after the last visible column, for a column made visible.
        ''' </summary>
        Public Shared Function NextIndex(Of T)(ByVal columns As IEnumerable(Of T), ByVal place As Func(Of T, ColumnPlacement)) As Integer
            Return columns.Select(Function(c) place(c).VisibleIndex).DefaultIfEmpty(-1).Max() + 1
        End Function
    End Class

End Namespace
