Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono writes a setting still at its default as an empty value; marking each one set keeps its value in user.config.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
