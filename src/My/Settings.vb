Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Under Mono a setting that still holds its default value is saved as an empty value, which
        ' reads back wrong on the next start. Setting each value again before saving writes it out.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
