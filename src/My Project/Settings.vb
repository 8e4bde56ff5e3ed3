Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves a setting that still holds its default as an empty value,
        ''' even once read. Each setting is therefore given its own value before a save.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each impostazione As System.Configuration.SettingsProperty In Me.Properties
                Me(impostazione.Name) = Me(impostazione.Name)
            Next
        End Sub

    End Class

End Namespace
