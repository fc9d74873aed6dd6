' Keeps a SQLite table of salary-deduction accounts editable in SalDedAcctsDataGridView, and turns
' an Excel worksheet of per-member deductions into journal lines in the ExcelData import table.
' Add, delete and save first push pending grid edits through SDAccountsTableAdapter, then refill
' the grid so it mirrors the table. The import reads these grid columns for each account: ID (1),
' "code - name" text (2), type (3), Excel amount column letter (4) and loan account (5). It uses
' column 7 as each account's running total. For each sheet row it looks up the member in the
' selected project and writes one credit line per nonzero amount, then adds one debit TOTAL line
' per account. The form-level flags mbProcessing and mbCancel and the counter mnCntNotFound are
' set here for the length of the run.
Imports System.IO
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Data.SQLite
Imports System.Security.Cryptography
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub AddSDAccountButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSDAccountButton.Click, AddSDAccountToolStripMenuItem.Click

        ' Saves any pending grid edits first, because the Fill right after reloads the table and
        ' would otherwise drop them.
        SDAccountsTableAdapter.Update(SDAccountsDataSet.SDAccounts)
        SDAccountsTableAdapter.Fill(SDAccountsDataSet.SDAccounts)

        Dim lsSQL As String = ""
        ' Inserts a blank placeholder account with AccountID 0. The import skips any account whose
        ' ID is 0, so this row does nothing until the user fills it in.
        lsSQL = "INSERT INTO SDAccounts (AccountID, AccountName, AccountType, ExcelColumn) " & _
                "VALUES (0,'','','')"
        Dim mySLCmd As New SQLiteCommand(lsSQL, SDCN)
        Try
            ' ExecuteScalar runs the INSERT and its return value is not used. A SQLite failure is
            ' only shown to the user, and the method still goes on to refill the grid.
            mySLCmd.ExecuteScalar()
        Catch myerror As SQLiteException
            MsgBox(myerror.Message)
        Finally
            mySLCmd.Dispose()
        End Try

        ' Once a row has been added there is something to delete, so the delete button is turned
        ' back on.
        DeleteSDAccountButton.Enabled = True

        SDAccountsTableAdapter.Fill(SDAccountsDataSet.SDAccounts)

        ' Puts the cursor on the account text column (cell 2) of the last grid row, where the new
        ' blank account is expected after the refill, so the user can type into it at once.
        SalDedAcctsDataGridView.CurrentCell = SalDedAcctsDataGridView.Rows(SalDedAcctsDataGridView.Rows.Count - 1).Cells(2)
        SalDedAcctsDataGridView.Focus()

    End Sub

    Private Sub DeleteSDAccountButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSDAccountButton.Click

        Dim res As MsgBoxResult
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete the
        ' record.
        res = MsgBox("Delete this Account record?", MsgBoxStyle.YesNo + vbQuestion + vbCritical + MsgBoxStyle.DefaultButton2)
        If res = vbNo Then
            SalDedAcctsDataGridView.Focus()
            Exit Sub
        End If

        ' Pending grid edits are written first so they are not lost when the table is refilled
        ' after the delete.
        SDAccountsTableAdapter.Update(SDAccountsDataSet.SDAccounts)

        Dim lsSQL As String = ""
        lsSQL = "DELETE FROM SDAccounts " & _
                "WHERE SDAcctID = @SDAcctID"
        Dim mySLCmd As New SQLiteCommand(lsSQL, SDCN)
        mySLCmd.Parameters.Add("@SDAcctID", DbType.Int32)
        ' Column 0 of the current grid row holds the SDAcctID key of the record to delete.
        mySLCmd.Parameters("@SDAcctID").Value = SalDedAcctsDataGridView.CurrentRow.Cells(0).Value
        Try
            mySLCmd.ExecuteNonQuery()
        Catch myerror As SQLiteException
            MsgBox(myerror.Message)
            mySLCmd.Dispose()
        End Try

        ' The grid is refilled so it drops the deleted row; if no rows remain, the delete button
        ' is disabled below.
        SDAccountsTableAdapter.Fill(SDAccountsDataSet.SDAccounts)

        If SalDedAcctsDataGridView.Rows.Count > 0 Then
            SalDedAcctsDataGridView.CurrentCell = SalDedAcctsDataGridView.Rows(SalDedAcctsDataGridView.Rows.Count - 1).Cells(2)
            DeleteSDAccountButton.Enabled = True
        Else
            DeleteSDAccountButton.Enabled = False
        End If

        SalDedAcctsDataGridView.Focus()

    End Sub

    Private Sub SaveSDAccountButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSDAccountButton.Click, SaveSDAccountsToolStripMenuItem.Click

        ' Writes every added, changed or deleted grid row back through the table adapter; the save
        ' button stays disabled until further edits.
        SDAccountsTableAdapter.Update(SDAccountsDataSet.SDAccounts)

        SaveSDAccountButton.Enabled = False

        MsgBox("Changes Saved Successfully!", MsgBoxStyle.Information)

        SalDedAcctsDataGridView.Focus()

        'check for interest accounts
        Dim mnCnt As Integer = 0
        ' The save has already happened, so this check only warns and never blocks. It stops at
        ' the first INTEREST account (column 3) whose loan account in column 5 is null or empty
        ' text.
        For mnCnt = 0 To SalDedAcctsDataGridView.Rows.Count - 1
            If SalDedAcctsDataGridView.Rows(mnCnt).Cells(3).Value = "INTEREST" Then
                If IsDBNull(SalDedAcctsDataGridView.Rows(mnCnt).Cells(5).Value) Then
                    MsgBox("Please select a Loan Account for the Interest Account!", MsgBoxStyle.Exclamation)
                    Exit For
                Else
                    If SalDedAcctsDataGridView.Rows(mnCnt).Cells(5).Value.ToString = "" Then
                        MsgBox("Please select a Loan Account for the Interest Account!", MsgBoxStyle.Exclamation)
                        Exit For
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each check below stops at the first missing or bad value and focuses the control that needs
    ''' it, so nothing is opened or changed until every input passes.
    ''' </summary>
    Private Sub ImportSDExcelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSDExcelButton.Click

        If SalDedAcctsDataGridView.Rows.Count = 0 Then
            MsgBox("Please setup or add Accounts first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(MemberCodeTextBox.Text) = "" Then
            MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberCodeTextBox.Focus()
            Exit Sub
        End If

        If Trim(MemberNameTextBox.Text) = "" Then
            MsgBox("Please enter Member Name column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberNameTextBox.Focus()
            Exit Sub
        End If

        ' The employee-number column is only required when members are searched by employee
        ' number.
        If SearchByEmpNoCheckBox.Checked = True Then
            If Trim(EmpNoColTextBox.Text) = "" Then
                MsgBox("Please enter Employee No. column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
                EmpNoColTextBox.Focus()
                Exit Sub
            End If
        End If

        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If

        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(StartDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' Val compares the two rows as numbers. Start 5 with end 20 passes, end 4 fails, and equal
        ' values import a single row.
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        'check DocType of document type if JV
        If SelDocTypeComboBox.SelectedIndex = -1 Then
            ' Switches to the tab holding the document selectors, and DoEvents lets it repaint
            ' before the modal message appears.
            TabControl1.SelectedIndex = 1
            SelDocTypeComboBox.SelectedIndex = -1
            My.Application.DoEvents()
            MsgBox("Please select Document Type!", MsgBoxStyle.Information)
            SelDocTypeComboBox.Focus()
            Exit Sub
        ElseIf SelDocTypeComboBox.Text <> "JV - JOURNAL VOUCHER" Then
            TabControl1.SelectedIndex = 1
            My.Application.DoEvents()
            MsgBox("Please select JV - JOURNAL VOUCHER Document Type!", MsgBoxStyle.Information)
            SelDocTypeComboBox.Focus()
            Exit Sub
        End If

        If SelDocNumComboBox.SelectedIndex = -1 Then
            TabControl1.SelectedIndex = 1
            My.Application.DoEvents()
            MsgBox("Please select Document Number!", MsgBoxStyle.Information)
            SelDocNumComboBox.Focus()
            Exit Sub
        End If

        Dim res As MsgBoxResult
        ' Last chance to back out; after this the UI is locked and Excel is opened.
        res = MsgBox("You are now ready to Import your " & _
               "Salary Deduction Excel File." & vbCrLf & vbCrLf & _
               "Continue Excel File Importing now?", _
               MsgBoxStyle.YesNo + vbQuestion + MsgBoxStyle.DefaultButton2)
        If res = vbNo Then
            Exit Sub
        End If

        ' Moves to the results tab (index 2) so progress and imported lines can be watched.
        TabControl1.SelectedIndex = 2

        AppStatusLabel.Text = "Importing Excel..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' mbProcessing marks an import in progress. mbCancel is cleared so an earlier cancel does
        ' not stop this run. The other action buttons are disabled so they cannot be started while
        ' DoEvents keeps the form responsive.
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True

        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        ImportSDExcelButton.Enabled = False
        CheckSLAccountsButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        Dim xlApp As Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet

        Dim mnMaxRow As Integer
        Dim mnRowNo As Integer
        Dim mnPercentImported As Integer
        Dim mlIsDebit As Boolean
        Dim mlIsCredit As Boolean
        Dim mlIsGLEntry As Boolean
        Dim mlIsSavingsAcct As Boolean
        Dim mlIsLoanAcct As Boolean
        Dim mlIsInterestAcct As Boolean

        Dim mnMemberCount As Integer
        Dim mnMemberID As Integer
        Dim mnAccountID As Integer
        Dim mnDebit As Double
        Dim mnCredit As Double
        Dim mnSumAmount As Double
        Dim msMemCode As String
        Dim msAccountCode As String
        Dim msAccountName As String
        Dim msMemName As String
        Dim msStatus As String
        Dim msCellRow As String
        Dim msEmpNo As String
        Dim msMemCellRow As String
        Dim msAmtCellRow As String
        Dim mnGrandTotalDebit As Double
        Dim mnGrandTotalCredit As Double
        Dim mnDiffGrandTotals As Double
        Dim mnAmt As Double
        Dim mnRowCount As Integer
        Dim msAmt As String
        Dim mnLoanInterestAcctID As Integer

        Dim mdblTotalDebit As Double
        Dim mdblTotalCredit As Double
        Dim mnDeptID As Integer

        'Create Excel Connection
        'need to check for .NET Excel Dlls.. Please see download at MSDN
        xlApp = New Excel.ApplicationClass

        mnMemberCount = 0
        mlIsInterestAcct = False
        mnLoanInterestAcctID = 0
        ' The selected project scopes every member lookup below; with nothing selected, CInt of
        ' Nothing gives 0.
        mnDeptID = CInt(SelProjectComboBox.SelectedValue)


        'open worksheet in a workbook
        Try
            ' Opens the file through Excel automation and picks the worksheet by the typed name. A
            ' wrong path or sheet name throws and lands in the Catch.
            xlWorkBook = xlApp.Workbooks.Open(ExcelFileTextBox.Text)
            xlWorkSheet = xlWorkBook.Worksheets(WorksheetNameTextBox.Text)
            xlWorkSheet.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            ' As the G/L Beg. Balance import: Excel is closed and the buttons are given back.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
            xlApp.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            SaveSettingsButton.Enabled = True
            ImportExcelButton.Enabled = True
            ImportSDExcelButton.Enabled = True
            CheckSLAccountsButton.Enabled = True
            ProcessSaveCitrusButton.Enabled = True
            CloseButton.Enabled = True
            Exit Sub
        End Try

        'init and clear values
        mnRowNo = CInt(StartDataRowTextBox.Text)
        ' Both bounds passed IsNumeric above, so CInt receives numbers here; a value with decimals
        ' is rounded.
        mnMaxRow = CInt(EndDataRowTextBox.Text)
        mnSumAmount = 0
        mdblTotalCredit = 0
        mnGrandTotalDebit = 0
        mnGrandTotalCredit = 0
        mnDiffGrandTotals = 0
        mnRowCount = 0
        ' The not-found counter is form-level, so it is reset here and the warning at the end
        ' counts only this run.
        mnCntNotFound = 0

        ' Shows zeroed totals while the import runs.
        TotalDebitTextBox.Text = Format(mnGrandTotalDebit, "N2")
        TotalCreditTextBox.Text = Format(mnGrandTotalCredit, "N2")
        DiffTextBox.Text = Format(mnDiffGrandTotals, "N2")
        MembersCountLabel.Text = Format(mnRowCount, "N0")

        'Temp Data
        Me.DataImportsDataSet.Clear()
        ' Empties the in-memory import table and accepts the change. The grid is then unbound so
        ' it does not redraw for every row added during the loop.
        Me.DataImportsDataSet.AcceptChanges()
        ExcelDataTableAdapter.Update(Me.DataImportsDataSet)
        ExcelDataBindingSource.ResetBindings(False)

        ImportDataGridView.DataSource = Nothing
        ImportDataGridView.Refresh()

        My.Application.DoEvents()

        Dim mDataRow As MemberLookupDataSet.clientRow
        Dim excelData1 As DataImportsDataSet.ExcelDataRow
        Dim excelData2 As DataImportsDataSet.ExcelDataRow
        Dim excelData3 As DataImportsDataSet.ExcelDataRow

        'loop rows
        For mnCnt As Integer = 0 To SalDedAcctsDataGridView.Rows.Count - 1
            ' Column 7 accumulates each account's total for this run, so it is zeroed first;
            ' otherwise a previous import's totals would carry over.
            SalDedAcctsDataGridView.Rows(mnCnt).Cells(7).Value = 0 'Total Amount
        Next

        ' One pass per sheet row, from start to end row inclusive. The row number is appended to a
        ' column letter to form a cell address, such as "C" & 12 giving "C12".
        For mnCnt As Integer = mnRowNo To mnMaxRow
            'Temp Data
            MembersCountLabel.Text = Format(mnRowCount, "N0")

            'Progress
            mnPercentImported = Int(mnCnt / mnMaxRow * 100)
            ' The percentage is the current row over the end row, not over the number of rows.
            ' Starting at row 5 of 20, the bar opens at Int(5/20*100) = 25%. The step is the gap
            ' to the bar's current value, so PerformStep sets the bar to that percentage.
            AppStatusLabel.Text = "Importing Excel...  " & mnPercentImported & "%"
            AppProgressBar.Step = mnPercentImported - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()

            ' Checked right after DoEvents, so a handler that set mbCancel during it stops the
            ' loop. Rows already read are still totalled and shown below.
            If mbCancel = True Then
                Exit For
            End If

            ' Cleared each row because in employee-number and name searches the code comes only
            ' from the found member, so a NOT FOUND row there keeps an empty code.
            msMemCode = ""
            ' One lookup runs per row. It uses employee number when that box is checked, else
            ' member name when that box is checked, else member code. Each is limited to project
            ' mnDeptID and refills MemberLookupDataSet.client, which ClientBindingSource is then
            ' checked against.
            If Me.SearchByEmpNoCheckBox.Checked = True Then
                'search by employee no.
                msMemCellRow = EmpNoColTextBox.Text
                msMemCellRow = msMemCellRow & mnCnt
                ' Range.Text returns the cell's displayed text, so the value is matched as it
                ' appears in the sheet.
                msEmpNo = xlWorkSheet.Range(msMemCellRow).Text
                msEmpNo = Trim(msEmpNo)

                ClientTableAdapter.FillByEmpNo(MemberLookupDataSet.client, mnDeptID, msEmpNo)
            Else
                If Me.SearchByMemNameCheckBox.Checked = True Then
                    msMemCellRow = MemberNameTextBox.Text
                    msMemCellRow = msMemCellRow & mnCnt
                    msMemName = xlWorkSheet.Range(msMemCellRow).Text
                    msMemName = Trim(msMemName)

                    ClientTableAdapter.FillByAccountName(MemberLookupDataSet.client, mnDeptID, msMemName)

                Else
                    'search by member code
                    msMemCellRow = MemberCodeTextBox.Text
                    msMemCellRow = msMemCellRow & mnCnt
                    msMemCode = xlWorkSheet.Range(msMemCellRow).Text
                    msMemCode = Trim(msMemCode)

                    ClientTableAdapter.FillByMemCode(MemberLookupDataSet.client, msMemCode, mnDeptID)

                End If
            End If

            'search by cell row [column][row], eg. "A1"

            If Me.ClientBindingSource.Count = 0 Then

                'Add to Table
                msMemCellRow = MemberNameTextBox.Text
                ' No member matched. The name is read from the name column whatever the search
                ' mode, and one NOT FOUND line with zero amounts and no account is recorded for
                ' the row.
                msMemCellRow = msMemCellRow & mnCnt
                msMemName = xlWorkSheet.Range(msMemCellRow).Text

                excelData1 = Me.DataImportsDataSet.ExcelData.NewExcelDataRow
                excelData1.RowNo = mnCnt.ToString
                excelData1.MemCode = msMemCode
                excelData1.MemName = msMemName
                excelData1.AccountCode = ""
                excelData1.AccountName = ""
                excelData1.Debit = 0
                excelData1.Credit = 0
                excelData1.Status = "NOT FOUND"
                excelData1.MemberID = 0
                excelData1.AccountID = 0
                excelData1.IsDebit = False
                excelData1.IsCredit = False
                excelData1.IsGLEntry = False
                excelData1.IsSavingsAcct = False
                excelData1.IsLoanAcct = False
                excelData1.IsInterestAcct = False
                excelData1.LoanAccountID = 0

                Me.DataImportsDataSet.ExcelData.Rows.Add(excelData1)
                ' Counts unmatched rows for the warning shown after the import.
                mnCntNotFound = mnCntNotFound + 1

            Else

                ' Counts matched sheet rows only; this is the members count shown on the form.
                mnRowCount = mnRowCount + 1

                ' When several members match, only the binding source's current row is used.
                mDataRow = CType(CType(ClientBindingSource.Current, DataRowView).Row, MemberLookupDataSet.clientRow)

                mnMemberID = CInt(mDataRow.idclient)
                msMemName = mDataRow.account_name
                ' In member-code mode the code from the sheet is kept; in the other two modes the
                ' stored client code replaces it.
                If Me.SearchByEmpNoCheckBox.Checked = True Then
                    msMemCode = mDataRow.client_code
                End If
                If Me.SearchByMemNameCheckBox.Checked = True Then
                    msMemCode = mDataRow.client_code
                End If

                ' Each matched row is spread across all configured accounts, reading one sheet
                ' cell per account from the column letter in grid column 4.
                For mnCnt2 As Integer = 0 To SalDedAcctsDataGridView.Rows.Count - 1
                    ' Placeholder accounts with ID 0 have no column to read and are skipped.
                    If CInt(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(1).Value) = 0 Then Continue For

                    ' Picks up the account's running total from column 7 so this row's amount can
                    ' be added to it.
                    mnSumAmount = CDbl(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(7).Value)

                    'process for each savings account
                    msAmtCellRow = SalDedAcctsDataGridView.Rows(mnCnt2).Cells(4).Value
                    msCellRow = msAmtCellRow & mnCnt

                    msAmt = xlWorkSheet.Range(msCellRow).Text
                    ' A blank cell, a lone "-" (how accounting formats show zero) or any
                    ' non-numeric text counts as 0, so CDbl only ever receives numeric text.
                    If Trim(msAmt) = "" Or Trim(msAmt) = "-" Then
                        msAmt = "0"
                    Else
                        If Not IsNumeric(msAmt) Then
                            msAmt = "0"
                        End If
                    End If
                    mnAmt = CDbl(msAmt)

                    ' Zero amounts produce no line, so a member gets lines only for the deductions
                    ' present in the sheet.
                    If mnAmt = 0 Then
                        Continue For
                    End If

                    msAccountCode = SalDedAcctsDataGridView.Rows(mnCnt2).Cells(2).Value
                    ' Column 2 holds "code - name". For "1001 - Cash", InStr finds " - " at 5, so
                    ' the code is Mid(s,1,4) = "1001" and the name is Mid(s,8) = "Cash". The text
                    ' must contain " - " for the code length to be valid.
                    msAccountCode = Mid(msAccountCode, 1, InStr(msAccountCode, " - ") - 1)
                    msAccountName = SalDedAcctsDataGridView.Rows(mnCnt2).Cells(2).Value
                    msAccountName = Mid(msAccountName, InStr(msAccountName, " - ") + 3)

                    ' Every member line is a credit for the deducted amount; the matching debits
                    ' are the TOTAL lines built after the loop.
                    mnDebit = 0
                    mnCredit = mnAmt
                    msStatus = ""

                    mnAccountID = CInt(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(1).Value)
                    mlIsDebit = False
                    mlIsCredit = True
                    If mnAccountID <> 0 Then
                        'find in GL accounts
                        mlIsGLEntry = False
                        ' Member lines are never G/L entries. SAVINGS, SHARECAP and OTHERS are all
                        ' flagged as savings-type accounts, while LOAN and INTEREST set their own
                        ' flags. Any other type leaves all three false.
                        mlIsSavingsAcct = False

                        If SalDedAcctsDataGridView.Rows(mnCnt2).Cells(3).Value = "SAVINGS" Then
                            mlIsSavingsAcct = True
                        End If
                        If SalDedAcctsDataGridView.Rows(mnCnt2).Cells(3).Value = "SHARECAP" Then
                            mlIsSavingsAcct = True
                        End If
                        If SalDedAcctsDataGridView.Rows(mnCnt2).Cells(3).Value = "OTHERS" Then
                            mlIsSavingsAcct = True
                        End If
                        If SalDedAcctsDataGridView.Rows(mnCnt2).Cells(3).Value = "LOAN" Then
                            mlIsLoanAcct = True
                        Else
                            mlIsLoanAcct = False
                        End If
                        If SalDedAcctsDataGridView.Rows(mnCnt2).Cells(3).Value = "INTEREST" Then
                            mlIsInterestAcct = True
                            ' An interest line carries the loan account set in column 5, so it can
                            ' be tied to that loan. With none set (the save only warns) it carries 0.
                            mnLoanInterestAcctID = 0
                            If Not IsDBNull(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(5).Value) Then
                                mnLoanInterestAcctID = SalDedAcctsDataGridView.Rows(mnCnt2).Cells(5).Value
                            End If
                        Else
                            mlIsInterestAcct = False
                            mnLoanInterestAcctID = 0
                        End If

                        ' One credit line per member and account, carrying the sheet row number so
                        ' it can be traced back to the spreadsheet.
                        excelData2 = Me.DataImportsDataSet.ExcelData.NewExcelDataRow
                        excelData2.RowNo = mnCnt.ToString
                        excelData2.MemCode = msMemCode
                        excelData2.MemName = msMemName
                        excelData2.AccountCode = msAccountCode
                        excelData2.AccountName = msAccountName
                        excelData2.Debit = mnDebit
                        excelData2.Credit = mnCredit
                        excelData2.Status = msStatus
                        excelData2.MemberID = mnMemberID
                        excelData2.AccountID = mnAccountID
                        excelData2.IsDebit = mlIsDebit
                        excelData2.IsCredit = mlIsCredit
                        excelData2.IsGLEntry = mlIsGLEntry
                        excelData2.IsSavingsAcct = mlIsSavingsAcct
                        excelData2.IsLoanAcct = mlIsLoanAcct
                        excelData2.IsInterestAcct = mlIsInterestAcct
                        excelData2.LoanAccountID = mnLoanInterestAcctID

                        'add
                        Me.DataImportsDataSet.ExcelData.Rows.Add(excelData2)
                        ' The grand credit total and the account's running total grow together,
                        ' which keeps the TOTAL debits built below equal to the credits.
                        mdblTotalCredit = mdblTotalCredit + mnCredit
                        mnSumAmount = mnSumAmount + mnCredit

                        ' Written back to column 7 so the next member row, and the totals pass
                        ' after the loop, see the updated sum.
                        SalDedAcctsDataGridView.Rows(mnCnt2).Cells(7).Value = mnSumAmount
                    End If

                Next

            End If

            ' Keeps the form responsive between sheet rows.
            My.Application.DoEvents()

        Next

        'Add Total Row and get the totals
        msMemCode = ""
        ' TOTAL lines belong to no member, so their code and name are blank and their member ID is
        ' 0.
        msMemName = ""
        mdblTotalDebit = 0
        ' Builds one debit line per account whose column 7 total is not zero. For an account with
        ' credits of 100 and 250, this gives one TOTAL line debiting 350, flagged as a G/L debit
        ' entry that balances those member credits.
        For mnCnt2 As Integer = 0 To SalDedAcctsDataGridView.Rows.Count - 1
            If CInt(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(1).Value) = 0 Then Continue For
            mnSumAmount = CDbl(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(7).Value)
            mnDebit = 0
            msStatus = ""
            mnMemberID = 0

            msAccountCode = SalDedAcctsDataGridView.Rows(mnCnt2).Cells(2).Value
            ' Same "code - name" split as for the member lines, with the same need for " - " in
            ' the text.
            msAccountCode = Mid(msAccountCode, 1, InStr(msAccountCode, " - ") - 1)
            msAccountName = SalDedAcctsDataGridView.Rows(mnCnt2).Cells(2).Value
            msAccountName = Mid(msAccountName, InStr(msAccountName, " - ") + 3)

            mnAccountID = CInt(SalDedAcctsDataGridView.Rows(mnCnt2).Cells(1).Value)
            If mnAccountID <> 0 Then
                If mnSumAmount <> 0 Then

                    mlIsDebit = True
                    mlIsCredit = False
                    mlIsGLEntry = True
                    mlIsSavingsAcct = False
                    mlIsLoanAcct = False

                    excelData3 = Me.DataImportsDataSet.ExcelData.NewExcelDataRow
                    excelData3.RowNo = "TOTAL"
                    excelData3.MemCode = msMemCode
                    excelData3.MemName = msMemName
                    excelData3.AccountCode = msAccountCode
                    excelData3.AccountName = msAccountName
                    excelData3.Debit = mnSumAmount
                    ' Credit is set from mnDebit, which is 0 here, so TOTAL lines carry only a
                    ' debit.
                    excelData3.Credit = mnDebit
                    excelData3.Status = msStatus
                    excelData3.MemberID = mnMemberID
                    excelData3.AccountID = mnAccountID
                    excelData3.IsDebit = mlIsDebit
                    excelData3.IsCredit = mlIsCredit
                    excelData3.IsGLEntry = mlIsGLEntry
                    excelData3.IsSavingsAcct = mlIsSavingsAcct
                    excelData3.IsLoanAcct = mlIsLoanAcct
                    excelData3.IsInterestAcct = False
                    excelData3.LoanAccountID = 0

                    'add
                    Me.DataImportsDataSet.ExcelData.Rows.Add(excelData3)
                    mdblTotalDebit = mdblTotalDebit + mnSumAmount

                End If
            End If

        Next

        mnGrandTotalDebit = mdblTotalDebit
        mnGrandTotalCredit = mdblTotalCredit
        ' Debit minus credit. Each TOTAL debit is the sum of its account's credit lines, so the
        ' difference is expected to show zero apart from floating-point rounding.
        mnDiffGrandTotals = mnGrandTotalDebit - mnGrandTotalCredit

        TotalDebitTextBox.Text = Format(mnGrandTotalDebit, "N2")
        TotalCreditTextBox.Text = Format(mnGrandTotalCredit, "N2")
        DiffTextBox.Text = Format(mnDiffGrandTotals, "N2")
        MembersCountLabel.Text = Format(mnRowCount, "N0")

        ' The new lines are committed in the data set and the grid is rebound to show them all at
        ' once.
        Me.DataImportsDataSet.AcceptChanges()
        ExcelDataTableAdapter.Update(Me.DataImportsDataSet)
        ExcelDataBindingSource.ResetBindings(False)

        ImportDataGridView.DataSource = ExcelDataBindingSource
        ImportDataGridView.Refresh()

        My.Application.DoEvents()

        ' The workbook is closed without saving and Excel is quit, so the sheet on disk is left as
        ' it was.
        xlApp.Application.ActiveWorkbook.Close(False)
        xlApp.Quit()
        xlApp = Nothing

        ' A cancelled run shows its partial results without the completion message.
        If mbCancel = True Then
            'cancelled
            ImportDataGridView.Focus()
        Else
            AppStatusLabel.Text = "Importing completed!"
            MsgBox("Import completed successfully!", MsgBoxStyle.Information)

            ImportDataGridView.Focus()

            AppStatusLabel.Text = "Ready"
        End If
        ' Resets the progress display and flags and re-enables the buttons. AddNewMembersButton is
        ' enabled here as well, though the start of the import did not disable it.
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False

        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        ImportSDExcelButton.Enabled = True
        CheckSLAccountsButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        My.Application.DoEvents()

        'show error message when there are Member Codes Not Founds in Citrus
        If mnCntNotFound > 0 Then
            ' Shown after the form is unlocked, so the NOT FOUND lines can be inspected in the
            ' grid while the message is read.
            MsgBox("New Member Codes Found!" & vbCrLf & vbCrLf & _
                   "You must ADD this new members to Citrus System first!" & vbCrLf & _
                   "Note:  Those records with Status = NOT FOUND", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

    End Sub

End Class
