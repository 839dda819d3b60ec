''' <summary>
''' Clicks the about button on the main window and checks that the about form opens as its MDI child
''' and asks its browser for exactly one page.
''' </summary>
Public Class AboutTests

    <Fact>
    Public Sub AboutButton_OpensTheAboutPageOnTheMakersSite()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    Dim About = Global.ObreNix.My.MyProject.Forms.frmAboutUs
                    Dim Asked As New List(Of String)
                    ' Refused, so that no test reaches an outside address.
                    Dim Refuse As WebBrowserNavigatingEventHandler = Sub(s, e)
                                                                         Asked.Add(e.Url.ToString())
                                                                         ' Cancelling the navigation keeps the request on
                                                                         ' record while nothing is loaded.
                                                                         e.Cancel = True
                                                                     End Sub
                    AddHandler About.webAbout.Navigating, Refuse
                    Try
                        Main.btnAboutUs.PerformClick()
                    Finally
                        ' Removed in Finally because the form is the shared default instance that
                        ' later tests reuse.
                        RemoveHandler About.webAbout.Navigating, Refuse
                    End Try
                    Assert.True(About.Visible)
                    Assert.Same(Main, About.MdiParent)
                    Assert.Equal({"http://www.obrenix.com/"}, Asked)
                End Sub)
    End Sub

End Class
