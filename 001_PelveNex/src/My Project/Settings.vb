Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ' Under Mono the settings provider writes an empty value for every user setting this run
        ' has not assigned, so the next start would read those back as empty. Assigning each user
        ' setting its current value before the provider writes makes it save the real value.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                If setting.Attributes(GetType(System.Configuration.UserScopedSettingAttribute)) IsNot Nothing Then
                    Me(setting.Name) = Me(setting.Name)
                End If
            Next
        End Sub

    End Class

End Namespace
