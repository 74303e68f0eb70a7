Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono serializes a setting again only when it is assigned, so a collection changed in
        ' place (TBSetting) would be saved as it was loaded: each value is assigned again first.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
