''' <summary>
''' The browser of the About page (frmAboutUs.webAbout): a WebBrowser under the program's own
''' name, as the form's designer places it. Navigate raises Navigating before it hands the
''' address to the browser engine, so the page asked for is seen, and may be refused, also where
''' no engine runs (Mono has none).
''' </summary>
Public Class MyWebBrowser
    Inherits System.Windows.Forms.WebBrowser

    Public Shadows Sub Navigate(ByVal urlString As String)
        Dim e As New WebBrowserNavigatingEventArgs(New Uri(urlString), "")
        OnNavigating(e)
        If Not e.Cancel Then MyBase.Navigate(urlString)
    End Sub

End Class
