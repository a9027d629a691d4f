Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves no change made in place to a collection setting that still holds its default
        ' value, so Famiglie and ElencoFontFamiglie are assigned back before every save.
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Me("Famiglie") = Me("Famiglie")
            Me("ElencoFontFamiglie") = Me("ElencoFontFamiglie")
        End Sub

    End Class

End Namespace
