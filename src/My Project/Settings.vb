Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a string setting that still holds its default value as empty text: each
        ' setting is given its own value before saving, so that the value is what gets written.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
