' Home form that, each time it loads, sets its title from the language engine using its own name
' and current title, then translates its controls.
Imports DevExpress.XtraEditors

Public Class frmHome

#Region " Methods "

    Public Sub UpdateLanguages()
        Me.Text = clsLanguageEngine.Lang(Me.Name, Me.Text)
        clsLanguageEngine.ProcessLanguage(Me)
    End Sub

#End Region

#Region " Event Handlers "

    Private Sub frmHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateLanguages()
    End Sub

#End Region

End Class
