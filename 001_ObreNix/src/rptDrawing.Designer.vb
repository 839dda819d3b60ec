<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDrawing
    Inherits ObreNix.rptCommonLandscape

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Do not modify it 
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Me.imgDrawing = New DevExpress.XtraReports.UI.XRPictureBox
        Me.lblDrawingDisclaimer = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDrawingDisclaimer, Me.imgDrawing})
        Me.Detail.HeightF = 614.0!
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
        'imgDrawing
        '
        Me.imgDrawing.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.imgDrawing.Name = "imgDrawing"
        Me.imgDrawing.SizeF = New System.Drawing.SizeF(1069.0!, 595.1249!)
        Me.imgDrawing.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'lblDrawingDisclaimer
        '
        Me.lblDrawingDisclaimer.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrawingDisclaimer.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 592.1249!)
        Me.lblDrawingDisclaimer.Name = "lblDrawingDisclaimer"
        Me.lblDrawingDisclaimer.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDrawingDisclaimer.SizeF = New System.Drawing.SizeF(1069.0!, 18.0!)
        Me.lblDrawingDisclaimer.StylePriority.UseFont = False
        Me.lblDrawingDisclaimer.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.None
        Me.lblDrawingDisclaimer.Summary = XrSummary1
        Me.lblDrawingDisclaimer.Text = "ObreNix reserves the right to modify the characteristics and the dimensions o" & _
            "f its fans."
        Me.lblDrawingDisclaimer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        '
        'rptDrawing
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.Version = "10.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents imgDrawing As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblDrawingDisclaimer As DevExpress.XtraReports.UI.XRLabel
End Class
