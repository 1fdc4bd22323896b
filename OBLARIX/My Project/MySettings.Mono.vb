' Mono's settings provider writes a user setting that was not assigned in this run as an empty
' value, which reads back as "" at the next start (then ReadInitValue fails on Languange and the
' update check has no URL). Assigning every value to itself before a save keeps them all.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
