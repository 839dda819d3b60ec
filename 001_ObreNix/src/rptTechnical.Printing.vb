' Fills a portrait technical datasheet from the single fan object passed to the constructor. On
' BeforePrint it sets the title and fan model, translates the captions through the language
' engine, then writes the values: customer requirements, selection figures, discharge orientation,
' drive type, motor data and a two-row sound spectrum table. The stored fan is the only data
' source for all of these steps, so it must be set before printing starts. Values are formatted by
' the conversion helpers in the units held in the fan's selection information.
Partial Public Class rptTechnical
    Inherits rptCommonPortrait

    ''' <summary>
    ''' The fan is kept for the print-time handlers; every value written in ProcessTechnical is read
    ''' from it.
    ''' </summary>
    Public Sub New(ByVal Fan As Drabetec.Cheetah2.ObreNix.ObreNixFan)
        MyBase.New()
        myFan = Fan
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Filling happens at print time, not in the constructor, so language lookups reflect the
    ''' language active when the report prints. Captions are set before values, and neither step
    ''' overwrites the other's labels.
    ''' </summary>
    Private Sub rptTechnical_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        lblReportName.Text = clsLanguageEngine.Lang("Printouts.prtTechnicalDatasheet", "")
        lblFanModel.Text = myFan.Description

        UpdateLanguages()

        ProcessTechnical()
    End Sub

    ''' <summary>
    ''' Unlike the drive-type lookups further down, these caption lookups pass an empty second
    ''' argument.
    ''' </summary>
    Private Sub UpdateLanguages()
        lblCustomerRequirementsLabel.Text = clsLanguageEngine.Lang("Printouts.lblCustomerRequirementsLabel", "")
        lblVolumeLabel.Text = clsLanguageEngine.Lang("Printouts.lblVolumeLabel", "")
        lblPressureLabel.Text = clsLanguageEngine.Lang("Printouts.lblPressureLabel", "")
        lblOperatingTemperatureLabel.Text = clsLanguageEngine.Lang("Printouts.lblOperatingTemperatureLabel", "")
        lblOperatingAltitudeLabel.Text = clsLanguageEngine.Lang("Printouts.lblOperatingAltitudeLabel", "")
        lblOperatingDensityLabel.Text = clsLanguageEngine.Lang("Printouts.lblOperatingDensityLabel", "")
        lblConveyedFluidLabel.Text = clsLanguageEngine.Lang("Printouts.lblConveyedFluidLabel", "")
        lblFluidMaximumTemperatureLabel.Text = clsLanguageEngine.Lang("Printouts.lblFluidMaximumTemperatureLabel", "")
        lblAtmosphereTemperatureLabel.Text = clsLanguageEngine.Lang("Printouts.lblAtmosphereTemperatureLabel", "")
        lblFanSelectionLabel.Text = clsLanguageEngine.Lang("Printouts.lblFanSelectionLabel", "")
        lblVentilatorLabel.Text = clsLanguageEngine.Lang("Printouts.lblVentilatorLabel", "")
        lblRotationSpeedLabel.Text = clsLanguageEngine.Lang("Printouts.lblRotationSpeedLabel", "")
        lblImpellerMaximumSpeedLabel.Text = clsLanguageEngine.Lang("Printouts.lblImpellerMaximumSpeedLabel", "")
        lblTipSpeedLabel.Text = clsLanguageEngine.Lang("Printouts.lblTipSpeedLabel", "")
        lblActualVolumeLabel.Text = clsLanguageEngine.Lang("Printouts.lblActualVolumeLabel", "")
        lblActualStaticPressureLabel.Text = clsLanguageEngine.Lang("Printouts.lblActualStaticPressureLabel", "")
        lblActualAbsorbedPowerLabel.Text = clsLanguageEngine.Lang("Printouts.lblActualAbsorbedPowerLabel", "")
        lblTotalEfficiencyLabel.Text = clsLanguageEngine.Lang("Printouts.lblTotalEfficiencyLabel", "")
        lblZoneClassificationLabel.Text = clsLanguageEngine.Lang("Printouts.lblZoneClassificationLabel", "")
        lblDischargeLabel.Text = clsLanguageEngine.Lang("Printouts.lblDischargeLabel", "")
        lblMotorSelectionLabel.Text = clsLanguageEngine.Lang("Printouts.lblMotorSelectionLabel", "")
        lblDriveLabel.Text = clsLanguageEngine.Lang("Printouts.lblDriveLabel", "")
        lblFrameLabel.Text = clsLanguageEngine.Lang("Printouts.lblFrameLabel", "")
        lblRatingLabel.Text = clsLanguageEngine.Lang("Printouts.lblRatingLabel", "")
        lblPoleLabel.Text = clsLanguageEngine.Lang("Printouts.lblPoleLabel", "")
        lblElectricalSupplyLabel.Text = clsLanguageEngine.Lang("Printouts.lblElectricalSupplyLabel", "")
        lblEnclosureLabel.Text = clsLanguageEngine.Lang("Printouts.lblEnclosureLabel", "")
        lblOperatingFrequencyLabel.Text = clsLanguageEngine.Lang("Printouts.lblOperatingFrequencyLabel", "")

        ' The sound table's header cells are translated here, while ProcessTechnical writes the
        ' row titles as fixed text.
        cellSoundSpectrum.Text = clsLanguageEngine.Lang("Printouts.cellSoundSpectrum", "")
        cellSoundOverall.Text = clsLanguageEngine.Lang("Printouts.cellSoundOverall", "")

        lblDisclaimer.Text = clsLanguageEngine.Lang("Printouts.prtTechnicalDisclaimer", "")
    End Sub

    ''' <summary>
    ''' Units come from the fan's selection information, so the datasheet shows figures in the units
    ''' the selection was made in.
    ''' </summary>
    Private Sub ProcessTechnical()

        ' CUSTOMER REQUIREMENTS
        lblVolumeValue.Text = Drabetec.Cheetah2.Conversion.VolumeToString(myFan.SelectionInformation.Volume, myFan.SelectionInformation.VolumeUnit, True, myFan.SelectionInformation.VolumeType)
        ' Inlet pressure is shown in the same unit as the required pressure.
        lblPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.SelectionInformation.Pressure, myFan.SelectionInformation.PressureUnit, True)
        lblInletPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.InletPressure, myFan.SelectionInformation.PressureUnit, True)
        ' Math.Round on a Double rounds halves to even by default, so an operating temperature of
        ' 20.5 prints as 20 and 21.5 prints as 22.
        lblOperatingTemperatureValue.Text = Math.Round(myFan.SelectionInformation.Conditions.OperatingTemperature) & " " & Drabetec.Cheetah2.Conversion.TemperatureUnitToString(myFan.SelectionInformation.Conditions.TemperatureUnit)
        lblOperatingAltitudeValue.Text = Math.Round(myFan.SelectionInformation.Conditions.Altitude) & " " & Drabetec.Cheetah2.Conversion.DistanceUnitToString(myFan.SelectionInformation.Conditions.AltitudeUnit)
        lblOperatingDensityValue.Text = Drabetec.Cheetah2.Conversion.DensityToString(myFan.SelectionInformation.Conditions.CalculatedDensity, myFan.SelectionInformation.Conditions.DensityUnit, True, -1)
        lblConveyedFluidValue.Text = myFan.NatureOfFluid
        ' Unlike the operating temperature, the fluid maximum temperature is printed unrounded.
        lblFluidMaximumTemperatureValue.Text = myFan.MaximumTemperatureFluid & " " & Drabetec.Cheetah2.Conversion.TemperatureUnitToString(myFan.MaximumTemperatureFluidUnit)

        ' Builds a range such as "-20 <unit> to 40 <unit>". The word "to" is literal text and is
        ' not passed through the language engine.
        lblAtmosphereTemperatureValue.Text = myFan.MinimumDesignTemperature & " " & Drabetec.Cheetah2.Conversion.TemperatureUnitToString(myFan.DesignTemperatureUnit) & " to " & myFan.MaximumDesignTemperature & " " & Drabetec.Cheetah2.Conversion.TemperatureUnitToString(myFan.DesignTemperatureUnit)

        ' FAN SELECTION
        lblVentilatorValue.Text = myFan.Description

        ' The comparison is strict and uses the raw values, so a speed equal to the maximum is not
        ' flagged. A selection of 1450.4 against a maximum of 1450 is flagged, yet both print as
        ' 1450 after F0 formatting.
        If myFan.SelectionSpeed > myFan.MaximumSpeed Then
            lblRotationSpeedValue.ForeColor = Color.Red
            lblRotationSpeedValue.Text = myFan.SelectionSpeed.ToString("F0") & "* tr/mn"
        Else
            ' Black is set explicitly so a red flag from an earlier print of the same report
            ' instance does not carry over.
            lblRotationSpeedValue.ForeColor = Color.Black
            lblRotationSpeedValue.Text = myFan.SelectionSpeed.ToString("F0") & " tr/mn"
        End If
        ' The "tr/mn" suffix is literal text and is not translated.
        lblImpellerMaximumSpeedValue.Text = myFan.MaximumSpeed.ToString("F0") & " tr/mn"

        lblTipSpeedValue.Text = Drabetec.Cheetah2.Conversion.VelocityToString(myFan.SelectionTipSpeed, myFan.SelectionInformation.VelocityUnit, True)

        ' Actual volume is always formatted as the Actual volume type, whatever type the customer
        ' requirement used.
        lblActualVolumeValue.Text = Drabetec.Cheetah2.Conversion.VolumeToString(myFan.SelectionVolume, myFan.SelectionInformation.VolumeUnit, True, Drabetec.Cheetah2.Constants.VolumeType.Actual)
        lblActualStaticPressureValue.Text = Drabetec.Cheetah2.Conversion.PressureToString(myFan.SelectionStaticPressure, myFan.SelectionInformation.PressureUnit, True)
        lblAbsorbedPowerValue.Text = Drabetec.Cheetah2.Conversion.PowerToString(myFan.SelectionPower, myFan.SelectionInformation.PowerUnit, True)
        ' Efficiency is shown with no decimals, for example 72.6 prints as "73%".
        lblTotalEfficiencyValue.Text = myFan.SelectionTotalEfficiency.ToString("F0") & "%"
        lblZoneClassificationValue.Text = myFan.ZoneClassification

        ' Any exception from the orientation lookup leaves "-" in the discharge field, so the rest
        ' of the report still prints.
        Try
            Using tAdp As New Drabetec.Cheetah2.ObreNix.dsObreNixTableAdapters.tOrientationTableAdapter
                lblDischargeValue.Text = tAdp.GetOrientationText(myFan.Discharge)
            End Using
        Catch ex As Exception
            lblDischargeValue.Text = "-"
        End Try

        ' A drive type outside these three cases leaves lblDriveValue with whatever text it
        ' already had. The second argument supplies English text for each case.
        Select Case myFan.SelectionInformation.DriveType
            Case Drabetec.Cheetah2.Constants.DriveType.Belt
                lblDriveValue.Text = clsLanguageEngine.Lang("DriveType.Belt", "Belt")

            Case Drabetec.Cheetah2.Constants.DriveType.Direct
                lblDriveValue.Text = clsLanguageEngine.Lang("DriveType.Direct", "Direct")

            Case Drabetec.Cheetah2.Constants.DriveType.DirectInverter
                lblDriveValue.Text = clsLanguageEngine.Lang("DriveType.DirectInverter", "Direct Inverter")
        End Select

        ' Without an active motor, every motor field prints "-" so no stale design-time text is
        ' shown.
        If myFan.Motors.ActiveMotor IsNot Nothing Then
            Dim mot As Drabetec.Cheetah2.Motor = myFan.Motors.ActiveMotor
            lblFrameValue.Text = mot.Description
            lblRatingValue.Text = Drabetec.Cheetah2.Conversion.PowerToString(mot.RatedPower, myFan.SelectionInformation.PowerUnit, True)
            lblPoleValue.Text = mot.Poles
            ' Prints voltage, rated frequency and phase separated by slashes, for example
            ' 400/50/3.
            lblElectricalSupplyValue.Text = String.Format("{0}/{1}/{2}", mot.MaximumVoltage, mot.RatedHertz, mot.Phase)
            lblEnclosureValue.Text = mot.Enclosure
            ' Operating frequency is rounded to one decimal, for example 48.27 becomes "48.3 Hz".
            lblOperatingFrequencyValue.Text = Math.Round(mot.Hertz, 1) & " Hz"
        Else
            lblFrameValue.Text = "-"
            lblRatingValue.Text = "-"
            lblPoleValue.Text = "-"
            lblElectricalSupplyValue.Text = "-"
            lblEnclosureValue.Text = "-"
            lblOperatingFrequencyValue.Text = "-"
        End If

        ' Load sound spectrum
        With tabSpectrum
            ' Both rows are calculated from the inlet spectrum at the selection speed. CInt rounds
            ' that speed to the nearest integer, with halves going to even. Row 0 is left to the
            ' layout; rows 1 and 2 hold the results.
            Dim spect As Drabetec.Cheetah2.SoundSpectrum

            ' DIDO Lw(A)
            spect = myFan.InletSpectrum.CalculateSpectrum(Drabetec.Cheetah2.Constants.SoundUnit.dBA_Lw, CInt(myFan.SelectionSpeed), My.Settings.SoundDistance, My.Settings.SoundDistanceUnit)
            .Rows(1).Cells(0).Text = "DIDO Lw(A)"
            ' Cells 1 to 8 take the eight band levels, each rounded to a whole dB. Cell 0 holds
            ' the row title.
            For i As Integer = 0 To 7
                .Rows(1).Cells(i + 1).Text = Math.Round(spect.dB(i))
            Next
            ' Cell 9 holds the overall level, requested in the same sound unit as the spectrum so
            ' it matches the bands.
            .Rows(1).Cells(9).Text = Math.Round(spect.Overall(Drabetec.Cheetah2.Constants.SoundUnit.dBA_Lw))

            ' DIDO Lp(A)
            spect = myFan.InletSpectrum.CalculateSpectrum(Drabetec.Cheetah2.Constants.SoundUnit.dBA_Lp, CInt(myFan.SelectionSpeed), My.Settings.SoundDistance, My.Settings.SoundDistanceUnit)
            ' The row title joins the configured distance and its unit string with no space
            ' between them.
            .Rows(2).Cells(0).Text = "DIDO Lp(A) @ " & My.Settings.SoundDistance & Drabetec.Cheetah2.Conversion.DistanceUnitToString(My.Settings.SoundDistanceUnit)
            For i As Integer = 0 To 7
                .Rows(2).Cells(i + 1).Text = Math.Round(spect.dB(i))
            Next
            .Rows(2).Cells(9).Text = Math.Round(spect.Overall(Drabetec.Cheetah2.Constants.SoundUnit.dBA_Lp))

            ' The "@RPM" placeholder in the translated note is replaced with the rounded selection
            ' speed. If the translation lacks the placeholder, the note is printed unchanged.
            lblSoundNote.Text = clsLanguageEngine.Lang("Printouts.lblSoundNote", "").Replace("@RPM", myFan.SelectionSpeed.ToString("F0") & " tr/mn")
        End With
    End Sub

End Class
