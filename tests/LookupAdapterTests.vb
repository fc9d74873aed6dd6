Public Class LookupAdapterTests

    Private Shared Function Column(ByVal t As DataTable, ByVal sColumn As String) As String
        Return String.Join("|", t.Rows.Cast(Of DataRow)().Select(Function(r) r(sColumn).ToString()))
    End Function

    ' The cash in bank list (SelCIBAcctComboBox, MainForm.5.vb and MainForm.7.vb) holds the
    ' project's bank accounts only; a project without one lists none.
    <Fact>
    Public Sub BankAccountListHoldsTheProjectsBankAccountsOnly()
        TestDb.Reset()
        Dim bank As New BankAccountsDataSet
        Dim taBank As New BankAccountsDataSetTableAdapters.gl4TableAdapter
        Assert.Equal("1 1-01-002 - CASH IN BANK", taBank.Fill(bank.gl4, 1) & " " & Column(bank.gl4, "display_account"))
        Assert.Equal(0, taBank.Fill(bank.gl4, 2))
    End Sub

End Class
