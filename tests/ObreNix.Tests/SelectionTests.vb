Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' The selection page as the user runs it: opened from the main window's toolbar, a duty typed in,
''' Select clicked, the results read as the tree shows them.
''' </summary>
Public Class SelectionTests

    ''' <summary>The selection page opened from the toolbar and reset, with the duty typed in.</summary>
    Private Shared Function OpenSelection(ByVal Volume As String, ByVal Pressure As String) As frmSelection
        ' Each test starts from the same state: the toolbar button brings the form up, and Reset
        ' clears what an earlier test left before the duty is typed in.
        Gui.MainWindow().btnSelection.PerformClick()
        Dim Sel = Global.ObreNix.My.MyProject.Forms.frmSelection
        Sel.btnReset.PerformClick()
        Sel.txtVolume.Text = Volume
        Sel.txtPressure.Text = Pressure
        Return Sel
    End Function

    ''' <summary>The values of a column as the results tree shows them, top row first.</summary>
    Private Shared Function Shown(ByVal Sel As frmSelection, ByVal Column As TreeListColumn) As List(Of Object)
        ' Rows are read from the grid control inside the tree, so the order checked is the order
        ' on screen, not the order of the node collection.
        Dim Grid = Sel.tregrdResults.Controls.OfType(Of DataGridView).First()
        ' The grid column that stands for a tree column is the one whose Tag holds that same
        ' TreeListColumn object. First throws if the column is not shown.
        Dim Index = Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is Column).Index
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(Index).Value).ToList()
    End Function

    ''' <summary>The descriptions of the fans found.</summary>
    Private Shared Function Found(ByVal Sel As frmSelection) As List(Of String)
        Return Shown(Sel, Sel.colVentilator).Cast(Of String).ToList()
    End Function

    ''' <summary>Mono's window layer, whose internal calls the two helpers below use.</summary>
    Private Shared ReadOnly XplatUI As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")

    ''' <summary>
    ''' The parent of the chart's window as the window system has it: the quick-view group when the
    ''' chart can be seen (Mono parks a window made before its parent's out of sight).
    ''' </summary>
    Private Shared Function ChartWindowParent(ByVal Sel As frmSelection) As IntPtr
        ' The handle is the chart's own window. The reflected call asks the window layer for that
        ' window's parent handle, which test 79 compares with the group's handle.
        Return CType(XplatUI.GetMethod("GetParent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {Sel.chtQuickView.Handle, False}), IntPtr)
    End Function

    ''' <summary>
    ''' Queues a key message for the control (key down, or &amp;H101 key up), as the keyboard does: it
    ''' comes in when the program next handles its messages.
    ''' </summary>
    Friend Shared Sub PressKey(ByVal Target As Control, ByVal Key As Keys, Optional ByVal Message As Integer = &H100)
        ' Msg is an internal enum, so the message number has to be turned into that type before it
        ' can be passed to PostMessage.
        Dim Msg = GetType(Control).Assembly.GetType("System.Windows.Forms.Msg")
        ' The overload is picked by its exact parameter list (handle, Msg, wParam, lParam),
        ' because the name alone may match more than one method.
        Dim Post = XplatUI.GetMethod("PostMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static, Nothing, {GetType(IntPtr), Msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        ' The key code goes in wParam and lParam is zero. The message is posted, not sent, so
        ' nothing happens until messages are pumped.
        Post.Invoke(Nothing, {Target.Handle, [Enum].ToObject(Msg, Message), New IntPtr(Key), IntPtr.Zero})
    End Sub

    <Fact>
    Public Sub Select_ListsTheFittingFansBestFirstDrawsTheQuickViewAndAddsToTheProject()
        Gui.Run(Sub()
                    ProjectSteps.NewProject()
                    Dim Sel = OpenSelection("2", "500")
                    Sel.btnSelect.PerformClick()

                    ' The duty of 2 at 500 is expected to fit at least three fans, so the ordering
                    ' and the focus-change checks below have several rows to work on.
                    Assert.True(Found(Sel).Count >= 3)
                    Dim Relevance = Shown(Sel, Sel.colNRelevance).Select(Function(v) CDbl(v)).ToList()
                    ' Sorting a copy in descending order and comparing it with the shown list
                    ' passes only if no value rises further down. Equal values still pass because
                    ' OrderByDescending keeps their order.
                    Assert.Equal(Relevance.OrderByDescending(Function(v) v), Relevance)
                    For Each Node As TreeListNode In Sel.tregrdResults.Nodes
                        Dim Fan = CType(Node.Tag, ObreNixFan)
                        ' The speed must lie between 100 and one and a half times the fan's
                        ' maximum speed. For example, a fan with a maximum of 2000 gives a range
                        ' of 100 to 3000.
                        Assert.InRange(CDbl(Node(Sel.colSpeed)), 100, Fan.MaximumSpeed * 1.5)
                        Assert.True(CDbl(Node(Sel.colAbsorbedPower)) > 0)
                        ' A precision of 0 compares after rounding to whole numbers. Every fan is
                        ' therefore selected at the typed static pressure, to the pascal.
                        Assert.Equal(500.0, CDbl(Node(Sel.colStaticPressure)), 0)
                        ' Total pressure is shown as static plus dynamic, also checked to whole
                        ' units.
                        Assert.Equal(CDbl(Node(Sel.colStaticPressure)) + CDbl(Node(Sel.colDynamicPressure)), CDbl(Node(Sel.colTotalPressure)), 0)
                        Assert.InRange(CDbl(Node(Sel.colEfficiency)), 40, 90)
                        Assert.InRange(CDbl(Node(Sel.colSound)), 50, 120)
                        Assert.InRange(CDbl(Node(Sel.colNRelevance)), 0, 1)
                    Next

                    ' The best fan is focused and drawn in the quick view, which shows in its group.
                    Dim Best = CType(Sel.tregrdResults.FocusedNode.Tag, ObreNixFan)
                    Assert.Equal(Found(Sel)(0), Best.Description)
                    Assert.True(Sel.chtQuickView.Visible)
                    ' A visible flag alone is not enough. The chart's native window must really
                    ' sit inside the quick-view group, or it would not be seen.
                    Assert.Equal(Sel.grpQuickView.Handle, ChartWindowParent(Sel))
                    ' Exactly one curve carries the "OperatingPoint" tag. Calling Equals on the
                    ' string literal works even for curves whose Tag is Nothing.
                    Dim Operating = Sel.chtQuickView.GraphPane.CurveList.Cast(Of ZedGraph.CurveItem).Single(Function(c) "OperatingPoint".Equals(c.Tag))
                    Assert.Equal(Best.SelectionVolume, Operating.Points(0).X)
                    Assert.Equal(500.0, Operating.Points(0).Y, 0)
                    ' The first curve's first point serves as a fingerprint of the fan drawn now.
                    Dim FirstPoint = Sel.chtQuickView.GraphPane.CurveList(0).Points(0).Y
                    Sel.tregrdResults.FocusedNode = Sel.tregrdResults.Nodes.Cast(Of TreeListNode).First(Function(n) n.Tag IsNot Best)
                    ' Focusing another fan must redraw the chart, so the fingerprint has to
                    ' change.
                    Assert.NotEqual(FirstPoint, Sel.chtQuickView.GraphPane.CurveList(0).Points(0).Y)
                    ' Focus goes back to the best fan so that Add to Project adds it and not the
                    ' other one.
                    Sel.tregrdResults.FocusedNode = Sel.tregrdResults.Nodes.Cast(Of TreeListNode).First(Function(n) n.Tag Is Best)

                    Sel.btnAddToProject.PerformClick()
                    Dim Prj = Global.ObreNix.My.MyProject.Forms.frmProject
                    Assert.True(Prj.Visible)
                    ' The fan added is expected as the last node of the project tree.
                    Assert.Equal(Best.Description, CType(Prj.tlProject.Nodes.Cast(Of TreeListNode).Last().Tag, ObreNixFan).Description)

                    ' A changed duty clears the results it no longer matches.
                    Sel.txtVolume.Text = "2.5"
                    ' Only the text was changed and Select was not clicked, so the results must be
                    ' cleared by the edit itself.
                    Assert.Empty(Found(Sel))
                    Assert.False(Sel.chtQuickView.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub Select_TakesTheDutyInTheUnitsChosen()
        Gui.Run(Sub()
                    Dim Sel = OpenSelection("2", "500")
                    Sel.btnSelect.PerformClick()
                    Dim Fans = Found(Sel)
                    Dim Speeds = Shown(Sel, Sel.colSpeed)

                    ' 7200 m³/h is 7200 / 3600 = 2 m³/s, and 50.9858 mmWC is about 500 / 9.80665
                    ' Pa. This is the same duty as before in other units, so the same fans and
                    ' speeds are expected.
                    Sel.txtVolume.Text = "7200"
                    ' The unit editors hold Short values, so the enum is cast before it is set.
                    Sel.cmbVolumeUnit.EditValue = CShort(Drabetec.Cheetah2.Constants.VolumeUnit.CubicMetresPerHour)
                    Sel.txtPressure.Text = "50.9858"
                    Sel.cmbPressureUnit.EditValue = CShort(Drabetec.Cheetah2.Constants.PressureUnit.MillimetresWaterColumn)
                    Sel.btnSelect.PerformClick()
                    Assert.Equal(Fans, Found(Sel))
                    Assert.Equal(Speeds, Shown(Sel, Sel.colSpeed))
                    ' Results are shown in the units chosen: 7200 for flow, and 50.9858 rounded to
                    ' 51 for static pressure.
                    Assert.All(Shown(Sel, Sel.colFlow), Sub(v) Assert.Equal(7200.0, CDbl(v), 0))
                    Assert.All(Shown(Sel, Sel.colStaticPressure), Sub(v) Assert.Equal(51.0, CDbl(v), 0))
                    Assert.EndsWith("(m³/h)", Sel.colFlow.Caption)
                    Assert.EndsWith("(mmWC)", Sel.colStaticPressure.Caption)
                End Sub)
    End Sub

    <Fact>
    Public Sub Escape_StopsARunningSelection()
        Gui.Run(Sub()
                    Dim Sel = OpenSelection("2", "500")
                    ' Controls(0) is the edit box inside the text editor, which receives keys. The
                    ' Escape is queued before the click, and the run is expected to stop after one
                    ' fan.
                    PressKey(Sel.txtVolume.Controls(0), Keys.Escape)
                    Sel.btnSelect.PerformClick()
                    Assert.Equal(1, Found(Sel).Count)
                    ' The next run starts afresh.
                    Sel.btnSelect.PerformClick()
                    ' The run after the stopped one must not inherit the stop and lists more than
                    ' one fan again.
                    Assert.True(Found(Sel).Count > 1)
                End Sub)
    End Sub

    <Fact>
    Public Sub Select_SaysWhenTheDutyIsNotANumberOrNoFanFitsIt()
        Gui.Run(Sub()
                    ' The cases are a volume that is not a number, an empty pressure, and a duty
                    ' of 60 at 3000 that no fan fits. Each case is paired with the key of the
                    ' message expected.
                    For Each c In {("2,5x", "500", "Dialogs.PleaseCheckYourVolume"), ("2", "", "Dialogs.PleaseCheckYourPressure"), ("60", "3000", "Dialogs.NoFansSelected")}
                        Dim Sel = OpenSelection(c.Item1, c.Item2)
                        ' The dialog is modal, so the answer is set up before the click that opens
                        ' it.
                        Gui.ClickInNextDialog("OK")
                        Sel.btnSelect.PerformClick()
                        ' A missing translation would be empty, and Contains with an empty string
                        ' always passes, so the text is first checked to be non-empty.
                        Assert.NotEqual("", clsLanguageEngine.Lang(c.Item3, ""))
                        Assert.Contains(clsLanguageEngine.Lang(c.Item3, ""), Gui.Answered.Last())
                        Assert.Empty(Found(Sel))
                        Assert.False(Sel.chtQuickView.Visible)
                    Next
                End Sub)
    End Sub

    <Fact>
    Public Sub Conditions_ConvertTheFieldsAndTheComputedDensityTheFansAreSelectedAt()
        Gui.Run(Sub()
                    Dim Sel = OpenSelection("2", "500")
                    ' The default conditions of 20 °C at altitude 0 give a density shown as 1.20.
                    Assert.Equal("1.20", Sel.txtCalcDensity.Text)
                    Sel.txtTemperature.Text = "40"
                    Assert.Equal("1.12", Sel.txtCalcDensity.Text)
                    ' Index 1 of the temperature unit is Fahrenheit: 40 °C becomes 40 × 9 / 5 + 32
                    ' = 104.
                    Sel.cmbTemperatureUnit.SelectedIndex = 1
                    Assert.Equal(104.0, CDbl(Sel.txtTemperature.Text), 6)
                    Sel.txtAltitude.Text = "1000"
                    Assert.Equal("1.00", Sel.txtCalcDensity.Text)
                    ' Index 1 of the altitude unit is feet: 1000 m × 3.28084 = 3280.84 ft.
                    ' Switching the unit must not change the computed density.
                    Sel.cmbAltitudeUnit.SelectedIndex = 1
                    Assert.Equal(3280.84, CDbl(Sel.txtAltitude.Text), 2)
                    Assert.Equal("1.00", Sel.txtCalcDensity.Text)
                    ' Index 1 of the density unit is lb/ft³: 1.2 kg/m³ × 0.062428 ≈ 0.07491. The
                    ' computed density of about 1.00 kg/m³ then shows as 0.06 at two decimals.
                    Sel.cmbDensityUnit.SelectedIndex = 1
                    Assert.Equal(0.07491, CDbl(Sel.txtDensity.Text), 4)
                    Assert.Equal("0.06", Sel.txtCalcDensity.Text)
                    Assert.Equal("lb/ft3", Sel.lblCalcDensityUnit.Text)

                    Sel.btnSelect.PerformClick()
                    Dim Fan = CType(Sel.tregrdResults.FocusedNode.Tag, ObreNixFan)
                    ' The fan stores the density in the unit chosen, 0.0622, to four places. The
                    ' static pressure stays at the typed 500.
                    Assert.Equal(0.0622, Fan.SelectionInformation.Conditions.CalculatedDensity, 4)
                    Assert.Equal(500.0, CDbl(Sel.tregrdResults.FocusedNode(Sel.colStaticPressure)), 0)

                    ' A temperature that is not a number is 20 °C, one above 80 °C is 80 °C, in the
                    ' unit shown; an altitude that is not a number is 0.
                    Sel.txtTemperature.Text = "hot"
                    ' The unit is Fahrenheit now, so 20 °C appears as 68 and the cap of 80 °C
                    ' appears as 176.
                    Assert.Equal(68.0, CDbl(Sel.txtTemperature.Text), 6)
                    Sel.txtTemperature.Text = "200"
                    Assert.Equal(176.0, CDbl(Sel.txtTemperature.Text), 6)
                    Sel.txtAltitude.Text = "high"
                    Assert.Equal("0", Sel.txtAltitude.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub DensityOverride_IsKeptOverTheConditionsUntilCleared()
        Gui.Run(Sub()
                    Dim Main = Gui.MainWindow()
                    Dim Sel = OpenSelection("2", "500")
                    ' Without the access right the computed density cannot be typed over.
                    Assert.False(Sel.txtCalcDensity.Enabled)
                    ' Sets the fLevel0 flag on the access row found with 14. ResetPermissions then
                    ' reads the rights again and enables the field.
                    Main.Access.FindByfCase(14)("fLevel0") = True
                    Try
                        Sel.ResetPermissions()
                        Sel.txtCalcDensity.Focus()
                        Sel.txtCalcDensity.Text = "1.5"
                        ' Setting Text alone is not what the tests rely on. A key-up is posted to
                        ' the inner editor and pumped so the form handles the edit as typed, then
                        ' focus moves away.
                        PressKey(Sel.txtCalcDensity.Controls(0), Keys.D5, &H101)
                        Gui.Pump()
                        Sel.txtVolume.Focus()
                        ' A bold label marks the density as typed over.
                        Assert.True(Sel.lblCalcDensity.Font.Bold)
                        Sel.txtTemperature.Text = "40"
                        ' While the density is overridden, changing the temperature leaves it
                        ' untouched, and the fans are selected at 1.5.
                        Assert.Equal("1.5", Sel.txtCalcDensity.Text)
                        Sel.btnSelect.PerformClick()
                        Assert.Equal(1.5, CType(Sel.tregrdResults.FocusedNode.Tag, ObreNixFan).SelectionInformation.Conditions.CalculatedDensity)
                    Finally
                        ' Cleared, the density is computed from the conditions again.
                        Sel.txtCalcDensity.Focus()
                        Sel.txtCalcDensity.Text = ""
                        ' A Backspace key-up on the emptied field is handled the same way as the
                        ' typing above, so the form takes the density as cleared.
                        PressKey(Sel.txtCalcDensity.Controls(0), Keys.Back, &H101)
                        Gui.Pump()
                        Sel.txtVolume.Focus()
                        Using Adapter As New dsObreNixTableAdapters.tAccessTableAdapter
                            ' The access table is filled again from the database, dropping the
                            ' flag set above. ResetPermissions then puts the rights back for later
                            ' tests.
                            Adapter.Fill(Main.Access)
                        End Using
                        Sel.ResetPermissions()
                    End Try
                    Assert.False(Sel.lblCalcDensity.Font.Bold)
                    ' With the override cleared, the temperature of 40 °C still in the field gives
                    ' 1.12 again.
                    Assert.Equal("1.12", Sel.txtCalcDensity.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub ProductRanges_TickedAreTheOnesSearched()
        Gui.Run(Sub()
                    Dim Sel = OpenSelection("2", "500")
                    Dim Grid = Sel.gcProductRanges.Controls.OfType(Of DataGridView).First()
                    ' The check column is found the same way as in Shown: the grid column whose
                    ' Tag is the tick column of the ranges grid.
                    Dim Check = Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is Sel.Selection.CheckMarkColumn).Index
                    Try
                        ' Every range except the first row is unticked.
                        For i As Integer = 1 To Grid.Rows.Count - 1
                            Grid.Rows(i).Cells(Check).Value = False
                        Next
                        Sel.btnSelect.PerformClick()
                        Assert.NotEmpty(Found(Sel))
                        ' With only the first range ticked, every fan found must have FanGroupId
                        ' 1.
                        Assert.All(Sel.tregrdResults.Nodes.Cast(Of TreeListNode), Sub(n) Assert.Equal(1, CType(n.Tag, ObreNixFan).FanGroupId))

                        ' With no range ticked, Select finds nothing and says so.
                        Grid.Rows(0).Cells(Check).Value = False
                        Gui.ClickInNextDialog("OK")
                        Sel.btnSelect.PerformClick()
                        Assert.Empty(Found(Sel))
                        Assert.Contains(clsLanguageEngine.Lang("Dialogs.NoFansSelected", ""), Gui.Answered.Last())
                    Finally
                        ' Every row is ticked again even if an assertion failed, so later tests
                        ' search all ranges. The SelectedCount check below confirms this.
                        For i As Integer = 0 To Grid.Rows.Count - 1
                            Grid.Rows(i).Cells(Check).Value = True
                        Next
                    End Try
                    Assert.Equal(Grid.Rows.Count, Sel.Selection.SelectedCount)
                End Sub)
    End Sub

    <Fact>
    Public Sub Reset_ClearsTheResultsAndPutsTheDefaultsBack()
        Gui.Run(Sub()
                    Dim Sel = OpenSelection("2", "500")
                    Sel.btnSelect.PerformClick()
                    ' These changes are made so that Reset has units, conditions and results to
                    ' put back.
                    Sel.cmbVolumeUnit.EditValue = CShort(1)
                    Sel.cmbDensityUnit.SelectedIndex = 1
                    Sel.cmbTemperatureUnit.SelectedIndex = 1
                    Sel.txtAltitude.Text = "500"
                    ' btnReset2 is checked here. The helper uses btnReset.
                    Sel.btnReset2.PerformClick()
                    Assert.Empty(Found(Sel))
                    Assert.False(Sel.chtQuickView.Visible)
                    ' The defaults are an empty duty, density 1.2, temperature 20, altitude 0, and
                    ' a computed density of 1.20.
                    Assert.Equal({"", "", "1.2", "20", "0", "1.20"}, {Sel.txtVolume.Text, Sel.txtPressure.Text, Sel.txtDensity.Text, Sel.txtTemperature.Text, Sel.txtAltitude.Text, Sel.txtCalcDensity.Text})
                    ' The units return to those stored in the settings, not to a fixed value.
                    Assert.Equal(CShort(Global.ObreNix.My.Settings.VolumeUnit), Sel.cmbVolumeUnit.EditValue)
                    Assert.Equal(Global.ObreNix.My.Settings.TemperatureUnit, Sel.cmbTemperatureUnit.SelectedIndex)
                    Assert.Equal(Global.ObreNix.My.Settings.DensityUnit, Sel.cmbDensityUnit.SelectedIndex)
                End Sub)
    End Sub

End Class
