''' <summary>
''' Prints from the project and technical windows and checks what the report window shows. Two
''' helpers queue answers through Gui.AnswerNextDialog before the print button is clicked. One ticks
''' the print options and clicks Continue; the other records the report window's title and each
''' page's orientation, then closes it. ReadReport's array stays empty until the report appears, so
''' it is read only after the click. Pages are compared as a string of P and L letters, so one
''' assertion checks their count, order and orientation together.
''' </summary>
Public Class PrintoutTests

    ''' <summary>Answers the print options with the datasheets chosen, in the order of the dialog's boxes.</summary>
    Private Shared Sub ChooseDatasheets(ByVal Summary As Boolean, ByVal Selection As Boolean, ByVal Technical As Boolean, ByVal Chart As Boolean, ByVal Drawing As Boolean)
        Gui.AnswerNextDialog(Function(f)
                                 Dim o = TryCast(f, frmPrintOptions)
                                 If o Is Nothing Then Return False
                                 ' The summary and selection boxes are set only when enabled,
                                 ' because from a technical sheet they are disabled, as
                                 ' TechnicalSheet_PrintsTheDatasheetsOfItsFan checks.
                                 If o.chkPrintSummary.Enabled Then o.chkPrintSummary.Checked = Summary
                                 If o.chkPrintSelection.Enabled Then o.chkPrintSelection.Checked = Selection
                                 o.chkPrintTechnical.Checked = Technical
                                 o.chkPrintChart.Checked = Chart
                                 o.chkPrintDrawing.Checked = Drawing
                                 o.btnContinue.PerformClick()
                                 Return True
                             End Function)
    End Sub

    ''' <summary>
    ''' Answers the report window: its title, and per page shown "P" (portrait) or "L" (landscape).
    ''' </summary>
    Private Shared Function ReadReport() As String()
        ' Two elements, 0 and 1, since a Visual Basic array bound is the upper index.
        Dim Seen(1) As String
        Gui.AnswerNextDialog(Function(f)
                                 Dim r = TryCast(f, frmReport)
                                 If r Is Nothing Then Return False
                                 Seen(0) = r.Text
                                 ' A page taller than wide reads P and any other reads L, so a
                                 ' square page counts as landscape. The letters follow the order
                                 ' of pnlPages' controls.
                                 Seen(1) = String.Concat(r.pnlPages.Controls.OfType(Of PictureBox).Select(Function(p) If(p.Image.Width < p.Image.Height, "P", "L")))
                                 r.Close()
                                 Return True
                             End Function)
        Return Seen
    End Function

    <Fact>
    Public Sub Project_PrintsEveryChosenDatasheetInOneDocument()
        Gui.Run(Sub()
                    ProjectSteps.NewProject()
                    ' The first fan reaches the project through its technical sheet, and the
                    ' second through AddFan, straight from the selection.
                    Dim Tech = ProjectSteps.OpenTechnical("2", "500", "CBR-500")
                    Tech.btnAddtoProject.PerformClick()
                    Tech.Close()
                    Dim Prj = ProjectSteps.AddFan("6", "300", "AXP-630")

                    ChooseDatasheets(True, True, True, True, True)
                    Dim Report = ReadReport()
                    Prj.btnPrint.PerformClick()
                    Assert.Equal(clsLanguageEngine.Lang("Printouts.DocumentTitle", ""), Report(0))
                    ' Summary, technical summary, then per fan technical, chart and drawing (the
                    ' fan from the selection has no discharge chosen, so no drawing).
                    Assert.Equal("PL" & "PPL" & "PP", Report(1))

                    ' In the technical summary Lp(A) is the pressure at the spectrum's distance, below Lw(A).
                    Dim Fan As ObreNixFan = Prj.tlProject.Nodes(0).Tag
                    ' The report is built on a Project holding only this fan and filled by
                    ' PopulateFans. The last table in its detail band is then read.
                    Dim Summary As New rptTechnicalSummary(New Drabetec.Cheetah2.ObreNix.Project With {.Fans = New List(Of Drabetec.Cheetah2.Fan) From {Fan}})
                    Summary.PopulateFans()
                    Dim Cells = Summary.Bands("Detail").Controls.OfType(Of DevExpress.XtraReports.UI.XRTable).Last().Rows(0).Cells
                    Dim Distance = Drabetec.Cheetah2.Conversion.ChangeDistanceUnit(Fan.InletSpectrum.Distance, Fan.InletSpectrum.DistanceUnit, Drabetec.Cheetah2.Constants.DistanceUnit.Metre)
                    ' The distance is put in metres before the logarithm. Cells(12) minus
                    ' Cells(13), Lw(A) minus Lp(A), must lie between 20·log10(r)+10 and
                    ' 20·log10(r)+12, bracketing the free-field term 20·log10(r)+11. At r = 3 m
                    ' that is about 19.5 to 21.5 dB.
                    Assert.InRange(CDbl(Cells(12).Text) - CDbl(Cells(13).Text), 20 * Math.Log10(Distance) + 10, 20 * Math.Log10(Distance) + 12)
                    ProjectSteps.NewProject()
                End Sub)
    End Sub

    <Fact>
    Public Sub TechnicalSheet_PrintsTheDatasheetsOfItsFan()
        Gui.Run(Sub()
                    Dim Tech = ProjectSteps.OpenTechnical("2", "500", "CBR-500")
                    Dim Options = Global.ObreNix.My.MyProject.Forms.frmPrintOptions
                    ChooseDatasheets(True, True, True, True, True)
                    Dim Report = ReadReport()
                    Tech.btnPrintPDF.PerformClick()
                    ' From a technical sheet the summary and selection boxes are disabled. The
                    ' other three boxes give three pages, "PPL".
                    Assert.False(Options.chkPrintSummary.Enabled)
                    Assert.False(Options.chkPrintSelection.Enabled)
                    Assert.Equal("ObreNix Printed Output - CBR-500", Report(0))
                    Assert.Equal("PPL", Report(1))
                    Tech.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub PrintOptions_PrintOnlyTheDatasheetsChosen()
        Gui.Run(Sub()
                    ProjectSteps.NewProject()
                    Dim Prj = Global.ObreNix.My.MyProject.Forms.frmProject
                    Gui.MainWindow().btnProject.PerformClick()
                    ' OK answers the message that the print click shows for a project without
                    ' fans.
                    Gui.ClickInNextDialog("OK")
                    Prj.btnPrint.PerformClick()
                    Assert.Contains(clsLanguageEngine.Lang("Dialogs.PrintoutAtLeastOneFan", ""), Gui.Answered.Last())

                    ProjectSteps.AddFan("2", "500", "CBR-500")
                    ProjectSteps.AddFan("2", "500", "CPL-450")
                    ' Only the chart is chosen, one portrait page per fan, so two fans give "PP".
                    ChooseDatasheets(False, False, False, True, False)
                    Dim Report = ReadReport()
                    Prj.btnPrint.PerformClick()
                    Assert.Equal("PP", Report(1))

                    ' With no datasheet chosen Continue is disabled, and Cancel prints nothing.
                    Dim ContinueEnabled As Boolean = True
                    Gui.AnswerNextDialog(Function(f)
                                             Dim o = TryCast(f, frmPrintOptions)
                                             If o Is Nothing Then Return False
                                             For Each c In {o.chkPrintSummary, o.chkPrintSelection, o.chkPrintTechnical, o.chkPrintChart, o.chkPrintDrawing}
                                                 c.Checked = False
                                             Next
                                             ' Continue's state is read while the dialog is still
                                             ' open, after every box has been cleared.
                                             ContinueEnabled = o.btnContinue.Enabled
                                             o.btnCancel.PerformClick()
                                             Return True
                                         End Function)
                    Dim Count = Gui.Answered.Count
                    Prj.btnPrint.PerformClick()
                    Assert.False(ContinueEnabled)
                    ' Exactly one more dialog was answered, the options, so Cancel led to no
                    ' report window.
                    Assert.Equal(Count + 1, Gui.Answered.Count)
                    ProjectSteps.NewProject()
                End Sub)
    End Sub

End Class
