''' <summary>
''' Checks the main window's toolbar, title and closing, with each test running inside Gui.Run on
''' the window from Gui.MainWindow. The toolbar's buttons follow the window's Access table once
''' ResetPermissions is called, so the tests set or edit that table, call it, then read Enabled. A
''' test that edits the table refills it from the database in a Finally, because later tests share
''' it. Dialogs the window opens are answered ahead of time through Gui.AnswerNextDialog, and
''' Gui.Answered is counted or read afterwards to show that a dialog appeared and what it said.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Toolbar_OpensEachPageItsAccessRightAllows()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    ' ResetPermissions sets the toolbar buttons from Main.Access, as the next test
                    ' shows, so calling it first makes the buttons reflect the stored rights.
                    Main.ResetPermissions()
                    For Each b In {Main.btnSelection, Main.btnProject, Main.btnConfiguration, Main.btnAboutUs, Main.btnUpdate}
                        Assert.True(b.Enabled, b.Name)
                    Next

                    Main.btnSelection.PerformClick()
                    Assert.True(Global.ObreNix.My.MyProject.Forms.frmSelection.Visible)
                    Assert.Same(Main, Global.ObreNix.My.MyProject.Forms.frmSelection.MdiParent)
                    Main.btnProject.PerformClick()
                    Assert.Same(Main, Global.ObreNix.My.MyProject.Forms.frmProject.MdiParent)
                    ' Its page is refused, so that no test reaches an outside address (see AboutTests).
                    AddHandler Global.ObreNix.My.MyProject.Forms.frmAboutUs.webAbout.Navigating, Sub(s, e) e.Cancel = True
                    Main.btnAboutUs.PerformClick()
                    Assert.True(Global.ObreNix.My.MyProject.Forms.frmAboutUs.Visible)
                    Gui.AnswerNextDialog(Function(f)
                                             If TypeOf f IsNot frmConfig Then Return False
                                             f.Close()
                                             Return True
                                         End Function)
                    ' Counting Gui.Answered before and after the click shows that frmConfig was
                    ' shown and answered exactly once.
                    Dim Count = Gui.Answered.Count
                    Main.btnConfiguration.PerformClick()
                    Assert.Equal(Count + 1, Gui.Answered.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub Toolbar_DisablesAButtonWhoseRightIsRefused()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    Dim Row = Main.Access.FindByfCase(UserDefined.AccessRights.ProjectManagement)
                    ' Clearing fLevel0 refuses ProjectManagement; the Project button must turn off
                    ' while Selection stays enabled.
                    Row("fLevel0") = False
                    Try
                        Main.ResetPermissions()
                        Assert.False(Main.btnProject.Enabled)
                        Assert.True(Main.btnSelection.Enabled)
                        ' A right whose row is gone counts as refused too: removing the AboutUs
                        ' row disables its button.
                        Main.Access.Rows.Remove(Main.Access.FindByfCase(UserDefined.AccessRights.AboutUs))
                        Main.ResetPermissions()
                        Assert.False(Main.btnAboutUs.Enabled)
                    Finally
                        ' The Finally refills Access from the database, undoing both the edit and
                        ' the removed row. It then resets the buttons so later tests see the
                        ' stored rights.
                        Using Adapter As New dsObreNixTableAdapters.tAccessTableAdapter
                            Adapter.Fill(Main.Access)
                        End Using
                        Main.ResetPermissions()
                    End Try
                End Sub)
    End Sub

    <Fact>
    Public Sub Title_ShowsTheVersionAndTheDatabaseVersion()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    Assert.Contains(Application.ProductVersion, Main.Text)
                    Assert.Contains(Main.DatabaseVersion, Main.Text)
                    ' Without this check the Contains above would pass on an empty version, since
                    ' every string contains the empty one.
                    Assert.NotEqual("", Main.DatabaseVersion)
                End Sub)
    End Sub

    <Fact>
    Public Sub Closing_AsksFirstAndCancelKeepsTheWindow()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    ' A project with unsaved changes asks first (Yes, No, Cancel): Cancel keeps it too.
                    Gui.AnswerNextDialog(Function(f)
                                             Dim Buttons = Gui.AllControls(f).OfType(Of Button).ToList()
                                             Dim Cancel = Buttons.FirstOrDefault(Function(b) b.Text = "Cancel")
                                             If Cancel Is Nothing Then Return False
                                             Cancel.PerformClick()
                                             Return Not Buttons.Any(Function(b) b.Text = "No")
                                         End Function)
                    Main.Close()
                    ' Lang with an empty default gives the word for the key, and the last answered
                    ' dialog's text must contain it.
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.ConfirmQuit", ""), Gui.Answered.Last())
                    Assert.True(Main.Visible)
                End Sub)
    End Sub

End Class
