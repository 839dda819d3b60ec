' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList.Columns and .Data): the
' columns of the TreeList stand-in, written over System.Windows.Forms for ObreNix.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

Namespace DevExpress.XtraTreeList.Data
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
    End Enum
End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Private ReadOnly _Column As TreeListColumn
        Private _AllowEdit As Boolean = True

        Friend Sub New(ByVal column As TreeListColumn)
            _Column = column
        End Sub

        Public Property AllowFocus As Boolean = True

        ''' <summary>
        ''' Whether the user may edit the column's cells in place.
        ''' </summary>
        Public Property AllowEdit As Boolean
            Get
                Return _AllowEdit
            End Get
            Set(ByVal value As Boolean)
                _AllowEdit = value
                _Column.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A column of a TreeList. Node values are held per column; the footer shows the column's
    ''' summary when SummaryFooter is set.
    ''' </summary>
    Public Class TreeListColumn
        Private ReadOnly _Place As New ColumnPlacement
        Private _Caption As String = ""
        Private _Width As Integer = 75
        Private _SortOrder As SortOrder = SortOrder.None

        Friend Property TreeList As TreeList

        Public Sub New()
            OptionsColumn = New TreeListOptionsColumn(Me)
        End Sub

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property UnboundType As Data.UnboundColumnType
        Public Property ColumnEdit As RepositoryItem
        Public Property AllNodesSummary As Boolean
        Public Property SummaryFooter As SummaryItemType
        Public Property SummaryFooterStrFormat As String = ""
        Public ReadOnly Property Format As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As TreeListOptionsColumn

        Friend ReadOnly Property Place As ColumnPlacement
            Get
                Return _Place
            End Get
        End Property

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(ByVal value As String)
                _Caption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _Place.VisibleIndex
            End Get
            Set(ByVal value As Integer)
                _Place.VisibleIndex = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' A column made visible goes after the visible ones; a hidden one has VisibleIndex -1.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Return _Place.VisibleIndex >= 0
            End Get
            Set(ByVal value As Boolean)
                If value = Visible Then Return
                If Not value Then
                    VisibleIndex = -1
                ElseIf TreeList Is Nothing Then
                    VisibleIndex = 0
                Else
                    VisibleIndex = ColumnPlacement.NextIndex(TreeList.Columns, Function(c) c.Place)
                End If
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _Width
            End Get
            Set(ByVal value As Integer)
                If value = _Width Then Return
                _Width = value
                If TreeList IsNot Nothing Then TreeList.OnColumnWidthChanged(Me)
            End Set
        End Property

        ''' <summary>
        ''' Ascending or Descending orders the nodes of each level by this column, after the
        ''' columns sorted before it; None takes the column out of the sorting.
        ''' </summary>
        Public Property SortOrder As SortOrder
            Get
                Return _SortOrder
            End Get
            Set(ByVal value As SortOrder)
                If value = _SortOrder Then Return
                _SortOrder = value
                If TreeList IsNot Nothing Then TreeList.OnColumnSortChanged(Me)
            End Set
        End Property

        Friend Sub OnChanged()
            If TreeList IsNot Nothing Then TreeList.OnColumnsChanged()
        End Sub
    End Class

    Public Class TreeListColumnCollection
        Inherits Collection(Of TreeListColumn)

        Private ReadOnly _TreeList As TreeList

        Friend Sub New(ByVal treeList As TreeList)
            _TreeList = treeList
        End Sub

        Public Sub AddRange(ByVal columns() As TreeListColumn)
            For Each column As TreeListColumn In columns
                Add(column)
            Next
        End Sub

        ''' <summary>
        ''' The column bound to the field name, or Nothing.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As TreeListColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TreeListColumn)
            MyBase.InsertItem(index, item)
            item.TreeList = _TreeList
            If item.SortOrder <> SortOrder.None Then _TreeList.OnColumnSortChanged(item)
            _TreeList.OnColumnsChanged()
        End Sub
    End Class

End Namespace
