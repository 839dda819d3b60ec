Imports Drabetec.Cheetah2.ObreNix

Public Class rptSummary

    ''' <summary>
    ''' Read only in BeforePrint, so a project passed as Nothing fails when the report prints, not
    ''' when it is built.
    ''' </summary>
    Private myFans As Project

    Sub New(ByVal Project As Project)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        myFans = Project

        Dim version As String = ""
        ' If the database version cannot be read, the error is ignored and the footer prints with
        ' the database version left blank.
        Try
            Using tblVer As New dsObreNixTableAdapters.tVersionTableAdapter
                version = tblVer.GetDatabaseVersion
            End Using
        Catch ex As Exception

        End Try

        lblVersionNumber.Text = clsLanguageEngine.Lang("Printouts.prtSoftware", "") & " " & My.Application.Info.Version.ToString & " - " & clsLanguageEngine.Lang("Printouts.prtDatabase", "") & " " & version
    End Sub

    Public TotalPrice As String

    ''' <summary>
    ''' Runs on each print, so the cells show the project's current values instead of the designer's
    ''' "-" placeholders.
    ''' </summary>
    Private Sub rptSummary_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblSummary.Text = clsLanguageEngine.Lang("Printouts.prtSummaryDatasheet", "")
        celProjectName.Text = myFans.Name
        celProjectQuote.Text = myFans.QuoteNumber
        celDate.Text = myFans.ProjectDate
        celNotes.Text = myFans.Notes
        celContact.Text = myFans.Contact
        celCompany.Text = myFans.Company
        celAddress.Text = myFans.Address
        celTelephone.Text = myFans.Telephone

        'Replace fixed text with language specific values
        UpdateLanguages()

    End Sub
    ''' <summary>
    ''' Overwrites the designer's English captions, including the fan grid header repeated on every
    ''' page.
    ''' </summary>
    Private Sub UpdateLanguages()

        cellProjectName.Text = clsLanguageEngine.Lang("Printouts.cellProjectName", "")
        cellQuoteNumber.Text = clsLanguageEngine.Lang("Printouts.cellQuoteNumber", "")
        cellDate.Text = clsLanguageEngine.Lang("Printouts.cellDate", "")
        cellNotes.Text = clsLanguageEngine.Lang("Printouts.cellNotes", "")
        cellContact.Text = clsLanguageEngine.Lang("Printouts.cellContact", "")
        cellCompany.Text = clsLanguageEngine.Lang("Printouts.cellCompany", "")
        cellAddress.Text = clsLanguageEngine.Lang("Printouts.cellAddress", "")
        cellTelephone.Text = clsLanguageEngine.Lang("Printouts.cellTelephone", "")

        cellGridReference.Text = clsLanguageEngine.Lang("Printouts.cellGridReference", "")
        cellGridQty.Text = clsLanguageEngine.Lang("Printouts.cellGridQty", "")
        cellGridModel.Text = clsLanguageEngine.Lang("Printouts.cellGridModel", "")
        cellGridSpeed.Text = clsLanguageEngine.Lang("Printouts.cellGridSpeed", "")
        cellGridMotor.Text = clsLanguageEngine.Lang("Printouts.cellGridMotor", "")
        cellGridPrice.Text = clsLanguageEngine.Lang("Printouts.cellGridPrice", "")
        cellGridTotalPrice.Text = clsLanguageEngine.Lang("Printouts.cellGridTotalPrice", "")

    End Sub

End Class
