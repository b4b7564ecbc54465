Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ' Mono writes a setting never assigned in this run as an empty value, so each one is
        ' assigned its own value before the save.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
