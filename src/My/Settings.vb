Namespace My

    Partial Friend NotInheritable Class MySettings

        'Mono's settings provider writes a value that was read but never set as empty, and reads "" for it
        'at the next start; set again, each value is written as it is.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsPropertyValue In PropertyValues
                setting.PropertyValue = setting.PropertyValue
            Next
        End Sub

    End Class

End Namespace
