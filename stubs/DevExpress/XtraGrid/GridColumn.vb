' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Columns): the columns of the
' GridView stand-in, written over System.Windows.Forms for ObreNix.
Imports System.Collections.ObjectModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Private ReadOnly _Column As GridColumn
        Private _AllowEdit As Boolean = True

        Friend Sub New(ByVal column As GridColumn)
            _Column = column
        End Sub

        Public Property AllowFocus As Boolean = True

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
    ''' A column of a GridView, bound to the data source field FieldName, or unbound (UnboundType
    ''' set) with values from the view's CustomUnboundColumnData event.
    ''' </summary>
    Public Class GridColumn
        Private ReadOnly _Place As New ColumnPlacement
        Private _Caption As String = ""
        Private _FieldName As String = ""
        Private _ColumnEdit As RepositoryItem
        Private _UnboundType As Data.UnboundColumnType

        Friend Property View As GridView

        Public Sub New()
            OptionsColumn = New OptionsColumn(Me)
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property OptionsColumn As OptionsColumn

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

        Public Property FieldName As String
            Get
                Return _FieldName
            End Get
            Set(ByVal value As String)
                _FieldName = If(value, "")
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' The editor shown in the cells; a RepositoryItemPictureEdit shows image bytes as the image.
        ''' </summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _ColumnEdit
            End Get
            Set(ByVal value As RepositoryItem)
                _ColumnEdit = value
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' Boolean makes an unbound column of check boxes.
        ''' </summary>
        Public Property UnboundType As Data.UnboundColumnType
            Get
                Return _UnboundType
            End Get
            Set(ByVal value As Data.UnboundColumnType)
                _UnboundType = value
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
                ElseIf View Is Nothing Then
                    VisibleIndex = 0
                Else
                    VisibleIndex = ColumnPlacement.NextIndex(View.Columns, Function(c) c.Place)
                End If
            End Set
        End Property

        Friend Sub OnChanged()
            If View IsNot Nothing Then View.RefreshData()
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly _View As GridView

        Friend Sub New(ByVal view As GridView)
            _View = view
        End Sub

        Public Sub AddRange(ByVal columns() As GridColumn)
            For Each column As GridColumn In columns
                Add(column)
            Next
        End Sub

        ''' <summary>
        ''' The column bound to the field name, or Nothing.
        ''' </summary>
        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _View
            _View.RefreshData()
        End Sub
    End Class

End Namespace
