Imports System.Reflection
Imports Mono.Data.Sqlite

Namespace ObreNix

    ''' <summary>
    ''' Base of the typed DataTables of the datasets: rows are created as TRow and read back by
    ''' index as TRow.
    ''' </summary>
    Public MustInherit Class TypedTable(Of TRow As DataRow)
        Inherits DataTable

        Protected Sub New(ByVal TableName As String)
            MyBase.New(TableName)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As TRow
            Get
                Return CType(Rows(Index), TRow)
            End Get
        End Property

        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function

        ''' <summary>
        ''' Typed rows take the builder in a Friend constructor, as DataRow does.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal Builder As DataRowBuilder) As DataRow
            Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Object() {Builder}, Nothing), TRow)
        End Function

    End Class

    ''' <summary>
    ''' Base of the table adapters: one connection from Database.OpenConnection, opened on first
    ''' use and closed when the adapter is disposed. Values are passed to the SQL as parameters
    ''' @p0, @p1, ... in order.
    ''' </summary>
    Public MustInherit Class TableAdapterBase
        Inherits System.ComponentModel.Component

        Private _Connection As SqliteConnection

        Protected ReadOnly Property Connection() As SqliteConnection
            Get
                If _Connection Is Nothing Then _Connection = Database.OpenConnection()
                Return _Connection
            End Get
        End Property

        Protected Function CreateCommand(ByVal Sql As String, ByVal ParamArray Values() As Object) As SqliteCommand
            Dim Command As SqliteCommand = Connection.CreateCommand()
            Command.CommandText = Sql
            For i As Integer = 0 To Values.Length - 1
                Command.Parameters.AddWithValue("@p" & i, If(Values(i), DBNull.Value))
            Next
            Return Command
        End Function

        ''' <summary>
        ''' Clears the table, then fills it with the rows of the query. Returns the row count.
        ''' </summary>
        Protected Function FillTable(ByVal Table As DataTable, ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
            Table.Clear()
            Using Command As SqliteCommand = CreateCommand(Sql, Values), Adapter As New SqliteDataAdapter(Command)
                Return Adapter.Fill(Table)
            End Using
        End Function

        Protected Function ExecuteScalar(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
            Using Command As SqliteCommand = CreateCommand(Sql, Values)
                Return Command.ExecuteScalar()
            End Using
        End Function

        Protected Function ExecuteNonQuery(ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
            Using Command As SqliteCommand = CreateCommand(Sql, Values)
                Return Command.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Inserts the rows added to Table into the database table TableName in one transaction
        ''' and accepts them. Only the listed columns are written (joined ones are not); the
        ''' language import, the one caller, only adds rows.
        ''' </summary>
        Protected Function UpdateTable(ByVal Table As DataTable, ByVal TableName As String, ByVal ParamArray Columns() As String) As Integer
            Using Transaction As SqliteTransaction = Connection.BeginTransaction(), _
                  Command As SqliteCommand = CreateCommand(String.Format("INSERT INTO {0} ({1}) VALUES (@{2})", TableName, String.Join(", ", Columns), String.Join(", @", Columns))), _
                  Adapter As New SqliteDataAdapter()
                Command.Transaction = Transaction
                For Each Column As String In Columns
                    Command.Parameters.Add(New SqliteParameter("@" & Column) With {.SourceColumn = Column})
                Next
                Adapter.InsertCommand = Command
                Dim Count As Integer = Adapter.Update(Table)
                Transaction.Commit()
                Return Count
            End Using
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _Connection IsNot Nothing Then
                _Connection.Dispose()
                _Connection = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
