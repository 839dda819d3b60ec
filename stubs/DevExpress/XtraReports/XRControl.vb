' Stand-in for DevExpress XtraReports XRControl (base of every report control and band), written over System.Drawing.

Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Which style values a control takes from a report style; no styles are used, so it is only kept.
    ''' </summary>
    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    ''' <summary>
    ''' A report control: a box in hundredths of an inch, relative to its band (or table row), with
    ''' text and appearance. Font, colours, alignment, borders and padding left unset come from
    ''' the parent (cell, row, table, band, report), as in the designer.
    ''' </summary>
    Public Class XRControl
        Inherits System.ComponentModel.Component

        Private Shared ReadOnly DefaultFont As New Font("Times New Roman", 9.75F)

        Private mySize As New SizeF(100.0F, 25.0F)
        Private myFont As Font
        Private myForeColor As Color = Color.Empty
        Private myBackColor As Color = Color.Empty
        Private myBorderColor As Color = Color.Empty
        Private myTextAlignment As TextAlignment?
        Private myBorders As BorderSide?
        Private myBorderWidth As Single?
        Private myPadding As PaddingInfo?

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Multiline As Boolean
        Public Property CanGrow As Boolean = True
        Public Property AnchorVertical As VerticalAnchorStyles
        Public ReadOnly Property StylePriority As New StylePriority
        Public Property LocationFloat As PointFloat

        ''' <summary>
        ''' The control this one sits in (band, table, row), or the report for a band.
        ''' </summary>
        Friend Property Parent As XRControl

#Region "Layout"

        Public Overridable Property SizeF As SizeF
            Get
                Return mySize
            End Get
            Set(ByVal value As SizeF)
                mySize = value
            End Set
        End Property

        Public Property WidthF As Single
            Get
                Return SizeF.Width
            End Get
            Set(ByVal value As Single)
                SizeF = New SizeF(value, SizeF.Height)
            End Set
        End Property

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(ByVal value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        Public Property Size As Size
            Get
                Return New Size(CInt(WidthF), CInt(HeightF))
            End Get
            Set(ByVal value As Size)
                SizeF = New SizeF(value.Width, value.Height)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return CInt(WidthF)
            End Get
            Set(ByVal value As Integer)
                WidthF = value
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return CInt(HeightF)
            End Get
            Set(ByVal value As Integer)
                HeightF = value
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return CInt(LocationFloat.X)
            End Get
            Set(ByVal value As Integer)
                LocationFloat = New PointFloat(value, LocationFloat.Y)
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return CInt(LocationFloat.Y)
            End Get
            Set(ByVal value As Integer)
                LocationFloat = New PointFloat(LocationFloat.X, value)
            End Set
        End Property

#End Region

#Region "Appearance (taken from the parent when unset)"

        Public Property Font As Font
            Get
                If myFont IsNot Nothing Then Return myFont
                Return If(Parent IsNot Nothing, Parent.Font, DefaultFont)
            End Get
            Set(ByVal value As Font)
                myFont = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                If Not myForeColor.IsEmpty Then Return myForeColor
                Return If(Parent IsNot Nothing, Parent.ForeColor, Color.Black)
            End Get
            Set(ByVal value As Color)
                myForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                If Not myBackColor.IsEmpty Then Return myBackColor
                Return If(Parent IsNot Nothing, Parent.BackColor, Color.Transparent)
            End Get
            Set(ByVal value As Color)
                myBackColor = value
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                If Not myBorderColor.IsEmpty Then Return myBorderColor
                Return If(Parent IsNot Nothing, Parent.BorderColor, Color.Black)
            End Get
            Set(ByVal value As Color)
                myBorderColor = value
            End Set
        End Property

        Public Property TextAlignment As TextAlignment
            Get
                If myTextAlignment.HasValue Then Return myTextAlignment.Value
                Return If(Parent IsNot Nothing, Parent.TextAlignment, TextAlignment.TopLeft)
            End Get
            Set(ByVal value As TextAlignment)
                myTextAlignment = value
            End Set
        End Property

        Public Property Borders As BorderSide
            Get
                If myBorders.HasValue Then Return myBorders.Value
                Return If(Parent IsNot Nothing, Parent.Borders, BorderSide.None)
            End Get
            Set(ByVal value As BorderSide)
                myBorders = value
            End Set
        End Property

        ''' <summary>
        ''' Border width in screen pixels (1/96 inch).
        ''' </summary>
        Public Property BorderWidth As Single
            Get
                If myBorderWidth.HasValue Then Return myBorderWidth.Value
                Return If(Parent IsNot Nothing, Parent.BorderWidth, 1.0F)
            End Get
            Set(ByVal value As Single)
                myBorderWidth = value
            End Set
        End Property

        Public Property Padding As PaddingInfo
            Get
                If myPadding.HasValue Then Return myPadding.Value
                Return If(Parent IsNot Nothing, Parent.Padding, New PaddingInfo(0, 0, 0, 0, 100.0F))
            End Get
            Set(ByVal value As PaddingInfo)
                myPadding = value
            End Set
        End Property

#End Region

#Region "Drawing"

        Private Shared ReadOnly Measure As Graphics = Graphics.FromImage(New Bitmap(1, 1))

        ''' <summary>
        ''' The height the control prints at: a multiline control that can grow is as tall as its
        ''' text at its width.
        ''' </summary>
        Friend Overridable Function GrownHeight() As Single
            If Not (CanGrow AndAlso Multiline) OrElse String.IsNullOrEmpty(Text) Then Return HeightF
            Dim bounds As New RectangleF(0, 0, WidthF, HeightF)
            Dim textBounds As RectangleF = Padding.Deflate(bounds)
            Using textFont As Font = PrintFont()
                Dim needed As SizeF = Measure.MeasureString(Text, textFont, CInt(textBounds.Width), StringFormat.GenericTypographic)
                Return Math.Max(HeightF, needed.Height + bounds.Height - textBounds.Height)
            End Using
        End Function

        ''' <summary>
        ''' The font in hundredths of an inch, for the page's scale transform.
        ''' </summary>
        Private Function PrintFont() As Font
            Return New Font(Font.FontFamily, Font.SizeInPoints * 100.0F / 72.0F, Font.Style, GraphicsUnit.World)
        End Function

        ''' <summary>
        ''' Draws the control on the page inside bounds (page coordinates, hundredths of an inch).
        ''' </summary>
        Friend Overridable Sub Print(ByVal page As Page, ByVal bounds As RectangleF)
            Dim value As String = Text
            If Not Multiline AndAlso value IsNot Nothing Then value = value.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ")
            PrintText(page, bounds, Function() value)
        End Sub

        ''' <summary>
        ''' Adds the box to the page: background, text (read when the page is drawn) and borders,
        ''' with the appearance the control has now.
        ''' </summary>
        Friend Sub PrintText(ByVal page As Page, ByVal bounds As RectangleF, ByVal getText As Func(Of String))
            Dim textFont As Font = PrintFont()
            Dim fore As Color = ForeColor
            Dim back As Color = BackColor
            Dim align As TextAlignment = TextAlignment
            Dim textBounds As RectangleF = Padding.Deflate(bounds)
            Dim sides As BorderSide = Borders
            Dim lineColor As Color = BorderColor
            Dim lineWidth As Single = BorderWidth
            page.Add(Sub(g)
                         If back.A > 0 Then
                             Using b As New SolidBrush(back)
                                 g.FillRectangle(b, bounds)
                             End Using
                         End If
                         Dim value As String = getText()
                         If Not String.IsNullOrEmpty(value) Then
                             Dim state As Drawing2D.GraphicsState = g.Save()
                             g.SetClip(bounds)
                             Using b As New SolidBrush(fore), sf As New StringFormat(StringFormat.GenericTypographic)
                                 sf.Alignment = CType(CInt(align) Mod 3, StringAlignment)
                                 sf.LineAlignment = CType(CInt(align) \ 3, StringAlignment)
                                 g.DrawString(value, textFont, b, textBounds, sf)
                             End Using
                             g.Restore(state)
                         End If
                         DrawBorders(g, bounds, sides, lineColor, lineWidth)
                     End Sub)
        End Sub

        Private Shared Sub DrawBorders(ByVal g As Graphics, ByVal r As RectangleF, ByVal sides As BorderSide, ByVal lineColor As Color, ByVal lineWidth As Single)
            If sides = BorderSide.None OrElse lineWidth <= 0 Then Return
            Dim w As Single = lineWidth * 100.0F / 96.0F
            Dim h As Single = w / 2
            Using p As New Pen(lineColor, w)
                If (sides And BorderSide.Left) <> 0 Then g.DrawLine(p, r.Left + h, r.Top, r.Left + h, r.Bottom)
                If (sides And BorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top + h, r.Right, r.Top + h)
                If (sides And BorderSide.Right) <> 0 Then g.DrawLine(p, r.Right - h, r.Top, r.Right - h, r.Bottom)
                If (sides And BorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - h, r.Right, r.Bottom - h)
            End Using
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The controls of a band, the rows of a table or the cells of a row: adding one sets its parent.
    ''' </summary>
    Public Class XRControlCollection(Of T As XRControl)
        Inherits Collection(Of T)

        Private ReadOnly myOwner As XRControl

        Friend Sub New(ByVal owner As XRControl)
            myOwner = owner
        End Sub

        Public Sub AddRange(ByVal items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            item.Parent = myOwner
            MyBase.InsertItem(index, item)
        End Sub

    End Class

End Namespace
