Imports System.IO
Imports NPOI.XSSF.UserModel
Imports CitrusExcelTransactionImporter.My

' STEP 1 to STEP 4 and the salary-deduction and G/L beginning-balance sheets, clicked on the running
' program with the tests' data (project 1: 0001 has savings register 1 and loan 1) and workbooks made here.
Public Class TransactionJobsTests

    ''' <summary>
    ''' Account texts as the combo boxes show them, "code - title"; Pick matches them exactly.
    ''' </summary>
    Const COH As String = "1-01-001 - CASH ON HAND"
    Const SAV As String = "2-01-001 - SAVINGS DEPOSITS"
    Const LOAN As String = "1-03-001 - LOANS RECEIVABLE - REGULAR"
    Const INTEREST As String = "4-01-001 - INTEREST INCOME - LOANS"

    ' Sheet "Data": row n holds rows(n - 1); Nothing leaves a cell empty.
    Private Shared Function Book(ParamArray rows()() As Object) As String
        ' Only String and Integer values make cells, and Integers are stored as numbers (doubles),
        ' so a string such as "-" stays text; any other value leaves the cell empty.
        Dim wb As New XSSFWorkbook()
        Dim ws = wb.CreateSheet("Data")
        For r As Integer = 0 To rows.Length - 1
            Dim row = ws.CreateRow(r)
            For c As Integer = 0 To rows(r).Length - 1
                If TypeOf rows(r)(c) Is String Then row.CreateCell(c).SetCellValue(CStr(rows(r)(c)))
                If TypeOf rows(r)(c) Is Integer Then row.CreateCell(c).SetCellValue(CDbl(rows(r)(c)))
            Next
        Next
        ' A fresh GUID name in the temp folder gives each test its own workbook; the file is left
        ' in place after the test.
        Dim sPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Using fs As New FileStream(sPath, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Return sPath
    End Function

    Private Shared Sub Pick(combo As ComboBox, text As String)
        ' FindStringExact gives -1 when the text is missing, which clears the selection; the
        ' assertion then fails with the missing text as its message.
        combo.SelectedIndex = combo.FindStringExact(text)
        Assert.True(combo.SelectedIndex >= 0, text)
    End Sub

    ' STEP 1's sheet, rows 2 to nLast, code in A and name in B; STEP 2's document.
    Private Shared Sub Sheet(f As MainForm, sPath As String, nLast As Integer, sDocType As String, sDocNum As String)
        ' Row 1 holds the headers, so data starts at row 2 and nLast is the last sheet row, for
        ' example 4 for three data rows.
        f.ExcelFileTextBox.Text = sPath
        f.WorksheetNameTextBox.Text = "Data"
        f.StartDataRowTextBox.Text = "2"
        f.EndDataRowTextBox.Text = CStr(nLast)
        f.MemberCodeTextBox.Text = "A"
        f.MemberNameTextBox.Text = "B"
        Pick(f.SelDocTypeComboBox, sDocType)
        Pick(f.SelDocNumComboBox, sDocNum)
        ' A fixed document date, which later assertions expect on the posted transaction and on
        ' any new loan's dates.
        f.DocDateTimePicker.Value = #3/31/2024#
    End Sub

    Private Shared Sub Slot(combo As ComboBox, account As String, column As TextBox, letter As String, Optional gl As CheckBox = Nothing)
        Pick(combo, account)
        column.Text = letter
        ' A ticked G/L box makes the slot's lines carry no client; in the posted lines they show
        ' '-' where a client id would be.
        If gl IsNot Nothing Then gl.Checked = True
    End Sub

    Private Shared Function Step3(f As MainForm) As String()
        Dim rows As String() = Nothing
        ' Empty fields collapse: row 4, member 9999, no account code, 0/0 and NOT FOUND first give
        ' "4 9999  0/0 NOT FOUND", and the Replace turns it into "4 9999 0/0 NOT FOUND"; Trim
        ' removes the trailing space when Status is empty.
        RunUi(Sub() rows = f.DataImportsDataSet.ExcelData.Select(Function(r) Trim(r.RowNo & " " & r.MemCode & " " & r.AccountCode & " " & r.Debit & "/" & r.Credit & " " & r.Status).Replace("  ", " ")).ToArray())
        Return rows
    End Function

    Private Shared Function Q(cols As String, rest As String) As String
        ' CONCAT_WS drops NULL values, so callers wrap nullable columns in IFNULL to keep column
        ' positions; IFNULL on the whole GROUP_CONCAT gives "" for an empty table instead of NULL.
        Return CStr(TestDb.Scalar("SELECT IFNULL(GROUP_CONCAT(CONCAT_WS(',', " & cols & ") SEPARATOR ' | '), '') " & rest))
    End Function

    Private Shared Function Lines() As String
        Return Q("idtran, idgl4, IFNULL(idclient, '-'), debit, credit", "FROM trandet")
    End Function

    Private Shared Function Used() As String
        ' The document numbers marked used, comma-joined; OR-0001, JV-0001, AR-0001, AR-0002 and
        ' LA-0001 are already used in the test data before anything is posted.
        Return CStr(TestDb.Scalar("SELECT GROUP_CONCAT(doc_num) FROM doc_num WHERE used"))
    End Function

    <Fact>
    Public Sub StepOneAndTwoFollowTheFileProjectAndDocumentTypeChosen()
        Dim f = StartMainForm()
        ' A header-only workbook; this test only needs a real path to browse to.
        Dim sPath = Book({"CODE"})
        ' Browse: the file typed in the dialog is taken; Cancel empties the path.
        OnDialog = Sub(d)
                       ' Mono's dialog: its last plain ComboBox is the file name.
                       d.Controls.OfType(Of ComboBox).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = sPath
                       ' Pressing Open accepts the typed name, so BrowseButton's handler receives
                       ' the path as if it had been chosen.
                       d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                   End Sub
        Try
            Click(f.BrowseButton)
            RunUi(Sub() Assert.Equal(sPath, f.ExcelFileTextBox.Text))
            OnDialog = Sub(d) d.DialogResult = DialogResult.Cancel
            Click(f.BrowseButton)
        Finally
            ' Cleared so that modal forms in later steps or tests are not answered by this
            ' handler.
            OnDialog = Nothing
        End Try
        ' The second Browse was cancelled and left the path empty, so opening is refused with a
        ' message.
        Click(f.OpenExcelFileButton)
        Assert.Equal({"Please select an Excel File first!"}, Messages)

        RunUi(Sub()
                  Assert.Equal("", f.ExcelFileTextBox.Text)
                  ' Choosing an account before the project change shows that the change reloads
                  ' each list and drops the earlier choice.
                  Pick(f.SelDebitAcct1ComboBox, LOAN)
                  Pick(f.SelProjectComboBox, "BRANCH OFFICE")
                  ' Every account list now holds the branch's four accounts after the blank one.
                  For Each c In {f.SelDebitAcct1ComboBox, f.SelCreditAcct5ComboBox, f.SelCOHAcctComboBox, f.SelRVFAcctComboBox}
                      ' Five items: the blank entry plus the branch's four accounts, with the
                      ' blank one selected.
                      Assert.Equal(5, c.Items.Count)
                      Assert.Equal(0, c.SelectedIndex)
                  Next
                  Assert.Equal(1, f.SavingsAcctsComboBox.Items.Count)

                  Pick(f.SelProjectComboBox, "MAIN OFFICE")
                  Pick(f.SelDocTypeComboBox, "OR - OFFICIAL RECEIPT")
                  ' The document type decides which account lists are enabled: OR enables cash on
                  ' hand and the collector list, CV cash in bank, and WD the RVF account.
                  Assert.True(f.SelCOHAcctComboBox.Enabled And f.SelCollectorComboBox.Enabled)
                  Assert.False(f.SelCIBAcctComboBox.Enabled Or f.SelRVFAcctComboBox.Enabled)
                  ' OR-0001 is already used in the test data, so only OR-0002 and OR-0003 are
                  ' offered.
                  Assert.Equal({"OR-0002", "OR-0003"}, f.SelDocNumComboBox.Items.Cast(Of Object).Select(Function(o) f.SelDocNumComboBox.GetItemText(o)))
                  Pick(f.SelDocTypeComboBox, "CV - CHECK VOUCHER")
                  Assert.True(f.SelCIBAcctComboBox.Enabled And Not f.SelCOHAcctComboBox.Enabled)
                  Pick(f.SelDocTypeComboBox, "WD - WITHDRAWAL SLIP")
                  Assert.True(f.SelRVFAcctComboBox.Enabled And Not f.SelCIBAcctComboBox.Enabled)
                  f.OneDocPerMemberCheckBox.Checked = True
                  Pick(f.SelDocTypeComboBox, "JV - JOURNAL VOUCHER")
                  ' Choosing JV clears the one-document-per-member box as well as disabling the
                  ' RVF list.
                  Assert.False(f.OneDocPerMemberCheckBox.Checked Or f.SelRVFAcctComboBox.Enabled)
              End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsAreRestoredAtTheNextStart()
        Dim f = StartMainForm()
        Try
            RunUi(Sub()
                      Pick(f.SelProjectComboBox, "BRANCH OFFICE")
                      f.ExcelFileTextBox.Text = "/data/march.xlsx"
                      f.WorksheetNameTextBox.Text = "March"
                      Slot(f.SelCreditAcct5ComboBox, SAV, f.CreditAcctCol5TextBox, "K", f.IsGLCredit5CheckBox)
                      f.ImportBillingListCheckBox.Checked = True
                      f.IBLRefNoColTextBox.Text = "C"
                  End Sub)
            Click(f.SaveSettingsButton)
            ' A save runs through the harness's settings hook, which writes the licence values
            ' blank and keeps the rest.
            Assert.Equal({"Settings saved successfully!"}, Messages)
            ' The next start reads them back from the settings file.
            MySettings.Default.Reload()
            f = StartMainForm()
            RunUi(Sub()
                      Assert.Equal("BRANCH OFFICE", f.SelProjectComboBox.Text)
                      Assert.Equal("/data/march.xlsx|March", f.ExcelFileTextBox.Text & "|" & f.WorksheetNameTextBox.Text)
                      Assert.Equal(SAV & "|K", f.SelCreditAcct5ComboBox.Text & "|" & f.CreditAcctCol5TextBox.Text)
                      Assert.True(f.IsGLCredit5CheckBox.Checked And f.ImportBillingListCheckBox.Checked)
                      Assert.Equal("C", f.IBLRefNoColTextBox.Text)
                  End Sub)
        Finally
            ' Puts the settings back to their defaults so the saved project and columns do not
            ' leak into later tests.
            MySettings.Default.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub AccountSlotSheetImportsAndPostsAsOneDocument()
        Dim f = StartMainForm()
        ' Savings, loan and interest (G/L) paid in cash (G/L); 0002 has no loan yet, 9999 is new.
        Dim sPath = Book({"CODE", "NAME", "SAV", "LOAN", "INT", "CASH"},
                         {"0001", "DELA CRUZ", 100, 500, 50, 650},
                         {"0002", "SANTOS", 200, 30, 20, 250},
                         {"9999", "NEW GUY", 300, Nothing, Nothing, 300})
        RunUi(Sub()
                  Sheet(f, sPath, 4, "OR - OFFICIAL RECEIPT", "OR-0002")
                  Pick(f.SelCOHAcctComboBox, COH)
                  f.ExplanationTextBox.Text = "March collections"
                  Slot(f.SelDebitAcct1ComboBox, COH, f.DebitAcctCol1TextBox, "F", f.IsGLDebit1CheckBox)
                  Slot(f.SelCreditAcct1ComboBox, SAV, f.CreditAcctCol1TextBox, "C")
                  Slot(f.SelCreditAcct2ComboBox, LOAN, f.CreditAcctCol2TextBox, "D")
                  Slot(f.SelCreditAcct5ComboBox, INTEREST, f.CreditAcctCol5TextBox, "E", f.IsGLCredit5CheckBox)
              End Sub)
        Click(f.ImportExcelButton)
        Assert.Equal({"2 0001 2-01-001 0/100", "2 0001 1-03-001 0/500", "3 0002 2-01-001 0/200", "3 0002 1-03-001 0/30",
                      "4 9999 0/0 NOT FOUND", "TOTAL 1-01-001 900/0", "TOTAL 4-01-001 0/70"}, Step3(f))
        ' The unknown member code is reported after the import.
        Assert.StartsWith("New Member Codes Found!", Messages.Last())
        RunUi(Sub()
                  Assert.Equal("900.00|900.00|0.00|2", f.TotalDebitTextBox.Text & "|" & f.TotalCreditTextBox.Text & "|" & f.DiffTextBox.Text & "|" & f.MembersCountLabel.Text)
                  ' MembersCountLabel counts the two found members only, and the unknown code
                  ' makes Add New Members available.
                  Assert.True(f.AddNewMembersButton.Visible And f.AddNewMembersButton.Enabled)
                  ' The document number is cleared so that the first posting attempt is refused.
                  f.SelDocNumComboBox.SelectedIndex = -1
              End Sub)

        ' Posting without a document number shows STEP 2, where it is chosen.
        Messages.Clear()
        Click(f.ProcessSaveCitrusButton)
        RunUi(Sub()
                  ' The refusal brings up tab index 1, STEP 2, where the number is chosen again.
                  Assert.Equal(1, f.TabControl1.SelectedIndex)
                  Pick(f.SelDocNumComboBox, "OR-0002")
              End Sub)
        Click(f.ProcessSaveCitrusButton)
        Assert.Equal("Please select Document Number!|Processing completed successfully!", Messages.First() & "|" & Messages.Last())
        Assert.Equal("1,2,1,2024-03-31", Q("idtran, iddoc_num, iddoc_type, doc_date", "FROM tran"))
        ' Six lines in one transaction: each member line carries its client, the two G/L totals
        ' carry none, and member 9999 has no line.
        Assert.Equal("1,7,1,0.00,100.00 | 1,3,1,0.00,500.00 | 1,7,2,0.00,200.00 | 1,3,2,0.00,30.00 | 1,1,-,900.00,0.00 | 1,5,-,0.00,70.00", Lines())
        ' 0002's new savings register and loan; the loan is dated from the document.
        Assert.Equal("1,1 | 3,3", Q("idtrandet, idaccount_register", "FROM trandet_account"))
        ' The new savings register takes an AR number, which is why AR-0003 appears among the used
        ' numbers below.
        Assert.Equal("3,14,7,2", Q("idaccount_register, iddoc_num, idgl4, idclient", "FROM account_register WHERE idaccount_register > 2"))
        Assert.Equal("2,1 | 4,2", Q("idtrandet, idloan", "FROM trandet_loan"))
        Assert.Equal("2,18,3,2,2024-03-31,2024-03-31", Q("idloan, iddoc_num, idgl4, idclient, date_granted, maturity", "FROM loan WHERE idloan = 2"))
        Assert.Equal("1,1|1,March collections", Q("idtran, idcollector", "FROM tran_collector") & "|" & Q("idtran, explanation", "FROM explanation"))
        ' Compared with the test data, OR-0002, AR-0003 and LA-0002 have become used by this
        ' posting.
        Assert.Equal("OR-0001,OR-0002,JV-0001,AR-0001,AR-0002,AR-0003,LA-0001,LA-0002", Used())
        ' A successful posting ends on tab index 3, STEP 4.
        RunUi(Sub() Assert.Equal(3, f.TabControl1.SelectedIndex))
    End Sub

    <Fact>
    Public Sub OneDocumentPerMemberTakesDateAndExplanationFromTheSheet()
        Dim f = StartMainForm()
        ' Found by employee number. 0002 pays interest only (credit slot 5 first); the third
        ' member finds no OR number left.
        Dim sPath = Book({"CODE", "NAME", "EMPNO", "DATE", "NOTE", "SAV", "INT", "CASH"},
                         {Nothing, Nothing, "E-001", "03/01/2024", "Juan pays", 100, 50, 150},
                         {Nothing, Nothing, "E-002", "03/02/2024", "Maria pays", Nothing, 20, 20},
                         {Nothing, Nothing, "E-003", "03/03/2024", "Pedro pays", 10, Nothing, 10})
        RunUi(Sub()
                  Sheet(f, sPath, 4, "OR - OFFICIAL RECEIPT", "OR-0002")
                  f.SearchByEmpNoCheckBox.Checked = True : f.EmpNoColTextBox.Text = "C"
                  f.OneDocPerMemberCheckBox.Checked = True
                  f.UseTxnDateColCheckBox.Checked = True : f.TxnDateColTextBox.Text = "D"
                  f.UseTxnExpColCheckBox.Checked = True : f.TxnExpColTextBox.Text = "E"
                  Pick(f.SelCOHAcctComboBox, COH)
                  Slot(f.SelDebitAcct1ComboBox, COH, f.DebitAcctCol1TextBox, "H", f.IsGLDebit1CheckBox)
                  Slot(f.SelCreditAcct1ComboBox, SAV, f.CreditAcctCol1TextBox, "F")
                  Slot(f.SelCreditAcct5ComboBox, INTEREST, f.CreditAcctCol5TextBox, "G", f.IsGLCredit5CheckBox)
              End Sub)
        Click(f.ImportExcelButton)
        ' Each member's row carries its own G/L cash and interest lines, not a TOTAL row, because
        ' every member gets a document of its own.
        Assert.Equal({"2 0001 2-01-001 0/100", "2 0001 4-01-001 0/50", "2 0001 1-01-001 150/0", "3 0002 4-01-001 0/20",
                      "3 0002 1-01-001 20/0", "4 0003 2-01-001 0/10", "4 0003 1-01-001 10/0"}, Step3(f))
        Messages.Clear()
        Click(f.ProcessSaveCitrusButton)
        ' The error ends posting without "Processing completed successfully!".
        Assert.Equal(2, Messages.Count)
        Assert.StartsWith("No more Document Number to use!", Messages(1))
        ' The first two members took OR-0002 and OR-0003, each dated from column D of its own row;
        ' the third member posted nothing.
        Assert.Equal("1,2,2024-03-01 | 2,3,2024-03-02", Q("idtran, iddoc_num, doc_date", "FROM tran"))
        Assert.Equal("1,Juan pays | 2,Maria pays", Q("idtran, explanation", "FROM explanation"))
        ' The interest and cash lines are G/L lines, so they carry no client even though each
        ' transaction belongs to one member.
        Assert.Equal("1,7,1,0.00,100.00 | 1,5,-,0.00,50.00 | 1,1,-,150.00,0.00 | 2,5,-,0.00,20.00 | 2,1,-,20.00,0.00", Lines())
        ' STEP 4: the posted members; choosing one shows its transaction.
        RunUi(Sub()
                  Assert.True(f.CloseButton.Enabled)
                  Assert.Equal(2, f.MembersDataGridView.Rows.Count)
                  ' Moving the current cell to the second posted member loads its transaction
                  ' (idtran 2) and its two lines into the form's datasets.
                  f.MembersDataGridView.CurrentCell = f.MembersDataGridView.Rows(1).Cells(0)
                  Assert.Equal(2, f.TransDataSet.tran.Single().idtran)
                  Assert.Equal(2, f.TransDetDataSet.trandet.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub BillingListImportsAndPostsAgainstRegistersAndLoans()
        Dim f = StartMainForm()
        ' The balancing member and G/L account are picked in the Select dialogs.
        OnDialog = Sub(d)
                       If TypeOf d Is SelectMemberDialog Then
                           DirectCast(d, SelectMemberDialog).TextBoxSearchFor.Text = "SANTOS"
                           ' Pressing OK inside the dialog returns the found member to the main
                           ' form; the next branch does the same for the G/L account.
                           DirectCast(d, SelectMemberDialog).OK_Button.PerformClick()
                       Else
                           DirectCast(d, SelectAccountDialog).TextBoxSearchFor.Text = "2-02-001"
                           DirectCast(d, SelectAccountDialog).OK_Button.PerformClick()
                       End If
                   End Sub
        Try
            Click(f.IBLSelectMemberButton)
            Click(f.IBLSelectAccountButton)
        Finally
            OnDialog = Nothing
        End Try
        ' LA-0001 is loan 1's number, AR-0001 savings register 1's; debits exceed credits.
        Dim sPath = Book({"REF", "AMOUNT", "CODE", "TITLE", "ACCTNO", "NAME"},
                         {"LA-0001", 1000, "1-03-001", "LOAN", "0001", "DELA CRUZ"},
                         {"AR-0001", 300, "2-01-001", "SAVINGS", "0001", "DELA CRUZ"},
                         {Nothing, -2000, "1-01-002", "BANK", "0002", "SANTOS"},
                         {Nothing, 70, "4-01-002", "FINES", "9999", "NOBODY"},
                         {Nothing, 50, "9-99-999", "UNKNOWN", "0001", "DELA CRUZ"})
        RunUi(Sub()
                  ' The member and account chosen in the dialogs: account number 0002 with member
                  ' id 2, and account 2-02-001 (AP) with account id 9.
                  Assert.Equal("0002|2|2-02-001|AP|9", f.IBLDebitAccountNoTextBox.Text & "|" & f.SelectedMemberIDLabel.Text & "|" & f.IBLDebitAccountCodeTextBox.Text & "|" & f.IBLDebitAccountNameTextBox.Text & "|" & f.SelectedAccountIDLabel.Text)
                  Sheet(f, sPath, 6, "JV - JOURNAL VOUCHER", "JV-0002")
                  f.ImportBillingListCheckBox.Checked = True
                  f.IBLRefNoColTextBox.Text = "A" : f.IBLBillingAmtColTextBox.Text = "B" : f.IBLAccountCodeColTextBox.Text = "C"
                  f.IBLAccountNameColTextBox.Text = "D" : f.IBLAccountNoColTextBox.Text = "E" : f.IBLMemberNameColTextBox.Text = "F"
              End Sub)
        Click(f.ImportExcelButton)
        ' The balancing entry takes the short side: a credit here.
        Assert.Equal({"2 0001 1-03-001 0/1000", "3 0001 2-01-001 0/300", "4 0002 1-01-002 2000/0",
                      "5 9999 4-01-002 0/70 MEMBER NOT FOUND", "6 0001 9-99-999 0/50 G/L ACCOUNT NOT FOUND", "7 0002 2-02-001 0/700"}, Step3(f))
        RunUi(Sub() Assert.Equal("2,000.00|2,000.00|0.00", f.TotalDebitTextBox.Text & "|" & f.TotalCreditTextBox.Text & "|" & f.DiffTextBox.Text))
        ' Rows without a Ref. No. are neither savings nor loan rows: nothing to look up.
        Click(f.CheckSLAccountsButton)
        Assert.EndsWith("All SL Accounts found.", Messages.Last())
        Click(f.ProcessSaveCitrusButton)
        Assert.Equal("Processing completed successfully!", Messages.Last())
        ' The two not-found rows are not posted; the balancing line carries member 2 and account
        ' id 9.
        Assert.Equal("1,3,1,0.00,1000.00 | 1,7,1,0.00,300.00 | 1,2,2,2000.00,0.00 | 1,9,2,0.00,700.00", Lines())
        ' The Ref. No. of each row links it: LA-0001 links trandet 1 to loan 1, and AR-0001 links
        ' trandet 2 to savings register 1.
        Assert.Equal("1,1|2,1", Q("idtrandet, idloan", "FROM trandet_loan") & "|" & Q("idtrandet, idaccount_register", "FROM trandet_account"))
    End Sub

    <Fact>
    Public Sub AddNewMembersAddsTheNotFoundCodesWithTheirSavingsRegisters()
        Dim f = StartMainForm()
        RunUi(Sub()
                  Sheet(f, Book({"CODE", "NAME", "SAV"}, {"0001", "DELA CRUZ", 100}, {"7777", "NEW ONE", 200}), 3, "JV - JOURNAL VOUCHER", "JV-0002")
                  Slot(f.SelCreditAcct1ComboBox, SAV, f.CreditAcctCol1TextBox, "C")
                  ' Debit slot 1 takes credit slot 1's total.
                  Slot(f.SelDebitAcct1ComboBox, COH, f.DebitAcctCol1TextBox, "Z", f.DebitEntriesTotalsCheckBox)
              End Sub)
        Click(f.ImportExcelButton)
        Assert.Equal({"2 0001 2-01-001 0/100", "3 7777 0/0 NOT FOUND", "TOTAL 1-01-001 100/0"}, Step3(f))
        ' The server out of reach: its error is shown, no success follows, and the buttons come back.
        Dim sLogin = MySettings.Default.RunTimeConnectionString
        ' Port 1 makes every connection fail; the real login is restored in Finally even if the
        ' click throws.
        MySettings.Default.RunTimeConnectionString = sLogin.Replace("server=" & TestDb.Server(), "server=" & TestDb.Server() & ";port=1")
        Messages.Clear()
        Try
            Click(f.AddNewMembersButton)
        Finally
            MySettings.Default.RunTimeConnectionString = sLogin
        End Try
        ' The connection error is the third message box of the run.
        Assert.StartsWith("Unable to connect", Messages(2))
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Adding New Members completed"))
        ' After the failure the buttons are usable again and the grid is bound back to the
        ' imported rows.
        RunUi(Sub() Assert.True(f.AddNewMembersButton.Enabled AndAlso f.CloseButton.Enabled AndAlso Not f.CancelButton.Visible AndAlso f.ImportDataGridView.DataSource Is f.ExcelDataBindingSource))
        ' The client insert refused: the error, and again no success.
        TestDb.Exec("CREATE TRIGGER refuse BEFORE INSERT ON client FOR EACH ROW SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'refused'")
        Messages.Clear()
        Click(f.AddNewMembersButton)
        TestDb.Exec("DROP TRIGGER refuse")
        Assert.Equal("refused", Messages(2))
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Adding New Members completed"))
        ' One AR number left for two savings accounts: the error, and neither the client nor its
        ' first register is kept (the client's id is spent), so the row stays NOT FOUND.
        TestDb.Exec("UPDATE doc_num SET used = 1 WHERE idproject = 1 AND doc_num IN ('AR-0004', 'AR-0005')")
        Messages.Clear()
        Click(f.AddNewMembersButton)
        TestDb.Exec("UPDATE doc_num SET used = 0 WHERE idproject = 1 AND doc_num IN ('AR-0004', 'AR-0005')")
        Assert.Equal("Please Issue Document Numbers for Account Register!", Messages(2))
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("Adding New Members completed"))
        ' No client above id 5 and no register for one; Q gives "" when no row matches.
        Assert.Equal("|0", Q("client_code", "FROM client WHERE idclient > 5") & "|" & TestDb.Scalar("SELECT COUNT(*) FROM account_register WHERE idclient > 5").ToString())
        Assert.Equal("3 7777 0/0 NOT FOUND", Step3(f)(1))
        Messages.Clear()
        Click(f.AddNewMembersButton)
        Assert.StartsWith("You have a Total of 1 New Member Codes", Messages(0))
        Assert.StartsWith("Adding New Members completed successfully!" & vbCrLf & vbCrLf & "1 Members", Messages(2))
        ' idclient is 7, not 6, because the failed run spent 6.
        Assert.Equal("7,1,7777,NEW ONE", Q("idclient, idproject, client_code, account_name", "FROM client WHERE idclient > 5"))
        ' One register per savings account of the project, each on its own AR number.
        Assert.Equal("14,7,7 | 15,8,7", Q("iddoc_num, idgl4, idclient", "FROM account_register WHERE idclient = 7"))
        ' AR-0003 and AR-0004 are now used, and AR-0005, freed again after the earlier run, stays
        ' unused.
        Assert.Equal("OR-0001,JV-0001,AR-0001,AR-0002,AR-0003,AR-0004,LA-0001", Used())
        Assert.Equal("3 7777 0/0 OK", Step3(f)(1))
        ' After members are added, posting remains unavailable until a new import.
        RunUi(Sub() Assert.False(f.ProcessSaveCitrusButton.Enabled))
    End Sub

    <Fact>
    Public Sub ScheduleAmountModeUpdatesRegistersOnly()
        Dim f = StartMainForm()
        RunUi(Sub()
                  Sheet(f, Book({"CODE", "NAME", "SAV"}, {Nothing, "DELA CRUZ", 250}), 2, "JV - JOURNAL VOUCHER", "JV-0002")
                  f.SearchByMemNameCheckBox.Checked = True
                  ' The member is found by name in column B, with an empty code, and the savings
                  ' amount is in column C.
                  Slot(f.SelDebitAcct1ComboBox, SAV, f.DebitAcctCol1TextBox, "C")
                  f.UpdateARSchedAmtCheckBox.Checked = True
              End Sub)
        Click(f.ImportExcelButton)
        Click(f.ProcessSaveCitrusButton)
        Assert.Equal("Processing completed successfully!", Messages.Last())
        ' Schedule-amount mode writes the sheet amount 250 into register 1's scheduled payment
        ' with mode 4, and register 2 is expected at 50.00.
        Assert.Equal("1,250.00,4 | 2,50.00,4", Q("idaccount_register, sched_payment, idmodepayment", "FROM account_register"))
        ' No transaction is posted and no document number is used in this mode.
        Assert.Equal("0|OR-0001,JV-0001,AR-0001,AR-0002,LA-0001", TestDb.Scalar("SELECT COUNT(*) FROM tran").ToString() & "|" & Used())
    End Sub

    <Fact>
    Public Sub SalaryDeductionSheetPostsAsJournalVoucher()
        Dim f = StartMainForm()
        RunUi(Sub()
                  Sheet(f, Book({"CODE", "NAME", "SAV", "LOAN", "INT"}, {"0001", "DELA CRUZ", 100, 500, 50}, {"0002", "SANTOS", 200, 30, Nothing}), 3, "JV - JOURNAL VOUCHER", "JV-0002")
                  f.SDAccountsDataSet.SDAccounts.Clear()
                  ' Each row ties an account id (7, 3, 5) and its label to a sheet column and an
                  ' account text; the interest row alone also carries 3 and the loan account text.
                  f.SDAccountsDataSet.SDAccounts.AddSDAccountsRow(1, 7, "SAVINGS", "C", SAV, 0, "")
                  f.SDAccountsDataSet.SDAccounts.AddSDAccountsRow(2, 3, "LOAN", "D", LOAN, 0, "")
                  f.SDAccountsDataSet.SDAccounts.AddSDAccountsRow(3, 5, "INTEREST", "E", INTEREST, 3, LOAN)
              End Sub)
        Click(f.ImportSDExcelButton)
        ' Each member line is a credit, and each account's total becomes a debit: savings 100+200
        ' = 300, loan 500+30 = 530, interest 50.
        Assert.Equal({"2 0001 2-01-001 0/100", "2 0001 1-03-001 0/500", "2 0001 4-01-001 0/50", "3 0002 2-01-001 0/200", "3 0002 1-03-001 0/30",
                      "TOTAL 2-01-001 300/0", "TOTAL 1-03-001 530/0", "TOTAL 4-01-001 50/0"}, Step3(f))
        ' Row 1 of the deduction grid (the loan account) shows the loan column's total, 530.
        RunUi(Sub() Assert.Equal(530.0, CDbl(f.SalDedAcctsDataGridView.Rows(1).Cells(7).Value)))
        Click(f.ProcessSaveCitrusButton)
        Assert.Equal("Processing completed successfully!", Messages.Last())
        ' Eight lines: five member lines with clients, then three account totals without a client.
        Assert.Equal("1,7,1,0.00,100.00 | 1,3,1,0.00,500.00 | 1,5,1,0.00,50.00 | 1,7,2,0.00,200.00 | 1,3,2,0.00,30.00 | 1,7,-,300.00,0.00 | 1,3,-,530.00,0.00 | 1,5,-,50.00,0.00", Lines())
        ' Member 0002 had no loan, so posting opens loan 2 dated from the document, and its line
        ' (trandet 5) links to it while trandet 2 links to loan 1.
        Assert.Equal("2,18,2,2024-03-31|2,1 | 5,2", Q("idloan, iddoc_num, idclient, date_granted", "FROM loan WHERE idloan = 2") & "|" & Q("idtrandet, idloan", "FROM trandet_loan"))
    End Sub

    <Fact>
    Public Sub GLBeginningBalanceSheetPostsAsJournalVoucher()
        Dim f = StartMainForm()
        RunUi(Sub()
                  ' Row 4's account 9-99-999 is unknown, and row 5's debit cell holds the text
                  ' "-", which reads as no debit.
                  Sheet(f, Book({"CODE", "TITLE", "DEBIT", "CREDIT"}, {"1-01-001", "CASH", 5000, Nothing}, {"2-02-001", "AP", Nothing, 3000}, {"9-99-999", "NONE", 10, Nothing}, {"3-01-001", "SC", "-", 2000}), 5, "JV - JOURNAL VOUCHER", "JV-0002")
                  f.GLBegAcctCodeColTextBox.Text = "A" : f.GLBegDebitColTextBox.Text = "C" : f.GLBegCreditColTextBox.Text = "D"
              End Sub)
        Click(f.ImportGLBEGJVButton)
        ' Row 4 is left out of STEP 3 with no row of its own, and no member code appears in these
        ' rows.
        Assert.Equal({"2 1-01-001 5000/0", "3 2-02-001 0/3000", "5 3-01-001 0/2000"}, Step3(f))
        Click(f.ProcessSaveCitrusButton)
        Assert.Equal("Processing completed successfully!", Messages.Last())
        Assert.Equal("1,1,-,5000.00,0.00 | 1,9,-,0.00,3000.00 | 1,8,-,0.00,2000.00", Lines())
        ' One journal voucher on JV-0002 (iddoc_num 7), whose document type id is 3.
        Assert.Equal("1,7,3", Q("idtran, iddoc_num, iddoc_type", "FROM tran"))
    End Sub

    <Fact>
    Public Sub CancelStopsARunningImportAndCloseWaitsForIt()
        Dim f = StartMainForm()
        ' 300 identical rows, with a header inserted at row 1, make the run long enough to be
        ' stopped partway through.
        Dim rows = Enumerable.Range(1, 300).Select(Function(i) New Object() {"0001", "x", 1}).ToList()
        rows.Insert(0, {"CODE"})
        Dim bShownWhileRunning As Boolean
        Dim t As New System.Windows.Forms.Timer With {.Interval = 1}
        ' Once the run has started: Close is refused, then Cancel is pressed (and answered Yes).
        AddHandler t.Tick, Sub()
                               ' Ticks do nothing until the Cancel button shows, which marks the
                               ' run as started.
                               If Not f.CancelButton.Visible Then Exit Sub
                               t.Stop()
                               f.Close()
                               ' Close must be refused while the run is going: the form stays
                               ' visible and its Close button stays disabled.
                               bShownWhileRunning = f.Visible And Not f.CloseButton.Enabled
                               f.CancelButton.PerformClick()
                           End Sub
        Answer = Function(text, buttons)
                     ' The timer starts only once the prompt before the import is answered, so the
                     ' cancel cannot come before the run.
                     If text.EndsWith("Continue Excel Data Importing now?") Then t.Start()
                     Return DefaultAnswer(text, buttons)
                 End Function
        Try
            RunUi(Sub()
                      Sheet(f, Book(rows.ToArray()), 301, "JV - JOURNAL VOUCHER", "JV-0002")
                      Slot(f.SelCreditAcct1ComboBox, SAV, f.CreditAcctCol1TextBox, "C")
                  End Sub)
            Click(f.ImportExcelButton)
        Finally
            Answer = AddressOf DefaultAnswer
            ' The timer is stopped on the UI thread, where its ticks run; Answer is restored first
            ' so later tests get the default answers.
            RunUi(Sub() t.Stop())
        End Try
        Assert.True(bShownWhileRunning)
        Assert.Equal("Do you want to Stop processing?", Messages.Last())
        ' A full run would give 300 rows, so any count up to 299 shows that the cancel cut it
        ' short.
        Assert.InRange(Step3(f).Length, 0, 299)
        RunUi(Sub()
                  Assert.True(f.CloseButton.Enabled And Not f.CancelButton.Visible)
                  ' Once the run has ended, Close is enabled again and really closes the form.
                  f.CloseButton.PerformClick()
                  Assert.False(f.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub JobsRefuseMissingInputsAndGiveTheButtonsBackAfterAWrongSheetNameOrAMissingFile()
        Dim f = StartMainForm()
        Dim sPath = Book({"CODE", "NAME", "SAV"}, {"0001", "DELA CRUZ", 100})
        ' With nothing imported, posting is refused and tab index 2 is brought to the front.
        Click(f.ProcessSaveCitrusButton)
        RunUi(Sub()
                  Assert.Equal(2, f.TabControl1.SelectedIndex)
                  Sheet(f, sPath, 2, "OR - OFFICIAL RECEIPT", "OR-0002")
                  f.SDAccountsDataSet.SDAccounts.Clear()
                  f.SDAccountsDataSet.SDAccounts.AddSDAccountsRow(1, 7, "SAVINGS", "C", SAV, 0, "")
              End Sub)
        ' Both jobs refuse the OR document type chosen by Sheet, each with its own message about
        ' the JV type.
        Click(f.ImportSDExcelButton)
        Click(f.ImportGLBEGJVButton)
        RunUi(Sub()
                  Pick(f.SelDocTypeComboBox, "JV - JOURNAL VOUCHER")
                  Pick(f.SelDocNumComboBox, "JV-0002")
                  f.ImportBillingListCheckBox.Checked = True
                  f.IBLRefNoColTextBox.Text = ""
                  f.IBLAccountNoColTextBox.Text = "A" : f.IBLMemberNameColTextBox.Text = "B"
              End Sub)
        ' A billing-list import needs the Ref. No. column even though the other two columns are
        ' filled in.
        Click(f.ImportExcelButton)
        RunUi(Sub()
                  f.ImportBillingListCheckBox.Checked = False
                  f.MemberCodeTextBox.Text = ""
              End Sub)
        ' Without the billing list, the Member Code column is required.
        Click(f.ImportExcelButton)
        Assert.Equal({"Nothing to Process!", "Please select JV - JOURNAL VOUCHER Document Type!", "Please select JV Document Type!",
                      "Please enter Reference Number Column Letter!", "Please enter Member Code column letter from your Excel Sheet!"}, Messages)

        ' A wrong worksheet name: reported, and the buttons (Close too) work again.
        RunUi(Sub()
                  f.MemberCodeTextBox.Text = "A"
                  ' The workbook has only the sheet "Data", so Sheet9 is not found.
                  f.WorksheetNameTextBox.Text = "Sheet9"
                  Slot(f.SelCreditAcct1ComboBox, SAV, f.CreditAcctCol1TextBox, "C")
              End Sub)
        ' The same for a file that is no longer there.
        For Each sFile In {"", "/nonexistent/book.xlsx"}
            If sFile <> "" Then RunUi(Sub() f.ExcelFileTextBox.Text = sFile)
            For Each b In {f.ImportExcelButton, f.ImportSDExcelButton, f.ImportClientsInfoButton}
                Messages.Clear()
                Click(b)
                Assert.EndsWith("Please check the Worksheet Name you entered.", Messages.Last())
                ' For the empty entry this check holds for any message, since every string
                ' contains "".
                Assert.Contains(sFile, Messages.Last())
                ' After each failure the import, process and Close buttons are enabled again and
                ' Cancel is hidden.
                RunUi(Sub() Assert.True(f.ImportExcelButton.Enabled And f.ImportSDExcelButton.Enabled And f.ImportClientsInfoButton.Enabled And
                                        f.ProcessSaveCitrusButton.Enabled And f.CloseButton.Enabled And Not f.CancelButton.Visible))
            Next
        Next
        RunUi(Sub()
                  f.CloseButton.PerformClick()
                  Assert.False(f.Visible)
              End Sub)
    End Sub

End Class
