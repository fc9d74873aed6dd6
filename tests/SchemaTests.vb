Imports CitrusExcelTransactionImporter.My

''' <summary>
''' Checks the test database and three of its typed table adapters directly, without showing any
''' form.
''' </summary>
Public Class SchemaTests

    <Fact>
    Public Sub SchemaLoadsWithItsTablesAndTheLoginReachesIt()
        Dim sLogin As String = TestDb.Reset()
        ' Reset stores its login string in RunTimeConnectionString, so this requires the designer
        ' connection setting to read back that same string.
        Assert.Equal(sLogin, MySettings.Default.citrussldbConnectionString)
        ' DATABASE() is the schema named by TestDb.Name(), so only the test database is counted;
        ' adding or dropping a table in db/citrussldb.sql changes the expected 30.
        Assert.Equal(30L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = DATABASE()")))
        ' The row MainForm_Shown reads for the typed login ID.
        Assert.Equal(1L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM users WHERE login_id = 'citrustest' AND admin AND NOT closed AND NOT blocked")))
    End Sub

    <Fact>
    Public Sub ClientKeepsItsOwnModifiedDateAndUsers()
        TestDb.Reset()
        ' The insert names none of idusers_add, idusers_last or date_modified, so the database
        ' fills them: both user columns take idusers (4), and the date is today, which the
        ' comparison inside CONCAT renders as 1.
        TestDb.Exec("INSERT INTO client (idproject, client_code, account_name, idusers) VALUES (1, '0100', 'NEW, MEMBER', 4)")
        Assert.Equal("4 4 1", TestDb.Scalar("SELECT CONCAT(idusers_add, ' ', idusers_last, ' ', date_modified = CURRENT_DATE) FROM client WHERE client_code = '0100'"))
        ' Clearing the date first means the next update must set it again for the 1 to come back;
        ' that update moves idusers_last to 1 while idusers_add keeps 4.
        TestDb.Exec("UPDATE client SET date_modified = NULL WHERE client_code = '0100'")
        TestDb.Exec("UPDATE client SET account_name = 'NEW, NAME', idusers = 1 WHERE client_code = '0100'")
        Assert.Equal("4 1 1", TestDb.Scalar("SELECT CONCAT(idusers_add, ' ', idusers_last, ' ', date_modified = CURRENT_DATE) FROM client WHERE client_code = '0100'"))
    End Sub

    <Fact>
    Public Sub SLAccountsAdapterReadsTheProjectsMemberAccounts()
        TestDb.Reset()
        Dim ds As New SLAccountsDataSet
        Dim ta As New SLAccountsDataSetTableAdapters.gl4TableAdapter
        ' The second argument is the project; Fill returns the row count, and the debit flag is
        ' set on the loan receivable but not on savings deposits.
        Assert.Equal(4, ta.Fill(ds.gl4, 1))
        Assert.Equal({"1-03-001 - LOANS RECEIVABLE - REGULAR", "1-03-002 - LOANS RECEIVABLE - EMERGENCY", "2-01-001 - SAVINGS DEPOSITS", "3-01-001 - SHARE CAPITAL"},
                     ds.gl4.Select(Function(r) r.display_account).ToArray())
        Assert.True(ds.gl4(0).debit)
        Assert.False(ds.gl4(2).debit)
    End Sub

    <Fact>
    Public Sub MemberLookupFindsTheMemberCodeInItsProject()
        TestDb.Reset()
        Dim ds As New MemberLookupDataSet
        Dim ta As New MemberLookupDataSetTableAdapters.clientTableAdapter
        ta.FillByMemCode(ds.client, "0001", 2)
        Assert.Equal("GARCIA, ANA D.", ds.client.Single().account_name)
        Assert.Equal(0, ta.FillByMemCode(ds.client, "0003", 2))
    End Sub

End Class
