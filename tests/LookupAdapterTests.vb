Public Class LookupAdapterTests

    Private Shared Function Column(ByVal t As DataTable, ByVal sColumn As String) As String
        Return String.Join("|", t.Rows.Cast(Of DataRow)().Select(Function(r) r(sColumn).ToString()))
    End Function

    <Fact>
    Public Sub AccountListsHoldTheProjectsAccountsWithOneCaptionFormat()
        TestDb.Reset()
        Dim acc As New AccountsDataSet, bank As New BankAccountsDataSet, sav As New SavingsAccountsDataSet, loans As New LoanAccountsDataSet
        Dim taAcc As New AccountsDataSetTableAdapters.gl4TableAdapter, taBank As New BankAccountsDataSetTableAdapters.gl4TableAdapter
        Dim taSav As New SavingsAccountsDataSetTableAdapters.gl4TableAdapter, taLoans As New LoanAccountsDataSetTableAdapters.gl4TableAdapter

        Assert.Equal(9, taAcc.Fill(acc.gl4, 1))
        Assert.Equal("1 1-01-002 - CASH IN BANK", taBank.Fill(bank.gl4, 1) & " " & Column(bank.gl4, "display_account"))
        ' The debit/credit slots match the savings and loan lists by caption (MainForm.6.vb).
        taSav.Fill(sav.gl4, 1)
        taLoans.Fill(loans.gl4, 1)
        Assert.Equal("2-01-001 - SAVINGS DEPOSITS|3-01-001 - SHARE CAPITAL", Column(sav.gl4, "display_account"))
        Assert.Equal("1-03-001 - LOANS RECEIVABLE - REGULAR|1-03-002 - LOANS RECEIVABLE - EMERGENCY", Column(loans.gl4, "display_account"))
        For Each s In Column(sav.gl4, "display_account").Split("|"c).Concat(Column(loans.gl4, "display_account").Split("|"c))
            Assert.Contains(s, Column(acc.gl4, "display_account").Split("|"c))
        Next
        Assert.Equal("5 6", loans.gl4(0).interest & " " & loans.gl4(0).fines)

        ' The other project's lists hold its own accounts only.
        taAcc.Fill(acc.gl4, 2)
        Assert.Equal("1-01-001 - CASH ON HAND|1-03-001 - LOANS RECEIVABLE - REGULAR|2-01-001 - SAVINGS DEPOSITS|4-01-001 - INTEREST INCOME - LOANS", Column(acc.gl4, "display_account"))
        Assert.Equal(0, taBank.Fill(bank.gl4, 2))
        taSav.Fill(sav.gl4, 2)
        taLoans.Fill(loans.gl4, 2)
        Assert.Equal("13 11", Column(sav.gl4, "idgl4") & " " & Column(loans.gl4, "idgl4"))
    End Sub

    <Fact>
    Public Sub StartUpListsReadTheirTables()
        TestDb.Reset()
        Dim proj As New ProjectsDataSet
        Call New ProjectsDataSetTableAdapters.projectTableAdapter().Fill(proj.project)
        Assert.Equal("MAIN OFFICE|BRANCH OFFICE", Column(proj.project, "project_name"))
        Dim cat As New CategoryDataSet, typ As New ClientTypesDataSet, grp As New ClientGroupsDataSet, clu As New ClientClustersDataSet
        Dim br As New ClientBranchesDataSet, rnk As New ClientRanksDataSet, gen As New GendersDataSet, cs As New CivilStatusDataSet
        Call New CategoryDataSetTableAdapters.client_categoryTableAdapter().Fill(cat.client_category)
        Call New ClientTypesDataSetTableAdapters.client_typeTableAdapter().Fill(typ.client_type)
        Call New ClientGroupsDataSetTableAdapters.group_areaTableAdapter().Fill(grp.group_area)
        Call New ClientClustersDataSetTableAdapters.clusterTableAdapter().Fill(clu.cluster)
        Call New ClientBranchesDataSetTableAdapters.client_branchTableAdapter().Fill(br.client_branch)
        Call New ClientRanksDataSetTableAdapters.rankTableAdapter().Fill(rnk.rank)
        Call New GendersDataSetTableAdapters.genderTableAdapter().Fill(gen.gender)
        Call New CivilStatusDataSetTableAdapters.civil_statusTableAdapter().Fill(cs.civil_status)
        Assert.Equal("REGULAR|ASSOCIATE INDIVIDUAL|GROUP NORTH|SOUTH CLUSTER A|CLUSTER B 1|2 MAIN|EAST RANK AND FILE|SUPERVISOR MALE|FEMALE SINGLE|MARRIED|WIDOWED",
                     String.Join(" ", Column(cat.client_category, "client_category"), Column(typ.client_type, "client_type"), Column(grp.group_area, "group_area"),
                                 Column(clu.cluster, "cluster"), Column(clu.cluster, "idgroup_area"), Column(br.client_branch, "client_branch"),
                                 Column(rnk.rank, "rank"), Column(gen.gender, "gender"), Column(cs.civil_status, "civil_status")))

        Dim mop As New ModePaymentDataSet, dt As New DocTypesDataSet, ldt As New LoanDocTypeDataSet, col As New CollectorsDataSet
        Call New ModePaymentDataSetTableAdapters.modepaymentTableAdapter().Fill(mop.modepayment)
        Call New DocTypesDataSetTableAdapters.doc_typeTableAdapter().Fill(dt.doc_type)
        Call New LoanDocTypeDataSetTableAdapters.doc_typeTableAdapter().Fill(ldt.doc_type)
        Call New CollectorsDataSetTableAdapters.collectorTableAdapter().Fill(col.collector)
        ' SetMOPComboBox starts on index 2; the voucher kind is read off doc_display's first two letters.
        Assert.Equal("SEMI-MONTHLY", mop.modepayment(2).modepayment)
        Assert.Equal("JV - JOURNAL VOUCHER", dt.doc_type(2).doc_display)
        Assert.Equal(8, dt.doc_type.Count)
        Assert.Equal("LOAN APPLICATION", ldt.doc_type.FindByiddoc_type(8).description)
        Assert.Equal("1 MENDOZA, RAMON LUNA", col.collector(0).idcollector & " " & col.collector(0).collector_display)
    End Sub

    <Fact>
    Public Sub LoginIdFindsItsOwnUsersRow()
        TestDb.Reset()
        Dim ds As New UserLookupDataSet
        Dim ta As New UserLookupDataSetTableAdapters.usersTableAdapter
        ' What MainForm_Shown checks, in its order: closed, blocked, admin, then idusers.
        For Each c In {"citrustest 1 False False True", "citrusclosed 2 True False True", "citrusblocked 3 False True True", "citrusclerk 4 False False False"}
            Dim sLogin As String = c.Split(" "c)(0)
            Assert.Equal(1, ta.Fill(ds.users, sLogin))
            Dim r = ds.users(0)
            Assert.Equal(c, String.Join(" ", sLogin, r.idusers, r.closed, r.blocked, r.admin))
        Next
        Assert.Equal(0, ta.Fill(ds.users, "nobody"))
    End Sub

    <Fact>
    Public Sub DocNumberUpdateMarksItUsedAndTheRefilledListStartsAtTheNext()
        TestDb.Reset()
        Dim ds As New DocNumDataSet
        Dim ta As New DocNumDataSetTableAdapters.doc_numTableAdapter
        ta.Fill(ds.doc_num, 1, 7, 0)
        Assert.Equal("AR-0003|AR-0004|AR-0005", Column(ds.doc_num, "doc_num"))
        Dim iDocNum As Integer = ds.doc_num(0).iddoc_num
        Assert.Equal(1, ta.Update(iDocNum))
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT used FROM doc_num WHERE iddoc_num = " & iDocNum)))
        ta.Fill(ds.doc_num, 1, 7, iDocNum)
        Assert.Equal("AR-0004|AR-0005", Column(ds.doc_num, "doc_num"))
        ta.Fill(ds.doc_num, 2, 7, 0)
        Assert.Equal("23", Column(ds.doc_num, "iddoc_num"))
        ' The loan application numbers list the same way (LoanDocTypeComboBox).
        Dim loanNums As New LoanDocNumDataSet
        Call New LoanDocNumDataSetTableAdapters.doc_numTableAdapter1().Fill(loanNums.doc_num, 1, 8, 0)
        Assert.Equal("LA-0002|LA-0003|LA-0004", Column(loanNums.doc_num, "doc_num"))
    End Sub

    <Fact>
    Public Sub MemberDialogListsEveryMember()
        TestDb.Reset()
        Dim ds As New ClientLookupDataSet
        Assert.Equal(5, New ClientLookupDataSetTableAdapters.clientTableAdapter().Fill(ds.client))
        Assert.Equal("REYES, PEDRO C.", ds.client.FindByidclient(3).account_name)
        Assert.True(ds.client.FindByidclient(3).closed)
    End Sub

End Class
