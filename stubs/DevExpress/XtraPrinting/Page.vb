' Stand-in for DevExpress XtraPrinting Page / PageList (the pages of a created report document), written over System.Drawing.

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' One printed page: its size and the drawing of every control laid out on it, kept as
    ''' System.Drawing calls (like a metafile) so the page draws sharply at any resolution.
    ''' Coordinates are in hundredths of an inch, the report unit.
    ''' </summary>
    Public Class Page

        Private ReadOnly myItems As New List(Of Action(Of Graphics))

        Friend Sub New(ByVal width As Integer, ByVal height As Integer, ByVal number As Integer)
            PageSize = New Size(width, height)
            Me.Number = number
        End Sub

        ''' <summary>
        ''' Width and height in hundredths of an inch.
        ''' </summary>
        Public ReadOnly Property PageSize As Size

        ''' <summary>
        ''' Page number within the report that created it (1-based).
        ''' </summary>
        Public ReadOnly Property Number As Integer

        ''' <summary>
        ''' Number of pages of the report that created it, set once that report is laid out.
        ''' </summary>
        Public Property Total As Integer

        Friend Sub Add(ByVal item As Action(Of Graphics))
            myItems.Add(item)
        End Sub

        ''' <summary>
        ''' Draws the page on g from its origin, scaled by g's resolution. (Scaled by a transform,
        ''' not by PageUnit, which libgdiplus ignores; fonts are therefore given in world units.)
        ''' </summary>
        Private Sub Draw(ByVal g As Graphics)
            g.ScaleTransform(g.DpiX / 100.0F, g.DpiY / 100.0F)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = TextRenderingHint.AntiAlias
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            For Each item As Action(Of Graphics) In myItems
                item(g)
            Next
        End Sub

        ''' <summary>
        ''' The page drawn on white paper, as a bitmap of the given resolution (dots per inch).
        ''' </summary>
        Public Function GetImage(ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(Math.Ceiling(PageSize.Width * dpi / 100)), CInt(Math.Ceiling(PageSize.Height * dpi / 100)))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(g)
            End Using
            Return bmp
        End Function

    End Class

    ''' <summary>
    ''' The pages of a document; AddRange appends another report's pages.
    ''' </summary>
    Public Class PageList
        Inherits List(Of Page)
    End Class

End Namespace
