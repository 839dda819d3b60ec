Imports Drabetec.Cheetah2.ObreNix

''' <summary>
''' Shown while the program starts (My.MyApplication): title, program version and database
''' version.
''' </summary>
Public NotInheritable Class splashObreNix

    Private DatabaseVersion As String = ""

    ''' <summary>
    ''' The constructor runs on the main thread before the main form is made, so the lexicon of the
    ''' chosen language is loaded here, before any form asks for a translation.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Without a database the splash shows an empty database version.
        Try
            Using TA As New dsObreNixTableAdapters.tVersionTableAdapter
                DatabaseVersion = TA.GetDatabaseVersion
            End Using
            clsLanguageEngine.InitialiseLanguageEngine()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The label texts are format strings: the lexicon's word when there is one, the design text
    ''' otherwise.
    ''' </summary>
    Private Sub splashObreNix_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ApplicationTitle.Text = String.Format(clsLanguageEngine.Lang("SplashObreNix.ApplicationTitle", ApplicationTitle.Text), My.Application.Info.Title)
        Version.Text = String.Format(clsLanguageEngine.Lang("SplashObreNix.Version", Version.Text), Application.ProductVersion)
        Database.Text = String.Format(clsLanguageEngine.Lang("SplashObreNix.Database", Database.Text), DatabaseVersion)
    End Sub

End Class
