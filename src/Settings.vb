Namespace My

    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Mono saves a setting still at its default as an empty value; assigning it makes Mono write the real value.
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
