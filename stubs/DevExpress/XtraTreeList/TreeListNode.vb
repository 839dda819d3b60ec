' Stand-in for the DevExpress WinForms suite (DevExpress.XtraTreeList.Nodes): the nodes of the
' TreeList stand-in, written over System.Windows.Forms for ObreNix.
Imports System.Collections.ObjectModel
Imports DevExpress.XtraTreeList.Columns

Namespace DevExpress.XtraTreeList.Nodes

    ''' <summary>
    ''' A row of a TreeList with its child rows. Values set by code are shown at once and raise no
    ''' CellValueChanged.
    ''' </summary>
    Public Class TreeListNode
        Private ReadOnly _TreeList As TreeList
        Private ReadOnly _Values As New Dictionary(Of TreeListColumn, Object)
        Private _HasChildren As Boolean

        Friend Sub New(ByVal treeList As TreeList, ByVal parentNode As TreeListNode)
            _TreeList = treeList
            Me.ParentNode = parentNode
            Nodes = New TreeListNodes(treeList)
        End Sub

        Public ReadOnly Property ParentNode As TreeListNode
        Public ReadOnly Property Nodes As TreeListNodes
        Public Property Tag As Object
        Public Property ImageIndex As Integer = -1
        Public Property SelectImageIndex As Integer = -1

        Public Property HasChildren As Boolean
            Get
                Return _HasChildren OrElse Nodes.Count > 0
            End Get
            Set(ByVal value As Boolean)
                _HasChildren = value
            End Set
        End Property

        Friend ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        ''' <summary>
        ''' The value in a column. Nothing (no column, as Columns gives for an unknown field name)
        ''' reads as Nothing and takes no value.
        ''' </summary>
        Default Public Property Item(ByVal columnID As Object) As Object
            Get
                Dim column As TreeListColumn = TryCast(columnID, TreeListColumn)
                If column Is Nothing Then Return Nothing
                Return GetValue(column)
            End Get
            Set(ByVal value As Object)
                Dim column As TreeListColumn = TryCast(columnID, TreeListColumn)
                If column Is Nothing Then Return
                _Values(column) = value
                _TreeList.OnNodeValueChanged(Me, column)
            End Set
        End Property

        Friend Function GetValue(ByVal column As TreeListColumn) As Object
            Dim value As Object = Nothing
            _Values.TryGetValue(column, value)
            Return value
        End Function

        ''' <summary>
        ''' Stores a value the user entered; the tree shows it already.
        ''' </summary>
        Friend Sub StoreValue(ByVal column As TreeListColumn, ByVal value As Object)
            _Values(column) = value
        End Sub
    End Class

    ''' <summary>
    ''' The top-level nodes of a TreeList or the child nodes of a node.
    ''' </summary>
    Public Class TreeListNodes
        Inherits Collection(Of TreeListNode)

        Private ReadOnly _TreeList As TreeList

        Friend Sub New(ByVal treeList As TreeList)
            _TreeList = treeList
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TreeListNode)
            MyBase.InsertItem(index, item)
            _TreeList.OnNodesChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            _TreeList.OnNodesChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _TreeList.OnNodesChanged()
        End Sub
    End Class

End Namespace
