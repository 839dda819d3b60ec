' Stand-in for the DevExpress WinForms suite (DevExpress.Data): the data type of an unbound grid
' column, whose values come from the view's CustomUnboundColumnData event.

Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Boolean]
    End Enum
End Namespace
