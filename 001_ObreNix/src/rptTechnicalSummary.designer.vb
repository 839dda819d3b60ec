<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptTechnicalSummary
    Inherits ObreNix.rptCommonLandscape

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblSummaryGrid = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow24 = New DevExpress.XtraReports.UI.XRTableRow
        Me.cellGridReference = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridQty = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridModel = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridSpeed = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridVelocity = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridAbsorbedPower = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridVolume = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridTotalPressure = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridDynPressure = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridStaticPressure = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridTotalEff = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridStaticEff = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridLw = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridLp = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellGridMotor = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        CType(Me.tblSummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine4, Me.tblSummaryGrid})
        '
        'lblFanModel
        '
        Me.lblFanModel.StylePriority.UseFont = False
        Me.lblFanModel.StylePriority.UseForeColor = False
        Me.lblFanModel.StylePriority.UseTextAlignment = False
        '
        'lblReportName
        '
        Me.lblReportName.StylePriority.UseFont = False
        Me.lblReportName.StylePriority.UseForeColor = False
        Me.lblReportName.StylePriority.UseTextAlignment = False
        '
        'lblVersionNumber
        '
        Me.lblVersionNumber.StylePriority.UseFont = False
        '
        'tblSummaryGrid
        '
        Me.tblSummaryGrid.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblSummaryGrid.LocationFloat = New DevExpress.Utils.PointFloat(8.277925!, 2.0!)
        Me.tblSummaryGrid.Name = "tblSummaryGrid"
        Me.tblSummaryGrid.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow24})
        Me.tblSummaryGrid.SizeF = New System.Drawing.SizeF(1050.722!, 52.08335!)
        Me.tblSummaryGrid.StylePriority.UseFont = False
        Me.tblSummaryGrid.StylePriority.UseTextAlignment = False
        Me.tblSummaryGrid.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow24
        '
        Me.XrTableRow24.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellGridReference, Me.cellGridQty, Me.cellGridModel, Me.cellGridSpeed, Me.cellGridVelocity, Me.cellGridAbsorbedPower, Me.cellGridVolume, Me.cellGridTotalPressure, Me.cellGridDynPressure, Me.cellGridStaticPressure, Me.cellGridTotalEff, Me.cellGridStaticEff, Me.cellGridLw, Me.cellGridLp, Me.cellGridMotor})
        Me.XrTableRow24.Name = "XrTableRow24"
        Me.XrTableRow24.Weight = 1.0R
        '
        'cellGridReference
        '
        Me.cellGridReference.Name = "cellGridReference"
        Me.cellGridReference.StylePriority.UseTextAlignment = False
        Me.cellGridReference.Text = "Reference"
        Me.cellGridReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.cellGridReference.Weight = 0.24250935313961156R
        '
        'cellGridQty
        '
        Me.cellGridQty.Name = "cellGridQty"
        Me.cellGridQty.StylePriority.UseTextAlignment = False
        Me.cellGridQty.Text = "Qty"
        Me.cellGridQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridQty.Weight = 0.13472742443261163R
        '
        'cellGridModel
        '
        Me.cellGridModel.Name = "cellGridModel"
        Me.cellGridModel.StylePriority.UseTextAlignment = False
        Me.cellGridModel.Text = "Model"
        Me.cellGridModel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.cellGridModel.Weight = 0.2425093652256648R
        '
        'cellGridSpeed
        '
        Me.cellGridSpeed.Name = "cellGridSpeed"
        Me.cellGridSpeed.Text = "Fan Speed (rpm)"
        Me.cellGridSpeed.Weight = 0.17514565457305989R
        '
        'cellGridVelocity
        '
        Me.cellGridVelocity.Name = "cellGridVelocity"
        Me.cellGridVelocity.StylePriority.UseTextAlignment = False
        Me.cellGridVelocity.Text = "Velocity (m/s)"
        Me.cellGridVelocity.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridVelocity.Weight = 0.16167290771916041R
        '
        'cellGridAbsorbedPower
        '
        Me.cellGridAbsorbedPower.Name = "cellGridAbsorbedPower"
        Me.cellGridAbsorbedPower.StylePriority.UseTextAlignment = False
        Me.cellGridAbsorbedPower.Text = "Absorbed Power (kW)"
        Me.cellGridAbsorbedPower.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridAbsorbedPower.Weight = 0.16167290862081571R
        '
        'cellGridVolume
        '
        Me.cellGridVolume.Name = "cellGridVolume"
        Me.cellGridVolume.StylePriority.UseTextAlignment = False
        Me.cellGridVolume.Text = "Air Volume (m3/s)"
        Me.cellGridVolume.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridVolume.Weight = 0.16167290710742055R
        '
        'cellGridTotalPressure
        '
        Me.cellGridTotalPressure.Name = "cellGridTotalPressure"
        Me.cellGridTotalPressure.StylePriority.UseTextAlignment = False
        Me.cellGridTotalPressure.Text = "Total Pressure (Pa)"
        Me.cellGridTotalPressure.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridTotalPressure.Weight = 0.16167290560601605R
        '
        'cellGridDynPressure
        '
        Me.cellGridDynPressure.Name = "cellGridDynPressure"
        Me.cellGridDynPressure.StylePriority.UseTextAlignment = False
        Me.cellGridDynPressure.Text = "Dyn. Pressure (Pa)"
        Me.cellGridDynPressure.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridDynPressure.Weight = 0.16167291074545942R
        '
        'cellGridStaticPressure
        '
        Me.cellGridStaticPressure.Name = "cellGridStaticPressure"
        Me.cellGridStaticPressure.StylePriority.UseTextAlignment = False
        Me.cellGridStaticPressure.Text = "Static Pressure (Pa)"
        Me.cellGridStaticPressure.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridStaticPressure.Weight = 0.16167290970527004R
        '
        'cellGridTotalEff
        '
        Me.cellGridTotalEff.Name = "cellGridTotalEff"
        Me.cellGridTotalEff.StylePriority.UseTextAlignment = False
        Me.cellGridTotalEff.Text = "Total Efficiency (%)"
        Me.cellGridTotalEff.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridTotalEff.Weight = 0.16167291005678958R
        '
        'cellGridStaticEff
        '
        Me.cellGridStaticEff.Name = "cellGridStaticEff"
        Me.cellGridStaticEff.StylePriority.UseTextAlignment = False
        Me.cellGridStaticEff.Text = "Static Efficiency (%)"
        Me.cellGridStaticEff.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridStaticEff.Weight = 0.16167290631747083R
        '
        'cellGridLw
        '
        Me.cellGridLw.Name = "cellGridLw"
        Me.cellGridLw.StylePriority.UseTextAlignment = False
        Me.cellGridLw.Text = "Lw dB(A)"
        Me.cellGridLw.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridLw.Weight = 0.16167290917353982R
        '
        'cellGridLp
        '
        Me.cellGridLp.Name = "cellGridLp"
        Me.cellGridLp.StylePriority.UseTextAlignment = False
        Me.cellGridLp.Text = "Lp dB(A)"
        Me.cellGridLp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridLp.Weight = 0.16167290470064055R
        '
        'cellGridMotor
        '
        Me.cellGridMotor.Name = "cellGridMotor"
        Me.cellGridMotor.StylePriority.UseTextAlignment = False
        Me.cellGridMotor.Text = "Motor"
        Me.cellGridMotor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellGridMotor.Weight = 0.41960059904510362R
        '
        'XrLine4
        '
        Me.XrLine4.BorderColor = System.Drawing.Color.Silver
        Me.XrLine4.BorderWidth = 1
        Me.XrLine4.ForeColor = System.Drawing.Color.Silver
        Me.XrLine4.LineWidth = 2
        Me.XrLine4.LocationFloat = New DevExpress.Utils.PointFloat(7.277893!, 54.08335!)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.SizeF = New System.Drawing.SizeF(1050.722!, 4.740841!)
        Me.XrLine4.StylePriority.UseBorderColor = False
        Me.XrLine4.StylePriority.UseBorderWidth = False
        Me.XrLine4.StylePriority.UseForeColor = False
        '
        'rptTechnicalSummary
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.Version = "10.2"
        CType(Me.tblSummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents tblSummaryGrid As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellGridReference As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridQty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridModel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridVolume As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridTotalPressure As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridStaticPressure As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridVelocity As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridAbsorbedPower As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridTotalEff As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridStaticEff As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridLw As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridLp As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridMotor As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridSpeed As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridDynPressure As DevExpress.XtraReports.UI.XRTableCell

End Class
