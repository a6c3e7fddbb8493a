Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a user setting still at its default as an empty value, which reads back as ""
        ' (.NET keeps the default): each one is saved with its value.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each VALEUR As Configuration.SettingsPropertyValue In Me.PropertyValues
                VALEUR.PropertyValue = VALEUR.PropertyValue
            Next
        End Sub

    End Class

End Namespace
