Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a setting that was never assigned as an empty value, and a
        ' list changed in place as it was read, so each setting is assigned its own value first.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
