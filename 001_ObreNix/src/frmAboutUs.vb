''' <summary>
''' Shows the About form with text from clsLanguageEngine. Load sets the caption keyed by the form
''' name and then processes the form's controls. Activated repeats Load whenever LanguageUpdate is
''' set.
''' </summary>
Public Class frmAboutUs
#Region "Language Support"
    Public Sub UpdateLanguages()
        clsLanguageEngine.ProcessLanguage(Me)
    End Sub
#End Region

    Private Sub frmAboutUs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If clsLanguageEngine.LanguageUpdate = True Then
            ' Passing Nothing is harmless because Load never reads its arguments.
            frmAboutUs_Load(Nothing, Nothing)
        End If
    End Sub

    Private Sub frmAboutUs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = clsLanguageEngine.Lang(Me.Name, Me.Text)

        clsLanguageEngine.ProcessLanguage(Me)
    End Sub

    Private Sub webAbout_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub
End Class
