' Stand-in for DevExpress XtraReports XRTable / XRTableRow / XRTableCell, written over System.Drawing.

Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' A table: its rows share its height by their Weight, the cells of a row share its width by theirs.
    ''' </summary>
    Public Class XRTable
        Inherits XRControl
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Rows As XRControlCollection(Of XRTableRow)
        Public Property KeepTogether As Boolean

        Public Sub New()
            Rows = New XRControlCollection(Of XRTableRow)(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend Function RowWeights() As Double
            Return Rows.Sum(Function(r) r.Weight)
        End Function

        ''' <summary>
        ''' The rows' heights, each grown to its tallest cell.
        ''' </summary>
        Friend Overrides Function GrownHeight() As Single
            Return Rows.Sum(Function(r) r.GrownHeight())
        End Function

        Friend Overrides Sub Print(ByVal page As Page, ByVal bounds As RectangleF)
            Dim y As Single = bounds.Top
            For Each row As XRTableRow In Rows
                Dim h As Single = row.GrownHeight()
                If row.Visible Then
                    Dim x As Single = bounds.Left
                    For Each cell As XRTableCell In row.Cells
                        Dim w As Single = cell.WidthF
                        If cell.Visible Then cell.Print(page, New RectangleF(x, y, w, h))
                        x += w
                    Next
                End If
                y += h
            Next
        End Sub
    End Class

    Public Class XRTableRow
        Inherits XRControl

        Public ReadOnly Property Cells As XRControlCollection(Of XRTableCell)
        Public Property Weight As Double = 1.0

        Public Sub New()
            Cells = New XRControlCollection(Of XRTableCell)(Me)
        End Sub

        Friend ReadOnly Property Table As XRTable
            Get
                Return TryCast(Parent, XRTable)
            End Get
        End Property

        Friend Function CellWeights() As Double
            Return Cells.Sum(Function(c) c.Weight)
        End Function

        ''' <summary>
        ''' The row's height, grown to its tallest cell.
        ''' </summary>
        Friend Overrides Function GrownHeight() As Single
            Return Cells.Where(Function(c) c.Visible).Select(Function(c) c.GrownHeight()).Concat({HeightF}).Max()
        End Function

        ''' <summary>
        ''' In a table: the table's width and the row's share of its height.
        ''' </summary>
        Public Overrides Property SizeF As SizeF
            Get
                If Table Is Nothing Then Return MyBase.SizeF
                Return New SizeF(Table.WidthF, CSng(Table.HeightF * Weight / Table.RowWeights()))
            End Get
            Set(ByVal value As SizeF)
                MyBase.SizeF = value
            End Set
        End Property
    End Class

    Public Class XRTableCell
        Inherits XRLabel

        Public Property Weight As Double = 1.0

        Friend ReadOnly Property Row As XRTableRow
            Get
                Return TryCast(Parent, XRTableRow)
            End Get
        End Property

        ''' <summary>
        ''' In a table: the row's height and the cell's share of the table's width. A size given to
        ''' a cell sets its weight to its width, so cells sized in code keep their widths in the table.
        ''' </summary>
        Public Overrides Property SizeF As SizeF
            Get
                If Row Is Nothing OrElse Row.Table Is Nothing Then Return MyBase.SizeF
                Return New SizeF(CSng(Row.Table.WidthF * Weight / Row.CellWeights()), Row.HeightF)
            End Get
            Set(ByVal value As SizeF)
                MyBase.SizeF = value
                Weight = value.Width
            End Set
        End Property
    End Class

End Namespace
