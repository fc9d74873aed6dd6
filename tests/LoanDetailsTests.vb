Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

' The Import Loan Details tab's buttons, clicked on the running program, on a workbook the test makes
' and the tests' database (project 1: members 0001 and 0002, loan accounts 3 and 4, LA numbers 18-20
' unused, loan 1 of member 0001).
Public Class LoanDetailsTests

    ' Sheet "Loans" from row 2, one row per array: its cells from column A on.
    Private Shared Function MakeWorkbook(ParamArray rows As String()()) As String
        ' Every cell is written as a text value, so amounts, terms and dates reach the program as
        ' strings, not as numeric or date cells.
        Dim wb As New XSSFWorkbook()
        Dim ws As ISheet = wb.CreateSheet("Loans")
        For r As Integer = 0 To rows.Length - 1
            ' Array r goes to zero-based sheet row r + 1, so the first array lands on spreadsheet
            ' row 2, the start row PointAt gives.
            Dim row As IRow = ws.CreateRow(r + 1)
            For c As Integer = 0 To rows(r).Length - 1
                row.CreateCell(c).SetCellValue(rows(r)(c))
            Next
        Next
        ' A GUID name gives each call its own file in the temp folder, so one test's workbook
        ' cannot overwrite another's.
        Dim sPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Using fs As New FileStream(sPath, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Return sPath
    End Function

    ' The STEP 1 file, sheet, rows and member code column, the transaction date, and the loan
    ' document numbers from LA.
    Private Shared Sub PointAt(f As MainForm, sPath As String, nRows As Integer)
        f.TabControl1.SelectedTab = f.TabPage6
        f.ExcelFileTextBox.Text = sPath
        f.WorksheetNameTextBox.Text = "Loans"
        f.StartDataRowTextBox.Text = "2"
        ' The end row is inclusive: three arrays fill rows 2 to 4, so 1 + 3 = 4.
        f.EndDataRowTextBox.Text = CStr(1 + nRows)
        f.MemberCodeTextBox.Text = "A"
        f.TransDateTimePicker.Value = New Date(2026, 2, 27)
        ' Type 8 is the same iddoc_type the first test counts in doc_num after the import.
        f.LoanDocTypeComboBox.SelectedValue = CByte(8)
        ' Index 0 is the first listed number; in the first test the loans take 18 and then 19, the
        ' LA numbers the class comment calls unused.
        f.StartingLoanAppDocNoComboBox.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub ImportLoanDetailsAddsALoanPerFoundMemberAndSkipsOthers()
        Dim f As MainForm = ProgramHarness.StartMainForm()
        ' Member 9999 is not in the database, so only the first and third rows should become
        ' loans.
        Dim sPath As String = MakeWorkbook(
            {"0001", "12000", "EMER", "2026-03-02", "12", "12", "LR-7"},
            {"9999", "5000", "REG", "2026-03-02", "12", "12", "LR-8"},
            {"0002", "6000", "REG", "2026-03-09", "6", "12", ""})
        ProgramHarness.RunUi(Sub()
                                 PointAt(f, sPath, 3)
                                 f.LoanAmountColTextBox.Text = "B"
                                 f.LoanTypeColTextBox.Text = "C"
                                 ' As Setup Loan Types leaves them: one value per loan account, in order.
                                 f.LoanTypesValuesComboBox.Items.AddRange(New Object() {"REG", "EMER"})
                                 f.DateGrantedColTextBox.Text = "D"
                                 f.TermsValueColTextBox.Text = "E"
                                 f.IntRateColTextBox.Text = "F"
                                 f.LoanRefDocNoColTextBox.Text = "G"
                             End Sub)
        ProgramHarness.Click(f.ImportLoanDetailsButton)

        ' The unknown member is reported but does not stop the run, since the last message is
        ' still the success text.
        Assert.Contains(ProgramHarness.Messages, Function(m) m.Contains("Member Not Found!  Code = 9999"))
        Assert.Equal("Importing of Loan Details completed successfully!", ProgramHarness.Messages.Last())
        ' EMER is the second item, so member 0001's loan gets account 4, and REG gives 0002
        ' account 3. The totals fit add-on interest: 12000 at 12% over 12 months adds 1440 for
        ' 13440.00, and 6000 at 12% over 6 months adds 360 for 6360.00. Maturity is expected to
        ' equal the transaction date PointAt sets, and an empty reference cell becomes an empty
        ' doc_no.
        Assert.Equal("1|4|12000.00|13440.00|2026-03-02|2026-02-27|18|LR-7,2|3|6000.00|6360.00|2026-03-09|2026-02-27|19|",
                     TestDb.Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', idclient, idgl4, loan_amount, total_loan_amount, " &
                                   "date_granted, maturity, iddoc_num, IFNULL(doc_no, '')) ORDER BY idloan) FROM loan WHERE idloan > 1"))
        ' Number 17 was already used before the run; 18 and 19 are now marked used, one per added
        ' loan, and the skipped row spends none.
        Assert.Equal("17,18,19", TestDb.Scalar("SELECT GROUP_CONCAT(iddoc_num ORDER BY iddoc_num) FROM doc_num WHERE iddoc_type = 8 AND idproject = 1 AND used = 1"))
        ' The total counts every sheet row read, the skipped one included, while the added count
        ' covers only saved loans.
        Assert.Equal("3", f.LoanAppTotalRecsLabel.Text)
        Assert.Equal("2", f.LoanAppRecsAddedLabel.Text)
    End Sub

    ' Terms type and mode chosen in their Set... combos grey out their column boxes, so the combos
    ' decide, not the cells; the amortization columns fill the loan's amortization, principal and
    ' interest; and Create Amortization schedules as many payments as the import counted.
    <Fact>
    Public Sub ImportLoanDetailsTakesTheSetChoicesAndAmortizationColumnsAndCountsThePaymentsAsTheSchedule()
        Dim f As MainForm = ProgramHarness.StartMainForm()
        ' The loan tab's document type is its own list's and opens unselected.
        ProgramHarness.RunUi(Sub()
                                 f.TabControl1.SelectedTab = f.TabPage6
                                 ProgramHarness.WaitFor(Function() f.LoanDocTypeComboBox.Visible)
                                 ' Nothing has set the document type yet; PointAt picks value 8
                                 ' only later.
                                 Assert.Equal(-1, f.LoanDocTypeComboBox.SelectedIndex)
                             End Sub)
        ' Cells: member, amount, term value, term type, mode, then principal, interest and service
        ' fee amortization.
        Dim sPath As String = MakeWorkbook({"0002", "6000", "2", "YEAR", "WEEKLY", "200", "20", "5"})
        ProgramHarness.RunUi(Sub()
                                 PointAt(f, sPath, 1)
                                 f.LoanAmountColTextBox.Text = "B"
                                 f.TermsValueColTextBox.Text = "C"
                                 f.TermsTypeColTextBox.Text = "D"
                                 f.MOPColTextBox.Text = "E"
                                 f.PrincipalAmortAmtColTextBox.Text = "F"
                                 f.IntAmortAmtColTextBox.Text = "G"
                                 f.ServiceFeeAmortColTextBox.Text = "H"
                                 f.SetLoanTypeComboBox.SelectedIndex = 0
                                 ' Clearing first makes the MONTH pick a real change of index, so
                                 ' the combo's change handler runs even if MONTH was already
                                 ' selected.
                                 f.SetTermsTypeComboBox.SelectedIndex = -1
                                 f.SetTermsTypeComboBox.SelectedIndex = f.SetTermsTypeComboBox.FindStringExact("MONTH")
                                 f.SetMOPComboBox.SelectedIndex = f.SetMOPComboBox.FindStringExact("DAILY")
                             End Sub)
        ProgramHarness.Click(f.ImportLoanDetailsButton)

        Assert.Equal("Importing of Loan Details completed successfully!", ProgramHarness.Messages.Last())
        ' The term value comes from the cell (2), but MONTH and DAILY come from the combos rather
        ' than the YEAR and WEEKLY cells; DAILY is stored as mode 1. The amortization 225.00 is
        ' 200 + 20 + 5, the principal, interest and service fee cells added together.
        Assert.Equal("2|1|60|225.00|200.00|20.00", TestDb.Scalar("SELECT CONCAT_WS('|', terms, idmodepayment, numberpayment, amortization, principal, interest) FROM loan WHERE idloan = 2"))
        ProgramHarness.Click(f.CreateAmortizationButton)
        ' The row with pay_order 0 is left out of the count, so the 60 are the scheduled payments,
        ' matching numberpayment.
        Assert.Equal(60L, TestDb.Scalar("SELECT COUNT(*) FROM amort WHERE idloan = 2 AND pay_order > 0"))
    End Sub

    <Fact>
    Public Sub ImportLoanDetailsRefusesAnEmptyPrincipalColumn()
        Dim f As MainForm = ProgramHarness.StartMainForm()
        Dim sPath As String = MakeWorkbook({"0001", "12000"})
        ProgramHarness.RunUi(Sub()
                                 PointAt(f, sPath, 1)
                                 ' An empty principal column is refused before any row is read.
                                 f.LoanAmountColTextBox.Text = ""
                             End Sub)
        ProgramHarness.Click(f.ImportLoanDetailsButton)

        Assert.Equal({"Please input Loan Principal Amt. Column Letter!"}, ProgramHarness.Messages.ToArray())
        ' Only loan 1 of the tests' database remains, so nothing was inserted.
        Assert.Equal(1L, Convert.ToInt64(TestDb.Scalar("SELECT COUNT(*) FROM loan")))
    End Sub

    <Fact>
    Public Sub UpdateLoanAcctNoSetsTheFoundLoansAccount()
        Dim f As MainForm = ProgramHarness.StartMainForm()
        ' Gives loan 1 the reference number that both sheet rows carry.
        TestDb.Exec("UPDATE loan SET doc_no = 'LR-1' WHERE idloan = 1")
        Dim sPath As String = MakeWorkbook({"0001", "LR-1"}, {"0002", "LR-1"})
        ProgramHarness.RunUi(Sub()
                                 PointAt(f, sPath, 2)
                                 f.LoanRefDocNoColTextBox.Text = "B"
                                 ' Loan 1 is on account 3; the second account is 4.
                                 f.SetLoanTypeComboBox.SelectedIndex = 1
                             End Sub)
        ProgramHarness.Click(f.UpdateLoanAcctNoButton)

        ' The row for 0001 matches loan 1 by member and reference, which moves it from account 3
        ' to account 4.
        Assert.Equal(4, Convert.ToInt32(TestDb.Scalar("SELECT idgl4 FROM loan WHERE idloan = 1")))
        ' Row 0002 carries the same reference, but that loan belongs to member 0001, so it is
        ' reported as not found.
        Assert.Contains(ProgramHarness.Messages, Function(m) m.Contains("Loan Ref. No. Not Found!  Value = LR-1"))
        ' Only one loan is counted as updated.
        Assert.Equal("1", f.LoanAppRecsAddedLabel.Text)
    End Sub

End Class
