''' <summary>
''' The browser of the About page (frmAboutUs.webAbout): a WebBrowser under the program's own
''' name, as the form's designer places it.
''' </summary>
Public Class MyWebBrowser
    Inherits System.Windows.Forms.WebBrowser

End Class
