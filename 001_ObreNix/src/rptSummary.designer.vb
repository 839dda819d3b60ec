<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptSummary
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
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
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptSummary))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.tblSummaryFans1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow11 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellGridReference = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellGridModel = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellGridMotor = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellGridSpeed = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellGridQty = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellGridPrice = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellGridTotalPrice = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblSummary = New DevExpress.XtraReports.UI.XRLabel()
        Me.tblSummary2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellProjectName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celProjectName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellQuoteNumber = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celProjectQuote = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellDate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celDate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celNotesOld = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tblSummary = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellContact = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celContact = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellCompany = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celCompany = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellAddress = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celAddress = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellTelephone = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celTelephone = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tblNotes = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cellNotes = New DevExpress.XtraReports.UI.XRTableCell()
        Me.celNotes = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.lblVersionNumber = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.tblSummaryFans1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblSummary2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.Detail.HeightF = 2.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(2.0!, 2.0!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine2, Me.tblSummaryFans1})
        Me.PageHeader.HeightF = 25.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine2
        '
        Me.XrLine2.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(725.0!, 8.0!)
        Me.XrLine2.StylePriority.UseForeColor = False
        '
        'tblSummaryFans1
        '
        Me.tblSummaryFans1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.tblSummaryFans1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblSummaryFans1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.tblSummaryFans1.Name = "tblSummaryFans1"
        Me.tblSummaryFans1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow11})
        Me.tblSummaryFans1.SizeF = New System.Drawing.SizeF(725.0!, 17.0!)
        Me.tblSummaryFans1.StylePriority.UseBorders = False
        Me.tblSummaryFans1.StylePriority.UseFont = False
        '
        'XrTableRow11
        '
        Me.XrTableRow11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellGridReference, Me.cellGridModel, Me.cellGridMotor, Me.cellGridSpeed, Me.cellGridQty, Me.cellGridPrice, Me.cellGridTotalPrice})
        Me.XrTableRow11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableRow11.Name = "XrTableRow11"
        Me.XrTableRow11.StylePriority.UseForeColor = False
        Me.XrTableRow11.Weight = 1.0R
        '
        'cellGridReference
        '
        Me.cellGridReference.CanGrow = False
        Me.cellGridReference.Name = "cellGridReference"
        Me.cellGridReference.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridReference.Text = "Reference"
        Me.cellGridReference.Weight = 0.1937244201909959R
        '
        'cellGridModel
        '
        Me.cellGridModel.CanGrow = False
        Me.cellGridModel.Name = "cellGridModel"
        Me.cellGridModel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridModel.Text = "Model"
        Me.cellGridModel.Weight = 0.1596180081855389R
        '
        'cellGridMotor
        '
        Me.cellGridMotor.CanGrow = False
        Me.cellGridMotor.Name = "cellGridMotor"
        Me.cellGridMotor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridMotor.Text = "Motor"
        Me.cellGridMotor.Weight = 0.16916780354706684R
        '
        'cellGridSpeed
        '
        Me.cellGridSpeed.CanGrow = False
        Me.cellGridSpeed.Name = "cellGridSpeed"
        Me.cellGridSpeed.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridSpeed.Text = "Speed"
        Me.cellGridSpeed.Weight = 0.10231923601637108R
        '
        'cellGridQty
        '
        Me.cellGridQty.CanGrow = False
        Me.cellGridQty.Name = "cellGridQty"
        Me.cellGridQty.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridQty.StylePriority.UseTextAlignment = False
        Me.cellGridQty.Text = "Quantity"
        Me.cellGridQty.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cellGridQty.Weight = 0.11323328785811734R
        '
        'cellGridPrice
        '
        Me.cellGridPrice.CanGrow = False
        Me.cellGridPrice.Name = "cellGridPrice"
        Me.cellGridPrice.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridPrice.StylePriority.UseTextAlignment = False
        Me.cellGridPrice.Text = "Price"
        Me.cellGridPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cellGridPrice.Weight = 0.12687585266030016R
        '
        'cellGridTotalPrice
        '
        Me.cellGridTotalPrice.CanGrow = False
        Me.cellGridTotalPrice.Name = "cellGridTotalPrice"
        Me.cellGridTotalPrice.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellGridTotalPrice.StylePriority.UseTextAlignment = False
        Me.cellGridTotalPrice.Text = "Total Price"
        Me.cellGridTotalPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cellGridTotalPrice.Weight = 0.12414733969986357R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo2, Me.XrPageInfo1, Me.lblVersionNumber, Me.XrLine3, Me.XrLabel3, Me.XrLabel2, Me.XrLine4})
        Me.PageFooter.HeightF = 49.86523!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine3
        '
        Me.XrLine3.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 1.0!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(725.0!, 8.0!)
        Me.XrLine3.StylePriority.UseForeColor = False
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(162.0833!, 8.999981!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(564.9167!, 16.00002!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "1, Example Street 00000 Sampletown France Tél +33(0)0 00 00 00 00 Fax +33(0)0 00 00 00 01"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.SlateGray
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.White
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 4.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 2, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(150.0!, 25.0!)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseForeColor = False
        Me.XrLabel2.StylePriority.UsePadding = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "www.company.example"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine4
        '
        Me.XrLine4.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 23.0!)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.SizeF = New System.Drawing.SizeF(725.0!, 8.0!)
        Me.XrLine4.StylePriority.UseForeColor = False
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Image = CType(resources.GetObject("XrPictureBox1.Image"), System.Drawing.Image)
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(200.0!, 58.0!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrLine1
        '
        Me.XrLine1.ForeColor = System.Drawing.Color.SlateGray
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 67.00001!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(727.0!, 16.0!)
        Me.XrLine1.StylePriority.UseForeColor = False
        '
        'lblSummary
        '
        Me.lblSummary.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSummary.ForeColor = System.Drawing.Color.SlateGray
        Me.lblSummary.LocationFloat = New DevExpress.Utils.PointFloat(444.0!, 10.00001!)
        Me.lblSummary.Name = "lblSummary"
        Me.lblSummary.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSummary.SizeF = New System.Drawing.SizeF(283.0!, 33.0!)
        Me.lblSummary.StylePriority.UseFont = False
        Me.lblSummary.StylePriority.UseForeColor = False
        Me.lblSummary.StylePriority.UseTextAlignment = False
        Me.lblSummary.Text = "Project Summary"
        Me.lblSummary.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'tblSummary2
        '
        Me.tblSummary2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblSummary2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 92.0!)
        Me.tblSummary2.Name = "tblSummary2"
        Me.tblSummary2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.tblSummary2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow9, Me.XrTableRow10, Me.XrTableRow4, Me.XrTableRow8})
        Me.tblSummary2.SizeF = New System.Drawing.SizeF(325.0!, 92.0!)
        Me.tblSummary2.StylePriority.UseFont = False
        Me.tblSummary2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellProjectName, Me.celProjectName})
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow9.Weight = 0.25R
        '
        'cellProjectName
        '
        Me.cellProjectName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellProjectName.Name = "cellProjectName"
        Me.cellProjectName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellProjectName.StylePriority.UseForeColor = False
        Me.cellProjectName.Text = "Project Name:"
        Me.cellProjectName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellProjectName.Weight = 0.3323076923076923R
        '
        'celProjectName
        '
        Me.celProjectName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celProjectName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celProjectName.Name = "celProjectName"
        Me.celProjectName.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celProjectName.StylePriority.UseFont = False
        Me.celProjectName.StylePriority.UseForeColor = False
        Me.celProjectName.Text = "-"
        Me.celProjectName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celProjectName.Weight = 0.6676923076923077R
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellQuoteNumber, Me.celProjectQuote})
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow10.Weight = 0.25R
        '
        'cellQuoteNumber
        '
        Me.cellQuoteNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellQuoteNumber.Name = "cellQuoteNumber"
        Me.cellQuoteNumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellQuoteNumber.StylePriority.UseForeColor = False
        Me.cellQuoteNumber.Text = "Quote Number:"
        Me.cellQuoteNumber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellQuoteNumber.Weight = 0.3323076923076923R
        '
        'celProjectQuote
        '
        Me.celProjectQuote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celProjectQuote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celProjectQuote.Name = "celProjectQuote"
        Me.celProjectQuote.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celProjectQuote.StylePriority.UseFont = False
        Me.celProjectQuote.StylePriority.UseForeColor = False
        Me.celProjectQuote.Text = "-"
        Me.celProjectQuote.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celProjectQuote.Weight = 0.6676923076923077R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellDate, Me.celDate})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow4.Weight = 0.25R
        '
        'cellDate
        '
        Me.cellDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellDate.Name = "cellDate"
        Me.cellDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellDate.StylePriority.UseForeColor = False
        Me.cellDate.Text = "Date:"
        Me.cellDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellDate.Weight = 0.3323076923076923R
        '
        'celDate
        '
        Me.celDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celDate.Multiline = True
        Me.celDate.Name = "celDate"
        Me.celDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celDate.StylePriority.UseFont = False
        Me.celDate.StylePriority.UseForeColor = False
        Me.celDate.Text = "-"
        Me.celDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celDate.Weight = 0.6676923076923077R
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell15, Me.celNotesOld})
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow8.Weight = 0.25R
        '
        'XrTableCell15
        '
        Me.XrTableCell15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell15.StylePriority.UseForeColor = False
        Me.XrTableCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell15.Weight = 0.3323076923076923R
        '
        'celNotesOld
        '
        Me.celNotesOld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celNotesOld.Multiline = True
        Me.celNotesOld.Name = "celNotesOld"
        Me.celNotesOld.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celNotesOld.StylePriority.UseForeColor = False
        Me.celNotesOld.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celNotesOld.Weight = 0.6676923076923077R
        '
        'tblSummary
        '
        Me.tblSummary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblSummary.LocationFloat = New DevExpress.Utils.PointFloat(333.0!, 92.0!)
        Me.tblSummary.Name = "tblSummary"
        Me.tblSummary.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.tblSummary.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow2, Me.XrTableRow3, Me.XrTableRow7})
        Me.tblSummary.SizeF = New System.Drawing.SizeF(358.0!, 91.0!)
        Me.tblSummary.StylePriority.UseFont = False
        Me.tblSummary.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellContact, Me.celContact})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow1.Weight = 0.25274725274725274R
        '
        'cellContact
        '
        Me.cellContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellContact.Name = "cellContact"
        Me.cellContact.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellContact.StylePriority.UseForeColor = False
        Me.cellContact.Text = "Contact"
        Me.cellContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellContact.Weight = 0.329608938547486R
        '
        'celContact
        '
        Me.celContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celContact.Name = "celContact"
        Me.celContact.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celContact.StylePriority.UseFont = False
        Me.celContact.StylePriority.UseForeColor = False
        Me.celContact.Text = "-"
        Me.celContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celContact.Weight = 0.6703910614525139R
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellCompany, Me.celCompany})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow2.Weight = 0.25274725274725274R
        '
        'cellCompany
        '
        Me.cellCompany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellCompany.Name = "cellCompany"
        Me.cellCompany.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellCompany.StylePriority.UseForeColor = False
        Me.cellCompany.Text = "Company:"
        Me.cellCompany.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellCompany.Weight = 0.329608938547486R
        '
        'celCompany
        '
        Me.celCompany.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celCompany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celCompany.Name = "celCompany"
        Me.celCompany.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celCompany.StylePriority.UseFont = False
        Me.celCompany.StylePriority.UseForeColor = False
        Me.celCompany.Text = "-"
        Me.celCompany.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celCompany.Weight = 0.6703910614525139R
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellAddress, Me.celAddress})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow3.Weight = 0.24175824175824176R
        '
        'cellAddress
        '
        Me.cellAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellAddress.Name = "cellAddress"
        Me.cellAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellAddress.StylePriority.UseForeColor = False
        Me.cellAddress.Text = "Address:"
        Me.cellAddress.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellAddress.Weight = 0.329608938547486R
        '
        'celAddress
        '
        Me.celAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celAddress.Multiline = True
        Me.celAddress.Name = "celAddress"
        Me.celAddress.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celAddress.StylePriority.UseFont = False
        Me.celAddress.StylePriority.UseForeColor = False
        Me.celAddress.Text = "-"
        Me.celAddress.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celAddress.Weight = 0.6703910614525139R
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellTelephone, Me.celTelephone})
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow7.Weight = 0.25274725274725274R
        '
        'cellTelephone
        '
        Me.cellTelephone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellTelephone.Name = "cellTelephone"
        Me.cellTelephone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellTelephone.StylePriority.UseForeColor = False
        Me.cellTelephone.Text = "Telephone:"
        Me.cellTelephone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellTelephone.Weight = 0.329608938547486R
        '
        'celTelephone
        '
        Me.celTelephone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celTelephone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celTelephone.Name = "celTelephone"
        Me.celTelephone.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celTelephone.StylePriority.UseFont = False
        Me.celTelephone.StylePriority.UseForeColor = False
        Me.celTelephone.Text = "-"
        Me.celTelephone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celTelephone.Weight = 0.6703910614525139R
        '
        'tblNotes
        '
        Me.tblNotes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblNotes.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 183.0!)
        Me.tblNotes.Name = "tblNotes"
        Me.tblNotes.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.tblNotes.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.tblNotes.SizeF = New System.Drawing.SizeF(692.0!, 23.0!)
        Me.tblNotes.StylePriority.UseFont = False
        Me.tblNotes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellNotes, Me.celNotes})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrTableRow5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableRow5.Weight = 1.0R
        '
        'cellNotes
        '
        Me.cellNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cellNotes.Name = "cellNotes"
        Me.cellNotes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cellNotes.StylePriority.UseForeColor = False
        Me.cellNotes.Text = "Notes:"
        Me.cellNotes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cellNotes.Weight = 0.15606936416184972R
        '
        'celNotes
        '
        Me.celNotes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.celNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.celNotes.Multiline = True
        Me.celNotes.Name = "celNotes"
        Me.celNotes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.celNotes.StylePriority.UseFont = False
        Me.celNotes.StylePriority.UseForeColor = False
        Me.celNotes.Text = "-"
        Me.celNotes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.celNotes.Weight = 0.8439306358381503R
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1, Me.tblSummary, Me.tblSummary2, Me.lblSummary, Me.XrLine1, Me.tblNotes})
        Me.ReportHeader.HeightF = 217.0!
        Me.ReportHeader.Name = "ReportHeader"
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
        'lblVersionNumber
        '
        Me.lblVersionNumber.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblVersionNumber.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 34.0!)
        Me.lblVersionNumber.Name = "lblVersionNumber"
        Me.lblVersionNumber.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVersionNumber.SizeF = New System.Drawing.SizeF(261.4583!, 13.49998!)
        Me.lblVersionNumber.StylePriority.UseFont = False
        Me.lblVersionNumber.Text = "Version Number"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(337.5!, 34.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(40.625!, 13.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrPageInfo2.Format = "{0:dd MMMM yyyy}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(579.0441!, 33.99998!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(144.9142!, 13.49998!)
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'rptSummary
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.ReportHeader, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 45, 50)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.2"
        CType(Me.tblSummaryFans1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSummary2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblSummary As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tblSummary2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellProjectName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celProjectName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellQuoteNumber As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celProjectQuote As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celNotesOld As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblSummary As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellContact As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celContact As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellCompany As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celCompany As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellAddress As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celAddress As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellTelephone As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celTelephone As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tblNotes As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellNotes As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents celNotes As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents tblSummaryFans1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cellGridReference As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridModel As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridMotor As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridSpeed As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridQty As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridPrice As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellGridTotalPrice As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Protected WithEvents lblVersionNumber As DevExpress.XtraReports.UI.XRLabel

End Class
