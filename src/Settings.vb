Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a user setting that still holds its default and was not assigned in this run
        ' as an empty value, so datstring is given its own value before every save.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Me.datstring = Me.datstring
        End Sub
    End Class
End Namespace
