Namespace ObreNix

    ''' <summary>
    ''' A fan of the ObreNix program: the engine's fan with the fields the user fills in on the
    ''' technical sheet and in the project.
    ''' </summary>
    <Serializable()> _
    Public Class ObreNixFan
        Inherits Fan

        Public Reference As String
        Public Quantity As Integer
        ''' <summary>The fOrientationID of the chosen discharge.</summary>
        Public Discharge As Integer
        Public NatureOfFluid As String
        Public MaximumTemperatureFluid As String = "0"
        Public MaximumTemperatureFluidUnit As Constants.TemperatureUnit = Constants.TemperatureUnit.Celsius
        Public MinimumDesignTemperature As String = "0"
        Public MaximumDesignTemperature As String = "60"
        Public DesignTemperatureUnit As Constants.TemperatureUnit = Constants.TemperatureUnit.Celsius
        Public ZoneClassification As String
        ''' <summary>In the pressure unit of the selection.</summary>
        Public InletPressure As Double
    End Class

End Namespace
