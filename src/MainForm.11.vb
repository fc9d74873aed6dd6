' Imports opening loan and interest receivable balances from an Excel worksheet into the MySQL
' loan table. It also keeps two id cells of SalDedAcctsDataGridView in step with the account
' chosen in that grid. The import handler first validates the form and looks up fixed ids, then
' opens the workbook through Excel interop. It walks the chosen row range, matching each row to a
' client by employee number, account name or member code. For each matched client it either
' updates that client's existing loan for the selected account, or inserts a new loan under an
' unused document number and then marks that number used. The form-level flags mbProcessing and
' mbCancel mark a running import and a stop request, and the labels ImportExit and ImportDone
' order the cleanup: the connection and Excel are closed first, then the buttons are restored.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic.FileIO
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole import on the UI thread, calling DoEvents between steps so the form repaints
    ''' and mbCancel can change while it runs. Every validation failure returns before the
    ''' connection is opened, so those paths need no cleanup.
    ''' </summary>
    Private Sub LIBImportLoanIntBalancesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LIBImportLoanIntBalancesButton.Click
        Dim cn As New MySqlConnection
        cn.ConnectionString = My.Settings.citrussldbConnectionString
        ' Column entries are letters that are later joined to a row number to form a cell address;
        ' for example, "C" and row 12 give "C12".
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

        ' The member code and name columns are required in every mode, though each is read only in
        ' its own mode. The employee number column is required only when that mode is checked.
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
        ' Val compares the rows as numbers, so "9" and "10" order as 9 < 10 rather than as text.
        ' Equal values import a single row.
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        ' Index 0 counts as no choice, because the chosen index is later copied to
        ' AccountsComboBox one position lower, and index 0 would map to -1.
        If LIBLoanAcctComboBox.SelectedIndex < 1 Then
            MsgBox("Please select a Loan Account first!", MsgBoxStyle.Exclamation)
            LIBLoanAcctComboBox.Focus()
            Exit Sub
        End If

        ' DefaultButton2 makes No the default, so pressing Enter cancels instead of starting the
        ' import.
        Dim response = MsgBox("You are now ready to Import your Excel File." + vbCrLf + vbCrLf + _
                      "Import Loan and Interest Balances now?", _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If response = MsgBoxResult.No Then        ' User chose No.
            Exit Sub
        End If

        ' The connection opens only after the user confirms. From here on, every exit path closes
        ' it, either directly before a GoTo or at ImportExit.
        cn.Open()

        Dim cmd1, cmd2, cmd3, cmd4, cmd5, cmd6, cmd7, cmd8, cmd9 As MySqlCommand
        Dim sSQL As String
        Dim nModePayID, nDocType, nLoanID, nDocNumID, nCntr, nGL4ID, nClientID, nCol, nRow, iRow, nLoanChargeTypeID, nProgress As Integer
        Dim nLoanBalance, nInterestForward, nInterestPaid, nInterestForwardBalance As Double
        Dim sMemberCode, sCol, sAcctName, dLoanAcctBalance, dIntRecvBalance, sColValue As String
        Dim SelLoan As LoanRefNoDataSet.loanRow


        'get id for MODEPAYMENT = 'MONTHLY'
        sSQL = "SELECT idmodepayment FROM modepayment WHERE modepayment = 'MONTHLY'"
        ' ExecuteScalar gives Nothing when no row matches, and Convert.ToInt32 turns that into 0,
        ' so a missing 'MONTHLY' row yields id 0 rather than an error.
        cmd2 = New MySqlCommand(sSQL, cn)
        Try
            nModePayID = Convert.ToInt32(cmd2.ExecuteScalar)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            cn.Close()
            mbProcessing = False
            mbCancel = True
            ' Errors here jump straight to ImportDone and skip ImportExit, because Excel has not
            ' been started yet; the connection is closed by hand first.
            GoTo ImportDone
        End Try

        'get id for DocType LA
        sSQL = "SELECT iddoc_type FROM doc_type WHERE doc_type = 'LA'"
        cmd3 = New MySqlCommand(sSQL, cn)
        Try
            nDocType = Convert.ToInt32(cmd3.ExecuteScalar)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            cn.Close()
            mbProcessing = False
            mbCancel = True
            GoTo ImportDone
        End Try

        'cmd1 is to get Latest Document Number
        sSQL = "SELECT iddoc_num FROM doc_num WHERE iddoc_type = @iddoc_type and idproject = @idproject and not used LIMIT 1"
        ' Picks one unused LA document number for the project. LIMIT 1 with no ORDER BY leaves the
        ' choice among several unused numbers to the server.
        cmd1 = New MySqlCommand(sSQL, cn)
        cmd1.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        cmd1.Parameters.Add("@idproject", MySqlDbType.Int32)

        'cmd5 is to update used Document Number
        sSQL = "UPDATE doc_num SET used = 1 WHERE iddoc_num = @iddoc_num"
        ' Runs only after a loan insert has returned an id, so a number is marked used only once a
        ' loan row refers to it.
        cmd5 = New MySqlCommand(sSQL, cn)
        cmd5.Parameters.Add("@iddoc_num", MySqlDbType.Int32)


        ' Maps the chosen ledger account to its loan charge type, which is stored on each inserted
        ' loan.
        sSQL = "SELECT idloan_charges_type FROM loan_charges_type where idgl4 = @idgl4"
        cmd7 = New MySqlCommand(sSQL, cn)
        cmd7.Parameters.Add("@idgl4", MySqlDbType.Int32)

        ' Puts the form into a busy state: progress is shown, Cancel is visible, and the buttons
        ' that could start another job or close the form stay disabled until ImportDone re-enables
        ' them.
        AppStatusLabel.Text = "Importing Excel..."
        Me.AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        'open Excel file
        Dim oExcel As New Excel.Application
        ' From here Excel is running, so any failure must pass through ImportExit to quit it.
        Dim Bk As Excel.Workbook
        Dim Sh As Excel.Worksheet
        Dim nProj As Integer = Me.SelProjectComboBox.SelectedValue
        Try
            Bk = oExcel.Workbooks.Open(ExcelFileTextBox.Text)
            ' Worksheets is indexed by the typed name. A wrong name throws, and the catch reports
            ' it as a worksheet-name problem, then ends the import through ImportExit.
            Sh = Bk.Worksheets(WorksheetNameTextBox.Text)
            Sh.Activate()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + _
                  "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            mbCancel = True
            GoTo ImportExit
        End Try


        'set cmd8 update Loan
        sSQL = "UPDATE loan SET loan_balance = @loan_balance, interest_forward = @interest_forward WHERE idloan = @idloan"
        ' Three update statements cover which balances are nonzero: cmd8 sets both, cmd9 only
        ' loan_balance, and cmd6 only interest_forward. A zero cell therefore never overwrites a
        ' stored value.
        cmd8 = New MySqlCommand(sSQL, cn)
        cmd8.Parameters.Add("@idloan", MySqlDbType.Int32)
        cmd8.Parameters.Add("@loan_balance", MySqlDbType.Double)
        cmd8.Parameters.Add("@interest_forward", MySqlDbType.Double)


        sSQL = "UPDATE loan SET loan_balance = @loan_balance WHERE idloan = @idloan"
        cmd9 = New MySqlCommand(sSQL, cn)
        cmd9.Parameters.Add("@idloan", MySqlDbType.Int32)
        cmd9.Parameters.Add("@loan_balance", MySqlDbType.Double)

        sSQL = "UPDATE loan SET interest_forward = @interest_forward WHERE idloan = @idloan"
        cmd6 = New MySqlCommand(sSQL, cn)
        cmd6.Parameters.Add("@idloan", MySqlDbType.Int32)
        cmd6.Parameters.Add("@interest_forward", MySqlDbType.Double)

        'SET cmd4 loan
        sSQL = "INSERT INTO loan (idproject, iddoc_num, idgl4, idclient, idusers, idmodepayment, released, posted, doc_date, date_granted, first_paydate, maturity, date_created, loan_balance, " + _
              "interest_forward, idloan_charges_type, loan_amount, total_loan_amount, interest_rate, terms, numberpayment, diminishing, declining, service_add_on, " + _
              "addon, deducted, loan_status, payroll, service_amount) VALUES " + _
              "(@idproject, @iddoc_num, @idgl4, @idclient, @idusers, @idmodepayment, 1, 1, @doc_date, @date_granted, @first_paydate, @maturity, @date_created, @loan_balance, " + _
              "@interest_forward, @idloan_charges_type, @loan_amount, @total_loan_amount, 12, 6, 12, 0, 0, 0, 1, 0, 'R', 1, 0); SELECT LAST_INSERT_ID();"
        ' The insert fixes several terms in the SQL itself: released and posted 1, interest_rate
        ' 12, terms 6, numberpayment 12, loan_status 'R' and payroll 1. The trailing SELECT
        ' LAST_INSERT_ID() lets ExecuteScalar return the new idloan in the same call.
        cmd4 = New MySqlCommand(sSQL, cn)
        cmd4.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmd4.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        cmd4.Parameters.Add("@idgl4", MySqlDbType.Int32)
        cmd4.Parameters.Add("@idclient", MySqlDbType.Int32)
        cmd4.Parameters.Add("@idusers", MySqlDbType.Int32)
        cmd4.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        cmd4.Parameters.Add("@doc_date", MySqlDbType.Date)
        cmd4.Parameters.Add("@date_granted", MySqlDbType.Date)
        cmd4.Parameters.Add("@first_paydate", MySqlDbType.Date)
        cmd4.Parameters.Add("@maturity", MySqlDbType.Date)
        cmd4.Parameters.Add("@date_created", MySqlDbType.DateTime)
        cmd4.Parameters.Add("@loan_balance", MySqlDbType.Double)
        cmd4.Parameters.Add("@interest_forward", MySqlDbType.Double)
        cmd4.Parameters.Add("@idloan_charges_type", MySqlDbType.Int32)
        cmd4.Parameters.Add("@loan_amount", MySqlDbType.Double)
        cmd4.Parameters.Add("@total_loan_amount", MySqlDbType.Double)

        ' nCol receives the first data row and nRow the last row; both strings are converted to
        ' Integer implicitly and were checked as numeric above.
        nCol = StartDataRowTextBox.Text
        nRow = EndDataRowTextBox.Text
        nCntr = 0
        mnCntNotFound = 0
        MembersCountLabel.Text = Format(nCntr, "N0")
        My.Application.DoEvents()

        'Parameters for SQL commands
        Me.AccountsComboBox.SelectedIndex = LIBLoanAcctComboBox.SelectedIndex - 1


        ' The current row of Gl4BindingSource is taken as the loan account. Its idgl4 drives the
        ' charge type lookup and every loan lookup, insert and update below.
        Dim SelGL4 As AccountsDataSet.gl4Row
        SelGL4 = CType(CType(Me.Gl4BindingSource.Current, DataRowView).Row, AccountsDataSet.gl4Row)
        nGL4ID = SelGL4.idgl4
        cmd7.Parameters.Item("@idgl4").Value = nGL4ID
        ' On failure only a message is shown, and the import goes on with nLoanChargeTypeID still
        ' 0. A missing row also gives 0 through Convert.ToInt32.
        Try
            nLoanChargeTypeID = Convert.ToInt32(cmd7.ExecuteScalar)
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message)
        End Try

        ' Each pass handles one worksheet row, and the row number is the cell row in every address
        ' built below.
        For iRow = nCol To nRow
            Me.MembersCountLabel.Text = Format(nCntr, "N0")
            ' Progress is measured against the last row, not the span. For rows 5 to 200, row 50
            ' gives Int(50 / 200 * 100) = 25, and the first row shows 2. Step is set to the gap
            ' from the current value, so PerformStep lands exactly on nProgress.
            nProgress = (Int(iRow / nRow * 100))
            Me.AppStatusLabel.Text = "Importing Excel...  " & nProgress & "%"
            Me.AppProgressBar.Step = nProgress - AppProgressBar.Value

            Me.AppProgressBar.PerformStep() ' update the progress bar
            My.Application.DoEvents()

            ' The DoEvents just above lets a Cancel click be handled, and the flag is checked
            ' before the row is read, so no row is left half processed.
            If mbCancel Then
                Exit For
            End If

            ' The three match modes are checked in order: employee number, then account name, else
            ' member code. Range.Text is the cell's displayed text, so the value is matched
            ' exactly as formatted on the sheet.
            sMemberCode = ""
            If SearchByEmpNoCheckBox.Checked = True Then
                sCol = EmpNoColTextBox.Text
                sCol += CStr(iRow)
                sColValue = CStr(Sh.Range(sCol).Text)
                sColValue = Trim(sColValue)
                Me.ClientTableAdapter.FillByEmpNo(Me.MemberLookupDataSet.client, nProj, sColValue)
            ElseIf SearchByMemNameCheckBox.Checked = True Then
                sCol = MemberNameTextBox.Text
                sCol += CStr(iRow)
                sAcctName = Sh.Range(sCol).Text
                sAcctName = Trim(sAcctName)
                Me.ClientTableAdapter.FillByAccountName(Me.MemberLookupDataSet.client, nProj, sAcctName)
            Else
                sCol = MemberCodeTextBox.Text
                sCol += CStr(iRow)
                sMemberCode = Sh.Range(sCol).Text
                sMemberCode = Trim(sMemberCode)
                ' FillByMemCode takes the code before the project id, unlike the other two fills.
                Me.ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, sMemberCode, nProj)
            End If

            ' An empty ClientBindingSource after the fill means no client matched, and such rows
            ' are only counted. Otherwise the binding source's current row is used.
            If ClientBindingSource.Count = 0 Then
                'was not found
                mnCntNotFound = mnCntNotFound + 1
            Else
                nCntr = nCntr + 1
                'was found
                Dim SelClient As MemberLookupDataSet.clientRow
                SelClient = CType(CType(Me.ClientBindingSource.Current, DataRowView).Row, MemberLookupDataSet.clientRow)
                nClientID = SelClient.idclient
                sAcctName = SelClient.account_name
                ' Only the employee number and name modes take the member code from the client
                ' row; in code mode it already holds the cell text.
                If SearchByEmpNoCheckBox.Checked = True Then
                    sMemberCode = SelClient.client_code
                End If
                If SearchByMemNameCheckBox.Checked = True Then
                    sMemberCode = SelClient.client_code
                End If

                'get loan account balance from excel
                sCol = LIBLoanAcctColTextBox.Text
                sCol += CStr(iRow)
                ' Blank cells, a lone "-" and any non-numeric text all become 0. For example, a
                ' cell showing "-" gives nLoanBalance 0 instead of a CDbl error.
                dLoanAcctBalance = CStr(Sh.Range(sCol).Text)
                If Trim(dLoanAcctBalance) = "" Or Trim(dLoanAcctBalance) = "-" Then
                    dLoanAcctBalance = "0"
                ElseIf Not IsNumeric(dLoanAcctBalance) Then
                    dLoanAcctBalance = "0"
                End If
                nLoanBalance = CDbl(dLoanAcctBalance)

                'get Interest Receivable Balance from excel
                nInterestForward = nLoanBalance
                sCol = LIBIntRecvColTextBox.Text
                sCol += CStr(iRow)
                dIntRecvBalance = CStr(Sh.Range(sCol).Text)
                If Trim(dIntRecvBalance) = "" Or Trim(dIntRecvBalance) = "-" Then
                    dIntRecvBalance = "0"
                ElseIf Not IsNumeric(dIntRecvBalance) Then
                    dIntRecvBalance = "0"
                End If
                nInterestPaid = CDbl(dIntRecvBalance)
                nInterestForwardBalance = nInterestPaid

                ' nInterestForward still holds the loan balance here, so this test skips rows
                ' where both cells are 0. Such rows have already been counted in nCntr, so nCntr
                ' counts matched clients, not written loans.
                If nInterestForward = 0 And nInterestForwardBalance = 0 Then GoTo SkipRec

                'check if has existing loan
                nLoanID = 0
                nInterestForward = 0

                Me.LoanTableAdapter.Fill(Me.LoanRefNoDataSet.loan, nProj, nGL4ID, nClientID)
                If LoanBindingSource.Count > 0 Then
                    'there is an existing record
                    SelLoan = CType(CType(Me.LoanBindingSource.Current, DataRowView).Row, LoanRefNoDataSet.loanRow)
                    nLoanID = 0
                    nInterestForward = 0
                    Dim drRow As DataRow
                    Dim drRowView As DataRowView
                    ' Takes the first loan, in the order the fill returns them, whose date_granted
                    ' is on or before the chosen grant date. If none qualifies, nLoanID stays 0
                    ' and a new loan is inserted.
                    For Each drRowView In LoanBindingSource
                        drRow = drRowView.Row
                        'use this row afterall!
                        If LIBDateGrantedDateTimePicker.Value >= drRow.Item("date_granted") Then
                            nLoanID = drRow.Item("idloan")
                            nInterestForward = drRow.Item("loan_balance")
                            Exit For
                        End If
                    Next
                End If

                If nLoanID = 0 Then 'no loan record-insert into loan table

                    'cmd1 is to get Latest Document Number
next_docnum:
                    ' While no unused number exists, the user is asked to issue numbers, and the
                    ' query is retried after OK. The import waits here until a number is found.
                    cmd1.Parameters.Item("@iddoc_type").Value = nDocType
                    cmd1.Parameters.Item("@idproject").Value = nProj
                    Try
                        ' A query error closes the connection and leaves the loop. ImportExit then
                        ' shuts Excel and, because mbCancel is set, skips the success message.
                        nDocNumID = Convert.ToInt32(cmd1.ExecuteScalar)
                    Catch myerror As MySql.Data.MySqlClient.MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        mbCancel = True
                        Exit For
                    End Try

                    If nDocNumID = 0 Then
                        MsgBox("Please Issue Document Numbers for Loan Application!" + vbCrLf + _
                               "Click OK button or Press Enter key to continue.")
                        GoTo next_docnum
                    End If

                    cmd4.Parameters.Item("@idproject").Value = nProj
                    cmd4.Parameters.Item("@iddoc_num").Value = nDocNumID
                    cmd4.Parameters.Item("@idgl4").Value = nGL4ID
                    cmd4.Parameters.Item("@idclient").Value = nClientID
                    cmd4.Parameters.Item("@idusers").Value = giUserID
                    cmd4.Parameters.Item("@idmodepayment").Value = nModePayID
                    ' All four date fields get the same grant date, and loan_amount and
                    ' total_loan_amount both equal the imported balance, so the new loan holds
                    ' only the opening balance.
                    cmd4.Parameters.Item("@doc_date").Value = LIBDateGrantedDateTimePicker.Value
                    cmd4.Parameters.Item("@date_granted").Value = LIBDateGrantedDateTimePicker.Value
                    cmd4.Parameters.Item("@first_paydate").Value = LIBDateGrantedDateTimePicker.Value
                    cmd4.Parameters.Item("@maturity").Value = LIBDateGrantedDateTimePicker.Value
                    cmd4.Parameters.Item("@date_created").Value = Now
                    cmd4.Parameters.Item("@loan_balance").Value = nLoanBalance
                    cmd4.Parameters.Item("@interest_forward").Value = nInterestForwardBalance

                    cmd4.Parameters.Item("@idloan_charges_type").Value = nLoanChargeTypeID
                    cmd4.Parameters.Item("@loan_amount").Value = nLoanBalance
                    cmd4.Parameters.Item("@total_loan_amount").Value = nLoanBalance
                    Try
                        nLoanID = Convert.ToInt32(cmd4.ExecuteScalar)
                    Catch myerror As MySql.Data.MySqlClient.MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        mbCancel = True
                        Exit For
                    End Try

                    cmd5.Parameters.Item("@iddoc_num").Value = nDocNumID 'if ok then this Document Number is used
                    Try
                        cmd5.ExecuteNonQuery()
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        mbCancel = True
                        Exit For
                    End Try

                Else
                    ' For example, with a loan of 5000 and interest of 0 only cmd9 runs, so the
                    ' stored interest_forward stays as it was.
                    If nLoanBalance <> 0 And nInterestForwardBalance <> 0 Then
                        cmd8.Parameters.Item("@idloan").Value = nLoanID
                        cmd8.Parameters.Item("@loan_balance").Value = nLoanBalance
                        cmd8.Parameters.Item("@interest_forward").Value = nInterestForwardBalance
                        Try
                            cmd8.ExecuteNonQuery()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            mbCancel = True
                            Exit For
                        End Try
                    ElseIf nLoanBalance <> 0 Then
                        cmd9.Parameters.Item("@idloan").Value = nLoanID
                        cmd9.Parameters.Item("@loan_balance").Value = nLoanBalance
                        Try
                            cmd9.ExecuteNonQuery()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            mbCancel = True
                            Exit For
                        End Try
                    ElseIf nInterestForwardBalance <> 0 Then
                        cmd6.Parameters.Item("@idloan").Value = nLoanID
                        cmd6.Parameters.Item("@interest_forward").Value = nInterestForwardBalance
                        Try
                            cmd6.ExecuteNonQuery()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            mbCancel = True
                            Exit For
                        End Try
                    End If
                End If

            End If
SkipRec:
            My.Application.DoEvents()
        Next iRow

ImportExit:
        ' Reached after the loop ends normally, on cancel, or on error; on the error paths the
        ' connection has already been closed once.
        cn.Close()
        Me.MembersCountLabel.Text = Format(nCntr, "N0")
        System.Windows.Forms.Application.DoEvents()

        ' The workbook is closed without saving (False), but only when one was opened; then this
        ' Excel instance, created by this handler, is quit.
        If Bk IsNot Nothing Then oExcel.Application.ActiveWorkbook.Close(False)
        oExcel.Quit()
        oExcel = Nothing

        ' A cancel or error skips the completion message but still runs the reset under
        ' ImportDone.
        If mbCancel = True Then
            GoTo ImportDone
        End If

        Me.AppStatusLabel.Text = "Importing completed!"
        MsgBox("Importing of Loan and Interest Beg. Balances completed successfully!", MsgBoxStyle.Information)
        AppStatusLabel.Text = "Ready"

ImportDone:
        ' Restores the idle state set at the start, on success, cancel and error alike.
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        My.Application.DoEvents()

    End Sub


    Private Sub SalDedAcctsDataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SalDedAcctsDataGridView.CellValueChanged
        ' Skipped while the form loads, so filling the grid does not enable the save button.
        If mbFormLoading = True Then Exit Sub
        SaveSDAccountButton.Enabled = True

        ' When column 2 changes, cell 1 of the current row receives idgl4 from the current
        ' Gl4BindingSource row.
        If e.ColumnIndex = 2 Then
            Dim drv As AccountsDataSet.gl4Row
            drv = CType(Me.Gl4BindingSource.Current, DataRowView).Row
            Me.SalDedAcctsDataGridView.CurrentRow.Cells(1).Value = drv.idgl4
        End If

        ' Column 6 works the same way with Gl4BindingSource2 and cell 5, using the
        ' LoanAccountsDataSet row type.
        If e.ColumnIndex = 6 Then
            Dim drv As LoanAccountsDataSet.gl4Row
            drv = CType(Me.Gl4BindingSource2.Current, DataRowView).Row
            Me.SalDedAcctsDataGridView.CurrentRow.Cells(5).Value = drv.idgl4
        End If
    End Sub


    Private Sub SalDedAcctsDataGridView_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles SalDedAcctsDataGridView.DataError
        ' Handling DataError keeps the grid from showing its default error dialog, and every such
        ' error is cancelled without a message.
        e.Cancel = True
    End Sub

End Class
