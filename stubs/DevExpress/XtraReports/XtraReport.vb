' Stand-in for DevExpress XtraReports XtraReport (report, page setup and document creation), written over System.Drawing.

Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' A report: bands laid out into pages of its paper size by CreateDocument. Sizes are in
    ''' hundredths of an inch.
    ''' </summary>
    Public Class XtraReport
        Inherits XRControl
        Implements System.ComponentModel.ISupportInitialize

        Private myLandscape As Boolean
        Private myPage As Page
        Private myY As Single
        Private myBodyTop As Single

        ''' <summary>
        ''' Raised by CreateDocument before the bands are laid out.
        ''' </summary>
        Public Event BeforePrint As PrintEventHandler

        Public ReadOnly Property Bands As BandCollection
        Public ReadOnly Property Pages As New PageList
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageWidth As Integer = 850
        Public Property PageHeight As Integer = 1100
        Public Property Version As String = ""

        Public Sub New()
            Bands = New BandCollection(Me)
        End Sub

        ''' <summary>
        ''' Turning the page swaps its width and height.
        ''' </summary>
        Public Property Landscape As Boolean
            Get
                Return myLandscape
            End Get
            Set(ByVal value As Boolean)
                If value <> myLandscape Then
                    Dim w As Integer = PageWidth
                    PageWidth = PageHeight
                    PageHeight = w
                    myLandscape = value
                End If
            End Set
        End Property

        Private myPaperKind As PaperKind = PaperKind.Letter

        ''' <summary>
        ''' Setting A4 sets the page size, turned as Landscape says.
        ''' </summary>
        Public Property PaperKind As PaperKind
            Get
                Return myPaperKind
            End Get
            Set(ByVal value As PaperKind)
                myPaperKind = value
                If value = PaperKind.A4 Then
                    PageWidth = If(myLandscape, 1169, 827)
                    PageHeight = If(myLandscape, 827, 1169)
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

#Region "Document"

        ''' <summary>
        ''' Raises BeforePrint, then lays the report out into Pages: the report header once, the page
        ''' header at the top of every page (below the report header on the first), the detail band
        ''' once, flowing onto new pages where its controls no longer fit, and the page footer and
        ''' margin bands on every page.
        ''' </summary>
        Public Sub CreateDocument()
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
            Pages.Clear()
            NewPage(False)
            PrintBand(FindBand(Of ReportHeaderBand)())
            PrintBand(FindBand(Of PageHeaderBand)())
            PrintBand(FindBand(Of DetailBand)())
            For Each p As Page In Pages
                p.Total = Pages.Count
            Next
        End Sub

        Private Function FindBand(Of T As Band)() As T
            Return Bands.OfType(Of T)().FirstOrDefault(Function(b) b.Visible)
        End Function

        ''' <summary>
        ''' Bottom of the space left for the bands that flow, above the page footer.
        ''' </summary>
        Private Function BodyBottom() As Single
            Dim footer As PageFooterBand = FindBand(Of PageFooterBand)()
            Return PageHeight - Margins.Bottom - If(footer Is Nothing, 0, footer.BandHeight())
        End Function

        Private Sub NewPage(ByVal withPageHeader As Boolean)
            myPage = New Page(PageWidth, PageHeight, Pages.Count + 1)
            Pages.Add(myPage)
            PlaceBand(FindBand(Of TopMarginBand)(), 0)
            PlaceBand(FindBand(Of BottomMarginBand)(), PageHeight - Margins.Bottom)
            PlaceBand(FindBand(Of PageFooterBand)(), BodyBottom())
            myY = Margins.Top
            If withPageHeader Then
                Dim header As PageHeaderBand = FindBand(Of PageHeaderBand)()
                If header IsNot Nothing Then
                    PlaceBand(header, myY)
                    myY += header.BandHeight()
                End If
            End If
            myBodyTop = myY
        End Sub

        ''' <summary>
        ''' Draws every visible control of a band whose top is at y on the current page.
        ''' </summary>
        Private Sub PlaceBand(ByVal band As Band, ByVal y As Single)
            If band Is Nothing Then Return
            For Each c As XRControl In band.Controls
                If c.Visible Then c.Print(myPage, New RectangleF(Margins.Left + c.LocationFloat.X, y + c.LocationFloat.Y, c.WidthF, c.HeightF))
            Next
        End Sub

        ''' <summary>
        ''' Prints a band at the current position; a control that no longer fits above the page
        ''' footer starts a new page, and the controls below it follow it there. A control grown to
        ''' hold its text pushes the controls below it down by as much.
        ''' </summary>
        Private Sub PrintBand(ByVal band As Band)
            If band Is Nothing Then Return
            Dim offset As Single = 0
            Dim startY As Single = myY
            Dim bottom As Single = band.BandHeight()
            Dim growth As New List(Of PointF)
            For Each c As XRControl In band.Controls.Where(Function(x) x.Visible).OrderBy(Function(x) x.LocationFloat.Y).ToList()
                Dim top As Single = c.LocationFloat.Y + growth.Where(Function(p) p.X <= c.LocationFloat.Y).Sum(Function(p) p.Y)
                Dim height As Single = c.GrownHeight()
                If height > c.HeightF Then growth.Add(New PointF(c.LocationFloat.Y + c.HeightF, height - c.HeightF))
                bottom = Math.Max(bottom, top + height)
                If startY + top - offset + height > BodyBottom() AndAlso (top > offset OrElse startY > myBodyTop) Then
                    NewPage(True)
                    startY = myY
                    offset = top
                End If
                c.Print(myPage, New RectangleF(Margins.Left + c.LocationFloat.X, startY + top - offset, c.WidthF, height))
            Next
            myY = Math.Min(startY + bottom - offset, BodyBottom())
        End Sub

#End Region

    End Class

End Namespace
