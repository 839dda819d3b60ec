' Fills this landscape report's footer labels once the designer components exist: a line with the
' application and database versions, plus contact and website lines read from licence entries.
Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms
Imports Drabetec.Cheetah2.ObreNix

Public Class rptCommonLandscape

    Private myFan As ObreNixFan

    Public Sub New()
        InitializeComponent()
        ' Stays empty if the version query throws, because the exception is discarded and the
        ' footer still builds.
        Dim strDatabaseVersion As String = ""
        Try
            Using dbVersion As New Drabetec.Cheetah2.ObreNix.dsObreNixTableAdapters.tVersionTableAdapter
                strDatabaseVersion = dbVersion.GetDatabaseVersion
            End Using
        Catch ex As Exception
        End Try

        lblVersionNumber.Text = clsLanguageEngine.Lang("Printouts.prtSoftware", "") & " " & My.Application.Info.Version.ToString & " - " & clsLanguageEngine.Lang("Printouts.prtDatabase", "") & " " & strDatabaseVersion

        ' Each licence entry passes its own fallback text to AsString.
        lblContactDetails.Text = frmMain.Licence("ContactAddress").AsString("12, Sample Street 00000 SAMPLETOWN France") & " Tél " & frmMain.Licence("ContactTelephone").AsString("+33(0)3 00 00 00 00") & " Fax " & frmMain.Licence("ContactFax").AsString("+33(0)3 00 00 00 01")
        lblWebsite.Text = frmMain.Licence("ContactWebsite").AsString("www.fanmaker.example")
    End Sub

End Class
