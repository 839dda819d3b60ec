' Stand-in for DevExpress XtraReports (the report enums the designers set), written over System.Drawing.

Namespace DevExpress.XtraReports.UI

    Public Enum PageBreak
        None
    End Enum

    Public Enum VerticalAnchorStyles
        None
        Top
    End Enum

    Public Enum SummaryFunc
        Sum
    End Enum

    Public Enum SummaryRunning
        None
    End Enum

End Namespace
