Imports System.Data.SQLite
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

' The jobs Import Loan and Interest Beginning Balances (by member and by Loan ID), Clear All Loan
' Interest Balances, Set Loan Charges Type Only, Update Restructured Loans, Import Amortizations,
' the salary-deduction accounts, READ / CREATE Account Ref. Nos. and Import Loan Co-Makers,
' clicked on the running program, past the licence gate, logged in on the tests' database;
' workbooks made here: sheet "Data", rows from 2, Date values as short-date cells.
Public Class LoanJobsTests

    ''' <summary>
    ''' Builds sheet "Data" from rows of mixed values, where each value's type picks the cell kind,
    ''' so a test can give a number either as a numeric cell or as text such as "2,000.00".
    ''' </summary>
    Private Shared Function Workbook(ParamArray rows As Object()()) As String
        Dim wb As New XSSFWorkbook()
        Dim ws As ISheet = wb.CreateSheet("Data")
        Dim dt As ICellStyle = wb.CreateCellStyle()
        ' Built-in format 14 is Excel's short-date format; without it a date cell would show as a
        ' plain serial number.
        dt.DataFormat = 14
        For r As Integer = 0 To rows.Length - 1
            ' Array r lands on sheet row r + 1, so data starts on spreadsheet row 2, the start row
            ' that Start sets.
            Dim row As IRow = ws.CreateRow(r + 1)
            For c As Integer = 0 To rows(r).Length - 1
                Dim v As Object = rows(r)(c)
                ' A Nothing value leaves the cell uncreated, so the program reads it as blank.
                If v Is Nothing Then Continue For
                If TypeOf v Is Date Then
                    row.CreateCell(c).SetCellValue(CDate(v))
                    row.GetCell(c).CellStyle = dt
                ElseIf TypeOf v Is String Then
                    row.CreateCell(c).SetCellValue(CStr(v))
                Else
                    ' Any other value, such as an Integer or a Double, must convert to Double here
                    ' and becomes a numeric cell.
                    row.CreateCell(c).SetCellValue(CDbl(v))
                End If
            Next
        Next
        Dim sPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Using fs As New FileStream(sPath, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Return sPath
    End Function

    ' The program on project MAIN OFFICE with rows 2..nLastRow of the workbook chosen, member
    ' code in A and name in B.
    Private Shared Function Start(sPath As String, nLastRow As Integer) As MainForm
        Dim f As MainForm = StartMainForm()
        RunUi(Sub()
                  f.SelProjectComboBox.SelectedIndex = f.SelProjectComboBox.FindStringExact("MAIN OFFICE")
                  f.ExcelFileTextBox.Text = sPath
                  f.WorksheetNameTextBox.Text = "Data"
                  f.StartDataRowTextBox.Text = "2"
                  ' nLastRow is the last spreadsheet row and is inclusive: three data rows end at
                  ' 4.
                  f.EndDataRowTextBox.Text = nLastRow.ToString
                  f.MemberCodeTextBox.Text = "A" : f.MemberNameTextBox.Text = "B"
                  f.SearchByEmpNoCheckBox.Checked = False : f.SearchByMemNameCheckBox.Checked = False
              End Sub)
        ' Messages from startup and setup are dropped, so each test's assertions see only what its
        ' own clicks show.
        Messages.Clear()
        Return f
    End Function

    Private Shared Function Row(sql As String) As String
        ' A CONCAT_WS or GROUP_CONCAT result comes back as one string, which the tests compare
        ' whole.
        Return CStr(TestDb.Scalar(sql))
    End Function

    ' Loan 2: member 0002 on 1-03-001 granted 2024-02-01, 6,000.00; loan 3 of BRANCH OFFICE.
    Private Shared Sub AddLoans()
        ' Loan 2 uses doc number 18 on account 4; loan 3 belongs to project 2, and its 500 and 40
        ' balances show in the clear test that project 1's jobs leave it alone.
        TestDb.Exec("INSERT INTO loan (idloan, idproject, iddoc_num, idgl4, idclient, date_granted, first_paydate, maturity, loan_amount, loan_balance, interest_forward, terms, interest_rate, idmodepayment) VALUES " &
                    "(2, 1, 18, 4, 2, '2024-02-01', '2024-03-01', '2024-08-01', 6000, 6000, 0, 6, 12, 4), (3, 2, 24, 11, 4, '2024-01-10', NULL, NULL, 500, 500, 40, 6, 12, 4)")
    End Sub

    <Fact>
    Public Sub ImportLoanAndInterestBalancesUpdatesTheLoanFoundAndAddsOneWhereNone()
        ' Three rows with end row 4: 0001 has loan 1, 0002 has no loan on the chosen account, and
        ' 0009 is not a member. Row 2 gives its balance as text with a thousands separator and its
        ' interest as a dash.
        Dim f = Start(Workbook({"0001", "DELA CRUZ", 5000, 300}, {"0002", "SANTOS", "2,000.00", "-"}, {"0009", "NOBODY", 10, 10}), 4)
        RunUi(Sub()
                  f.LIBLoanAcctColTextBox.Text = "C" : f.LIBIntRecvColTextBox.Text = "D"
                  f.LIBDateGrantedDateTimePicker.Value = #6/30/2024#
                  ' FindString matches by prefix, so the item that starts with the account code is
                  ' chosen.
                  f.LIBLoanAcctComboBox.SelectedIndex = f.LIBLoanAcctComboBox.FindString("1-03-001")
              End Sub)
        Click(f.LIBImportLoanIntBalancesButton)
        Assert.Equal("Importing of Loan and Interest Beg. Balances completed successfully!", Messages.Last())
        ' Loan 1, found by member and account, is overwritten with the sheet's 5000 and 300.
        Assert.Equal("5000.00 300.00", Row("SELECT CONCAT_WS(' ', loan_balance, interest_forward) FROM loan WHERE idloan = 1"))
        ' The new loan for member 0002 takes doc number 18, now marked used, along with account 3,
        ' the picker's date as its grant date and charges type 1; "2,000.00" reads as 2000.00 and
        ' "-" as 0.00.
        Assert.Equal("1 18 3 2000.00 0.00 2024-06-30 1 1", Row("SELECT CONCAT_WS(' ', idproject, iddoc_num, idgl4, loan_balance, interest_forward, date_granted, idloan_charges_type, (SELECT used FROM doc_num WHERE iddoc_num = 18)) FROM loan WHERE idclient = 2"))
        ' The count is loan 1 plus the one added; 0009 added nothing.
        Assert.Equal(2L, TestDb.Scalar("SELECT COUNT(*) FROM loan"))
        ' The count is 2 although three rows were read, which leaves out the unknown 0009.
        Assert.Equal("2", f.MembersCountLabel.Text)
    End Sub

    <Fact>
    Public Sub ImportLoanBalancesWithNoLoanAccountPickedAsksForOne()
        Dim f = Start(Workbook({"0002", "SANTOS", 2000, 0}), 2)
        RunUi(Sub()
                  f.LIBLoanAcctColTextBox.Text = "C" : f.LIBIntRecvColTextBox.Text = "D"
                  ' Index 0 counts as no account picked.
                  f.LIBLoanAcctComboBox.SelectedIndex = 0
              End Sub)
        Click(f.LIBImportLoanIntBalancesButton)
        Assert.Equal({"Please select a Loan Account first!"}, Messages)
        ' The refusal comes before any row is read, so the loan count stays at 1.
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM loan"))
    End Sub

    <Fact>
    Public Sub ImportBalancesByLoanIDUpdatesEachLoanNamed()
        ' Column A holds loan IDs: loan 1, an ID 0 that names no loan, and loan 2 with a dash and
        ' an empty cell.
        Dim f = Start(Workbook({1, "7,500.25", 150}, {0, 1, 1}, {2, "-", ""}), 4)
        RunUi(Sub()
                  f.LoanApplicationIDTextBox.Text = "A" : f.LoanBalColTextBox.Text = "B" : f.InterestBalColTextBox.Text = "C"
              End Sub)
        ' Loan 2 is added after the form is set up but before the click, so the job finds it.
        AddLoans()
        Click(f.ImportByLoanIDButton)
        Assert.Equal("Importing of Loan and Interest Beg. Balances completed successfully!", Messages.Last())
        ' "7,500.25" reads as 7500.25, and for loan 2 both the dash and the empty cell become
        ' 0.00; the row with ID 0 does not stop the job.
        Assert.Equal("7500.25 150.00 0.00 0.00", Row("SELECT CONCAT_WS(' ', a.loan_balance, a.interest_forward, b.loan_balance, b.interest_forward) FROM loan a, loan b WHERE a.idloan = 1 AND b.idloan = 2"))
    End Sub

    <Fact>
    Public Sub ClearLoanBalancesZeroesTheProjectsLoansOnlyAfterYes()
        Dim f = Start(Workbook(), 2)
        AddLoans()
        ' YesNo prompts get No and every other message gets OK, so the clear is declined.
        Answer = Function(t, b) If(b = MessageBoxButtons.YesNo, DialogResult.No, DialogResult.OK)
        Try
            Click(f.ClearLoanIntBalsButton)
        Finally
            ' The handler is restored in Finally, so a failing click cannot leave later prompts
            ' answered No.
            Answer = AddressOf DefaultAnswer
        End Try
        ' After the No, loan 1 still has its 8000.00 balance.
        Assert.Equal("8000.00", Row("SELECT loan_balance FROM loan WHERE idloan = 1"))
        ' With the default answer back in place, the clear goes ahead this time.
        Click(f.ClearLoanIntBalsButton)
        Assert.Equal("Clear Loans/Interest Beg. Balances completed successfully!", Messages.Last())
        ' Project 1's loans (1 and 2) now sum to zero balance and interest, while project 2's loan
        ' 3 keeps 500.00 and 40.00.
        Assert.Equal("0.00 0.00 500.00 40.00", Row("SELECT CONCAT_WS(' ', SUM(IF(idproject = 1, loan_balance, 0)), SUM(IF(idproject = 1, interest_forward, 0)), SUM(IF(idproject = 2, loan_balance, 0)), SUM(IF(idproject = 2, interest_forward, 0))) FROM loan"))
    End Sub

    <Fact>
    Public Sub SetLoanChargesTypeGivesEachLoanItsAccountsType()
        Dim f = Start(Workbook(), 2)
        AddLoans()
        ' All three loans start without a charges type.
        TestDb.Exec("UPDATE loan SET idloan_charges_type = NULL")
        Click(f.SetLoanChargesTypeOnlyButton)
        Assert.Equal("Update of Loan Charges Type completed successfully!", Messages.Last())
        ' The term box is left showing 6 after the job.
        Assert.Equal("6", f.LoanTermTextBox.Text)
        Dim sTypes = "SELECT CONCAT_WS(' ', a.idloan_charges_type, b.idloan_charges_type, IFNULL(c.idloan_charges_type, 'NULL')) FROM loan a, loan b, loan c WHERE a.idloan = 1 AND b.idloan = 2 AND c.idloan = 3"
        ' Loans 1 and 2 get types 1 and 2 from their accounts, while loan 3 of the other project
        ' stays NULL.
        Assert.Equal("1 2 NULL", Row(sTypes))
        ' Two loans of the selected project were counted.
        Assert.Equal("2", f.TotalRecsLabel.Text)
        ' Under a day-first culture, loan 1 (granted on the 15th) is given its type too.
        TestDb.Exec("UPDATE loan SET idloan_charges_type = NULL")
        Messages.Clear()
        ClickUnder("en-GB", f.SetLoanChargesTypeOnlyButton)
        Assert.Equal("Update of Loan Charges Type completed successfully!", Messages.Last())
        Assert.Equal("1 2 NULL", Row(sTypes))
    End Sub

    <Fact>
    Public Sub MarkRestructuredLoansSetsTheLoanOfEachRowAndReportsRowsNotFound()
        ' Spreadsheet rows 2 to 4 hold loan 1 of 0001, the unknown member 0009 and loan 2 of 0002,
        ' with grant dates as date cells.
        Dim f = Start(Workbook({"0001", "1-03-001", #1/15/2024#}, {"0009", "1-03-001", #1/15/2024#}, {"0002", "1-03-002", #2/1/2024#}), 4)
        AddLoans()
        RunUi(Sub()
                  f.txtColRLUpdMemCode.Text = "A" : f.txtColRLUpdLoanAcct.Text = "B" : f.txtColRLUpdDateGranted.Text = "C"
              End Sub)
        Click(f.UpdateRetructuredLoansButton)
        ' The job asks first, reports the unknown member by its spreadsheet row (3), and then
        ' succeeds.
        Assert.Equal({"This will Update Restructured Loans from Excel File." & vbNewLine & vbNewLine & "Do you want to continue?",
                      "Row = 3  -  Member Not Found!  Code = 0009",
                      "Updating Restructured Loans completed successfully!"}, Messages)
        ' Loans 1 and 2 are flagged restructured; loan 3 of the other project is not.
        Assert.Equal("1 1 0", Row("SELECT GROUP_CONCAT(restructured ORDER BY idloan SEPARATOR ' ') FROM loan"))
        ' Two rows updated loans; the row that was not found is not counted.
        Assert.Equal("2", f.LoanAppRecsAddedLabel.Text)
        ' Under a day-first culture, a loan granted on a day above 12 is found and marked too.
        TestDb.Exec("UPDATE loan SET restructured = 0")
        ' Here the date is a text cell written day first, unlike the date cells above.
        Dim sPath = Workbook({"0001", "1-03-001", "15/01/2024"})
        RunUi(Sub()
                  ' The new file has one data row, so the last row is 2.
                  f.ExcelFileTextBox.Text = sPath : f.EndDataRowTextBox.Text = "2"
              End Sub)
        Messages.Clear()
        ClickUnder("en-GB", f.UpdateRetructuredLoansButton)
        Assert.Equal("Updating Restructured Loans completed successfully!", Messages.Last())
        ' Only loan 1 is flagged this time, because the sheet names only that loan.
        Assert.Equal("1 0 0", Row("SELECT GROUP_CONCAT(restructured ORDER BY idloan SEPARATOR ' ') FROM loan"))
    End Sub

    ' Loan 1 (12,000.00) paid 1,000 + 120 a month, a row of an unknown member, then loan 2
    ' (6,000.00) with its principal growing and no interest.
    <Fact>
    Public Sub ImportAmortizationsSavesEachLoanAndSkipsABadRow()
        ' g1 and g2 are the grant dates of loans 1 and 2, which the rows must match.
        Dim g1 = #1/15/2024#, g2 = #2/1/2024#
        ' Columns: A blank, then member code, loan account, payment date, principal, interest and
        ' grant date; five rows end at spreadsheet row 6.
        Dim f = Start(Workbook({"", "0001", "1-03-001", #2/15/2024#, 1000, 120, g1}, {"", "0001", "1-03-001", #3/15/2024#, 1000, 120, g1},
                               {"", "0009", "1-03-001", #3/15/2024#, 1000, 0, g1},
                               {"", "0002", "1-03-002", #3/1/2024#, 500, 0, g2}, {"", "0002", "1-03-002", #4/1/2024#, 600, 0, g2}), 6)
        AddLoans()
        Click(f.ImportAmortExcelButton)
        ' The first message is skipped; after it, only the unknown member is reported, followed by
        ' success.
        Assert.Equal({"Member Not Found!  Code = 0009", "Import Amortizations completed successfully!"}, Messages.Skip(1))
        ' Pay order 0 sits on the grant date with the full 12000.00 balance and no amount. Each
        ' payment is 1000 + 120 = 1120.00 and lowers the balance by the 1000 principal: 12000,
        ' 11000, 10000.
        Assert.Equal("0 2024-01-15 0.00 12000.00|1 2024-02-15 1120.00 11000.00|2 2024-03-15 1120.00 10000.00",
                     Row("SELECT GROUP_CONCAT(CONCAT_WS(' ', pay_order, date_payment, amount, balance) ORDER BY pay_order SEPARATOR '|') FROM amort WHERE idloan = 1"))
        ' The loan takes the first row's amounts, the first payment date as first_paydate and the
        ' last as maturity; with interest, it is flagged add-on rather than diminishing.
        Assert.Equal("1120.00 1000.00 120.00 2024-02-15 2024-03-15 0 1 0",
                     Row("SELECT CONCAT_WS(' ', amortization, principal, interest, first_paydate, maturity, diminishing, addon, deducted) FROM loan WHERE idloan = 1"))
        ' Loan 2 has pay order 0 plus two payments. Its amortization is the first row's 500.00
        ' even though the second row is 600, maturity is its last date, and with no interest it is
        ' flagged diminishing and deducted.
        Assert.Equal("3 500.00 0.00 0.00 2024-04-01 1 0 1",
                     Row("SELECT CONCAT_WS(' ', (SELECT COUNT(*) FROM amort WHERE idloan = 2), amortization, principal, interest, maturity, diminishing, addon, deducted) FROM loan WHERE idloan = 2"))
        ' Under a day-first culture, loan 1 (granted on the 15th) is found and saved again.
        TestDb.Exec("DELETE FROM amort WHERE idloan = 1")
        ' Both dates are text written day first, and the row's grant date must still match loan
        ' 1's.
        Dim sPath = Workbook({"", "0001", "1-03-001", "15/02/2024", 1000, 120, "15/01/2024"})
        RunUi(Sub()
                  f.ExcelFileTextBox.Text = sPath : f.EndDataRowTextBox.Text = "2"
              End Sub)
        Messages.Clear()
        ClickUnder("en-GB", f.ImportAmortExcelButton)
        Assert.Equal({"Import Amortizations completed successfully!"}, Messages.Skip(1))
        ' The single row becomes pay order 1 after the opening row 0.
        Assert.Equal("0 2024-01-15 0.00 12000.00|1 2024-02-15 1120.00 11000.00",
                     Row("SELECT GROUP_CONCAT(CONCAT_WS(' ', pay_order, date_payment, amount, balance) ORDER BY pay_order SEPARATOR '|') FROM amort WHERE idloan = 1"))
    End Sub

    ' Each import, given a sheet name the workbook lacks, or a file that is no longer there,
    ' reports it and gives the buttons back.
    <Fact>
    Public Sub AWrongWorksheetNameOrAMissingFileLeavesTheButtonsEnabled()
        ' The workbook has only sheet "Data", so Sheet9 is missing from it.
        Dim f = Start(Workbook({"0001"}), 2)
        RunUi(Sub()
                  f.WorksheetNameTextBox.Text = "Sheet9"
                  ' Index 1 picks a loan account, so the balances import reaches the file instead
                  ' of stopping at its account check.
                  f.LIBLoanAcctComboBox.SelectedIndex = 1
              End Sub)
        ' The empty entry keeps the real workbook path from Start; the second entry names a file
        ' that does not exist.
        For Each sFile In {"", "/nonexistent/book.xlsx"}
            If sFile <> "" Then RunUi(Sub() f.ExcelFileTextBox.Text = sFile)
            For Each b In {f.LIBImportLoanIntBalancesButton, f.ImportByLoanIDButton, f.UpdateRetructuredLoansButton, f.ImportAmortExcelButton}
                Messages.Clear()
                Click(b)
                Assert.EndsWith("Please check the Worksheet Name you entered.", Messages.Last())
                ' The message must name the path given; for the empty entry, any message passes
                ' this check.
                Assert.Contains(sFile, Messages.Last())
                ' After the error, the Close, Import Excel and clicked buttons are enabled again
                ' and Cancel is hidden; the button's name labels any failure.
                RunUi(Sub() Assert.True(f.CloseButton.Enabled AndAlso f.ImportExcelButton.Enabled AndAlso b.Enabled AndAlso Not f.CancelButton.Visible, b.Name))
            Next
        Next
    End Sub

    ' Picks an item of a grid's combo cell as the user does: edit the cell, choose, leave it.
    Private Shared Sub Pick(g As DataGridView, nRow As Integer, nCol As Integer, sText As String)
        g.CurrentCell = g.Rows(nRow).Cells(nCol)
        ' False leaves the cell's content unselected; for a combo column, the editing control is a
        ' ComboBox.
        g.BeginEdit(False)
        Dim cb = DirectCast(g.EditingControl, ComboBox)
        ' FindString matches by prefix, so "2-01-001" picks the item that starts with that code.
        cb.SelectedIndex = cb.FindString(sText)
        ' Ending the edit commits the choice to the cell, as leaving the cell would.
        g.EndEdit()
    End Sub

    ' The list is kept in the SQLite file beside the program; the test empties it again.
    <Fact>
    Public Sub SalaryDeductionAccountsAreAddedPickedSavedAndDeleted()
        Dim f = Start(Workbook({"0001", "DELA CRUZ", 100, 20}), 2)
        Dim g = f.SalDedAcctsDataGridView
        Try
            ' The button and the menu item each add a row, giving rows 0 and 1.
            Click(f.AddSDAccountButton)
            RunUi(Sub() f.AddSDAccountToolStripMenuItem.PerformClick())
            RunUi(Sub()
                      ' Columns 2, 3 and 4 take the account, account type and Excel column; row 0
                      ' maps column C to savings and row 1 maps column D to interest.
                      Pick(g, 0, 2, "2-01-001") : Pick(g, 0, 3, "SAVINGS") : Pick(g, 0, 4, "C")
                      Pick(g, 1, 2, "4-01-001") : Pick(g, 1, 3, "INTEREST") : Pick(g, 1, 4, "D")
                  End Sub)
            Click(f.SaveSDAccountButton)
            ' The save succeeds but warns that the interest row has no loan account yet.
            Assert.Equal({"Changes Saved Successfully!", "Please select a Loan Account for the Interest Account!"}, Messages)
            ' Imported before a loan account is picked, the interest line carries none (0).
            RunUi(Sub()
                      f.SelDocTypeComboBox.SelectedIndex = f.SelDocTypeComboBox.FindStringExact("JV - JOURNAL VOUCHER")
                      ' A JV document type and its first document number are chosen.
                      f.SelDocNumComboBox.SelectedIndex = 0
                  End Sub)
            Messages.Clear()
            Click(f.ImportSDExcelButton)
            Assert.Equal("Import completed successfully!", Messages.Last())
            ' The interest line (index 1) carries loan account 0.
            RunUi(Sub() Assert.Equal(0, f.DataImportsDataSet.ExcelData(1).LoanAccountID))
            ' Column 6 holds the loan account.
            RunUi(Sub() Pick(g, 1, 6, "1-03-001"))
            Messages.Clear()
            RunUi(Sub() f.SaveSDAccountsToolStripMenuItem.PerformClick())
            Assert.Equal({"Changes Saved Successfully!"}, Messages)
            ' Account IDs 7 and 5 are the picked codes, and only the interest row has loan account
            ' 3.
            Assert.Equal("7 SAVINGS C 0|5 INTEREST D 3", SDAccounts())
            ' A placeholder row, added and not filled, is left out of the import.
            Click(f.AddSDAccountButton)
            Messages.Clear()
            Click(f.ImportSDExcelButton)
            Assert.Equal("Import completed successfully!", Messages.Last())
            ' Each member line credits its column's amount (100 to savings, and 20 to interest
            ' with loan account 3), and two lines without a member code debit the same 100 and 20,
            ' so debits and credits both total 120.
            RunUi(Sub() Assert.Equal("0001 2-01-001 0 100 0|0001 4-01-001 0 20 3| 2-01-001 100 0 0| 4-01-001 20 0 0",
                                     String.Join("|", f.DataImportsDataSet.ExcelData.Select(Function(r) String.Join(" ", r.MemCode, r.AccountCode, r.Debit, r.Credit, r.LoanAccountID)))))
            ' Delete asks first: No keeps the row, Yes deletes the current one.
            Answer = Function(t, b) If(b = MessageBoxButtons.YesNo, DialogResult.No, DialogResult.OK)
            ' Answered No, the savings row stays.
            Click(f.DeleteSDAccountButton)
            Answer = AddressOf DefaultAnswer
            Assert.Equal("Delete this Account record?", Messages.Last())
            ' Makes row 0, the savings row, current for the delete answered Yes.
            RunUi(Sub() g.CurrentCell = g.Rows(0).Cells(2))
            Click(f.DeleteSDAccountButton)
            ' What remains is the interest account and the unfilled row, saved with account 0 and
            ' an empty type and column.
            Assert.Equal("5 INTEREST D 3|0   0", SDAccounts())
        Finally
            Answer = AddressOf DefaultAnswer
            ' The SDAccounts table in the SQLite settings file is emptied whatever the outcome, so
            ' the next run starts with no accounts.
            Using cn As New SQLiteConnection(CitrusExcelTransactionImporter.My.MySettings.Default.CitrusImporterSalDedSettingsDBConnectionString)
                cn.Open()
                Call New SQLiteCommand("DELETE FROM SDAccounts", cn).ExecuteNonQuery()
            End Using
        End Try
    End Sub

    Private Shared Function SDAccounts() As String
        Using cn As New SQLiteConnection(CitrusExcelTransactionImporter.My.MySettings.Default.CitrusImporterSalDedSettingsDBConnectionString)
            cn.Open()
            ' IFNULL turns a missing loan account into 0, and rows come in SDAcctID order, the
            ' order they were added.
            Dim rd = New SQLiteCommand("SELECT AccountID, AccountType, ExcelColumn, IFNULL(LoanAccountID, 0) FROM SDAccounts ORDER BY SDAcctID", cn).ExecuteReader()
            Dim rows As New List(Of String)
            While rd.Read()
                rows.Add(String.Join(" ", rd(0), rd(1), rd(2), rd(3)))
            End While
            Return String.Join("|", rows)
        End Using
    End Function

    ' Savings lines of member 0001 (register 1) and 0002 (none) on 2-01-001, one of 0002 on
    ' share capital.
    Private Shared Sub AddTranLines()
        TestDb.Exec("INSERT INTO tran (idtran, idproject, iddoc_num, iddoc_type, doc_date) VALUES (1, 1, 7, 3, '2024-03-01');" &
                    "INSERT INTO trandet (idtrandet, idtran, idgl4, idclient, credit) VALUES (1, 1, 7, 1, 100), (2, 1, 7, 2, 50), (3, 1, 8, 2, 25)")
    End Sub

    <Fact>
    Public Sub AccountRefsListTheLinesWithoutOneAndCreateThem()
        Dim f = Start(Workbook(), 2)
        AddTranLines()
        RunUi(Sub() f.SelSLAcctComboBox.SelectedIndex = f.SelSLAcctComboBox.FindString("2-01-001"))
        Click(f.ReadTxnNoAccRefsButton)
        Assert.Equal("2", f.TotRecLabel.Text)
        Click(f.CreateAccRefsButton)
        ' Creation shows no message when it succeeds.
        Assert.Empty(Messages)
        ' With every listed line given a reference, none are left.
        Assert.Equal("0", f.TotRecLabel.Text)
        Assert.Equal("1 1|2 3", Row("SELECT GROUP_CONCAT(CONCAT_WS(' ', idtrandet, idaccount_register) ORDER BY idtrandet SEPARATOR '|') FROM trandet_account"))
        ' The new register is for member 2 on account 7 in project 1, and it takes doc number 14,
        ' now marked used.
        Assert.Equal("1 14 7 2 1", Row("SELECT CONCAT_WS(' ', idproject, iddoc_num, idgl4, idclient, (SELECT used FROM doc_num WHERE iddoc_num = 14)) FROM account_register WHERE idaccount_register = 3"))
    End Sub

    <Fact>
    Public Sub CreateAccountRefsStopsAtTheFirstDatabaseError()
        Dim f = Start(Workbook(), 2)
        AddTranLines()
        ' The trigger makes every insert into trandet_account fail with the text 'refused'.
        TestDb.Exec("CREATE TRIGGER refuse BEFORE INSERT ON trandet_account FOR EACH ROW SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'refused'")
        RunUi(Sub() f.SelSLAcctComboBox.SelectedIndex = f.SelSLAcctComboBox.FindString("2-01-001"))
        Click(f.ReadTxnNoAccRefsButton)
        Click(f.CreateAccRefsButton)
        ' The error is shown only once, so the job stopped at the first failing line.
        Assert.Equal({"refused"}, Messages)
        ' Both buttons are usable again after the failure.
        RunUi(Sub() Assert.True(f.CreateAccRefsButton.Enabled AndAlso f.ReadTxnNoAccRefsButton.Enabled))
        ' The list still shows both lines, since none was linked.
        Assert.Equal("2", f.TotRecLabel.Text)
    End Sub

    ' Mono has no OleDb and the dBase folder is a fixed Windows path: the job asks, then shows
    ' its own error, and reports no success.
    <Fact>
    Public Sub ImportCoMakersAsksThenShowsItsConnectionError()
        Dim f = Start(Workbook(), 2)
        Click(f.SJCImportComakersButton)
        ' The first message is the confirmation prompt, and the job goes on past it.
        Assert.Equal("You are now ready to Import LANNELIO Co-Makers!" & vbNewLine & "Continue with Importing Co-Makers?", Messages(0))
        Assert.StartsWith("Error while connecting to database.", Messages(1))
        ' There are exactly two messages, so no success text followed the error.
        Assert.Equal(2, Messages.Count)
        ' Close is enabled again after the error.
        RunUi(Sub() Assert.True(f.CloseButton.Enabled))
    End Sub

End Class
