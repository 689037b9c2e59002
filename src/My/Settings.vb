Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono writes an empty value for every setting that was never assigned, and reads it back
        ' as blank at the next start. Assigning each value to itself first keeps it in user.config.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                v.PropertyValue = v.PropertyValue
            Next
        End Sub
    End Class
End Namespace
