Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingChanging event is raised before a setting's value is changed.
    ' The PropertyChanged event is raised after a setting's value is changed.
    ' The SettingsLoaded event is raised after the setting values are loaded.
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes a setting that was never read, or still holds its
        ''' default, as an empty value, which reads back as "" or Color.Empty on the next start.
        ''' Reading each value and setting a default to itself lets it be written out as it is.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                Dim current As Object = value.PropertyValue
                If value.UsingDefaultValue Then value.PropertyValue = current
            Next
        End Sub
    End Class
End Namespace
