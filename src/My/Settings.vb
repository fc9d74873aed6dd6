Namespace My

    'This class allows you to handle specific events on the settings class:
    ' The SettingChanging event is raised before a setting's value is changed.
    ' The PropertyChanged event is raised after a setting's value is changed.
    ' The SettingsLoaded event is raised after the setting values are loaded.
    ' The SettingsSaving event is raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ' The run-time connection strings written at login (MainForm_Shown and the Select
        ' dialogs) become the connection strings that the connections and TableAdapters read.
        Private Sub MySettings_SettingChanging(ByVal sender As Object, ByVal e As System.Configuration.SettingChangingEventArgs) Handles Me.SettingChanging
            Select Case e.SettingName
                Case "RunTimeConnectionString"
                    Me("citrussldbConnectionString") = e.NewValue
                    Me("citrussldbConnectionString2") = e.NewValue
                Case "RunTimeSDAccountsDBConnectionString"
                    Me("CitrusImporterSalDedSettingsDBConnectionString") = e.NewValue
            End Select
        End Sub

    End Class

End Namespace
