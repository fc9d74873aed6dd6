Imports System.IO
Imports System.Data.SQLite
Imports CitrusExcelTransactionImporter.My

Public Class TxnAdapterTests

    ' As the posting jobs (8.vb, 11.vb, 17.vb): the first loan returned that was granted on or
    ' before the date; with none, the first row read stays.
    Private Shared Function LoanOnOrBefore(ByVal t As LoanRefNoDataSet.loanDataTable, ByVal d As Date) As UInteger
        Dim r = t.FirstOrDefault(Function(x) d >= x("date_granted"))
        Return If(r Is Nothing, t(0).idloan, r.idloan)
    End Function

    <Fact>
    Public Sub LoanLookupTakesTheLatestLoanOnOrBeforeTheDateOrTheExactDate()
        TestDb.Reset()
        ' A later loan of the same member on the same loan account, and one on another account.
        TestDb.Exec("INSERT INTO loan (idloan, idproject, iddoc_num, idgl4, idclient, date_granted, first_paydate, loan_amount, loan_balance, terms, diminishing) VALUES " &
                    "(2, 1, 18, 3, 1, '2024-06-01', '2024-07-01', 5000, 4500, 6, 1), (3, 1, 19, 4, 1, '2024-03-01', '2024-04-01', 900, 900, 3, 0)")
        Dim ds As New LoanRefNoDataSet
        Dim ta As New LoanRefNoDataSetTableAdapters.loanTableAdapter
        Assert.Equal(2, ta.Fill(ds.loan, 1, 3, 1))
        Assert.Equal(2UI, LoanOnOrBefore(ds.loan, #12/1/2024#))
        Assert.Equal(1UI, LoanOnOrBefore(ds.loan, #3/1/2024#))
        Assert.Equal(4500D, CDec(ds.loan(0)("loan_balance")))

        ' As the amortization jobs (14.vb, 16.vb): only an exact date_granted matches, then the
        ' loan's terms are read by id and project.
        Dim exact = ds.loan.FirstOrDefault(Function(x) #1/15/2024# = x("date_granted"))
        Assert.Equal(1UI, exact.idloan)
        Assert.Null(ds.loan.FirstOrDefault(Function(x) #1/16/2024# = x("date_granted")))
        Dim app As New LoanAppDataSet
        Dim taApp As New LoanAppDataSetTableAdapters.loanTableAdapter
        taApp.Fill(app.loan, exact.idloan, 1)
        Assert.Equal(12000D, app.loan(0).loan_amount)
        Assert.Equal(#2/15/2024#, app.loan(0).first_paydate)
        Assert.Equal(0, taApp.Fill(app.loan, exact.idloan, 2))
    End Sub

    <Fact>
    Public Sub AccountRegisterIsFoundByProjectAccountAndMember()
        TestDb.Reset()
        Dim ds As New AcctRegsDataSet
        Dim ta As New AcctRegsDataSetTableAdapters.account_registerTableAdapter
        ta.Fill(ds.account_register, 1, 8, 1)
        Assert.Equal(2UI, ds.account_register.Single().idaccount_register)
        Assert.Equal(0, ta.Fill(ds.account_register, 1, 7, 2))
        Assert.Equal(0, ta.Fill(ds.account_register, 2, 7, 1))
    End Sub

    <Fact>
    Public Sub PostedLinesAreReadBackAndThoseWithoutAnAccountReferenceListed()
        TestDb.Reset()
        ' A posted JV: two savings lines (one already linked to its register) and a G/L line.
        TestDb.Exec("INSERT INTO tran (idtran, idproject, iddoc_num, iddoc_type, doc_date, posted) VALUES (1, 1, 7, 3, '2024-02-01', 1);" &
                    "INSERT INTO trandet (idtrandet, idtran, idgl4, idclient, debit, credit) VALUES (1, 1, 7, 1, 0, 100), (2, 1, 7, 2, 0, 50), (3, 1, 1, NULL, 150, 0);" &
                    "INSERT INTO trandet_account (idtrandet, idaccount_register) VALUES (1, 1)")
        Dim tr As New TransDataSet
        Call New TransDataSetTableAdapters.tranTableAdapter().Fill(tr.tran, 1)
        Assert.Equal("JV JV-0002 1", tr.tran(0).doc_type & " " & tr.tran(0).doc_num & " " & tr.tran(0).idtran1)
        Dim det As New TransDetDataSet
        Assert.Equal(3, New TransDetDataSetTableAdapters.trandetTableAdapter().Fill(det.trandet, 1))
        Assert.True(det.trandet(2).IsidclientNull())

        Dim ds As New TransNoAcctRefsDataSet
        Call New TransNoAcctRefsDataSetTableAdapters.trandetTableAdapter().Fill(ds.trandet, 7)
        Dim r = ds.trandet.Single()
        Assert.Equal("2 0002 JV JV-0002 50.00", r.idtrandet & " " & r.client_code & " " & r.doc_type & " " & r.doc_num & " " & r.credit)
    End Sub

    ' The file MainForm_Shown opens, copied to a folder of its own, named as it names it.
    Private Shared Function SDFile(ByVal bShipped As Boolean) As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "citrus-sd-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sDir)
        If bShipped Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CitrusImporterSalDedSettingsDB.dat"), Path.Combine(sDir, "CitrusImporterSalDedSettingsDB.dat"))
        MySettings.Default.RunTimeSDAccountsDBConnectionString = "data source=" + sDir + "\CitrusImporterSalDedSettingsDB.dat"
        Return sDir
    End Function

    <Fact>
    Public Sub SDAccountsAdapterSavesAndReloadsARowOfTheShippedFile()
        Dim sDir As String = SDFile(True)
        Try
            ' As AddSDAccountButton: a blank row by SQL, then filled, edited and saved.
            Using cn As New SQLiteConnection(MySettings.Default.CitrusImporterSalDedSettingsDBConnectionString)
                cn.Open()
                Call New SQLiteCommand("INSERT INTO SDAccounts (AccountID, AccountName, AccountType, ExcelColumn) VALUES (0,'','','')", cn).ExecuteNonQuery()
            End Using
            Dim ds As New SDAccountsDataSet
            Dim ta As New SDAccountsDataSetTableAdapters.SDAccountsTableAdapter
            Assert.Equal(1, ta.Fill(ds.SDAccounts))
            ds.SDAccounts(0).AccountID = 7
            ds.SDAccounts(0).AccountType = "SAVINGS"
            ds.SDAccounts(0).ExcelColumn = "F"
            Assert.Equal(1, ta.Update(ds.SDAccounts))

            Dim ds2 As New SDAccountsDataSet
            Call New SDAccountsDataSetTableAdapters.SDAccountsTableAdapter().Fill(ds2.SDAccounts)
            Assert.Equal("7 SAVINGS F", ds2.SDAccounts(0).AccountID & " " & ds2.SDAccounts(0).AccountType & " " & ds2.SDAccounts(0).ExcelColumn)
        Finally
            Directory.Delete(sDir, True)
        End Try
    End Sub

    <Fact>
    Public Sub MissingSDAccountsFileGivesTheErrorCodeOfTheNotFoundMessage()
        Dim sDir As String = SDFile(False)
        Try
            Dim ds As New SDAccountsDataSet
            Dim ex = Assert.Throws(Of SQLiteException)(Sub() Call New SDAccountsDataSetTableAdapters.SDAccountsTableAdapter().Fill(ds.SDAccounts))
            Assert.Equal(1, ex.ErrorCode)
        Finally
            Directory.Delete(sDir, True)
        End Try
    End Sub

End Class
