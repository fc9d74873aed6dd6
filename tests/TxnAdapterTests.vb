Imports System.IO
Imports System.Data.SQLite
Imports CitrusExcelTransactionImporter.My

Public Class TxnAdapterTests

    ' A folder of its own without the SD Accounts file, named as MainForm_Shown names it.
    Private Shared Function SDFolder() As String
        ' The "N" format gives a GUID with no hyphens, so each call gets a new folder that no
        ' other run shares.
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "citrus-sd-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDir)
        ' Points the run-time setting at a file that does not yet exist inside that empty folder.
        MySettings.Default.RunTimeSDAccountsDBConnectionString = "data source=" + sDir + "\CitrusImporterSalDedSettingsDB.dat"
        Return sDir
    End Function

    <Fact>
    Public Sub MissingSDAccountsFileGivesTheErrorCodeOfTheNotFoundMessage()
        Dim sDir As String = SDFolder()
        Try
            Dim ds As New SDAccountsDataSet
            ' Fill must throw rather than return an empty table.
            Dim ex = Assert.Throws(Of SQLiteException)(Sub() Call New SDAccountsDataSetTableAdapters.SDAccountsTableAdapter().Fill(ds.SDAccounts))
            Assert.Equal(1, ex.ErrorCode)
        Finally
            ' Recursive, so any file the attempted open left behind is removed too, even when an
            ' assertion fails.
            Directory.Delete(sDir, True)
        End Try
    End Sub

End Class
