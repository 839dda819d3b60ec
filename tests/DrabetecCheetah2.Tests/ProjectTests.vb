Imports System.IO

Public Class ProjectTests

    <Fact>
    Public Sub Project_IsSavedAndReadBackWhole()
        ' A fan from a real selection is given a belt drive, motors, an accessory and the per-fan
        ' fields, so the saved file carries each kind of data.
        Dim Fan = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Fan.SelectionInformation.DriveType = Constants.DriveType.Belt
        Call New DataLayer().MotorSelection(Fan, 1)
        Fan.Accessories.Accessories.Add(New Accessory With {.Tag = 3, .Description = "Mounts", .Quantity = 2, .Price = 25.5})
        Fan.Reference = "AHU-1" : Fan.Quantity = 4 : Fan.Discharge = 2 : Fan.ZoneClassification = "Zone 2" : Fan.InletPressure = 12
        ' The notes hold markup, which must come back from the XML round trip as the same text.
        Dim Saved As New Project With {.Name = "Tower", .QuoteNumber = "Q-7", .Notes = "a<br />b"}
        ' The project keeps a clone, so the checks compare the reloaded fan against the untouched
        ' original Fan.
        Saved.Fans.Add(Tools.CloneFan(Fan))
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "ProjectTests.epp")

        Call New CustomXmlSerializer().WriteFile(Saved, FileName, True)
        Dim Read As Project = CType(New CustomXmlSerializer().ReadXml(FileName, New Project), Project)
        ' The temp file is removed before the asserts, so a failing check leaves nothing behind.
        File.Delete(FileName)

        Assert.Equal("Tower", Read.Name)
        Assert.Equal("a<br />b", Read.Notes)
        Dim Back = Assert.IsType(Of ObreNixFan)(Read.Fans(0))
        Assert.Equal(Fan.FanId, Back.FanId)
        Assert.Equal(Fan.SelectionSpeed, Back.SelectionSpeed)
        Assert.Equal(Constants.DriveType.Belt, Back.SelectionInformation.DriveType)
        Assert.Equal("AHU-1", Back.Reference)
        Assert.Equal(4, Back.Quantity)
        Assert.Equal(2, Back.Discharge)
        Assert.Equal(12, Back.InletPressure)
        Assert.Equal(25.5, Back.Accessories(0).Price)
        Assert.Equal(Fan.Motors.Count, Back.Motors.Count)
        Assert.Equal(Fan.Motors.ActiveMotor.Description, Back.Motors.ActiveMotor.Description)
        ' The active motor must come back as the list's first item itself, not as a separate copy.
        Assert.Same(Back.Motors(0), Back.Motors.ActiveMotor)
        Assert.Equal(Fan.InletSpectrum.Overall(Constants.SoundUnit.dB), Back.InletSpectrum.Overall(Constants.SoundUnit.dB))
        ' The curves come back too, so the fan can be reselected after opening.
        Assert.True(New AeroDynamicSelection().AerodynamicSelection(Back, Nothing))
        ' Reselecting on the reloaded curves must give the original power.
        Assert.Equal(Fan.SelectionPower, Back.SelectionPower, 9)
    End Sub

    <Fact>
    Public Sub CloneFan_SharesNothingWithTheOriginal()
        Dim Fan = New SelectionRecorder().Run(SelectionRecorder.Duty(2.0, 500), "1").Kept(0)
        Dim Copy As ObreNixFan = CType(Tools.CloneFan(Fan), ObreNixFan)

        ' Changing the copy's density override, accessory list and spectrum must leave each
        ' counterpart on the original untouched, so none of these may be shared references.
        Copy.SelectionInformation.Conditions.CalculatedDensityOverride = 2
        Copy.Accessories.Accessories.Add(New Accessory)
        Copy.InletSpectrum.Kw(0) = 0

        Assert.Equal(0, Fan.SelectionInformation.Conditions.CalculatedDensityOverride)
        Assert.Empty(Fan.Accessories.Accessories)
        Assert.NotEqual(0, Fan.InletSpectrum.Kw(0))
    End Sub

End Class
