Imports System.IO
Imports Mono.Data.Sqlite

Namespace ObreNix

    ''' <summary>
    ''' The program's SQLite database, Data/ObreNix.db beside the running program (the connection
    ''' string is My.Settings.ObreNixConnectionString, where |DataDirectory| stands for
    ''' AppDomain.CurrentDomain.BaseDirectory). A missing file is created from the script
    ''' ObreNix.sql embedded in this assembly.
    ''' </summary>
    Public Module Database

        Private Const ScriptName As String = "Drabetec.Cheetah2.ObreNix.ObreNix.sql"
        Private ReadOnly CreateLock As New Object

        ''' <summary>
        ''' Returns an open connection to the database; the caller disposes it.
        ''' </summary>
        Public Function OpenConnection() As SqliteConnection
            Dim Builder As New SqliteConnectionStringBuilder(My.Settings.ObreNixConnectionString)
            Builder.DataSource = Path.GetFullPath(Builder.DataSource.Replace("|DataDirectory|", AppDomain.CurrentDomain.BaseDirectory))

            ' The lock keeps two threads from creating the file at once.
            SyncLock CreateLock
                If Not File.Exists(Builder.DataSource) Then CreateDatabase(Builder)
            End SyncLock

            Dim Connection As New SqliteConnection(Builder.ConnectionString)
            Connection.Open()
            Return Connection
        End Function

        ''' <summary>
        ''' Runs the script into a new file beside the target and moves it in place only once it is
        ''' complete, so a failed run never leaves a half-filled database behind.
        ''' </summary>
        Private Sub CreateDatabase(ByVal Target As SqliteConnectionStringBuilder)
            Dim FileName As String = Target.DataSource
            Dim Temporary As New SqliteConnectionStringBuilder(Target.ConnectionString)
            Temporary.DataSource = FileName & ".new"
            Directory.CreateDirectory(Path.GetDirectoryName(FileName))
            File.Delete(Temporary.DataSource)

            Using Connection As New SqliteConnection(Temporary.ConnectionString)
                Connection.Open()
                Using Transaction As SqliteTransaction = Connection.BeginTransaction(), Command As SqliteCommand = Connection.CreateCommand()
                    Command.Transaction = Transaction
                    Command.CommandText = ReadScript()
                    Command.ExecuteNonQuery()
                    Transaction.Commit()
                End Using
            End Using
            File.Move(Temporary.DataSource, FileName)
        End Sub

        Private Function ReadScript() As String
            Using Reader As New StreamReader(GetType(Database).Assembly.GetManifestResourceStream(ScriptName), System.Text.Encoding.UTF8)
                Return Reader.ReadToEnd()
            End Using
        End Function

    End Module

End Namespace
