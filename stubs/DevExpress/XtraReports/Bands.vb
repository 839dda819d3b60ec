' Stand-in for DevExpress XtraReports bands (Band, margins, report/page header, detail, page footer), written over System.Drawing.

Imports System.Collections.ObjectModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' A horizontal strip of a report page holding controls placed relative to its top-left corner.
    ''' </summary>
    Public Class Band
        Inherits XRControl

        Public ReadOnly Property Controls As XRControlCollection(Of XRControl)
        Public Property PageBreak As PageBreak

        Public Sub New()
            Controls = New XRControlCollection(Of XRControl)(Me)
            HeightF = 100.0F
        End Sub

        ''' <summary>
        ''' The band's height, grown to hold every visible control.
        ''' </summary>
        Friend Function BandHeight() As Single
            Dim h As Single = HeightF
            For Each c As XRControl In Controls
                If c.Visible Then h = Math.Max(h, c.LocationFloat.Y + c.HeightF)
            Next
            Return h
        End Function
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    ''' <summary>
    ''' The bands of a report, each held once; Bands("Detail") finds one by name.
    ''' </summary>
    Public Class BandCollection
        Inherits Collection(Of Band)

        Private ReadOnly myOwner As XRControl

        Friend Sub New(ByVal owner As XRControl)
            myOwner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = name)
            End Get
        End Property

        Public Sub AddRange(ByVal bands As Band())
            For Each b As Band In bands
                If Not Contains(b) Then Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Band)
            item.Parent = myOwner
            MyBase.InsertItem(index, item)
        End Sub

    End Class

End Namespace
