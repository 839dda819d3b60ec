Namespace ObreNix

    ''' <summary>
    ''' Accessories per range; fLanguageString holds a lexicon key (Accessories.*).
    ''' </summary>
    Partial Public Class dsAccessories
        Inherits DataSet

        ''' <summary>
        ''' Column names must equal the names the adapter's SELECT returns, because the data adapter
        ''' fills by name; a mismatch leaves the declared column DBNull and adds the query's column
        ''' beside it.
        ''' </summary>
        Public Class tAccessoriesDataTable
            Inherits TypedTable(Of tAccessoriesRow)

            Public Sub New()
                MyBase.New("tAccessories")
                Columns.Add("fAccessoryId", GetType(Integer))
                Columns.Add("fFanGroupId", GetType(Integer))
                Columns.Add("fLanguageString", GetType(String))
            End Sub
        End Class

        Public Class tAccessoriesRow
            Inherits DataRow

            ''' <summary>
            ''' TypedTable.NewRowFromBuilder finds this Friend constructor by reflection with
            ''' non-public binding, so rows can only be created while it keeps this single
            ''' DataRowBuilder parameter.
            ''' </summary>
            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public ReadOnly Property fAccessoryId() As Integer
                Get
                    ' CInt throws when the cell holds DBNull, as on a new row not yet given
                    ' values.
                    Return CInt(Me("fAccessoryId"))
                End Get
            End Property

            Public ReadOnly Property fLanguageString() As String
                Get
                    Return CStr(Me("fLanguageString"))
                End Get
            End Property
        End Class

    End Class

End Namespace

Namespace ObreNix.dsAccessoriesTableAdapters

    Public Class tAccessoriesTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' Each call returns a new table, empty for a group without accessories, with rows in
        ''' fAccessoryId order.
        ''' </summary>
        Public Function GetDataByFanGroupId(ByVal FanGroupId As Integer) As dsAccessories.tAccessoriesDataTable
            Dim dataTable As New dsAccessories.tAccessoriesDataTable
            FillTable(dataTable, "SELECT fAccessoryId, fFanGroupId, fLanguageString FROM tAccessories WHERE fFanGroupId = @p0 ORDER BY fAccessoryId", FanGroupId)
            Return dataTable
        End Function
    End Class

End Namespace
