Namespace My

    Partial Friend NotInheritable Class MySettings

        'Sotto Mono le impostazioni rimaste al valore predefinito si salverebbero vuote: prima di
        'salvare si riassegnano tutte
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
