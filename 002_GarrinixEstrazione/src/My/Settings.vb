Namespace My

    'Questa classe consente di gestire eventi specifici sulla classe delle impostazioni:
    ' L'evento SettingsSaving viene generato prima del salvataggio dei valori delle impostazioni.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes an empty value for every setting that was not assigned in
        ''' this session, so each one is assigned its own current value before saving.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
