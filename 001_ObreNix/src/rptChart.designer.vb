<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptChart
    Inherits ObreNix.rptCommonPortrait

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport Designer
    'It can be modified using the XtraReport Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.imgChart = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.lblVolumeFlowLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStaticPressureLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAbsorbedPowerLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalPressureLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDynamicPressureLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalEfficiencyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOperatingTemperatureLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblImpellerMaximumSpeedLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblVolumeFlowValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStaticPressureValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalPressureValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDynamicPressureValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAbsorbedPowerValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalEfficiencyValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOperatingTemperatureValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblImpellerMaximumSpeedValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRotationSpeedLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRotationSpeedValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblChartDisclaimer = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblChartDisclaimer, Me.lblRotationSpeedValue, Me.XrLabel4, Me.lblRotationSpeedLabel, Me.lblImpellerMaximumSpeedValue, Me.lblOperatingTemperatureValue, Me.lblTotalEfficiencyValue, Me.lblAbsorbedPowerValue, Me.lblDynamicPressureValue, Me.lblTotalPressureValue, Me.lblStaticPressureValue, Me.lblVolumeFlowValue, Me.XrLabel18, Me.XrLabel17, Me.XrLabel16, Me.XrLabel15, Me.XrLabel14, Me.XrLabel13, Me.XrLabel12, Me.XrLabel11, Me.lblImpellerMaximumSpeedLabel, Me.lblOperatingTemperatureLabel, Me.lblTotalEfficiencyLabel, Me.lblDynamicPressureLabel, Me.lblTotalPressureLabel, Me.lblAbsorbedPowerLabel, Me.lblStaticPressureLabel, Me.lblVolumeFlowLabel, Me.imgChart})
        Me.Detail.HeightF = 949.0!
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
        'imgChart
        '
        Me.imgChart.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.imgChart.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 179.1667!)
        Me.imgChart.Name = "imgChart"
        Me.imgChart.SizeF = New System.Drawing.SizeF(727.0!, 749.0!)
        Me.imgChart.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'lblVolumeFlowLabel
        '
        Me.lblVolumeFlowLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolumeFlowLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.25001!, 10.00001!)
        Me.lblVolumeFlowLabel.Name = "lblVolumeFlowLabel"
        Me.lblVolumeFlowLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVolumeFlowLabel.SizeF = New System.Drawing.SizeF(182.7083!, 23.0!)
        Me.lblVolumeFlowLabel.StylePriority.UseFont = False
        Me.lblVolumeFlowLabel.Text = "Actual Volume"
        '
        'lblStaticPressureLabel
        '
        Me.lblStaticPressureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStaticPressureLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.25001!, 32.99999!)
        Me.lblStaticPressureLabel.Name = "lblStaticPressureLabel"
        Me.lblStaticPressureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblStaticPressureLabel.SizeF = New System.Drawing.SizeF(182.7083!, 23.0!)
        Me.lblStaticPressureLabel.StylePriority.UseFont = False
        Me.lblStaticPressureLabel.Text = "Static Pressure"
        '
        'lblAbsorbedPowerLabel
        '
        Me.lblAbsorbedPowerLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbsorbedPowerLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.25001!, 102.0!)
        Me.lblAbsorbedPowerLabel.Multiline = True
        Me.lblAbsorbedPowerLabel.Name = "lblAbsorbedPowerLabel"
        Me.lblAbsorbedPowerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAbsorbedPowerLabel.SizeF = New System.Drawing.SizeF(182.7083!, 23.0!)
        Me.lblAbsorbedPowerLabel.StylePriority.UseFont = False
        Me.lblAbsorbedPowerLabel.Text = "Absorbed Power"
        '
        'lblTotalPressureLabel
        '
        Me.lblTotalPressureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPressureLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.25001!, 56.00001!)
        Me.lblTotalPressureLabel.Name = "lblTotalPressureLabel"
        Me.lblTotalPressureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalPressureLabel.SizeF = New System.Drawing.SizeF(182.7083!, 23.0!)
        Me.lblTotalPressureLabel.StylePriority.UseFont = False
        Me.lblTotalPressureLabel.Text = "Total Pressure"
        '
        'lblDynamicPressureLabel
        '
        Me.lblDynamicPressureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDynamicPressureLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.25001!, 79.00003!)
        Me.lblDynamicPressureLabel.Name = "lblDynamicPressureLabel"
        Me.lblDynamicPressureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDynamicPressureLabel.SizeF = New System.Drawing.SizeF(182.7083!, 23.0!)
        Me.lblDynamicPressureLabel.StylePriority.UseFont = False
        Me.lblDynamicPressureLabel.Text = "Dynamic Pressure"
        '
        'lblTotalEfficiencyLabel
        '
        Me.lblTotalEfficiencyLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEfficiencyLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.25001!, 125.0!)
        Me.lblTotalEfficiencyLabel.Multiline = True
        Me.lblTotalEfficiencyLabel.Name = "lblTotalEfficiencyLabel"
        Me.lblTotalEfficiencyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalEfficiencyLabel.SizeF = New System.Drawing.SizeF(182.7083!, 23.0!)
        Me.lblTotalEfficiencyLabel.StylePriority.UseFont = False
        Me.lblTotalEfficiencyLabel.Text = "Total Efficiency"
        '
        'lblOperatingTemperatureLabel
        '
        Me.lblOperatingTemperatureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingTemperatureLabel.LocationFloat = New DevExpress.Utils.PointFloat(379.9583!, 32.99999!)
        Me.lblOperatingTemperatureLabel.Multiline = True
        Me.lblOperatingTemperatureLabel.Name = "lblOperatingTemperatureLabel"
        Me.lblOperatingTemperatureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingTemperatureLabel.SizeF = New System.Drawing.SizeF(179.5833!, 23.0!)
        Me.lblOperatingTemperatureLabel.StylePriority.UseFont = False
        Me.lblOperatingTemperatureLabel.Text = "Operating Temperature"
        '
        'lblImpellerMaximumSpeedLabel
        '
        Me.lblImpellerMaximumSpeedLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpellerMaximumSpeedLabel.LocationFloat = New DevExpress.Utils.PointFloat(379.9583!, 56.00001!)
        Me.lblImpellerMaximumSpeedLabel.Multiline = True
        Me.lblImpellerMaximumSpeedLabel.Name = "lblImpellerMaximumSpeedLabel"
        Me.lblImpellerMaximumSpeedLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblImpellerMaximumSpeedLabel.SizeF = New System.Drawing.SizeF(179.5833!, 23.0!)
        Me.lblImpellerMaximumSpeedLabel.StylePriority.UseFont = False
        Me.lblImpellerMaximumSpeedLabel.Text = "Rotation Speed (<= 60°C)"
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(221.625!, 10.00001!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = ":"
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(221.625!, 32.99999!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = ":"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(221.625!, 56.00001!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = ":"
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(221.625!, 79.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = ":"
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(221.625!, 102.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = ":"
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(221.625!, 125.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = ":"
        '
        'XrLabel17
        '
        Me.XrLabel17.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(559.5417!, 32.99999!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = ":"
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(559.5417!, 55.99998!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.Text = ":"
        '
        'lblVolumeFlowValue
        '
        Me.lblVolumeFlowValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolumeFlowValue.LocationFloat = New DevExpress.Utils.PointFloat(229.9583!, 10.00001!)
        Me.lblVolumeFlowValue.Name = "lblVolumeFlowValue"
        Me.lblVolumeFlowValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVolumeFlowValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblVolumeFlowValue.StylePriority.UseFont = False
        Me.lblVolumeFlowValue.Text = "value"
        '
        'lblStaticPressureValue
        '
        Me.lblStaticPressureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStaticPressureValue.LocationFloat = New DevExpress.Utils.PointFloat(229.9583!, 32.99999!)
        Me.lblStaticPressureValue.Name = "lblStaticPressureValue"
        Me.lblStaticPressureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblStaticPressureValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblStaticPressureValue.StylePriority.UseFont = False
        Me.lblStaticPressureValue.Text = "value"
        '
        'lblTotalPressureValue
        '
        Me.lblTotalPressureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPressureValue.LocationFloat = New DevExpress.Utils.PointFloat(229.9583!, 55.99998!)
        Me.lblTotalPressureValue.Name = "lblTotalPressureValue"
        Me.lblTotalPressureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalPressureValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblTotalPressureValue.StylePriority.UseFont = False
        Me.lblTotalPressureValue.Text = "value"
        '
        'lblDynamicPressureValue
        '
        Me.lblDynamicPressureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDynamicPressureValue.LocationFloat = New DevExpress.Utils.PointFloat(229.9583!, 78.99996!)
        Me.lblDynamicPressureValue.Name = "lblDynamicPressureValue"
        Me.lblDynamicPressureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDynamicPressureValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblDynamicPressureValue.StylePriority.UseFont = False
        Me.lblDynamicPressureValue.Text = "value"
        '
        'lblAbsorbedPowerValue
        '
        Me.lblAbsorbedPowerValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbsorbedPowerValue.LocationFloat = New DevExpress.Utils.PointFloat(230.2917!, 102.0!)
        Me.lblAbsorbedPowerValue.Name = "lblAbsorbedPowerValue"
        Me.lblAbsorbedPowerValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAbsorbedPowerValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblAbsorbedPowerValue.StylePriority.UseFont = False
        Me.lblAbsorbedPowerValue.Text = "value"
        '
        'lblTotalEfficiencyValue
        '
        Me.lblTotalEfficiencyValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEfficiencyValue.LocationFloat = New DevExpress.Utils.PointFloat(230.2917!, 125.0!)
        Me.lblTotalEfficiencyValue.Name = "lblTotalEfficiencyValue"
        Me.lblTotalEfficiencyValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalEfficiencyValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblTotalEfficiencyValue.StylePriority.UseFont = False
        Me.lblTotalEfficiencyValue.Text = "value"
        '
        'lblOperatingTemperatureValue
        '
        Me.lblOperatingTemperatureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingTemperatureValue.LocationFloat = New DevExpress.Utils.PointFloat(569.5417!, 32.99999!)
        Me.lblOperatingTemperatureValue.Name = "lblOperatingTemperatureValue"
        Me.lblOperatingTemperatureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingTemperatureValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblOperatingTemperatureValue.StylePriority.UseFont = False
        Me.lblOperatingTemperatureValue.Text = "value"
        '
        'lblImpellerMaximumSpeedValue
        '
        Me.lblImpellerMaximumSpeedValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpellerMaximumSpeedValue.LocationFloat = New DevExpress.Utils.PointFloat(569.5417!, 55.99998!)
        Me.lblImpellerMaximumSpeedValue.Name = "lblImpellerMaximumSpeedValue"
        Me.lblImpellerMaximumSpeedValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblImpellerMaximumSpeedValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblImpellerMaximumSpeedValue.StylePriority.UseFont = False
        Me.lblImpellerMaximumSpeedValue.Text = "value"
        '
        'lblRotationSpeedLabel
        '
        Me.lblRotationSpeedLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotationSpeedLabel.LocationFloat = New DevExpress.Utils.PointFloat(379.9583!, 10.00001!)
        Me.lblRotationSpeedLabel.Multiline = True
        Me.lblRotationSpeedLabel.Name = "lblRotationSpeedLabel"
        Me.lblRotationSpeedLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRotationSpeedLabel.SizeF = New System.Drawing.SizeF(179.5833!, 23.0!)
        Me.lblRotationSpeedLabel.StylePriority.UseFont = False
        Me.lblRotationSpeedLabel.Text = "Rotation Speed"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(559.5417!, 10.00001!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(8.333328!, 23.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = ":"
        '
        'lblRotationSpeedValue
        '
        Me.lblRotationSpeedValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotationSpeedValue.LocationFloat = New DevExpress.Utils.PointFloat(569.5417!, 10.00001!)
        Me.lblRotationSpeedValue.Name = "lblRotationSpeedValue"
        Me.lblRotationSpeedValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRotationSpeedValue.SizeF = New System.Drawing.SizeF(140.0!, 23.0!)
        Me.lblRotationSpeedValue.StylePriority.UseFont = False
        Me.lblRotationSpeedValue.Text = "value"
        '
        'lblChartDisclaimer
        '
        Me.lblChartDisclaimer.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChartDisclaimer.LocationFloat = New DevExpress.Utils.PointFloat(1.999919!, 161.1667!)
        Me.lblChartDisclaimer.Name = "lblChartDisclaimer"
        Me.lblChartDisclaimer.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblChartDisclaimer.SizeF = New System.Drawing.SizeF(725.0001!, 18.0!)
        Me.lblChartDisclaimer.StylePriority.UseFont = False
        Me.lblChartDisclaimer.Text = "ObreNix reserves the right to modify the characteristics and the dimensions o" & _
            "f its fans."
        '
        'rptChart
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents imgChart As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblImpellerMaximumSpeedValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperatingTemperatureValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalEfficiencyValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAbsorbedPowerValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDynamicPressureValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalPressureValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStaticPressureValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVolumeFlowValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblImpellerMaximumSpeedLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperatingTemperatureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalEfficiencyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDynamicPressureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalPressureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAbsorbedPowerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStaticPressureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVolumeFlowLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRotationSpeedValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRotationSpeedLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblChartDisclaimer As DevExpress.XtraReports.UI.XRLabel

End Class
