''' <summary>
''' Fills the portrait report's footer labels at construction, combining the application and
''' database versions with contact details read from the licence.
''' </summary>
Public Class rptCommonPortrait

    Public Sub New()

        ' This call is required by the Report Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim versionNumberString As String = ""
        ' Any failure to read the database version is swallowed, leaving the string empty, so the
        ' label still shows the software version and the report is still built.
        Try
            Using dbVersion As New Drabetec.Cheetah2.ObreNix.dsObreNixTableAdapters.tVersionTableAdapter
                versionNumberString = dbVersion.GetDatabaseVersion
            End Using
        Catch ex As Exception

        End Try
        lblVersionNumber.Text = clsLanguageEngine.Lang("Printouts.prtSoftware", "") & " " & My.Application.Info.Version.ToString & " - " & clsLanguageEngine.Lang("Printouts.prtDatabase", "") & " " & versionNumberString
        lblContactDetails.Text = frmMain.Licence("ContactAddress").AsString("12, Rue Exemple 00000 VILLEBOURG France") & " Tél " & frmMain.Licence("ContactTelephone").AsString("+33(0)3 00 00 00 01") & " Fax " & frmMain.Licence("ContactFax").AsString("+33(0)3 00 00 00 02")
        lblWebsite.Text = frmMain.Licence("ContactWebsite").AsString("www.fanmaker.example")
    End Sub

End Class
