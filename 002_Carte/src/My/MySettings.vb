Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes a value still at its default as empty text, so each one is
        ' set to itself before a save and the defaults come back at the next start.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' A setting never read yet is not in PropertyValues (and would be written empty), so
            ' each one is read first.
            For Each p As System.Configuration.SettingsProperty In Properties
                Dim unused = Me(p.Name)
            Next
            For Each v As System.Configuration.SettingsPropertyValue In PropertyValues
                If v.UsingDefaultValue Then v.PropertyValue = v.PropertyValue
            Next
        End Sub
    End Class
End Namespace
