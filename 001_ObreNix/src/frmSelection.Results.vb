' Reads the fan-selection conditions from the form, runs the selection engine and shows each fan
' it returns in the results tree. btnSelect_Click checks volume and pressure, fills myInfo and
' joins the chosen group keys into myGroups. It then relabels the columns with the current units
' and starts a new engine. The engine raises OnFanSelected once per fan, which appends a top-level
' node tagged with that fan, and OnFanSelectionComplete, which sorts the tree and focuses the
' first node. The Canceled flag is cleared by Select, set by Escape and handed back to the engine
' on every fan. The focused or selected nodes' Tag fans then drive the quick-view chart, the
' project form and the technical windows.
Imports System.Runtime.InteropServices
Imports System.Globalization
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors
Imports Drabetec.Cheetah2
Imports Drabetec.Cheetah2.Tools
Imports Drabetec.Cheetah2.ObreNix

Partial Public Class frmSelection
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"

#End Region

    Private Sub cmbTemp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTemperatureUnit.SelectedIndexChanged
        ' The combo index is cast straight to the unit enum, so the order of the combo items must
        ' match the enum's order.
        myInfo.Conditions.TemperatureUnit = CType(cmbTemperatureUnit.SelectedIndex, Constants.TemperatureUnit)

        If txtTemperature.Text <> "0" And txtTemperature.Text.Trim <> "" Then
            ' The new index names the target unit. Celsius converts from Fahrenheit (212 -> 100) and
            ' Fahrenheit from Celsius (100 -> 212). A blank entry or exactly "0" is left unchanged.
            Select Case cmbTemperatureUnit.SelectedIndex
                Case TemperatureUnit.Celsius
                    ' The Double result is turned back into text with the current culture's
                    ' formatting.
                    txtTemperature.Text = 0.5555555555555556 * (CDbl(txtTemperature.Text) - 32)
                Case TemperatureUnit.Fahrenheit
                    txtTemperature.Text = 1.8 * CDbl(txtTemperature.Text) + 32
            End Select
        End If

        ResetGrid()
    End Sub

    Private Sub cmbAltitude_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAltitudeUnit.SelectedIndexChanged
        ' As with temperature, the combo index is cast directly, so item order must follow the
        ' DistanceUnit enum.
        myInfo.Conditions.AltitudeUnit = CType(cmbAltitudeUnit.SelectedIndex, Constants.DistanceUnit)
        If txtAltitude.Text.Length > 0 Then
            ' Meter converts from feet (1000 -> 304.8) and Feet converts from metres.
            Select Case cmbAltitudeUnit.SelectedIndex
                Case AltitudeUnit.Meter
                    txtAltitude.Text = CDbl(txtAltitude.Text) * 0.3048
                Case AltitudeUnit.Feet
                    txtAltitude.Text = CDbl(txtAltitude.Text) / 0.3048
            End Select
        End If

        ResetGrid()
    End Sub

#Region "Select"

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.ItemClick
        Canceled = False

        ' The tree is cleared before any input is checked, so a rejected volume or pressure leaves
        ' the results empty.
        tregrdResults.Nodes.Clear()

        With myInfo
            ' Volume
            Try
                ' CDbl parses with the current culture, and any failure aborts the run before an
                ' engine is created.
                .Volume = CDbl(txtVolume.Text)
            Catch ex As Exception
                XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.PleaseCheckYourVolume", ""))
                Exit Sub
            End Try
            .VolumeUnit = CType(cmbVolumeUnit.EditValue, Constants.VolumeUnit)
            .VolumeType = CType(cmbVolumeType.SelectedIndex, Constants.VolumeType)

            ' Pressure
            Try
                ' If this parse fails, the volume and its units have already been written to
                ' myInfo and stay there.
                .Pressure = CDbl(txtPressure.EditValue)
            Catch ex As Exception
                XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.PleaseCheckYourPressure", ""))
                Exit Sub
            End Try
            .PressureUnit = CType(cmbPressureUnit.EditValue, Constants.PressureUnit)

            ' Duty limits, selection type, interpolation and stepping are fixed here on every run,
            ' whatever was in myInfo before.
            .MinimumDuty = 80
            .MaximumDuty = 120
            .SelectionType = Constants.SelectionType.TranslationSpeedPitchAngle
            .InterpolationType = Constants.InterpolationType.Speed
            .PitchAngleStepping = 0

            ' An empty or disabled box stores 0. CInt rounds, so "1450.6" becomes 1451.
            If txtCustomSpeed.Enabled And txtCustomSpeed.Text <> "" Then
                .SpeedSpecified = CInt(txtCustomSpeed.Text)
            Else
                .SpeedSpecified = 0
            End If

            If txtCustomBladeAngle.Enabled And txtCustomBladeAngle.Text <> "" Then
                ' SelectionType was set to TranslationSpeedPitchAngle just above, so this test
                ' always holds. Any entered blade angle therefore switches to the specified-pitch
                ' type.
                If myInfo.SelectionType = Constants.SelectionType.TranslationSpeedPitchAngle Then
                    myInfo.SelectionType = Constants.SelectionType.TranslationSpeedSpecifiedPitchAngle
                End If
                .PitchSpecified = CInt(txtCustomBladeAngle.Text)
            Else
                .PitchSpecified = 0
            End If

            myGroups = ""
            ' Joins the first column of each selected row with commas, e.g. rows "A", "B", "C"
            ' give "A,B,C". With no rows selected it stays empty.
            For i As Integer = 0 To m_selection.SelectedCount - 1
                myGroups &= CType(m_selection.GetSelectedRow(i), DataRowView)(0)
                If i <> m_selection.SelectedCount - 1 Then
                    myGroups &= ","
                End If
            Next i
        End With

        myResults.Clear()

        ' Captions take their units from myInfo. Power and velocity units are not set in this
        ' method, so they keep whatever myInfo already holds.
        tregrdResults.Columns("colAbsorbedPower").Caption = clsLanguageEngine.Lang(Me.Name & ".colAbsorbedPower", "Abs. Power") & " (" & Conversion.PowerUnitToString(myInfo.PowerUnit) & ")"
        tregrdResults.Columns("colFlow").Caption = clsLanguageEngine.Lang(Me.Name & ".colFlow", "Flow") & " (" & Conversion.VolumeUnitToString(myInfo.VolumeUnit) & ")"
        tregrdResults.Columns("colTotalPressure").Caption = clsLanguageEngine.Lang(Me.Name & ".colTotalPressure", "Total Pressure") & " (" & Conversion.PressureUnitToString(myInfo.PressureUnit) & ")"
        tregrdResults.Columns("colDynamicPressure").Caption = clsLanguageEngine.Lang(Me.Name & ".colDynamicPressure", "Dyn. Pressure") & " (" & Conversion.PressureUnitToString(myInfo.PressureUnit) & ")"
        tregrdResults.Columns("colStaticPressure").Caption = clsLanguageEngine.Lang(Me.Name & ".colStaticPressure", "Static Pressure") & " (" & Conversion.PressureUnitToString(myInfo.PressureUnit) & ")"
        tregrdResults.Columns("colVelocity").Caption = clsLanguageEngine.Lang(Me.Name & ".colVelocity", "Velocity") & " (" & Conversion.VelocityUnitToString(myInfo.VelocityUnit) & ")"

        ' SelectEngine is bound through Handles clauses, so assigning a new instance moves the
        ' event handlers onto it.
        SelectEngine = New Drabetec.Cheetah2.ObreNix.Selection

        SelectEngine.Selection(myInfo, myGroups)
    End Sub

    ''' <summary>
    ''' Runs once the engine has finished, with the number of fans it reported.
    ''' </summary>
    Public Sub OnFanSelectionComplete(ByVal ResultCount As Integer) Handles SelectEngine.OnFanSelectionComplete
        tregrdResults.BestFitColumns()
        tregrdResults.ClearSorting()
        If ResultCount = 0 Then
            chtQuickView.Visible = False
            XtraMessageBox.Show(clsLanguageEngine.Lang("Dialogs.NoFansSelected", ""), "", MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        Else
            ' Sorting descending on relevance puts the best match first before focusing.
            tregrdResults.Columns("colNRelevance").SortOrder = SortOrder.Descending
            tregrdResults.Selection.Clear()
            ' Clearing the focus first makes the next assignment a real change, so
            ' FocusedNodeChanged fires even if the first node was already focused.
            tregrdResults.FocusedNode = Nothing
            tregrdResults.FocusedNode = tregrdResults.MoveFirst
        End If
    End Sub

    Private Sub OnFanUnSelected(ByVal Fan As ObreNixFan, ByRef Cancel As Boolean) Handles SelectEngine.OnFanUnSelected
    End Sub

    Private Sub OnFanSelected(ByVal Fan As ObreNixFan, ByRef Cancel As Boolean) Handles SelectEngine.OnFanSelected
        ' Pumps pending window messages so an Escape press can set Canceled while the selection is
        ' still running.
        Application.DoEvents()

        ' The ByRef flag is how the engine learns whether to stop after this fan.
        Cancel = Canceled

        Dim NewNode As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim LeafNodes As New ArrayList

        Try
            ' The update and unbound-load calls are paired in the Finally block, so the tree is
            ' unlocked even if a conversion below throws.
            tregrdResults.BeginUpdate()
            tregrdResults.BeginUnboundLoad()

            ' Values are positional and must match the tree's column order: thirteen values in
            ' total.
            LeafNodes.Add(Fan.Description)
            LeafNodes.Add(Math.Round(Fan.SelectionSpeed))
            LeafNodes.Add(Math.Round(Fan.SelectionTipSpeed))
            ' A fan with no positive power shows "-" for both power and efficiency.
            If Fan.SelectionPower > 0 Then
                LeafNodes.Add(Double.Parse(Conversion.PowerToString(Fan.SelectionPower, Constants.PowerUnit.Watt, False)))
            Else
                LeafNodes.Add("-")
            End If
            LeafNodes.Add(Double.Parse(Conversion.VolumeToString(Fan.SelectionVolume, Constants.VolumeUnit.CubicMetresPerSecond, False, Constants.VolumeType.Standard)))
            ' Overall inlet sound level in dB at the selection speed and a distance of 1 metre.
            LeafNodes.Add(Math.Round(Fan.InletSpectrum.CalculateSpectrum(Constants.SoundUnit.dB, Fan.SelectionSpeed, 1.0#, Constants.DistanceUnit.Metre).Overall(Constants.SoundUnit.dB)))
            ' Total pressure is static plus dynamic, e.g. 400 + 50 gives 450.
            LeafNodes.Add(Double.Parse(Conversion.PressureToString(Fan.SelectionPressure + Fan.SelectionDynamicPressure, Constants.PressureUnit.PascalStatic, False)))
            LeafNodes.Add(Double.Parse(Conversion.PressureToString(Fan.SelectionDynamicPressure, Constants.PressureUnit.PascalStatic, False)))
            LeafNodes.Add(Double.Parse(Conversion.PressureToString(Fan.SelectionPressure, Constants.PressureUnit.PascalStatic, False)))
            If Fan.SelectionPower > 0 Then
                LeafNodes.Add(Math.Round(Fan.SelectionTotalEfficiency))
            Else
                LeafNodes.Add("-")
            End If
            LeafNodes.Add("-")
            ' An N of -1 or lower is shown as "-". Otherwise it is rounded to two places, e.g.
            ' 0.8765 becomes 0.88.
            If Fan.N > -1 Then
                LeafNodes.Add(Math.Round(Fan.N, 2))
            Else
                LeafNodes.Add("-")
            End If
            LeafNodes.Add(Fan.DirectIndicator)

            ' NewNode is still Nothing here, so each fan becomes a top-level node. The Tag keeps
            ' the fan object for the chart and the project and technical actions.
            NewNode = tregrdResults.AppendNode(LeafNodes.ToArray, NewNode)
            NewNode.Tag = Fan
        Finally
            tregrdResults.EndUnboundLoad()
            tregrdResults.EndUpdate()
        End Try
    End Sub

#End Region

    Private Sub frmSelection_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            ' Escape only sets the flag. The engine sees it at the next OnFanSelected call.
            Canceled = True
        End If

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Enter starts a full selection run with the current inputs.
            btnSelect_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub tregrdResults_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tregrdResults.DoubleClick
        GridToTechnical()
    End Sub

#Region "Menu"

#Region "Cheetah Results Grid"

    Private Sub tregrdResults_FocusedNodeChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles tregrdResults.FocusedNodeChanged
        If Not e.Node Is Nothing Then
            ' Project and technical actions are enabled only for top-level nodes, and disabled
            ' when nothing is focused.
            If e.Node.ParentNode Is Nothing Then
                btnAddToProject.Enabled = True
                btnTechInfo.Enabled = True
            Else
                btnAddToProject.Enabled = False
                btnTechInfo.Enabled = False
            End If
        Else
            btnAddToProject.Enabled = False
            btnTechInfo.Enabled = False
        End If

        If Not e.Node Is Nothing AndAlso Not e.Node.Tag Is Nothing Then
            chtQuickView.GraphPane.Chart.Fill = New ZedGraph.Fill(System.Drawing.Color.FromArgb(255, 255, 255), System.Drawing.Color.FromArgb(240, 240, 240), 90.0!)
            chtQuickView.GraphPane.Legend.IsVisible = False

            Dim myOptions As New ChartOptions
            myOptions.ChartType = Constants.ChartType.FanCharacteristic
            myOptions.ScaleChart = True
            myOptions.Smooth = True
            myOptions.FontSize = 16
            myOptions.ColorSystem = Drawing.Color.SlateGray
            myOptions.ColorPressure = Drawing.Color.Blue
            myOptions.ColorEfficiency = Drawing.Color.Green
            myOptions.ColorDynamic = Drawing.Color.Red
            myOptions.ColorPower = Drawing.Color.Purple

            myOptions.LangVolumeAxis = clsLanguageEngine.Lang("Charting.VolumeAxis", "")
            myOptions.LangPressureAxis = clsLanguageEngine.Lang("Charting.PressureAxis", "")
            myOptions.LangPowerAxis = clsLanguageEngine.Lang("Charting.PowerAxis", "")
            myOptions.LangEfficiencyAxis = clsLanguageEngine.Lang("Charting.EfficiencyAxis", "")
            myOptions.LangStaticPressureLabel = clsLanguageEngine.Lang("Charting.StaticPressureLabel", "")
            myOptions.LangTotalPressureLabel = clsLanguageEngine.Lang("Charting.TotalPressureLabel", "")
            myOptions.LangPowerLabel = clsLanguageEngine.Lang("Charting.PowerLabel", "")
            myOptions.LangEfficiencyLabel = clsLanguageEngine.Lang("Charting.EfficiencyLabel", "")
            myOptions.LangDynamicPressureLabel = clsLanguageEngine.Lang("Charting.DynamicPressureLabel", "")
            myOptions.LangSystemCurveLabel = clsLanguageEngine.Lang("Charting.SystemCurveLabel", "")

            ' The chart is drawn from the fan stored in the node's Tag, using the options built
            ' above.
            Charting.CreateGraph(chtQuickView, CType(e.Node.Tag, Fan), myOptions)

            If Not chtQuickView.Visible Then
                chtQuickView.Visible = True
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' One Leave handler is shared by six numeric edits, so each one normalises its decimal
    ''' separator on exit.
    ''' </summary>
    Private Sub txtPressure_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressure.Leave, txtVolume.Leave, txtCalcDensity.Leave, txtAltitude.Leave, txtTemperature.Leave, txtDensity.Leave
        Dim TextBox As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        TextBox.Text = ConvertDecimal(TextBox.Text)
    End Sub

    Private Function ConvertDecimal(ByVal Value As String) As String
        ' Both "." and "," become the current culture's separator, e.g. "12.5" becomes "12,5"
        ' where the separator is a comma.
        Return Value.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(",", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Function

#End Region

    Private Sub GridToProject()
        ' Each selected fan is added to the project form, which is then parented to the main
        ' window, shown and brought to the front.
        For i As Integer = 0 To tregrdResults.Selection.Count - 1
            Dim newFan As ObreNixFan = CType(tregrdResults.Selection(i).Tag, ObreNixFan)
            Try
                Cursor.Current = Cursors.WaitCursor
                frmProject.AddFan(newFan)
                frmProject.MdiParent = frmMain
                frmProject.Show()
                frmProject.BringToFront()
            Finally
                Cursor.Current = Cursors.Arrow
            End Try
        Next i
    End Sub

    Private Sub GridToTechnical()
        ' For each selected fan, looks for an open technical window holding the same fan instance
        ' (a reference comparison) before opening a new one.
        For i As Integer = 0 To tregrdResults.Selection.Count - 1
            Dim newFan As ObreNixFan = CType(tregrdResults.Selection(i).Tag, ObreNixFan)
            Dim NewChild As Boolean = True
            For Each Child As Form In frmMain.MdiChildren
                If TypeOf Child Is frmTechnical Then
                    If newFan Is CType(Child, frmTechnical).myFan Then
                        NewChild = False
                        ' An existing window for the fan is reused without opening another. Only
                        ' the last selected fan's window is given focus.
                        If i <> tregrdResults.Selection.Count - 1 Then
                            Exit For
                        Else
                            Child.Focus()
                            Exit For
                        End If
                    End If
                End If
            Next
            If NewChild Then
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim Technical As New frmTechnical(newFan)
                    Technical.MdiParent = frmMain
                    Technical.Show()
                Finally
                    Cursor.Current = Cursors.Arrow
                End Try
            End If
        Next i
    End Sub

    Private Sub btnAddToProject_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAddToProject.ItemClick
        GridToProject()
    End Sub

    Private Sub btnTechInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTechInfo.ItemClick
        GridToTechnical()
    End Sub

    Private Sub btnSelect2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect2.Click
        ' Delegates to the main Select button so both entry points run the same code.
        btnSelect.PerformClick()
    End Sub

    Private Sub btnReset2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset2.Click
        ' Delegates to the main Reset button.
        btnReset.PerformClick()
    End Sub

    Private Sub txtTemperature_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTemperature.Validating

    End Sub

End Class
