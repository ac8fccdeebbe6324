' Stand-in for how Windows stores settings: Mono's settings provider writes a setting that still holds
' its default as an empty value, so after a save the next start would show empty texts. Marking each
' value as set before the save makes it write the text itself.
' Compiled into the program only where the build does not run on Windows (see the .vbproj).
Namespace My

    Partial Friend NotInheritable Class MySettings

        Private Sub StoreDefaults(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
