Namespace ObreNix

    ''' <summary>
    ''' Languages and the lexicon: labels (FormName.ControlName or Section.Key) point to a word key,
    ''' and each word key has one word per language (fCountryKey = fLanguageKey).
    ''' </summary>
    Partial Public Class dsLanguages
        Inherits DataSet

#Region "GetLanguages"
        ''' <summary>
        ''' The words of one language by label, as the language engine looks them up.
        ''' </summary>
        Public Class GetLanguagesDataTable
            Inherits TypedTable(Of DataRow)

            ''' <summary>
            ''' TRow is DataRow here, so rows are untyped and callers read fDesktopLabel and fWord
            ''' by name; both names match the columns the GetLanguages adapter selects.
            ''' </summary>
            Public Sub New()
                MyBase.New("GetLanguages")
                Columns.Add("fDesktopLabel", GetType(String))
                Columns.Add("fWord", GetType(String))
            End Sub
        End Class
#End Region

#Region "tLexiconLanguage"
        ''' <summary>
        ''' One row per language; fLanguageKey is the number GetLanguagesTableAdapter.Fill takes as
        ''' Language.
        ''' </summary>
        Public Class tLexiconLanguageDataTable
            Inherits TypedTable(Of tLexiconLanguageRow)

            Public Sub New()
                MyBase.New("tLexiconLanguage")
                Columns.Add("fLanguageKey", GetType(Integer))
                Columns.Add("fLanguage", GetType(String))
                Columns.Add("fFlag", GetType(String))
                Columns.Add("fExportColumnName", GetType(String))
            End Sub
        End Class

        Public Class tLexiconLanguageRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public ReadOnly Property fLanguageKey() As Integer
                Get
                    Return CInt(Me("fLanguageKey"))
                End Get
            End Property

            Public ReadOnly Property fLanguage() As String
                Get
                    Return CStr(Me("fLanguage"))
                End Get
            End Property

            Public ReadOnly Property fFlag() As String
                Get
                    Return CStr(Me("fFlag"))
                End Get
            End Property

            ''' <summary>
            ''' Each accessor converts with CInt or CStr, which throw on DBNull, so a language row
            ''' with an empty column cannot be read through its property.
            ''' </summary>
            Public ReadOnly Property fExportColumnName() As String
                Get
                    Return CStr(Me("fExportColumnName"))
                End Get
            End Property
        End Class
#End Region

#Region "tLexicon"
        ''' <summary>
        ''' Words. fDesktopLabel is filled by FillByAll only (joined from the labels) and is not
        ''' written back.
        ''' </summary>
        Public Class tLexiconDataTable
            Inherits TypedTable(Of tLexiconRow)

            ''' <summary>
            ''' fDesktopLabel belongs to tLexiconLabels, not tLexicon; declaring it lets the joined
            ''' column of FillByAll land in a typed string column, while rows loaded by Fill leave
            ''' it DBNull.
            ''' </summary>
            Public Sub New()
                MyBase.New("tLexicon")
                Columns.Add("fWordKey", GetType(Integer))
                Columns.Add("fCountryKey", GetType(Integer))
                Columns.Add("fWord", GetType(String))
                Columns.Add("fDesktopLabel", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow goes through TypedTable.NewRowFromBuilder, so the cast succeeds; the new row
            ''' is detached, with every column DBNull until set.
            ''' </summary>
            Public Function NewtLexiconRow() As tLexiconRow
                Return CType(NewRow(), tLexiconRow)
            End Function

            ''' <summary>
            ''' Rows.Add marks the row Added, the state UpdateTable's insert command writes; rows
            ''' loaded by Fill are accepted during the fill and stay Unchanged, so they are not
            ''' inserted again.
            ''' </summary>
            Public Sub AddtLexiconRow(ByVal row As tLexiconRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class tLexiconRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            ''' <summary>
            ''' The setters write through the row indexer, so a row already in the table turns
            ''' Modified; Update then fails on it, since UpdateTable gives the adapter an
            ''' InsertCommand only.
            ''' </summary>
            Public Property fWordKey() As Integer
                Get
                    Return CInt(Me("fWordKey"))
                End Get
                Set(ByVal value As Integer)
                    Me("fWordKey") = value
                End Set
            End Property

            Public Property fCountryKey() As Integer
                Get
                    Return CInt(Me("fCountryKey"))
                End Get
                Set(ByVal value As Integer)
                    Me("fCountryKey") = value
                End Set
            End Property

            Public Property fWord() As String
                Get
                    Return CStr(Me("fWord"))
                End Get
                Set(ByVal value As String)
                    Me("fWord") = value
                End Set
            End Property
        End Class
#End Region

#Region "tLexiconLabels"
        ''' <summary>
        ''' Each label points at one word key; several labels may share a word key, which
        ''' GetLanguages and FillByAll then return once per label.
        ''' </summary>
        Public Class tLexiconLabelsDataTable
            Inherits TypedTable(Of tLexiconLabelsRow)

            Public Sub New()
                MyBase.New("tLexiconLabels")
                Columns.Add("fKey", GetType(Integer))
                Columns.Add("fWordKey", GetType(Integer))
                Columns.Add("fDesktopLabel", GetType(String))
            End Sub

            ''' <summary>
            ''' Same pattern as NewtLexiconRow: a detached typed row to fill and then pass to
            ''' AddtLexiconLabelsRow so that Update inserts it.
            ''' </summary>
            Public Function NewtLexiconLabelsRow() As tLexiconLabelsRow
                Return CType(NewRow(), tLexiconLabelsRow)
            End Function

            Public Sub AddtLexiconLabelsRow(ByVal row As tLexiconLabelsRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class tLexiconLabelsRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            ''' <summary>
            ''' fKey fixes the order in which GetLanguages and FillByAll return rows, and Update
            ''' writes it as given.
            ''' </summary>
            Public Property fKey() As Integer
                Get
                    Return CInt(Me("fKey"))
                End Get
                Set(ByVal value As Integer)
                    Me("fKey") = value
                End Set
            End Property

            Public Property fWordKey() As Integer
                Get
                    Return CInt(Me("fWordKey"))
                End Get
                Set(ByVal value As Integer)
                    Me("fWordKey") = value
                End Set
            End Property

            Public Property fDesktopLabel() As String
                Get
                    Return CStr(Me("fDesktopLabel"))
                End Get
                Set(ByVal value As String)
                    Me("fDesktopLabel") = value
                End Set
            End Property
        End Class
#End Region

    End Class

End Namespace

Namespace ObreNix.dsLanguagesTableAdapters

    ''' <summary>
    ''' Like every adapter here, it holds its own connection, opened on the first query and closed
    ''' only when the adapter is disposed.
    ''' </summary>
    Public Class GetLanguagesTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Fills the words of the language fLanguageKey = Language.
        ''' </summary>
        Public Function Fill(ByVal dataTable As dsLanguages.GetLanguagesDataTable, ByVal Language As Integer) As Integer
            ' Inner join: a label whose word has no entry in this language is left out, not
            ' returned blank. E.g. a label pointing to word key 7, with words for languages 1 and
            ' 2, gives one row for Language 2 and none for Language 3.
            Return FillTable(dataTable, "SELECT l.fDesktopLabel, x.fWord FROM tLexiconLabels l JOIN tLexicon x ON x.fWordKey = l.fWordKey WHERE x.fCountryKey = @p0 ORDER BY l.fKey", Language)
        End Function
    End Class

    Public Class tLexiconLanguageTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Every language in key order; FillTable clears the table first, so calling it again does
        ''' not duplicate rows.
        ''' </summary>
        Public Function Fill(ByVal dataTable As dsLanguages.tLexiconLanguageDataTable) As Integer
            Return FillTable(dataTable, "SELECT fLanguageKey, fLanguage, fFlag, fExportColumnName FROM tLexiconLanguage ORDER BY fLanguageKey")
        End Function
    End Class

    Public Class tLexiconTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsLanguages.tLexiconDataTable) As Integer
            ' fDesktopLabel is not selected, so it stays DBNull on every row loaded here.
            Return FillTable(dataTable, "SELECT fWordKey, fCountryKey, fWord FROM tLexicon ORDER BY fWordKey, fCountryKey")
        End Function

        ''' <summary>
        ''' Every word with the label that points to it.
        ''' </summary>
        Public Function FillByAll(ByVal dataTable As dsLanguages.tLexiconDataTable) As Integer
            ' Inner join: a word with no label is dropped and a word with two labels comes twice.
            ' E.g. word key 7 in languages 1 and 2 with one label gives two rows, ordered by the
            ' label's fKey, then by language.
            Return FillTable(dataTable, "SELECT x.fWordKey, x.fCountryKey, x.fWord, l.fDesktopLabel FROM tLexicon x JOIN tLexiconLabels l ON l.fWordKey = x.fWordKey ORDER BY l.fKey, x.fCountryKey")
        End Function

        Public Function DeleteAll() As Integer
            ' Commits on its own at once, outside the transaction that Update opens, and returns
            ' the number of rows deleted.
            Return ExecuteNonQuery("DELETE FROM tLexicon")
        End Function

        Public Function Update(ByVal dataTable As dsLanguages.tLexiconDataTable) As Integer
            ' Rows in Added state are inserted in one transaction; if an insert throws, the
            ' transaction is disposed uncommitted and rolled back.
            Return UpdateTable(dataTable, "tLexicon", "fWordKey", "fCountryKey", "fWord")
        End Function
    End Class

    Public Class tLexiconLabelsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsLanguages.tLexiconLabelsDataTable) As Integer
            Return FillTable(dataTable, "SELECT fKey, fWordKey, fDesktopLabel FROM tLexiconLabels ORDER BY fKey")
        End Function

        Public Function DeleteAll() As Integer
            ' Returns the number of label rows deleted; like tLexicon's DeleteAll it runs outside
            ' Update's transaction.
            Return ExecuteNonQuery("DELETE FROM tLexiconLabels")
        End Function

        Public Function Update(ByVal dataTable As dsLanguages.tLexiconLabelsDataTable) As Integer
            ' All three columns are written, fKey included, so inserted labels keep the keys set
            ' on their rows.
            Return UpdateTable(dataTable, "tLexiconLabels", "fKey", "fWordKey", "fDesktopLabel")
        End Function
    End Class

End Namespace
