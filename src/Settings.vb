Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a setting that still holds its default value as empty, and never saves a
        ''' collection changed in place, such as procCache. Setting each value again before the
        ''' save marks it as changed, so that all of them are written.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                Me(value.Name) = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
