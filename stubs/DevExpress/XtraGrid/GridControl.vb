' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid): the grid control, a
' System.Windows.Forms.DataGridView in which its main view shows the data source, for ObreNix.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Shows DataSource through MainView. Ticks in check-box cells are handed over at once.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private _DataSource As Object
        Private _MainView As BaseView
        Private _InitCount As Integer

        Public Sub New()
            With Grid
                .Dock = DockStyle.Fill
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .BackgroundColor = SystemColors.Window
                .BorderStyle = Windows.Forms.BorderStyle.None
            End With
            Controls.Add(Grid)
            AddHandler Grid.CellContentClick, AddressOf Grid_CellContentClick
            AddHandler Grid.CellValueChanged, AddressOf Grid_CellValueChanged
        End Sub

        Friend ReadOnly Property Grid As New DataGridView
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property MenuManager As Object
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return _InitCount > 0
            End Get
        End Property

        Public Property MainView As BaseView
            Get
                Return _MainView
            End Get
            Set(ByVal value As BaseView)
                _MainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        ''' <summary>
        ''' A DataTable, DataView or list; the main view shows its rows.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(ByVal value As Object)
                _DataSource = value
                If _MainView IsNot Nothing Then _MainView.RefreshData()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _InitCount -= 1
            If _MainView IsNot Nothing Then _MainView.RefreshData()
        End Sub

        ''' <summary>
        ''' A click on a check box hands the new state over at once.
        ''' </summary>
        Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso TypeOf Grid.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then
                Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim view As Views.Grid.GridView = TryCast(_MainView, Views.Grid.GridView)
            If view IsNot Nothing Then view.OnCellValueChanged(e.RowIndex, e.ColumnIndex)
        End Sub
    End Class

End Namespace
