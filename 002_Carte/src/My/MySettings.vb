Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a value still at its default as empty text, so each one is
        ' set to itself before a save and the defaults come back at the next start.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As System.Configuration.SettingsPropertyValue In PropertyValues
                If v.UsingDefaultValue Then v.PropertyValue = v.PropertyValue
            Next
        End Sub
    End Class
End Namespace
