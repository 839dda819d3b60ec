' Stand-in for DevExpress XtraReports controls (XRLabel, XRLine, XRPictureBox, XRPageInfo, XRSummary), written over System.Drawing.

Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Summary settings of a label; only kept (the reports print no summaries).
    ''' </summary>
    Public Class XRSummary
        Public Property Func As SummaryFunc
        Public Property Running As SummaryRunning
    End Class

    ''' <summary>
    ''' A text box.
    ''' </summary>
    Public Class XRLabel
        Inherits XRControl

        Public Property Summary As XRSummary
    End Class

    ''' <summary>
    ''' A horizontal line through the middle of its box, in its ForeColor.
    ''' </summary>
    Public Class XRLine
        Inherits XRControl

        ''' <summary>
        ''' Line width in screen pixels (1/96 inch).
        ''' </summary>
        Public Property LineWidth As Integer = 1

        Friend Overrides Sub Print(ByVal page As Page, ByVal bounds As RectangleF)
            Dim lineColor As Color = ForeColor
            Dim w As Single = LineWidth * 100.0F / 96.0F
            Dim y As Single = bounds.Top + bounds.Height / 2
            page.Add(Sub(g)
                         Using p As New Pen(lineColor, w)
                             g.DrawLine(p, bounds.Left, y, bounds.Right, y)
                         End Using
                     End Sub)
        End Sub
    End Class

    ''' <summary>
    ''' A picture, zoomed into its box when Sizing is ZoomImage, else at its own size in the top-left corner.
    ''' </summary>
    Public Class XRPictureBox
        Inherits XRControl

        Public Property Image As Image
        Public Property Sizing As ImageSizeMode

        Friend Overrides Sub Print(ByVal page As Page, ByVal bounds As RectangleF)
            Dim img As Image = Image
            If img Is Nothing Then Return
            ' Natural size in hundredths of an inch, zoomed (keeping its proportions) and centred.
            Dim target As New RectangleF(bounds.Location, New SizeF(img.Width * 100.0F / img.HorizontalResolution, img.Height * 100.0F / img.VerticalResolution))
            If Sizing = ImageSizeMode.ZoomImage Then
                Dim k As Single = Math.Min(bounds.Width / target.Width, bounds.Height / target.Height)
                target.Size = New SizeF(target.Width * k, target.Height * k)
                target.Offset((bounds.Width - target.Width) / 2, (bounds.Height - target.Height) / 2)
            End If
            page.Add(Sub(g)
                         Dim state As Drawing2D.GraphicsState = g.Save()
                         g.SetClip(bounds)
                         g.DrawImage(img, target)
                         g.Restore(state)
                     End Sub)
        End Sub
    End Class

    ''' <summary>
    ''' Prints the page number (of the pages of its own report) or the date the document was created.
    ''' </summary>
    Public Class XRPageInfo
        Inherits XRLabel

        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String = ""

        Friend Overrides Sub Print(ByVal page As Page, ByVal bounds As RectangleF)
            Dim kind As PageInfo = PageInfo
            Dim fmt As String = Format
            Dim created As DateTime = DateTime.Now
            ' The total is only known once the report is laid out, so the text is made when drawn.
            PrintText(page, bounds, Function()
                                        Select Case kind
                                            Case PageInfo.DateTime
                                                Return If(fmt = "", created.ToString(), String.Format(fmt, created))
                                            Case PageInfo.NumberOfTotal
                                                Return String.Format(If(fmt = "", "{0} / {1}", fmt), page.Number, page.Total)
                                            Case Else
                                                Return String.Format(If(fmt = "", "{0}", fmt), page.Number)
                                        End Select
                                    End Function)
        End Sub
    End Class

End Namespace
