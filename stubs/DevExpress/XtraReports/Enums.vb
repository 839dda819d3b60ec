' Stand-in for DevExpress XtraReports (the report enums the designers set), written over System.Drawing.

Namespace DevExpress.XtraReports.UI

    Public Enum PageBreak
        None
        BeforeBand
        AfterBand
    End Enum

    Public Enum VerticalAnchorStyles
        None
        Top
        Bottom
        Both
    End Enum

    Public Enum SummaryFunc
        Sum
        Avg
        Count
        Min
        Max
    End Enum

    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum

End Namespace
