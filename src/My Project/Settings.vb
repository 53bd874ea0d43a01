Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider writes each setting still at its default as an empty value, which
        ' the next start reads back; setting each value to itself makes it write the real one.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each deger As System.Configuration.SettingsPropertyValue In PropertyValues
                deger.PropertyValue = deger.PropertyValue
            Next
        End Sub
    End Class

End Namespace
