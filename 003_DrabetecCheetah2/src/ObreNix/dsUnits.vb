Namespace ObreNix

    ''' <summary>
    ''' Volume, pressure and power units (ids are the engine's unit enum values, as Short) and
    ''' the drive types a fan is offered in.
    ''' </summary>
    Partial Public Class dsUnits
        Inherits DataSet

        ''' <summary>
        ''' Rows stay plain DataRow, so callers read them by column name; the names and Short type
        ''' here must agree with the columns that tVolumeUnitsTableAdapter.Fill selects.
        ''' </summary>
        Public Class tVolumeUnitsDataTable
            Inherits TypedTable(Of DataRow)

            Public Sub New()
                MyBase.New("tVolumeUnits")
                Columns.Add("fVolumeUnitId", GetType(Short))
                Columns.Add("fVolumeText", GetType(String))
            End Sub
        End Class

        Public Class tPressureUnitsDataTable
            Inherits TypedTable(Of DataRow)

            Public Sub New()
                MyBase.New("tPressureUnits")
                Columns.Add("fPressureUnitId", GetType(Short))
                Columns.Add("fPressureText", GetType(String))
            End Sub
        End Class

        Public Class tPowerUnitsDataTable
            Inherits TypedTable(Of DataRow)

            Public Sub New()
                MyBase.New("tPowerUnits")
                Columns.Add("fPowerUnitId", GetType(Short))
                Columns.Add("fPowerText", GetType(String))
            End Sub
        End Class

#Region "tDriveType"
        ''' <summary>
        ''' Drive types; fDriveType holds a lexicon key (DriveType.*).
        ''' </summary>
        Public Class tDriveTypeDataTable
            Inherits TypedTable(Of tDriveTypeRow)

            Public Sub New()
                MyBase.New("tDriveType")
                ' The id is Integer here, not Short as in the unit tables, and
                ' tDriveTypeRow.fDriveTypeId reads it with CInt.
                Columns.Add("fDriveTypeId", GetType(Integer))
                Columns.Add("fDriveType", GetType(String))
            End Sub
        End Class

        Public Class tDriveTypeRow
            Inherits DataRow

            ''' <summary>
            ''' DataRowBuilder has no public constructor, so these rows come only from the table
            ''' itself and never from New in other code.
            ''' </summary>
            Friend Sub New(ByVal Builder As DataRowBuilder)
                MyBase.New(Builder)
            End Sub

            Public ReadOnly Property fDriveTypeId() As Integer
                Get
                    ' CInt of a DBNull value throws InvalidCastException, so a row whose id is
                    ' still null cannot be read here; the property has no setter, but the column
                    ' itself is not read-only.
                    Return CInt(Me("fDriveTypeId"))
                End Get
            End Property

            Public Property fDriveType() As String
                Get
                    ' CStr throws InvalidCastException on DBNull as well, so a drive type whose
                    ' lexicon key is null fails when it is read.
                    Return CStr(Me("fDriveType"))
                End Get
                Set(ByVal value As String)
                    Me("fDriveType") = value
                End Set
            End Property
        End Class
#End Region

    End Class

End Namespace

Namespace ObreNix.dsUnitsTableAdapters

    Public Class tVolumeUnitsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsUnits.tVolumeUnitsDataTable) As Integer
            ' ORDER BY lists the units in ascending order of their engine unit value.
            Return FillTable(dataTable, "SELECT fVolumeUnitId, fVolumeText FROM tVolumeUnits ORDER BY fVolumeUnitId")
        End Function
    End Class

    Public Class tPressureUnitsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsUnits.tPressureUnitsDataTable) As Integer
            Return FillTable(dataTable, "SELECT fPressureUnitId, fPressureText FROM tPressureUnits ORDER BY fPressureUnitId")
        End Function
    End Class

    Public Class tPowerUnitsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsUnits.tPowerUnitsDataTable) As Integer
            Return FillTable(dataTable, "SELECT fPowerUnitId, fPowerText FROM tPowerUnits ORDER BY fPowerUnitId")
        End Function
    End Class

    Public Class tDriveTypeTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' The drive types of one fan (both parameters are its id); a fan without any is offered
        ''' Undefined alone.
        ''' </summary>
        Public Function FillByFanID(ByVal dataTable As dsUnits.tDriveTypeDataTable, ByVal FanID As Integer, ByVal FanID2 As Integer) As Integer
            ' The first SELECT gives the drive types linked to the fan. The UNION adds the row
            ' with id 0 only when the fan has no link at all, and it also drops duplicate rows.
            ' The query names the id twice, as @p0 and @p1, which is why the id is passed twice.
            ' For example, fan 7 linked to ids 2 and 3 gives 2 and 3; an unlinked fan gives only
            ' 0, or nothing if tDriveType has no row with id 0. ORDER BY 1 sorts on fDriveTypeId.
            Return FillTable(dataTable, "SELECT d.fDriveTypeId, d.fDriveType FROM tDriveType d JOIN tFanDriveTypes f ON f.DriveTypeId = d.fDriveTypeId WHERE f.FanId = @p0 " & _
                             "UNION SELECT fDriveTypeId, fDriveType FROM tDriveType WHERE fDriveTypeId = 0 AND NOT EXISTS (SELECT 1 FROM tFanDriveTypes WHERE FanId = @p1) " & _
                             "ORDER BY 1", FanID, FanID2)
        End Function
    End Class

End Namespace
