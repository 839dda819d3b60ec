' Shows five printout checkboxes, filled from saved settings by ReloadSettings, and keeps the
' Continue button enabled only while some box is checked or disabled; one shared handler
' recomputes this on every checkbox change and once on load.
Imports DevExpress.XtraEditors

Public Class frmPrintOptions

    Public Sub UpdateLanguages()
        clsLanguageEngine.ProcessLanguage(Me)
    End Sub

    Public Sub ReloadSettings()
        With My.Settings
            chkPrintTechnical.Checked = .TechnicalPrintout
            chkPrintChart.Checked = .ChartPrintout
            chkPrintDrawing.Checked = .DrawingPrintout
            chkPrintSummary.Checked = .SummaryPrintout
            chkPrintSelection.Checked = .SelectionPrintout
        End With
    End Sub

    Private Sub frmPrintOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateLanguages()
        ' Called directly with Nothing as e, which the handler never reads, so the button state is
        ' set before the user touches anything.
        chkPrintTechnical_CheckedChanged(sender, Nothing)
    End Sub

    Private Sub chkPrintTechnical_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrintSelection.CheckedChanged, chkPrintDrawing.CheckedChanged, chkPrintChart.CheckedChanged, chkPrintSummary.CheckedChanged, chkPrintTechnical.CheckedChanged
        ' For example, all five enabled and unchecked gives False; disabling any one box, even
        ' unchecked, gives True.
        Dim En As Boolean = chkPrintChart.Checked Or Not chkPrintChart.Enabled Or _
                            chkPrintDrawing.Checked Or Not chkPrintDrawing.Enabled Or _
                            chkPrintSelection.Checked Or Not chkPrintSelection.Enabled Or _
                            chkPrintSummary.Checked Or Not chkPrintSummary.Enabled Or _
                            chkPrintTechnical.Checked Or Not chkPrintTechnical.Enabled

        btnContinue.Enabled = En
    End Sub

End Class
