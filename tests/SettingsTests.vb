Imports CitrusExcelTransactionImporter.My

Public Class SettingsTests

    <Fact>
    Public Sub RunTimeConnectionStringsReachTheConnectionStringSettings()
        Dim sLogin As String = "server=db.test;User Id=clerk;password=pwDB_PASSWORD_SUFFIX;Persist Security Info=True;database=citrussldb"
        ' As MainForm_Shown and the Select dialogs hand the typed login over.
        MySettings.Default.UserDBConnectionString = sLogin
        MySettings.Default.RunTimeConnectionString = MySettings.Default.UserDBConnectionString
        Assert.Equal(sLogin, MySettings.Default.citrussldbConnectionString)
        Assert.Equal(sLogin, MySettings.Default.citrussldbConnectionString2)

        MySettings.Default.RunTimeSDAccountsDBConnectionString = "data source=/tmp/sd.dat"
        Assert.Equal("data source=/tmp/sd.dat", MySettings.Default.CitrusImporterSalDedSettingsDBConnectionString)
    End Sub

End Class
