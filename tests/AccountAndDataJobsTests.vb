Imports System.IO
Imports System.Reflection
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

' The jobs Import Chart of Accounts, Refresh GL3, Set Correct Loan RefNo. and Balances, Update ALL
' Doc. Nos. with Txn = USED, Export Data Errors, Check SL Accounts and Update Excel with Codes,
' clicked on the running program (past the licence gate, logged in on the tests' database), on
' small workbooks made here: sheet "Data", rows from 2.
Public Class AccountAndDataJobsTests

    ''' <summary>
    ''' Each argument row lands one sheet row lower, so the first is row 2 and row 1 stays empty.
    ''' Every cell is a string cell, even "7500.50". With no rows the sheet "Data" is empty. The
    ''' file gets a new GUID name in the temp folder, so tests never share a workbook.
    ''' </summary>
    Private Shared Function Workbook(ParamArray rows As String()()) As String
        Dim wb As New XSSFWorkbook()
        Dim ws As ISheet = wb.CreateSheet("Data")
        For r As Integer = 0 To rows.Length - 1
            Dim row As IRow = ws.CreateRow(r + 1)
            For c As Integer = 0 To rows(r).Length - 1
                row.CreateCell(c).SetCellValue(rows(r)(c))
            Next
        Next
        Dim sPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Using fs As New FileStream(sPath, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Return sPath
    End Function

    Private Shared Function Cell(sPath As String, sAddress As String) As String
        Dim objExcel As New Microsoft.Office.Interop.Excel.Application
        Dim s As String = objExcel.Workbooks.Open(sPath).Worksheets("Data").Range(sAddress).Text
        objExcel.Quit()
        Return s
    End Function

    ' The program started on project MAIN OFFICE with the workbook's rows 2..nLastRow chosen and
    ' every column letter the handlers read: the Chart of Accounts columns A-D (GL ID Number,
    ' Account Code, Title, Nature), the Loan/Interest columns A-D (Original and Correct RefNo.,
    ' Loan and Interest Balance), and on Import Clients the member code in A, code and name
    ' written to B and C.
    Private Shared Function Start(sPath As String, nLastRow As Integer) As MainForm
        ' Column A is set for several jobs at once, since each handler reads only its own column
        ' boxes.
        Dim f As MainForm = StartMainForm()
        RunUi(Sub()
                  f.SelProjectComboBox.SelectedIndex = f.SelProjectComboBox.FindStringExact("MAIN OFFICE")
                  f.ExcelFileTextBox.Text = sPath
                  f.WorksheetNameTextBox.Text = "Data"
                  f.StartDataRowTextBox.Text = "2"
                  ' The last row is counted from row 2. For example, three argument rows fill rows
                  ' 2 to 4, so the caller passes 4.
                  f.EndDataRowTextBox.Text = nLastRow.ToString
                  f.CHOAGLIDNoColTextBox.Text = "A" : f.CHOAAcctCodeColTextBox.Text = "B"
                  f.CHOAAcctTitleColTextBox.Text = "C" : f.CHOANatureColTextBox.Text = "D"
                  f.OrigLoanRefNoColTextBox.Text = "A" : f.CorrectLoanRefNoColTextBox.Text = "B"
                  f.LoanBalColTextBox.Text = "C" : f.InterestBalColTextBox.Text = "D"
                  f.UseFullNameFindClientCheckBox.Checked = False : f.SearchByEmpNoCheckBox.Checked = False
                  f.MemberCodeTextBox.Text = "A"
                  f.UpdExcelClientCodeColTextBox.Text = "B" : f.UpdExcelClientNameColTextBox.Text = "C"
              End Sub)
        ' Cleared after the form is set up, so the assertions see only the messages from the
        ' button clicked next.
        Messages.Clear()
        Return f
    End Function

    ' Imported rows as STEP 3 holds them: row number, member id and code, gl4 id and code,
    ' savings (S), loan (L) or G/L entry, and status.
    Private Shared Sub AddRows(f As MainForm, ParamArray rows As Object()())
        ' r(5) sets exactly one of the three flags for "S", "L" or "". Name and title are derived
        ' from the codes ("NAME 0009", "TITLE, 2-01-001"), and every row has Debit 0 and Credit
        ' 150.5. Those values are what the CSV and check messages are matched against.
        RunUi(Sub()
                  For Each r In rows
                      Dim row = f.DataImportsDataSet.ExcelData.NewExcelDataRow()
                      row.RowNo = r(0) : row.MemberID = r(1) : row.MemCode = r(2) : row.MemName = "NAME " & r(2)
                      row.AccountID = r(3) : row.AccountCode = r(4) : row.AccountName = "TITLE, " & r(4)
                      row.IsSavingsAcct = (r(5) = "S") : row.IsLoanAcct = (r(5) = "L") : row.IsGLEntry = (r(5) = "")
                      row.Debit = 0 : row.Credit = 150.5 : row.Status = r(6)
                      f.DataImportsDataSet.ExcelData.Rows.Add(row)
                  Next
              End Sub)
    End Sub

    <Fact>
    Public Sub ImportChartOfAccountsAddsTheNewCodesToTheProjectAndSkipsTheKnownOnes()
        ' The third row's 1-01-001 is the code already in the project, so it is the one skipped.
        Dim f = Start(Workbook({"1", "1-01-003", "PETTY CASH FUND", "D"}, {"3", "2-01-002", "TIME DEPOSITS", "C"},
                               {"1", "1-01-001", "CASH ON HAND", "D"}), 4)
        Click(f.ImportCHOAButton)
        Assert.Contains("Accounts Added: 2" & vbNewLine & "Account Codes already found (skipped): 1", Messages.Last())
        ' Nature "D" gives debit 1 here, and "C" on the next line gives 0. The GL ID column lands
        ' in idgl3.
        Assert.Equal("1 1 PETTY CASH FUND", TestDb.Scalar("SELECT CONCAT_WS(' ', idgl3, debit, gl4_name) FROM gl4 WHERE idproject = 1 AND gl4_code = '1-01-003'"))
        Assert.Equal("3 0", TestDb.Scalar("SELECT CONCAT_WS(' ', idgl3, debit) FROM gl4 WHERE idproject = 1 AND gl4_code = '2-01-002'"))
        ' Project 1's codes other than 2-01-002 are counted, so a second 1-01-001 would raise the
        ' count.
        Assert.Equal(10L, TestDb.Scalar("SELECT COUNT(*) FROM gl4 WHERE idproject = 1 AND gl4_code <> '2-01-002'"))
        ' The new account already shows in the debit account list, so the import reloads that
        ' list.
        Assert.Contains(f.SelDebitAcct1ComboBox.Items.Cast(Of Object), Function(o) o.ToString.Contains("PETTY CASH FUND"))
    End Sub

    <Fact>
    Public Sub RefreshGL3ListsTheThirdLevelGroups()
        Dim f = Start(Workbook(), 2)
        Click(f.RefreshGL3Button)
        Dim dt = DirectCast(f.GL3DataGridView.DataSource, DataTable)
        ' The codes are compared after trimming, so padding on the column does not count.
        Assert.Equal({"1-01", "1-03", "2-01"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("gl3_code").ToString.Trim))
    End Sub

    <Fact>
    Public Sub SetCorrectLoanRefNoRenamesTheLoanWithItsBalancesAndReportsAnUnknownRefNo()
        Dim f = Start(Workbook({"LN-001", "LN-0001", "7500.50", "120"}, {"LN-999", "LN-1000", "1", "1"}), 3)
        ' Loan 1 is given the workbook's first RefNo., so row 2 matches it.
        TestDb.Exec("UPDATE loan SET doc_no = 'LN-001' WHERE idloan = 1")
        ' BRANCH OFFICE's loan numbers are its own: its LN-999 is not MAIN OFFICE's.
        TestDb.Exec("INSERT INTO loan (idloan, idproject, iddoc_num, idgl4, idclient, doc_no) VALUES (2, 2, 24, 11, 4, 'LN-999')")
        Click(f.SetCorrectLoanRefNoBalButton)
        ' Project 2's loan keeps its number: the lookup matches only within MAIN OFFICE, which is
        ' why row 3 is reported as not found.
        Assert.Equal("LN-999", TestDb.Scalar("SELECT doc_no FROM loan WHERE idloan = 2"))
        ' The text balances "7500.50" and "120" come back with two decimals from the loan columns.
        Assert.Equal("LN-0001 7500.50 120.00", TestDb.Scalar("SELECT CONCAT_WS(' ', doc_no, loan_balance, interest_forward) FROM loan WHERE idloan = 1"))
        Assert.Contains("Loans Updated: 1", Messages.Last())
        Assert.EndsWith("Loan RefNo. Not Found (skipped): 1" & vbNewLine & "Row 3: LN-999", Messages.Last())
    End Sub

    <Fact>
    Public Sub UpdateAllDocNosMarksUsedTheProjectsNumbersThatATransactionCarries()
        Dim f = Start(Workbook(), 2)
        ' The transactions carry doc_num 2 in project 1 and 21 in project 2.
        TestDb.Exec("INSERT INTO tran (idproject, iddoc_num, iddoc_type, doc_date) VALUES (1, 2, 1, '2024-02-01'), (2, 21, 1, '2024-02-01')")
        RunUi(Sub()
                  ' The document type is picked by its value 1, not by its position in the list.
                  For i = 0 To f.SelDocTypeComboBox.Items.Count - 1
                      f.SelDocTypeComboBox.SelectedIndex = i
                      If CInt(f.SelDocTypeComboBox.SelectedValue) = 1 Then Exit For
                  Next
              End Sub)
        ' Before the click, OR-0002 is still among the listed numbers.
        Assert.Contains(f.DocNumDataSet.doc_num.Rows.Cast(Of DataRow), Function(r) r("doc_num") = "OR-0002")
        Click(f.UpdateALLDOCSASUSEDButton)
        ' Only 2 becomes used: 21 belongs to the other project, and 3 has no transaction.
        Assert.Equal("1 0 0", TestDb.Scalar("SELECT CONCAT_WS(' ', (SELECT used FROM doc_num WHERE iddoc_num = 2), (SELECT used FROM doc_num WHERE iddoc_num = 21), (SELECT used FROM doc_num WHERE iddoc_num = 3))"))
        Assert.Contains("Doc. Nos. Updated: 1", Messages.Last())
        ' After the update the list no longer offers OR-0002.
        Assert.DoesNotContain(f.DocNumDataSet.doc_num.Rows.Cast(Of DataRow), Function(r) r("doc_num") = "OR-0002")
    End Sub

    <Fact>
    Public Sub ExportDataErrorsWritesTheRowsInErrorToTheCsvFileNamed()
        Dim f = Start(Workbook(), 2)
        ' Only the row whose status is not "OK" is expected in the file.
        AddRows(f, {"5", 0, "0009", 0, "2-01-001", "S", "MEMBER NOT FOUND"}, {"6", 1, "0001", 7, "2-01-001", "S", "OK"})
        Dim sCsv As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        ' The save dialog: the file name typed, then Save.
        OnDialog = Sub(dlg)
                       ' The combo showing the default name "DataErrors.csv" picks out the save
                       ' dialog. Any other dialog is left alone by the early exit.
                       Dim cb = AllControls(dlg).OfType(Of ComboBox).FirstOrDefault(Function(c) c.Text = "DataErrors.csv")
                       If cb Is Nothing Then Exit Sub
                       cb.Text = sCsv
                       DirectCast(dlg.AcceptButton, Button).PerformClick()
                   End Sub
        Try
            Click(f.ExportDataErrorsButton)
        Finally
            ' Reset in Finally, so a failed click does not leave the handler acting on later
            ' tests' dialogs.
            OnDialog = Nothing
        End Try
        ' A header line, then one line with every field quoted, so the comma in "TITLE, 2-01-001"
        ' stays inside its field.
        Assert.Equal({"Row No.,Member Code,Member Name,Account Code,Account Title,Debit,Credit,Status",
                      """5"",""0009"",""NAME 0009"",""2-01-001"",""TITLE, 2-01-001"",""0"",""150.5"",""MEMBER NOT FOUND"""},
                     File.ReadAllLines(sCsv))
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Walks depth first and lists every nested control, but not c itself.
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    <Fact>
    Public Sub CheckSLAccountsListsTheMemberRowsWithoutRegisterOrLoanAndWritesNothing()
        Dim f = Start(Workbook(), 2)
        ' Client 1 has a savings register on gl4 7 and a loan on gl4 3; client 2 has neither.
        AddRows(f, {"2", 1, "0001", 7, "2-01-001", "S", ""}, {"3", 2, "0002", 7, "2-01-001", "S", ""},
                {"4", 1, "0001", 3, "1-03-001", "L", ""}, {"5", 1, "0001", 4, "1-03-002", "L", ""},
                {"6", 0, "0009", 7, "2-01-001", "S", "MEMBER NOT FOUND"}, {"7", 0, "", 1, "1-01-001", "", ""})
        Click(f.CheckSLAccountsButton)
        ' Rows 2 and 4 are found, while rows 6 and 7 are left out, being a member not found and a
        ' G/L entry. Row 5 is listed because client 1's loan is on gl4 3, not 4.
        Assert.Contains("SL Accounts Not Found: 2" & vbNewLine & vbNewLine & "Row 3: 0002 NAME 0002 - 2-01-001 TITLE, 2-01-001" & vbNewLine &
                        "Row 5: 0001 NAME 0001 - 1-03-002 TITLE, 1-03-002" & vbNewLine & vbNewLine, Messages.Last())
        ' Both tables' row counts are pinned, so a register or loan made by the check would fail
        ' this.
        Assert.Equal("2 1", TestDb.Scalar("SELECT CONCAT_WS(' ', (SELECT COUNT(*) FROM account_register), (SELECT COUNT(*) FROM loan))"))
    End Sub

    <Fact>
    Public Sub UpdateExcelWithCodesWritesTheFoundClientsCodeAndNameIntoTheWorkbook()
        ' "0002" is a client of the test database and "0404" is not.
        Dim sPath = Workbook({"0002", "", ""}, {"0404", "", ""})
        Dim f = Start(sPath, 3)
        Click(f.UpdateExcelWCodesButton)
        Assert.Contains("Clients Found: 1 of 2", Messages.Last())
        ' Row 3 stays blank, as nothing is written for a client not found.
        Assert.Equal({"0002", "SANTOS, MARIA B.", "", ""}, {Cell(sPath, "B2"), Cell(sPath, "C2"), Cell(sPath, "B3"), Cell(sPath, "C3")})
    End Sub

    ' A mistake each handler checks for: the message shows and the handler stops before its question.
    <Theory>
    <InlineData("ImportCHOAButton", "CHOANatureColTextBox", "Please enter Nature column letter from your Excel Sheet!")>
    <InlineData("SetCorrectLoanRefNoBalButton", "CorrectLoanRefNoColTextBox", "Please enter Correct Loan RefNo. column letter from your Excel Sheet!")>
    <InlineData("UpdateExcelWCodesButton", "UpdExcelClientNameColTextBox", "Please enter Client Name column letter from your Excel Sheet!")>
    <InlineData("UpdateALLDOCSASUSEDButton", "SelProjectComboBox", "Please select a Project first!")>
    <InlineData("CheckSLAccountsButton", Nothing, "Nothing to Check!")>
    <InlineData("ExportDataErrorsButton", Nothing, "There are no Data Errors to export!")>
    Public Sub AMistakeIsReportedAndNothingDone(sButton As String, sBlank As String, sMessage As String)
        ' A one-row workbook, so the import and loan handlers have a row to work on once the
        ' blanked box is checked.
        Dim f = Start(Workbook({"1", "1-01-009", "X", "D"}), 2)
        ' Reads a MainForm control by its property name, including non-public ones.
        Dim ctl = Function(s As String) DirectCast(GetType(MainForm).GetProperty(s, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(f), Control)
        If sBlank IsNot Nothing Then
            RunUi(Sub()
                      ' A combo is blanked by clearing its selection, and any other control by
                      ' emptying its text.
                      If TypeOf ctl(sBlank) Is ComboBox Then DirectCast(ctl(sBlank), ComboBox).SelectedIndex = -1 Else ctl(sBlank).Text = ""
                  End Sub)
        End If
        Click(DirectCast(ctl(sButton), Button))
        ' Equal on the whole list rather than Contains, so a second message, such as a question,
        ' fails the test.
        Assert.Equal({sMessage}, Messages)
    End Sub

End Class
