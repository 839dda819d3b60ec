<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptCommonPortrait
    Inherits DevExpress.XtraReports.UI.XtraReport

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
    'It can be modified using the Report Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCommonPortrait))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblReportName = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.lblFanModel = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.lblVersionNumber = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine
        Me.lblWebsite = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContactDetails = New DevExpress.XtraReports.UI.XRLabel
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.HeightF = 177.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblReportName, Me.XrLine1, Me.lblFanModel, Me.XrPictureBox1})
        Me.PageHeader.HeightF = 69.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblReportName
        '
        Me.lblReportName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportName.ForeColor = System.Drawing.Color.SlateGray
        Me.lblReportName.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 2.0!)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblReportName.SizeF = New System.Drawing.SizeF(517.0!, 25.0!)
        Me.lblReportName.StylePriority.UseFont = False
        Me.lblReportName.StylePriority.UseForeColor = False
        Me.lblReportName.StylePriority.UseTextAlignment = False
        Me.lblReportName.Text = "lblReportName"
        Me.lblReportName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine1
        '
        Me.XrLine1.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(725.0!, 16.0!)
        Me.XrLine1.StylePriority.UseForeColor = False
        '
        'lblFanModel
        '
        Me.lblFanModel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanModel.ForeColor = System.Drawing.Color.SlateGray
        Me.lblFanModel.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 30.0!)
        Me.lblFanModel.Name = "lblFanModel"
        Me.lblFanModel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFanModel.SizeF = New System.Drawing.SizeF(517.0!, 25.0!)
        Me.lblFanModel.StylePriority.UseFont = False
        Me.lblFanModel.StylePriority.UseForeColor = False
        Me.lblFanModel.StylePriority.UseTextAlignment = False
        Me.lblFanModel.Text = "lblFanModel"
        Me.lblFanModel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Image = CType(resources.GetObject("XrPictureBox1.Image"), System.Drawing.Image)
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(200.0!, 58.0!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVersionNumber, Me.XrPageInfo2, Me.XrPageInfo1, Me.XrLine2, Me.XrLine3, Me.lblWebsite, Me.lblContactDetails})
        Me.PageFooter.HeightF = 53.0!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVersionNumber
        '
        Me.lblVersionNumber.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblVersionNumber.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 37.00002!)
        Me.lblVersionNumber.Name = "lblVersionNumber"
        Me.lblVersionNumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVersionNumber.SizeF = New System.Drawing.SizeF(261.4583!, 13.49998!)
        Me.lblVersionNumber.StylePriority.UseFont = False
        Me.lblVersionNumber.Text = "Version Number"
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrPageInfo2.Format = "{0:dd MMMM yyyy}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(568.75!, 37.00002!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(156.25!, 13.49998!)
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(337.5!, 37.5!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(40.625!, 13.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLine2
        '
        Me.XrLine2.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 29.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(725.0!, 8.0!)
        Me.XrLine2.StylePriority.UseForeColor = False
        '
        'XrLine3
        '
        Me.XrLine3.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 4.0!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(725.0!, 8.0!)
        Me.XrLine3.StylePriority.UseForeColor = False
        '
        'lblWebsite
        '
        Me.lblWebsite.BackColor = System.Drawing.Color.SlateGray
        Me.lblWebsite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblWebsite.ForeColor = System.Drawing.Color.White
        Me.lblWebsite.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 8.0!)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 2, 100.0!)
        Me.lblWebsite.SizeF = New System.Drawing.SizeF(150.0!, 25.0!)
        Me.lblWebsite.StylePriority.UseBackColor = False
        Me.lblWebsite.StylePriority.UseFont = False
        Me.lblWebsite.StylePriority.UseForeColor = False
        Me.lblWebsite.StylePriority.UsePadding = False
        Me.lblWebsite.StylePriority.UseTextAlignment = False
        Me.lblWebsite.Text = "www.fanmaker.example"
        Me.lblWebsite.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblContactDetails
        '
        Me.lblContactDetails.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactDetails.LocationFloat = New DevExpress.Utils.PointFloat(153.375!, 12.00002!)
        Me.lblContactDetails.Multiline = True
        Me.lblContactDetails.Name = "lblContactDetails"
        Me.lblContactDetails.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblContactDetails.SizeF = New System.Drawing.SizeF(573.625!, 15.75003!)
        Me.lblContactDetails.StylePriority.UseFont = False
        Me.lblContactDetails.StylePriority.UseTextAlignment = False
        Me.lblContactDetails.Text = "12, Rue Exemple 00000 VILLEBOURG France Tél +33(0)3 00 00 00 01 Fax +33(0)3 0" & _
            "0 00 00 02"
        Me.lblContactDetails.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.HeightF = 45.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.HeightF = 50.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'rptCommonPortrait
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 45, 50)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblWebsite As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblContactDetails As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Protected WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Protected WithEvents lblFanModel As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents lblReportName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Protected WithEvents lblVersionNumber As DevExpress.XtraReports.UI.XRLabel
End Class
