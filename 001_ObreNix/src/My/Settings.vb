Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingChanging event is raised before a setting's value is changed.
    ' The PropertyChanged event is raised after a setting's value is changed.
    ' The SettingsLoaded event is raised after the setting values are loaded.
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a setting still at its default as an empty value, and a String setting then
        ''' reads back as "" instead of its default (WU_ServiceURL). Assigning each such value its
        ''' own default makes it saved as it stands.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                If Value.UsingDefaultValue Then Value.PropertyValue = Value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
