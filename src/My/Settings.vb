Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves a setting that was never assigned in this run as an empty
        ''' value, which then hides its default (the Drive address, the firm details, ...). Each value
        ''' is assigned to itself before saving, so every setting is written with the value it has.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each ayar As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(ayar.Name) = Me(ayar.Name)
            Next
        End Sub

    End Class

End Namespace
