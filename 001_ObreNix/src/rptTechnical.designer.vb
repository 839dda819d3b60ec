Partial Class rptTechnical
    Inherits ObreNix.rptCommonPortrait

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCustomerRequirementsLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVolumeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPressureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingTemperatureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingAltitudeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingDensityLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblConveyedFluidLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFluidMaximumTemperatureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAtmosphereTemperatureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFanSelectionLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVentilatorLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRotationSpeedLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblImpellerMaximumSpeedLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblActualVolumeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblActualStaticPressureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblActualAbsorbedPowerLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalEfficiencyLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblZoneClassificationLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDischargeLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMotorSelectionLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDriveLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFrameLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRatingLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblElectricalSupplyLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingFrequencyLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVolumeValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPressureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingTemperatureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingAltitudeValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingDensityValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblConveyedFluidValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFluidMaximumTemperatureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAtmosphereTemperatureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblVentilatorValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRotationSpeedValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblImpellerMaximumSpeedValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblActualVolumeValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblActualStaticPressureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAbsorbedPowerValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTotalEfficiencyValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblZoneClassificationValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDischargeValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDriveValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFrameValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRatingValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblElectricalSupplyValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblOperatingFrequencyValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEnclosureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEnclosureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.tabSpectrum = New DevExpress.XtraReports.UI.XRTable
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow
        Me.cellSoundSpectrum = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell
        Me.cellSoundOverall = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell
        Me.XrTableCell30 = New DevExpress.XtraReports.UI.XRTableCell
        Me.lblSoundNote = New DevExpress.XtraReports.UI.XRLabel
        Me.lblInletPressureLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblInletPressureValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDisclaimer = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPoleLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPoleValue = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTipSpeedLabel = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTipSpeedValue = New DevExpress.XtraReports.UI.XRLabel
        CType(Me.tabSpectrum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTipSpeedValue, Me.XrLabel29, Me.lblTipSpeedLabel, Me.lblPoleValue, Me.XrLabel28, Me.lblPoleLabel, Me.lblDisclaimer, Me.lblInletPressureValue, Me.XrLabel27, Me.lblInletPressureLabel, Me.lblSoundNote, Me.tabSpectrum, Me.lblEnclosureValue, Me.XrLabel26, Me.lblEnclosureLabel, Me.lblOperatingFrequencyValue, Me.lblElectricalSupplyValue, Me.lblRatingValue, Me.lblFrameValue, Me.lblDriveValue, Me.lblDischargeValue, Me.lblZoneClassificationValue, Me.lblTotalEfficiencyValue, Me.lblAbsorbedPowerValue, Me.lblActualStaticPressureValue, Me.lblActualVolumeValue, Me.lblImpellerMaximumSpeedValue, Me.lblRotationSpeedValue, Me.lblVentilatorValue, Me.lblAtmosphereTemperatureValue, Me.lblFluidMaximumTemperatureValue, Me.lblConveyedFluidValue, Me.lblOperatingDensityValue, Me.lblOperatingAltitudeValue, Me.lblOperatingTemperatureValue, Me.lblPressureValue, Me.lblVolumeValue, Me.XrLabel24, Me.XrLabel23, Me.XrLabel22, Me.XrLabel21, Me.XrLabel20, Me.XrLabel19, Me.XrLabel18, Me.XrLabel17, Me.XrLabel16, Me.XrLabel15, Me.XrLabel14, Me.XrLabel13, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9, Me.XrLabel8, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel1, Me.lblOperatingFrequencyLabel, Me.lblElectricalSupplyLabel, Me.lblRatingLabel, Me.lblFrameLabel, Me.lblDriveLabel, Me.lblMotorSelectionLabel, Me.lblDischargeLabel, Me.lblZoneClassificationLabel, Me.lblTotalEfficiencyLabel, Me.lblActualAbsorbedPowerLabel, Me.lblActualStaticPressureLabel, Me.lblActualVolumeLabel, Me.lblImpellerMaximumSpeedLabel, Me.lblRotationSpeedLabel, Me.lblVentilatorLabel, Me.lblFanSelectionLabel, Me.lblAtmosphereTemperatureLabel, Me.lblFluidMaximumTemperatureLabel, Me.lblConveyedFluidLabel, Me.lblOperatingDensityLabel, Me.lblOperatingAltitudeLabel, Me.lblOperatingTemperatureLabel, Me.lblPressureLabel, Me.lblVolumeLabel, Me.lblCustomerRequirementsLabel})
        Me.Detail.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail.HeightF = 830.0!
        Me.Detail.StylePriority.UseFont = False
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
        'lblCustomerRequirementsLabel
        '
        Me.lblCustomerRequirementsLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerRequirementsLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.0!, 10.66667!)
        Me.lblCustomerRequirementsLabel.Name = "lblCustomerRequirementsLabel"
        Me.lblCustomerRequirementsLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCustomerRequirementsLabel.SizeF = New System.Drawing.SizeF(206.25!, 23.0!)
        Me.lblCustomerRequirementsLabel.StylePriority.UseFont = False
        Me.lblCustomerRequirementsLabel.Text = "Customer Requirements"
        '
        'lblVolumeLabel
        '
        Me.lblVolumeLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolumeLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 33.66669!)
        Me.lblVolumeLabel.Name = "lblVolumeLabel"
        Me.lblVolumeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVolumeLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblVolumeLabel.StylePriority.UseFont = False
        Me.lblVolumeLabel.Text = "Volume"
        '
        'lblPressureLabel
        '
        Me.lblPressureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 56.66668!)
        Me.lblPressureLabel.Name = "lblPressureLabel"
        Me.lblPressureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPressureLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblPressureLabel.StylePriority.UseFont = False
        Me.lblPressureLabel.Text = "Static Pressure"
        '
        'lblOperatingTemperatureLabel
        '
        Me.lblOperatingTemperatureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingTemperatureLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 79.6667!)
        Me.lblOperatingTemperatureLabel.Name = "lblOperatingTemperatureLabel"
        Me.lblOperatingTemperatureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingTemperatureLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblOperatingTemperatureLabel.StylePriority.UseFont = False
        Me.lblOperatingTemperatureLabel.Text = "Operating Temperature"
        '
        'lblOperatingAltitudeLabel
        '
        Me.lblOperatingAltitudeLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingAltitudeLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 102.6666!)
        Me.lblOperatingAltitudeLabel.Name = "lblOperatingAltitudeLabel"
        Me.lblOperatingAltitudeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingAltitudeLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.00001!)
        Me.lblOperatingAltitudeLabel.StylePriority.UseFont = False
        Me.lblOperatingAltitudeLabel.Text = "Operating Altitude"
        '
        'lblOperatingDensityLabel
        '
        Me.lblOperatingDensityLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingDensityLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 125.6667!)
        Me.lblOperatingDensityLabel.Name = "lblOperatingDensityLabel"
        Me.lblOperatingDensityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingDensityLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblOperatingDensityLabel.StylePriority.UseFont = False
        Me.lblOperatingDensityLabel.Text = "Operating Density"
        '
        'lblConveyedFluidLabel
        '
        Me.lblConveyedFluidLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConveyedFluidLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 148.6667!)
        Me.lblConveyedFluidLabel.Name = "lblConveyedFluidLabel"
        Me.lblConveyedFluidLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblConveyedFluidLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblConveyedFluidLabel.StylePriority.UseFont = False
        Me.lblConveyedFluidLabel.Text = "Conveyed Fluid"
        '
        'lblFluidMaximumTemperatureLabel
        '
        Me.lblFluidMaximumTemperatureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFluidMaximumTemperatureLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 171.6667!)
        Me.lblFluidMaximumTemperatureLabel.Name = "lblFluidMaximumTemperatureLabel"
        Me.lblFluidMaximumTemperatureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFluidMaximumTemperatureLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblFluidMaximumTemperatureLabel.StylePriority.UseFont = False
        Me.lblFluidMaximumTemperatureLabel.Text = "Fluid Maximum Temperature"
        '
        'lblAtmosphereTemperatureLabel
        '
        Me.lblAtmosphereTemperatureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtmosphereTemperatureLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 194.6667!)
        Me.lblAtmosphereTemperatureLabel.Name = "lblAtmosphereTemperatureLabel"
        Me.lblAtmosphereTemperatureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAtmosphereTemperatureLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblAtmosphereTemperatureLabel.StylePriority.UseFont = False
        Me.lblAtmosphereTemperatureLabel.Text = "Atmosphere Temperature"
        '
        'lblFanSelectionLabel
        '
        Me.lblFanSelectionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanSelectionLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 228.6667!)
        Me.lblFanSelectionLabel.Name = "lblFanSelectionLabel"
        Me.lblFanSelectionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFanSelectionLabel.SizeF = New System.Drawing.SizeF(206.25!, 23.0!)
        Me.lblFanSelectionLabel.StylePriority.UseFont = False
        Me.lblFanSelectionLabel.Text = "Fan Selection"
        '
        'lblVentilatorLabel
        '
        Me.lblVentilatorLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVentilatorLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 251.6667!)
        Me.lblVentilatorLabel.Name = "lblVentilatorLabel"
        Me.lblVentilatorLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVentilatorLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblVentilatorLabel.StylePriority.UseFont = False
        Me.lblVentilatorLabel.Text = "Ventilator"
        '
        'lblRotationSpeedLabel
        '
        Me.lblRotationSpeedLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotationSpeedLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 274.6667!)
        Me.lblRotationSpeedLabel.Name = "lblRotationSpeedLabel"
        Me.lblRotationSpeedLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRotationSpeedLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblRotationSpeedLabel.StylePriority.UseFont = False
        Me.lblRotationSpeedLabel.Text = "Rotation Speed"
        '
        'lblImpellerMaximumSpeedLabel
        '
        Me.lblImpellerMaximumSpeedLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpellerMaximumSpeedLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 297.6667!)
        Me.lblImpellerMaximumSpeedLabel.Name = "lblImpellerMaximumSpeedLabel"
        Me.lblImpellerMaximumSpeedLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblImpellerMaximumSpeedLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblImpellerMaximumSpeedLabel.StylePriority.UseFont = False
        Me.lblImpellerMaximumSpeedLabel.Text = "Maximum Speed (<= 60°C)"
        '
        'lblActualVolumeLabel
        '
        Me.lblActualVolumeLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualVolumeLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999901!, 343.6667!)
        Me.lblActualVolumeLabel.Name = "lblActualVolumeLabel"
        Me.lblActualVolumeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblActualVolumeLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblActualVolumeLabel.StylePriority.UseFont = False
        Me.lblActualVolumeLabel.Text = "Actual Volume"
        '
        'lblActualStaticPressureLabel
        '
        Me.lblActualStaticPressureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualStaticPressureLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999901!, 366.6667!)
        Me.lblActualStaticPressureLabel.Name = "lblActualStaticPressureLabel"
        Me.lblActualStaticPressureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblActualStaticPressureLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblActualStaticPressureLabel.StylePriority.UseFont = False
        Me.lblActualStaticPressureLabel.Text = "Actual Static Pressure"
        '
        'lblActualAbsorbedPowerLabel
        '
        Me.lblActualAbsorbedPowerLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualAbsorbedPowerLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999901!, 389.6667!)
        Me.lblActualAbsorbedPowerLabel.Name = "lblActualAbsorbedPowerLabel"
        Me.lblActualAbsorbedPowerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblActualAbsorbedPowerLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblActualAbsorbedPowerLabel.StylePriority.UseFont = False
        Me.lblActualAbsorbedPowerLabel.Text = "Absorbed Power"
        '
        'lblTotalEfficiencyLabel
        '
        Me.lblTotalEfficiencyLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEfficiencyLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999901!, 412.6667!)
        Me.lblTotalEfficiencyLabel.Name = "lblTotalEfficiencyLabel"
        Me.lblTotalEfficiencyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalEfficiencyLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblTotalEfficiencyLabel.StylePriority.UseFont = False
        Me.lblTotalEfficiencyLabel.Text = "Total Efficiency"
        '
        'lblZoneClassificationLabel
        '
        Me.lblZoneClassificationLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZoneClassificationLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999901!, 435.6669!)
        Me.lblZoneClassificationLabel.Name = "lblZoneClassificationLabel"
        Me.lblZoneClassificationLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblZoneClassificationLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblZoneClassificationLabel.StylePriority.UseFont = False
        Me.lblZoneClassificationLabel.Text = "Zone Classification"
        '
        'lblDischargeLabel
        '
        Me.lblDischargeLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDischargeLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999901!, 458.6669!)
        Me.lblDischargeLabel.Name = "lblDischargeLabel"
        Me.lblDischargeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDischargeLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblDischargeLabel.StylePriority.UseFont = False
        Me.lblDischargeLabel.Text = "Discharge"
        '
        'lblMotorSelectionLabel
        '
        Me.lblMotorSelectionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotorSelectionLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 491.3751!)
        Me.lblMotorSelectionLabel.Name = "lblMotorSelectionLabel"
        Me.lblMotorSelectionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMotorSelectionLabel.SizeF = New System.Drawing.SizeF(206.25!, 23.0!)
        Me.lblMotorSelectionLabel.StylePriority.UseFont = False
        Me.lblMotorSelectionLabel.Text = "Motor Selection"
        '
        'lblDriveLabel
        '
        Me.lblDriveLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriveLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 514.3751!)
        Me.lblDriveLabel.Name = "lblDriveLabel"
        Me.lblDriveLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDriveLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblDriveLabel.StylePriority.UseFont = False
        Me.lblDriveLabel.Text = "Drive"
        '
        'lblFrameLabel
        '
        Me.lblFrameLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrameLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 537.3751!)
        Me.lblFrameLabel.Name = "lblFrameLabel"
        Me.lblFrameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFrameLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblFrameLabel.StylePriority.UseFont = False
        Me.lblFrameLabel.Text = "Frame"
        '
        'lblRatingLabel
        '
        Me.lblRatingLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatingLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00003!, 560.3751!)
        Me.lblRatingLabel.Name = "lblRatingLabel"
        Me.lblRatingLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRatingLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblRatingLabel.StylePriority.UseFont = False
        Me.lblRatingLabel.Text = "Rating"
        '
        'lblElectricalSupplyLabel
        '
        Me.lblElectricalSupplyLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElectricalSupplyLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999916!, 606.3751!)
        Me.lblElectricalSupplyLabel.Name = "lblElectricalSupplyLabel"
        Me.lblElectricalSupplyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblElectricalSupplyLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblElectricalSupplyLabel.StylePriority.UseFont = False
        Me.lblElectricalSupplyLabel.Text = "Electical Supply"
        '
        'lblOperatingFrequencyLabel
        '
        Me.lblOperatingFrequencyLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingFrequencyLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 629.3751!)
        Me.lblOperatingFrequencyLabel.Name = "lblOperatingFrequencyLabel"
        Me.lblOperatingFrequencyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingFrequencyLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblOperatingFrequencyLabel.StylePriority.UseFont = False
        Me.lblOperatingFrequencyLabel.Text = "Operating Frequency"
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 33.66669!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = ":"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 56.66668!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = ":"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 79.6667!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = ":"
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 102.6666!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = ":"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 125.6667!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = ":"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 148.6667!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = ":"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 171.6667!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = ":"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 194.6667!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = ":"
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 251.6667!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = ":"
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 274.6667!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = ":"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 297.6667!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = ":"
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(250.5832!, 343.6667!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = ":"
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(250.5832!, 366.6667!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = ":"
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(250.5832!, 389.6667!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = ":"
        '
        'XrLabel17
        '
        Me.XrLabel17.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(250.5832!, 412.6667!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = ":"
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(250.5832!, 435.6669!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.Text = ":"
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(250.5832!, 458.6669!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.Text = ":"
        '
        'XrLabel20
        '
        Me.XrLabel20.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 514.3751!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.Text = ":"
        '
        'XrLabel21
        '
        Me.XrLabel21.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 537.3751!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.Text = ":"
        '
        'XrLabel22
        '
        Me.XrLabel22.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(250.5833!, 560.3751!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.Text = ":"
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(250.58!, 606.3751!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.Text = ":"
        '
        'XrLabel24
        '
        Me.XrLabel24.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(250.58!, 629.3751!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.Text = ":"
        '
        'lblVolumeValue
        '
        Me.lblVolumeValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolumeValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 33.66669!)
        Me.lblVolumeValue.Name = "lblVolumeValue"
        Me.lblVolumeValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVolumeValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblVolumeValue.StylePriority.UseFont = False
        Me.lblVolumeValue.Text = "value"
        '
        'lblPressureValue
        '
        Me.lblPressureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 56.66668!)
        Me.lblPressureValue.Name = "lblPressureValue"
        Me.lblPressureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPressureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblPressureValue.StylePriority.UseFont = False
        Me.lblPressureValue.Text = "value"
        '
        'lblOperatingTemperatureValue
        '
        Me.lblOperatingTemperatureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingTemperatureValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 79.6667!)
        Me.lblOperatingTemperatureValue.Name = "lblOperatingTemperatureValue"
        Me.lblOperatingTemperatureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingTemperatureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblOperatingTemperatureValue.StylePriority.UseFont = False
        Me.lblOperatingTemperatureValue.Text = "value"
        '
        'lblOperatingAltitudeValue
        '
        Me.lblOperatingAltitudeValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingAltitudeValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 102.6667!)
        Me.lblOperatingAltitudeValue.Name = "lblOperatingAltitudeValue"
        Me.lblOperatingAltitudeValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingAltitudeValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblOperatingAltitudeValue.StylePriority.UseFont = False
        Me.lblOperatingAltitudeValue.Text = "value"
        '
        'lblOperatingDensityValue
        '
        Me.lblOperatingDensityValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingDensityValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 125.6667!)
        Me.lblOperatingDensityValue.Name = "lblOperatingDensityValue"
        Me.lblOperatingDensityValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingDensityValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblOperatingDensityValue.StylePriority.UseFont = False
        Me.lblOperatingDensityValue.Text = "value"
        '
        'lblConveyedFluidValue
        '
        Me.lblConveyedFluidValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConveyedFluidValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 148.6667!)
        Me.lblConveyedFluidValue.Name = "lblConveyedFluidValue"
        Me.lblConveyedFluidValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblConveyedFluidValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblConveyedFluidValue.StylePriority.UseFont = False
        Me.lblConveyedFluidValue.Text = "value"
        '
        'lblFluidMaximumTemperatureValue
        '
        Me.lblFluidMaximumTemperatureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFluidMaximumTemperatureValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 171.6667!)
        Me.lblFluidMaximumTemperatureValue.Name = "lblFluidMaximumTemperatureValue"
        Me.lblFluidMaximumTemperatureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFluidMaximumTemperatureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblFluidMaximumTemperatureValue.StylePriority.UseFont = False
        Me.lblFluidMaximumTemperatureValue.Text = "value"
        '
        'lblAtmosphereTemperatureValue
        '
        Me.lblAtmosphereTemperatureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtmosphereTemperatureValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 194.6667!)
        Me.lblAtmosphereTemperatureValue.Name = "lblAtmosphereTemperatureValue"
        Me.lblAtmosphereTemperatureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAtmosphereTemperatureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblAtmosphereTemperatureValue.StylePriority.UseFont = False
        Me.lblAtmosphereTemperatureValue.Text = "value"
        '
        'lblVentilatorValue
        '
        Me.lblVentilatorValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVentilatorValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 251.6667!)
        Me.lblVentilatorValue.Name = "lblVentilatorValue"
        Me.lblVentilatorValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVentilatorValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblVentilatorValue.StylePriority.UseFont = False
        Me.lblVentilatorValue.Text = "value"
        '
        'lblRotationSpeedValue
        '
        Me.lblRotationSpeedValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotationSpeedValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 274.6667!)
        Me.lblRotationSpeedValue.Name = "lblRotationSpeedValue"
        Me.lblRotationSpeedValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRotationSpeedValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblRotationSpeedValue.StylePriority.UseFont = False
        Me.lblRotationSpeedValue.Text = "value"
        '
        'lblImpellerMaximumSpeedValue
        '
        Me.lblImpellerMaximumSpeedValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpellerMaximumSpeedValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 297.6667!)
        Me.lblImpellerMaximumSpeedValue.Name = "lblImpellerMaximumSpeedValue"
        Me.lblImpellerMaximumSpeedValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblImpellerMaximumSpeedValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblImpellerMaximumSpeedValue.StylePriority.UseFont = False
        Me.lblImpellerMaximumSpeedValue.Text = "value"
        '
        'lblActualVolumeValue
        '
        Me.lblActualVolumeValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualVolumeValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 343.6667!)
        Me.lblActualVolumeValue.Name = "lblActualVolumeValue"
        Me.lblActualVolumeValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblActualVolumeValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblActualVolumeValue.StylePriority.UseFont = False
        Me.lblActualVolumeValue.Text = "value"
        '
        'lblActualStaticPressureValue
        '
        Me.lblActualStaticPressureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualStaticPressureValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 366.6667!)
        Me.lblActualStaticPressureValue.Name = "lblActualStaticPressureValue"
        Me.lblActualStaticPressureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblActualStaticPressureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblActualStaticPressureValue.StylePriority.UseFont = False
        Me.lblActualStaticPressureValue.Text = "value"
        '
        'lblAbsorbedPowerValue
        '
        Me.lblAbsorbedPowerValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbsorbedPowerValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 389.6667!)
        Me.lblAbsorbedPowerValue.Name = "lblAbsorbedPowerValue"
        Me.lblAbsorbedPowerValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAbsorbedPowerValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblAbsorbedPowerValue.StylePriority.UseFont = False
        Me.lblAbsorbedPowerValue.Text = "value"
        '
        'lblTotalEfficiencyValue
        '
        Me.lblTotalEfficiencyValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalEfficiencyValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 412.6667!)
        Me.lblTotalEfficiencyValue.Name = "lblTotalEfficiencyValue"
        Me.lblTotalEfficiencyValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalEfficiencyValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblTotalEfficiencyValue.StylePriority.UseFont = False
        Me.lblTotalEfficiencyValue.Text = "value"
        '
        'lblZoneClassificationValue
        '
        Me.lblZoneClassificationValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZoneClassificationValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 435.6669!)
        Me.lblZoneClassificationValue.Name = "lblZoneClassificationValue"
        Me.lblZoneClassificationValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblZoneClassificationValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblZoneClassificationValue.StylePriority.UseFont = False
        Me.lblZoneClassificationValue.Text = "value"
        '
        'lblDischargeValue
        '
        Me.lblDischargeValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDischargeValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0001!, 458.6669!)
        Me.lblDischargeValue.Name = "lblDischargeValue"
        Me.lblDischargeValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDischargeValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblDischargeValue.StylePriority.UseFont = False
        Me.lblDischargeValue.Text = "value"
        '
        'lblDriveValue
        '
        Me.lblDriveValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriveValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0002!, 514.3751!)
        Me.lblDriveValue.Name = "lblDriveValue"
        Me.lblDriveValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDriveValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblDriveValue.StylePriority.UseFont = False
        Me.lblDriveValue.Text = "value"
        '
        'lblFrameValue
        '
        Me.lblFrameValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrameValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0002!, 537.3751!)
        Me.lblFrameValue.Name = "lblFrameValue"
        Me.lblFrameValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFrameValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblFrameValue.StylePriority.UseFont = False
        Me.lblFrameValue.Text = "value"
        '
        'lblRatingValue
        '
        Me.lblRatingValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatingValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 560.3751!)
        Me.lblRatingValue.Name = "lblRatingValue"
        Me.lblRatingValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRatingValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblRatingValue.StylePriority.UseFont = False
        Me.lblRatingValue.Text = "value"
        '
        'lblElectricalSupplyValue
        '
        Me.lblElectricalSupplyValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElectricalSupplyValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 606.3751!)
        Me.lblElectricalSupplyValue.Name = "lblElectricalSupplyValue"
        Me.lblElectricalSupplyValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblElectricalSupplyValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblElectricalSupplyValue.StylePriority.UseFont = False
        Me.lblElectricalSupplyValue.Text = "value"
        '
        'lblOperatingFrequencyValue
        '
        Me.lblOperatingFrequencyValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingFrequencyValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 629.3751!)
        Me.lblOperatingFrequencyValue.Name = "lblOperatingFrequencyValue"
        Me.lblOperatingFrequencyValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperatingFrequencyValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblOperatingFrequencyValue.StylePriority.UseFont = False
        Me.lblOperatingFrequencyValue.Text = "value"
        '
        'lblEnclosureLabel
        '
        Me.lblEnclosureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnclosureLabel.LocationFloat = New DevExpress.Utils.PointFloat(9.999916!, 652.3751!)
        Me.lblEnclosureLabel.Name = "lblEnclosureLabel"
        Me.lblEnclosureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEnclosureLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblEnclosureLabel.StylePriority.UseFont = False
        Me.lblEnclosureLabel.Text = "Enclosure"
        '
        'XrLabel26
        '
        Me.XrLabel26.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(250.58!, 652.3751!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.Text = ":"
        '
        'lblEnclosureValue
        '
        Me.lblEnclosureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnclosureValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 652.3751!)
        Me.lblEnclosureValue.Name = "lblEnclosureValue"
        Me.lblEnclosureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEnclosureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblEnclosureValue.StylePriority.UseFont = False
        Me.lblEnclosureValue.Text = "value"
        '
        'tabSpectrum
        '
        Me.tabSpectrum.BorderColor = System.Drawing.Color.SlateGray
        Me.tabSpectrum.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSpectrum.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 704.7501!)
        Me.tabSpectrum.Name = "tabSpectrum"
        Me.tabSpectrum.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow2, Me.XrTableRow3})
        Me.tabSpectrum.SizeF = New System.Drawing.SizeF(568.0!, 75.0!)
        Me.tabSpectrum.StylePriority.UseBorderColor = False
        Me.tabSpectrum.StylePriority.UseFont = False
        Me.tabSpectrum.StylePriority.UseTextAlignment = False
        Me.tabSpectrum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cellSoundSpectrum, Me.XrTableCell7, Me.XrTableCell1, Me.XrTableCell6, Me.XrTableCell2, Me.XrTableCell5, Me.XrTableCell3, Me.XrTableCell4, Me.XrTableCell15, Me.cellSoundOverall})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 0.29268306625527163
        '
        'cellSoundSpectrum
        '
        Me.cellSoundSpectrum.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.cellSoundSpectrum.Name = "cellSoundSpectrum"
        Me.cellSoundSpectrum.StylePriority.UseBorders = False
        Me.cellSoundSpectrum.Text = "Spectrum"
        Me.cellSoundSpectrum.Weight = 0.16224717354904394
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.Text = "63Hz"
        Me.XrTableCell7.Weight = 0.05489565758381957
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseBorders = False
        Me.XrTableCell1.Text = "125Hz"
        Me.XrTableCell1.Weight = 0.054895658981640595
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseBorders = False
        Me.XrTableCell6.Text = "250Hz"
        Me.XrTableCell6.Weight = 0.054895659842180984
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.Text = "500Hz"
        Me.XrTableCell2.Weight = 0.05489565849365054
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.StylePriority.UseBorders = False
        Me.XrTableCell5.Text = "1kHz"
        Me.XrTableCell5.Weight = 0.05489565951371397
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.StylePriority.UseBorders = False
        Me.XrTableCell3.Text = "2kHz"
        Me.XrTableCell3.Weight = 0.05489566052208214
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.StylePriority.UseBorders = False
        Me.XrTableCell4.Text = "4kHz"
        Me.XrTableCell4.Weight = 0.054895660560036065
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.StylePriority.UseBorders = False
        Me.XrTableCell15.Text = "8kHz"
        Me.XrTableCell15.Weight = 0.054895657100063756
        '
        'cellSoundOverall
        '
        Me.cellSoundOverall.Name = "cellSoundOverall"
        Me.cellSoundOverall.Text = "Overall"
        Me.cellSoundOverall.Weight = 0.09149276322903932
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell9, Me.XrTableCell10, Me.XrTableCell11, Me.XrTableCell12, Me.XrTableCell13, Me.XrTableCell14, Me.XrTableCell16, Me.XrTableCell18, Me.XrTableCell19, Me.XrTableCell20})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 0.2926830662552717
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.Weight = 0.16224717354904394
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.StylePriority.UseBorders = False
        Me.XrTableCell10.Weight = 0.05489565758381957
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.Weight = 0.054895658981640595
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.Weight = 0.054895659842180984
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.Weight = 0.05489565849365054
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.Weight = 0.05489565951371397
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.StylePriority.UseBorders = False
        Me.XrTableCell16.Weight = 0.05489566052208214
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.StylePriority.UseBorders = False
        Me.XrTableCell18.Weight = 0.054895660560036065
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StylePriority.UseBorders = False
        Me.XrTableCell19.Weight = 0.054895657100063756
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.StylePriority.UseBorders = False
        Me.XrTableCell20.Weight = 0.09149276322903932
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell21, Me.XrTableCell22, Me.XrTableCell23, Me.XrTableCell24, Me.XrTableCell25, Me.XrTableCell26, Me.XrTableCell27, Me.XrTableCell28, Me.XrTableCell29, Me.XrTableCell30})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 0.2926830662552717
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.StylePriority.UseBorders = False
        Me.XrTableCell21.Weight = 0.16224717354904394
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell22.Name = "XrTableCell22"
        Me.XrTableCell22.StylePriority.UseBorders = False
        Me.XrTableCell22.Weight = 0.05489565758381957
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell23.Name = "XrTableCell23"
        Me.XrTableCell23.StylePriority.UseBorders = False
        Me.XrTableCell23.Weight = 0.054895658981640595
        '
        'XrTableCell24
        '
        Me.XrTableCell24.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.StylePriority.UseBorders = False
        Me.XrTableCell24.Weight = 0.054895659842180984
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell25.Name = "XrTableCell25"
        Me.XrTableCell25.StylePriority.UseBorders = False
        Me.XrTableCell25.Weight = 0.05489565849365054
        '
        'XrTableCell26
        '
        Me.XrTableCell26.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.StylePriority.UseBorders = False
        Me.XrTableCell26.Weight = 0.05489565951371397
        '
        'XrTableCell27
        '
        Me.XrTableCell27.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StylePriority.UseBorders = False
        Me.XrTableCell27.Weight = 0.05489566052208214
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.StylePriority.UseBorders = False
        Me.XrTableCell28.Weight = 0.054895660560036065
        '
        'XrTableCell29
        '
        Me.XrTableCell29.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell29.Name = "XrTableCell29"
        Me.XrTableCell29.StylePriority.UseBorders = False
        Me.XrTableCell29.Weight = 0.054895657100063756
        '
        'XrTableCell30
        '
        Me.XrTableCell30.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableCell30.Name = "XrTableCell30"
        Me.XrTableCell30.StylePriority.UseBorders = False
        Me.XrTableCell30.Weight = 0.09149276322903932
        '
        'lblSoundNote
        '
        Me.lblSoundNote.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoundNote.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 779.7501!)
        Me.lblSoundNote.Name = "lblSoundNote"
        Me.lblSoundNote.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSoundNote.SizeF = New System.Drawing.SizeF(568.0!, 23.0!)
        Me.lblSoundNote.StylePriority.UseFont = False
        Me.lblSoundNote.Text = "Sound levels are given at the rotational speed (@RPM). Installation Type D, Ducte" & _
            "d Inlet Ducted Outlet."
        '
        'lblInletPressureLabel
        '
        Me.lblInletPressureLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInletPressureLabel.LocationFloat = New DevExpress.Utils.PointFloat(382.9167!, 80.70836!)
        Me.lblInletPressureLabel.Name = "lblInletPressureLabel"
        Me.lblInletPressureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblInletPressureLabel.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblInletPressureLabel.StylePriority.UseFont = False
        Me.lblInletPressureLabel.Text = "Inlet Pressure"
        Me.lblInletPressureLabel.Visible = False
        '
        'XrLabel27
        '
        Me.XrLabel27.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(542.2917!, 80.70836!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.Text = ":"
        Me.XrLabel27.Visible = False
        '
        'lblInletPressureValue
        '
        Me.lblInletPressureValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInletPressureValue.LocationFloat = New DevExpress.Utils.PointFloat(552.7084!, 80.70836!)
        Me.lblInletPressureValue.Name = "lblInletPressureValue"
        Me.lblInletPressureValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblInletPressureValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblInletPressureValue.StylePriority.UseFont = False
        Me.lblInletPressureValue.Text = "value"
        Me.lblInletPressureValue.Visible = False
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisclaimer.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 811.0!)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDisclaimer.SizeF = New System.Drawing.SizeF(706.9999!, 18.0!)
        Me.lblDisclaimer.StylePriority.UseFont = False
        Me.lblDisclaimer.Text = "ObreNix reserves the right to modify the characteristics and the dimensions o" & _
            "f its fans."
        '
        'lblPoleLabel
        '
        Me.lblPoleLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoleLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 583.3751!)
        Me.lblPoleLabel.Name = "lblPoleLabel"
        Me.lblPoleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPoleLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblPoleLabel.StylePriority.UseFont = False
        Me.lblPoleLabel.Text = "Pole"
        '
        'XrLabel28
        '
        Me.XrLabel28.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(250.58!, 583.3751!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.Text = ":"
        '
        'lblPoleValue
        '
        Me.lblPoleValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoleValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0!, 583.3751!)
        Me.lblPoleValue.Name = "lblPoleValue"
        Me.lblPoleValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPoleValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblPoleValue.StylePriority.UseFont = False
        Me.lblPoleValue.Text = "value"
        '
        'lblTipSpeedLabel
        '
        Me.lblTipSpeedLabel.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipSpeedLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 320.6667!)
        Me.lblTipSpeedLabel.Name = "lblTipSpeedLabel"
        Me.lblTipSpeedLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTipSpeedLabel.SizeF = New System.Drawing.SizeF(223.0!, 23.0!)
        Me.lblTipSpeedLabel.StylePriority.UseFont = False
        Me.lblTipSpeedLabel.Text = "Tip Speed"
        '
        'XrLabel29
        '
        Me.XrLabel29.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(250.58!, 320.6667!)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel29.SizeF = New System.Drawing.SizeF(10.41666!, 23.0!)
        Me.XrLabel29.StylePriority.UseFont = False
        Me.XrLabel29.Text = ":"
        '
        'lblTipSpeedValue
        '
        Me.lblTipSpeedValue.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipSpeedValue.LocationFloat = New DevExpress.Utils.PointFloat(269.0002!, 320.6667!)
        Me.lblTipSpeedValue.Name = "lblTipSpeedValue"
        Me.lblTipSpeedValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTipSpeedValue.SizeF = New System.Drawing.SizeF(159.375!, 23.0!)
        Me.lblTipSpeedValue.StylePriority.UseFont = False
        Me.lblTipSpeedValue.Text = "value"
        '
        'rptTechnical
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail})
        Me.Version = "10.2"
        CType(Me.tabSpectrum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
