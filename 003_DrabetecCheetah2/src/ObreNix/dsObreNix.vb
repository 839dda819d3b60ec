Namespace ObreNix

    ''' <summary>
    ''' Access rights, database version, product ranges, fan sizes, discharge orientations and
    ''' drawings.
    ''' </summary>
    Partial Public Class dsObreNix
        Inherits DataSet

#Region "tAccess"
        ''' <summary>
        ''' Access rights: one row per case, one column per licence user level (0 to 5).
        ''' </summary>
        Public Class tAccessDataTable
            Inherits TypedTable(Of tAccessRow)

            ''' <summary>
            ''' The loop names the level columns fLevel0 to fLevel5, the names the tAccess adapter
            ''' selects and the row accessors read.
            ''' </summary>
            Public Sub New()
                MyBase.New("tAccess")
                Columns.Add("fCase", GetType(Integer))
                For Level As Integer = 0 To 5
                    Columns.Add("fLevel" & Level, GetType(Boolean))
                Next
                ' The key lets FindByfCase use Rows.Find, which throws without one; it also makes
                ' Fill merge stored rows sharing an fCase into one row instead of adding both.
                PrimaryKey = New DataColumn() {Columns("fCase")}
            End Sub

            Public Function FindByfCase(ByVal fCase As Integer) As tAccessRow
                ' Rows.Find returns Nothing when no row has this case, so callers must test the
                ' result.
                Return CType(Rows.Find(fCase), tAccessRow)
            End Function
        End Class

        Public Class tAccessRow
            Inherits DataRow

            ''' <summary>
            ''' Reached by reflection from TypedTable.NewRowFromBuilder; keep the DataRowBuilder
            ''' parameter.
            ''' </summary>
            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public Property fCase() As Integer
                Get
                    Return CInt(Me("fCase"))
                End Get
                Set(ByVal value As Integer)
                    ' Writing fCase on a row already in the table moves it under the new key for
                    ' FindByfCase.
                    Me("fCase") = value
                End Set
            End Property

            ''' <summary>
            ''' The level accessors use CBool, which throws on DBNull, so each case row needs a
            ''' value in all six level columns before they are read.
            ''' </summary>
            Public ReadOnly Property fLevel0() As Boolean
                Get
                    Return CBool(Me("fLevel0"))
                End Get
            End Property

            Public ReadOnly Property fLevel1() As Boolean
                Get
                    Return CBool(Me("fLevel1"))
                End Get
            End Property

            Public ReadOnly Property fLevel2() As Boolean
                Get
                    Return CBool(Me("fLevel2"))
                End Get
            End Property

            Public ReadOnly Property fLevel3() As Boolean
                Get
                    Return CBool(Me("fLevel3"))
                End Get
            End Property

            Public ReadOnly Property fLevel4() As Boolean
                Get
                    Return CBool(Me("fLevel4"))
                End Get
            End Property

            Public ReadOnly Property fLevel5() As Boolean
                Get
                    Return CBool(Me("fLevel5"))
                End Get
            End Property
        End Class
#End Region

#Region "tFanGroups"
        ''' <summary>
        ''' Product ranges. The first column is the range id, which the selection passes on as its
        ''' list of checked ranges.
        ''' </summary>
        Public Class tFanGroupsDataTable
            Inherits TypedTable(Of tFanGroupsRow)

            Public Sub New()
                MyBase.New("tFanGroups")
                ' The adapter fills by column name, so these names must equal those in the SELECT
                ' of tFanGroupsTableAdapter.GetData; fFanGroupDescription and fFanType are read by
                ' name, having no typed accessor.
                Columns.Add("fFanGroupId", GetType(Integer))
                Columns.Add("fFanGroup", GetType(String))
                Columns.Add("fFanGroupDescription", GetType(String))
                Columns.Add("fFanGroupImage", GetType(String))
                Columns.Add("fFanType", GetType(Integer))
            End Sub
        End Class

        Public Class tFanGroupsRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public ReadOnly Property fFanGroupId() As Integer
                Get
                    Return CInt(Me("fFanGroupId"))
                End Get
            End Property

            Public ReadOnly Property fFanGroup() As String
                Get
                    Return CStr(Me("fFanGroup"))
                End Get
            End Property

            Public ReadOnly Property fFanGroupImage() As String
                Get
                    Return CStr(Me("fFanGroupImage"))
                End Get
            End Property
        End Class
#End Region

#Region "tDistinctFanSize"
        ''' <summary>
        ''' The distinct impeller diameters (mm) as text, smallest first.
        ''' </summary>
        Public Class tDistinctFanSizeDataTable
            Inherits TypedTable(Of tDistinctFanSizeRow)

            ''' <summary>
            ''' Stored as String: the adapter casts the integer diameter to text in SQL, so the
            ''' table never holds numbers.
            ''' </summary>
            Public Sub New()
                MyBase.New("tDistinctFanSize")
                Columns.Add("fImpellerSize", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached typed row; it is in no table until passed to Rows.Add.
            ''' </summary>
            Public Function NewtDistinctFanSizeRow() As tDistinctFanSizeRow
                Return CType(NewRow(), tDistinctFanSizeRow)
            End Function
        End Class

        Public Class tDistinctFanSizeRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public Property fImpellerSize() As String
                Get
                    Return CStr(Me("fImpellerSize"))
                End Get
                Set(ByVal value As String)
                    Me("fImpellerSize") = value
                End Set
            End Property
        End Class
#End Region

#Region "tOrientation"
        ''' <summary>
        ''' Discharge orientations of a range, with their image file names.
        ''' </summary>
        Public Class tOrientationDataTable
            Inherits TypedTable(Of tOrientationRow)

            Public Sub New()
                MyBase.New("tOrientation")
                ' fOrientationID is the value ObreNixFan.Discharge holds, and the key
                ' GetOrientationText and tDrawingsTableAdapter.FillByFanID look up.
                Columns.Add("fOrientationID", GetType(Integer))
                Columns.Add("fFanGroupId", GetType(Integer))
                Columns.Add("fOrientation", GetType(String))
                Columns.Add("fOrientationImage", GetType(String))
            End Sub
        End Class

        Public Class tOrientationRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public ReadOnly Property fOrientationID() As Integer
                Get
                    Return CInt(Me("fOrientationID"))
                End Get
            End Property

            Public ReadOnly Property fOrientation() As String
                Get
                    Return CStr(Me("fOrientation"))
                End Get
            End Property

            Public ReadOnly Property fOrientationImage() As String
                Get
                    Return CStr(Me("fOrientationImage"))
                End Get
            End Property
        End Class
#End Region

#Region "tDrawings"
        ''' <summary>
        ''' Drawing files per fan, drawing type and discharge orientation.
        ''' </summary>
        Public Class tDrawingsDataTable
            Inherits TypedTable(Of tDrawingsRow)

            Public Sub New()
                MyBase.New("tDrawings")
                ' A drawing is found by fFanId, fDrawingType and fOrientationID together, the
                ' three columns FillByFanID filters on.
                Columns.Add("fFanId", GetType(Integer))
                Columns.Add("fDrawingType", GetType(Integer))
                Columns.Add("fOrientationID", GetType(Integer))
                Columns.Add("fDrawing", GetType(String))
            End Sub
        End Class

        Public Class tDrawingsRow
            Inherits DataRow

            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public ReadOnly Property fDrawing() As String
                Get
                    ' CStr throws on DBNull, so a row whose fDrawing is NULL cannot be read
                    ' through this property.
                    Return CStr(Me("fDrawing"))
                End Get
            End Property
        End Class
#End Region

    End Class

End Namespace

Namespace ObreNix.dsObreNixTableAdapters

    ''' <summary>
    ''' Opens its own connection on the first Fill; dispose the adapter to close it, as with every
    ''' TableAdapterBase.
    ''' </summary>
    Public Class tAccessTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsObreNix.tAccessDataTable) As Integer
            ' No ORDER BY: rows come in whatever order SQLite returns, which FindByfCase does not
            ' depend on since it looks up by key.
            Return FillTable(dataTable, "SELECT fCase, fLevel0, fLevel1, fLevel2, fLevel3, fLevel4, fLevel5 FROM tAccess")
        End Function
    End Class

    ''' <summary>
    ''' Holds no table: it reads a single value with ExecuteScalar.
    ''' </summary>
    Public Class tVersionTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The latest database version.
        ''' </summary>
        Public Function GetDatabaseVersion() As String
            ' The highest fVersionId wins. With an empty tVersion, ExecuteScalar returns Nothing
            ' and CStr passes it on as Nothing.
            Return CStr(ExecuteScalar("SELECT fDatabaseVersion FROM tVersion ORDER BY fVersionId DESC LIMIT 1"))
        End Function
    End Class

    Public Class tFanGroupsTableAdapter
        Inherits TableAdapterBase

        Public Function GetData() As dsObreNix.tFanGroupsDataTable
            Dim dataTable As New dsObreNix.tFanGroupsDataTable
            ' Returns a new table holding every range in id order; the row count FillTable returns
            ' is not used.
            FillTable(dataTable, "SELECT fFanGroupId, fFanGroup, fFanGroupDescription, fFanGroupImage, fFanType FROM tFanGroups ORDER BY fFanGroupId")
            Return dataTable
        End Function
    End Class

    Public Class tDistinctFanSizeTableAdapter
        Inherits TableAdapterBase

        Public Function GetData() As dsObreNix.tDistinctFanSizeDataTable
            Dim dataTable As New dsObreNix.tDistinctFanSizeDataTable
            ' Diameters are cast to INTEGER before DISTINCT, which drops fractions, and sorted as
            ' numbers before the cast to text. E.g. 315.0, 315.5 and 1000 give '315' and '1000' in
            ' that order, where a text sort would put '1000' first.
            FillTable(dataTable, "SELECT CAST(Size AS TEXT) AS fImpellerSize FROM (SELECT DISTINCT CAST(Diameter AS INTEGER) AS Size FROM tFans) ORDER BY Size")
            Return dataTable
        End Function
    End Class

    Public Class tOrientationTableAdapter
        Inherits TableAdapterBase

        Public Function FillByFanGroup(ByVal dataTable As dsObreNix.tOrientationDataTable, ByVal FanGroupId As Integer) As Integer
            ' Clears the table, then loads the orientations of one range in fOrientationID order;
            ' an unknown range leaves it empty.
            Return FillTable(dataTable, "SELECT fOrientationID, fFanGroupId, fOrientation, fOrientationImage FROM tOrientation WHERE fFanGroupId = @p0 ORDER BY fOrientationID", FanGroupId)
        End Function

        ''' <summary>
        ''' The text of one orientation, Nothing when there is none.
        ''' </summary>
        Public Function GetOrientationText(ByVal OrientationID As Integer) As String
            ' ExecuteScalar yields the first column of the first matching row, Nothing when none
            ' matches; the If passes that Nothing through unconverted.
            Dim Text As Object = ExecuteScalar("SELECT fOrientation FROM tOrientation WHERE fOrientationID = @p0", OrientationID)
            Return If(Text Is Nothing, Nothing, CStr(Text))
        End Function
    End Class

    Public Class tDrawingsTableAdapter
        Inherits TableAdapterBase

        Public Function FillByFanID(ByVal dataTable As dsObreNix.tDrawingsDataTable, ByVal FanID As Integer, ByVal DrawingType As Integer, ByVal OrientationID As Object) As Integer
            ' OrientationID is an Object so Nothing can be passed; CreateCommand binds it as NULL,
            ' and fOrientationID = NULL is never true in SQL, so that call returns no rows. E.g.
            ' FanID 12, DrawingType 1 and Nothing give an empty table.
            Return FillTable(dataTable, "SELECT fFanId, fDrawingType, fOrientationID, fDrawing FROM tDrawings WHERE fFanId = @p0 AND fDrawingType = @p1 AND fOrientationID = @p2", FanID, DrawingType, OrientationID)
        End Function
    End Class

End Namespace
