''' <summary>
''' Program-wide definitions.
''' </summary>
Public Class UserDefined

    ''' <summary>
    ''' The cases of frmMain.GetAccessRight that have a name; the values are the fCase ids of
    ''' tAccess. The forms ask the other cases by number.
    ''' </summary>
    Public Enum AccessRights
        Selection = 0
        ProjectManagement = 1
        Configuration = 2
        WebUpdate = 3
        AboutUs = 20
    End Enum

End Class
