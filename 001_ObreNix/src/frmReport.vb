Imports DevExpress.XtraReports.UI

''' <summary>
''' Shows every page of a report document, one below the other, titled with the document name.
''' </summary>
Public Class frmReport

    Private myDocumentName As String = ""

    ''' <summary>
    ''' The document whose pages are shown (its pages, or those appended to it).
    ''' </summary>
    Public Property Report As XtraReport

    ''' <summary>
    ''' The document name, shown as the window title.
    ''' </summary>
    Public Property DocumentName As String
        Get
            Return myDocumentName
        End Get
        Set(ByVal value As String)
            myDocumentName = value
            Me.Text = value
        End Set
    End Property

    Private Sub frmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Report Is Nothing Then Exit Sub
        ' A report whose document was never created is created here, as a preview does.
        If Report.Pages.Count = 0 Then Report.CreateDocument()

        pnlPages.SuspendLayout()
        For Each pg As DevExpress.XtraPrinting.Page In Report.Pages
            Dim pic As New PictureBox
            pic.SizeMode = PictureBoxSizeMode.AutoSize
            pic.Margin = New Padding(12)
            pic.Image = pg.GetImage(96)
            pnlPages.Controls.Add(pic)
        Next
        pnlPages.ResumeLayout()
    End Sub

    Private Sub frmReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        For Each pic As PictureBox In pnlPages.Controls.OfType(Of PictureBox)()
            pic.Image.Dispose()
        Next
    End Sub

End Class
