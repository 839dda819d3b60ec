Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' The steps the project and printout tests share: fans got as the user gets them, from a
''' selection in frmSelection, and the project window's grid and file dialogs.
''' </summary>
Friend Module ProjectSteps

    ''' <summary>Drops the open project window (without its prompt), so the next one starts empty.</summary>
    Sub NewProject()
        ' Assigning Nothing to a My.Forms property disposes the default instance, and the next
        ' read of frmProject creates a new window. No closing prompt runs, and the next project
        ' starts with no fans.
        Global.ObreNix.My.MyProject.Forms.frmProject = Nothing
    End Sub

    ''' <summary>Runs a selection for the duty in m³/s and Pa and focuses the result with that description.</summary>
    Function SelectFan(ByVal Volume As String, ByVal Pressure As String, ByVal Description As String) As frmSelection
        Gui.MainWindow().btnSelection.PerformClick()
        Dim Sel = Global.ObreNix.My.MyProject.Forms.frmSelection
        Sel.btnReset.PerformClick()
        Sel.txtVolume.Text = Volume
        Sel.txtPressure.Text = Pressure
        Sel.btnSelect.PerformClick()
        ' First throws when no result has that description, so a fan missing from the results
        ' fails the test here. Each result node's Tag holds its ObreNixFan.
        Sel.tregrdResults.FocusedNode = Sel.tregrdResults.Nodes.Cast(Of TreeListNode).First(Function(n) CType(n.Tag, ObreNixFan).Description = Description)
        Return Sel
    End Function

    ''' <summary>Selects the fan and adds it to the project from the selection's toolbar.</summary>
    Function AddFan(ByVal Volume As String, ByVal Pressure As String, ByVal Description As String) As frmProject
        SelectFan(Volume, Pressure, Description).btnAddToProject.PerformClick()
        ' The window returned is the default instance, which the add fills; it is created anew if
        ' NewProject dropped the last one.
        Return Global.ObreNix.My.MyProject.Forms.frmProject
    End Function

    ''' <summary>Opens the technical sheet of the selected fan, as the selection's toolbar does.</summary>
    Function OpenTechnical(ByVal Volume As String, ByVal Pressure As String, ByVal Description As String) As frmTechnical
        Dim Sel = SelectFan(Volume, Pressure, Description)
        Sel.btnTechInfo.PerformClick()
        ' The sheet is found among the main window's MDI children by the very fan object in the
        ' focused result. Single throws unless exactly one open sheet shows that fan.
        Return Gui.MainWindow().MdiChildren.OfType(Of frmTechnical).Single(Function(t) t.myFan Is Sel.tregrdResults.FocusedNode.Tag)
    End Function

    ''' <summary>Opens the technical sheet of the selected fan and saves every accessory of its range to it.</summary>
    Function OpenTechnicalWithAllAccessories(ByVal Volume As String, ByVal Pressure As String, ByVal Description As String) As frmTechnical
        Dim Tech = OpenTechnical(Volume, Pressure, Description)
        ' The handler is registered before the Accessories click because that click shows
        ' frmAccessories. All followed by Save stores every accessory on the fan; the tests count
        ' six for CBR-500.
        Gui.AnswerNextDialog(Function(f)
                                 If TypeOf f IsNot frmAccessories Then Return False
                                 CType(f, frmAccessories).btnAll.PerformClick()
                                 CType(f, frmAccessories).btnSave.PerformClick()
                                 Return True
                             End Function)
        Tech.btnAccessories.PerformClick()
        Return Tech
    End Function

    ''' <summary>Answers the next file dialog: types the file name and clicks the button.</summary>
    Sub AnswerFileDialog(ByVal FileName As String, ByVal ButtonText As String)
        Gui.AnswerNextDialog(Function(f)
                                 ' Only a form whose class is nested in CommonDialog is taken as
                                 ' the file dialog. Unlike LanguageTests' helper, which takes the
                                 ' second combo by position, this one types into the first
                                 ' editable (DropDown) combo and matches the button text exactly,
                                 ' ampersands included.
                                 If f.GetType().DeclaringType IsNot GetType(CommonDialog) Then Return False
                                 Gui.AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                                 Gui.AllControls(f).OfType(Of Button).First(Function(b) b.Text = ButtonText).PerformClick()
                                 Return True
                             End Function)
    End Sub

    ''' <summary>Types a value into a cell of the project grid, as the user does.</summary>
    Sub EditCell(ByVal Prj As frmProject, ByVal Node As TreeListNode, ByVal Column As DevExpress.XtraTreeList.Columns.TreeListColumn, ByVal Value As String)
        Dim Grid = Prj.tlProject.Controls.OfType(Of DataGridView).First()
        ' Nodes are flattened in display order, each fan followed by its accessories, so a node's
        ' index is its grid row. With six accessories under the first fan, the second fan is row
        ' 7. Only two levels are walked.
        Dim Rows = Prj.tlProject.Nodes.Cast(Of TreeListNode).SelectMany(Function(n) {n}.Concat(n.Nodes.Cast(Of TreeListNode))).ToList()
        ' The grid column is the one whose Tag is the TreeList column passed in; First throws if
        ' there is none.
        Grid.CurrentCell = Grid.Rows(Rows.IndexOf(Node)).Cells(Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is Column).Index)
        ' BeginEdit(True) opens the editor with its text selected, and EndEdit commits the typed
        ' value as a user's edit would.
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = Value
        Grid.EndEdit()
    End Sub

    ''' <summary>The text the grid's footer shows under the column.</summary>
    Function FooterText(ByVal Prj As frmProject, ByVal Column As DevExpress.XtraTreeList.Columns.TreeListColumn) As String
        ' The footer text comes from TreeList's non-public FooterText instance method, invoked by
        ' reflection with the column as its one argument.
        Return CStr(GetType(DevExpress.XtraTreeList.TreeList).GetMethod("FooterText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Prj.tlProject, {Column}))
    End Function

    Function TempFile(ByVal Name As String) As String
        Dim FileName = IO.Path.Combine(IO.Path.GetTempPath(), Name)
        ' File.Delete does nothing when the file is missing, so the name is free whether or not an
        ' earlier run left it.
        IO.File.Delete(FileName)
        Return FileName
    End Function

End Module

Public Class ProjectTests

    <Fact>
    Public Sub Project_SavesItsFansAndOpensThemAgainWhole()
        Gui.Run(Sub()
                    NewProject()
                    ' The first fan carries all six accessories and a fluid nature, so the round
                    ' trip covers both.
                    Dim Tech = OpenTechnicalWithAllAccessories("2", "500", "CBR-500")
                    Tech.txtNatureConveyedFluid.EditValue = "Flue gas"
                    Tech.btnAddtoProject.PerformClick()
                    Tech.Close()
                    Dim Prj = AddFan("6", "300", "AXP-630")
                    Dim Fans = Prj.tlProject.Nodes.Cast(Of TreeListNode).Select(Function(n) CType(n.Tag, ObreNixFan)).ToList()
                    Assert.Equal({"CBR-500", "AXP-630"}, Fans.Select(Function(f) f.Description))
                    Assert.Equal(6, Prj.tlProject.Nodes(0).Nodes.Count)
                    ' A title beginning "* " is what the test reads as unsaved changes.
                    Assert.StartsWith("* ", Prj.Text)

                    Dim FileName = TempFile("ProjectTests.epp")
                    AnswerFileDialog(FileName, "Save")
                    Prj.btnSave.PerformClick()
                    ' This Yes answers the confirmation that Clear All shows on the next line; the
                    ' save above needed only its file name.
                    Gui.ClickInNextDialog("Yes")
                    Prj.btnClearAll.PerformClick()
                    Assert.Equal(0, Prj.tlProject.Nodes.Count)
                    AnswerFileDialog(FileName, "Open")
                    Prj.btnOpen.PerformClick()

                    ' After opening, the title names the file opened.
                    Assert.Contains(FileName, Prj.Text)
                    Dim Opened = Prj.tlProject.Nodes.Cast(Of TreeListNode).Select(Function(n) CType(n.Tag, ObreNixFan)).ToList()
                    Assert.Equal(2, Opened.Count)
                    Assert.Equal(6, Prj.tlProject.Nodes(0).Nodes.Count)
                    ' Each fan is compared with its copy from before the save, in project order.
                    ' Accessories are compared by their descriptions, order included.
                    For i As Integer = 0 To 1
                        Dim Was = Fans(i), Now = Opened(i)
                        Assert.Equal(Was.Description, Now.Description)
                        Assert.Equal(Was.SelectionSpeed, Now.SelectionSpeed)
                        Assert.Equal(Was.SelectionInformation.Volume, Now.SelectionInformation.Volume)
                        Assert.Equal(Was.Curves.Count, Now.Curves.Count)
                        Assert.Equal(Was.Motors.Count, Now.Motors.Count)
                        Assert.Equal(Was.Accessories.Accessories.Select(Function(a) a.Description), Now.Accessories.Accessories.Select(Function(a) a.Description))
                        Assert.Equal(Was.NatureOfFluid, Now.NatureOfFluid)
                        Assert.Equal(Was.Discharge, Now.Discharge)
                    Next
                    Assert.Equal("Flue gas", Opened(0).NatureOfFluid)
                    Assert.NotNull(Opened(0).Motors.ActiveMotor)
                    ' The active motor must come back, not just the motor list, and its
                    ' description must match the saved one.
                    Assert.Equal(Fans(0).Motors.ActiveMotor.Description, Opened(0).Motors.ActiveMotor.Description)
                    Prj.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub Edits_RecalculateTotalsAndANegativePriceReadsEnquire()
        Gui.Run(Sub()
                    NewProject()
                    Dim Tech = OpenTechnicalWithAllAccessories("2", "500", "CBR-500")
                    Tech.btnAddtoProject.PerformClick()
                    Tech.Close()
                    Dim Prj = Global.ObreNix.My.MyProject.Forms.frmProject
                    Dim Row As TreeListNode = Prj.tlProject.Nodes(0)
                    Dim Fan As ObreNixFan = Row.Tag

                    ' Quantity 3 on the fan row triples its total and is copied to every
                    ' accessory, both in the grid and on the objects. With a price of 100.00 the
                    ' row shows 300 and the footer shows the same total in N2 format for the
                    ' current culture.
                    EditCell(Prj, Row, Prj.colQuantity, "3")
                    Assert.Equal(3, Fan.Quantity)
                    ' The last argument compares the two totals rounded to 2 decimal places.
                    Assert.Equal(3 * Fan.Price, CDbl(Row(Prj.colTotalPrice)), 2)
                    Assert.All(Row.Nodes.Cast(Of TreeListNode), Sub(n) Assert.Equal(3, CInt(n(Prj.colQuantity))))
                    Assert.All(Fan.Accessories.Accessories, Sub(a) Assert.Equal(3, a.Quantity))
                    Assert.Equal((3 * Fan.Price).ToString("N2"), FooterText(Prj, Prj.colTotalPrice))

                    ' Row.Nodes(1) must be the accessory at index 1 of Fan.Accessories, so grid
                    ' order and list order have to agree.
                    EditCell(Prj, Row.Nodes(1), Prj.colQuantity, "2")
                    Assert.Equal(2, Fan.Accessories(1).Quantity)
                    EditCell(Prj, Row, Prj.colReference, "Kitchen extract")
                    Assert.Equal("Kitchen extract", Fan.Reference)

                    AddFan("6", "300", "AXP-800")
                    ' At this duty AXP-800 carries a negative price, and such a fan turns the
                    ' footer's total into "Enquire" instead of a sum.
                    Assert.True(CType(Prj.tlProject.Nodes(1).Tag, ObreNixFan).Price < 0)
                    Assert.Equal("Enquire", FooterText(Prj, Prj.colTotalPrice))
                    NewProject()
                End Sub)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheFocusedRowOrEveryFanAfterAskingFirst()
        Gui.Run(Sub()
                    NewProject()
                    Dim Tech = OpenTechnicalWithAllAccessories("2", "500", "CBR-500")
                    Tech.btnAddtoProject.PerformClick()
                    Tech.Close()
                    Dim Prj = AddFan("2", "500", "CPL-450")
                    Dim Fan As ObreNixFan = Prj.tlProject.Nodes(0).Tag
                    ' The description of the accessory at index 1 is kept to check that it is gone
                    ' after the delete.
                    Dim Second = Fan.Accessories(1).Description

                    Prj.tlProject.FocusedNode = Prj.tlProject.Nodes(0).Nodes(1)
                    ' No to the delete prompt leaves all six accessories. The Yes after it removes
                    ' the focused one, leaving five.
                    Gui.ClickInNextDialog("No")
                    Prj.btnClearSelected.PerformClick()
                    Assert.Equal(6, Fan.Accessories.Accessories.Count)
                    Gui.ClickInNextDialog("Yes")
                    Prj.btnClearSelected.PerformClick()
                    Assert.Equal(5, Prj.tlProject.Nodes(0).Nodes.Count)
                    Assert.DoesNotContain(Second, Fan.Accessories.Accessories.Select(Function(a) a.Description))

                    ' The Delete key asks and removes as the button does.
                    Prj.tlProject.FocusedNode = Prj.tlProject.Nodes(0)
                    Gui.ClickInNextDialog("Yes")
                    ' The key goes to the inner DataGridView, as a user's key press does. Removing
                    ' the fan row takes its accessories with it, so one node, CPL-450, is left.
                    SelectionTests.PressKey(Prj.tlProject.Controls.OfType(Of DataGridView).First(), Keys.Delete)
                    Gui.Pump()
                    Assert.Equal("CPL-450", CType(Prj.tlProject.Nodes.Cast(Of TreeListNode).Single().Tag, ObreNixFan).Description)

                    Gui.ClickInNextDialog("Yes")
                    Prj.btnClearAll.PerformClick()
                    Assert.Equal(0, Prj.tlProject.Nodes.Count)
                    ' With no fans Save is disabled, and Clear Selected shows an OK message
                    ' instead of asking.
                    Assert.False(Prj.btnSave.Enabled)
                    ' An empty project has nothing to delete, save or print.
                    Gui.ClickInNextDialog("OK")
                    Prj.btnClearSelected.PerformClick()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.NotSelectedItem", ""), Gui.Answered.Last())
                    Prj.Close()
                    ' An empty project has nothing to save, so Close disposes the window without a
                    ' prompt being answered.
                    Assert.True(Prj.IsDisposed)
                End Sub)
    End Sub

    <Fact>
    Public Sub Closing_AsksToSaveUnsavedChanges()
        Gui.Run(Sub()
                    NewProject()
                    Dim Prj = AddFan("2", "500", "CBR-500")
                    ' Cancel on the close prompt leaves the window open.
                    Gui.ClickInNextDialog("Cancel")
                    Prj.Close()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.CloseProject", ""), Gui.Answered.Last())
                    Assert.True(Prj.Visible)

                    ' Yes saves first; a cancelled save dialog keeps the window open.
                    Gui.ClickInNextDialog("Yes")
                    ' The Yes is for the close prompt; the Cancel is for the file dialog that
                    ' saving then shows.
                    Gui.ClickInNextDialog("Cancel")
                    Prj.Close()
                    Assert.True(Prj.Visible)

                    ' Opening another project asks too, and No keeps this one.
                    Gui.ClickInNextDialog("No")
                    Prj.btnOpen.PerformClick()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.OpenNewProject", ""), Gui.Answered.Last())
                    Assert.Equal(1, Prj.tlProject.Nodes.Count)

                    Dim FileName = TempFile("ProjectClosing.epp")
                    ' Yes to the close prompt, then the file name: the project is saved to
                    ' FileName, and the window closes and is disposed.
                    Gui.ClickInNextDialog("Yes")
                    AnswerFileDialog(FileName, "Save")
                    Prj.Close()
                    Assert.True(IO.File.Exists(FileName))
                    Assert.True(Prj.IsDisposed)

                    ' A row deleted after a save is a change to save too.
                    Prj = AddFan("2", "500", "CBR-500")
                    AddFan("2", "500", "CPL-450")
                    AnswerFileDialog(TempFile("ProjectDeleted.epp"), "Save")
                    Prj.btnSave.PerformClick()
                    ' This Yes answers the Clear Selected prompt. Deleting a row after the save
                    ' makes the project unsaved again, so Close asks, and No closes it without
                    ' saving.
                    Gui.ClickInNextDialog("Yes")
                    Prj.btnClearSelected.PerformClick()
                    Gui.ClickInNextDialog("No")
                    Prj.Close()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.CloseProject", ""), Gui.Answered.Last())
                    Assert.True(Prj.IsDisposed)
                End Sub)
    End Sub

    <Fact>
    Public Sub Open_ReportsAFileThatIsNoProjectAndSaveRefusesAnEmptyOne()
        Gui.Run(Sub()
                    NewProject()
                    Dim Prj = Global.ObreNix.My.MyProject.Forms.frmProject
                    Gui.MainWindow().btnProject.PerformClick()
                    ' OK answers the no-fans message that Save shows on the empty project.
                    Gui.ClickInNextDialog("OK")
                    Prj.btnSave.PerformClick()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.NoFansInProject", ""), Gui.Answered.Last())

                    Dim FileName = TempFile("NoProject.epp")
                    ' Well-formed XML that isn't a project file; opening it shows ProjectFileError
                    ' and leaves the grid empty.
                    IO.File.WriteAllText(FileName, "<Fans/>")
                    AnswerFileDialog(FileName, "Open")
                    Gui.ClickInNextDialog("OK")
                    Prj.btnOpen.PerformClick()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.ProjectFileError", ""), Gui.Answered.Last())
                    Assert.Equal(0, Prj.tlProject.Nodes.Count)

                    ' Such a file opened over a project leaves its fans to be saved.
                    AddFan("2", "500", "CBR-500")
                    ' Yes answers the prompt that opening over a project shows, and OK answers the
                    ' file error that follows.
                    Gui.ClickInNextDialog("Yes")
                    AnswerFileDialog(FileName, "Open")
                    Gui.ClickInNextDialog("OK")
                    Prj.btnOpen.PerformClick()
                    Dim Kept = TempFile("KeptProject.epp")
                    AnswerFileDialog(Kept, "Save")
                    ' Save asks for nothing more than the file name here, and it writes the fan
                    ' that the failed open left in place.
                    Prj.btnSave.PerformClick()
                    Assert.True(IO.File.Exists(Kept))
                    Prj.Close()
                End Sub)
    End Sub

End Class
