Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's settings provider saves an empty value for each setting still at its default (the
        ' default has no serialized form there), so the next start read "" for lang. Assigning each
        ' value before the save gives it its serialized form.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As System.Configuration.SettingsPropertyValue In PropertyValues
                v.PropertyValue = v.PropertyValue
            Next
        End Sub
    End Class
End Namespace
