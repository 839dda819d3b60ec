Namespace ObreNix

    ''' <summary>
    ''' Motor ranges; fMotorGroup is the value My.Settings.MotorGroup holds.
    ''' </summary>
    Partial Public Class dsMotors
        Inherits DataSet

        Public Class tMotorGroupsDataTable
            Inherits TypedTable(Of DataRow)

            ''' <summary>
            ''' TRow is DataRow, so rows are read by name; the two column names match what the
            ''' adapter selects.
            ''' </summary>
            Public Sub New()
                MyBase.New("tMotorGroups")
                Columns.Add("fMotorGroup", GetType(Integer))
                Columns.Add("fLanguageString", GetType(String))
            End Sub
        End Class

    End Class

End Namespace

Namespace ObreNix.dsMotorsTableAdapters

    Public Class tMotorGroupsTableAdapter
        Inherits TableAdapterBase

        Public Function Fill(ByVal dataTable As dsMotors.tMotorGroupsDataTable) As Integer
            ' Clears the table, then loads every motor range in fMotorGroup order and returns how
            ' many rows were loaded.
            Return FillTable(dataTable, "SELECT fMotorGroup, fLanguageString FROM tMotorGroups ORDER BY fMotorGroup")
        End Function
    End Class

End Namespace
