Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a setting that was not assigned in this run as a blank
        ' value, so each value is assigned to itself before it is written.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
