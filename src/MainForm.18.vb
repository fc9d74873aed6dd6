' Handlers on the main form for batch jobs against the MySQL database. One pair lists transaction
' details for a selected SL account and then links each listed row to an account register. It
' reuses the register that matches the row's project, GL4 and client, or creates one with an
' unused AR document number. Two others read a row range of a chosen worksheet through Excel
' interop: one writes loan and interest balances by loan id, the other finds a loan by its old
' reference number within the selected project and gives it the corrected number and balances. The
' import handlers share mbProcessing and mbCancel with the rest of the form and keep the form's
' action buttons disabled from confirmation until their cleanup.
Imports System.data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Former Declarations"

#End Region

    ''' <summary>
    ''' Fills the trandet table of TransNoAcctRefsDataSet, passing the selected SL account to the
    ''' adapter, and shows the row count with "N0", so 1234 displays as 1,234.
    ''' CreateAccRefsButton_Click calls this handler again when it finishes, so the list and total
    ''' are re-read after its inserts.
    ''' </summary>
    Private Sub ReadTxnNoAccRefsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTxnNoAccRefsButton.Click

        Me.TrandetTableAdapter1.Fill(Me.TransNoAcctRefsDataSet.trandet, Me.SelSLAcctComboBox.SelectedValue)
        Me.TotRecLabel.Text = Format(Me.TransNoAcctRefsDataSet.trandet.Rows.Count, "N0")

    End Sub

    ''' <summary>
    ''' Walks TrandetBindingSource1 row by row and gives each transaction detail a trandet_account
    ''' link to an account register. It looks up an existing register for the row's project, GL4 and
    ''' client. If there is none, it takes an unused AR document number, inserts a register, marks
    ''' that number used, and then links the row.
    ''' </summary>
    Private Sub CreateAccRefsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateAccRefsButton.Click

        Dim oConn As MySqlConnection = New MySqlConnection

        oConn.ConnectionString = My.Settings.citrussldbConnectionString

        Dim iIdProject As Integer = 0, iIdGL4 As Integer, iIdClient As Integer, iIdDocType As Integer, iIdTrandet As Integer, iIdAcctReg As Integer, iIdDocNum As Integer, iIdModePayment As Integer
        Dim oDocNumCmd As MySqlCommand, oAcctRegCmd As MySqlCommand, sSQL As String, oDocTypeCmd As MySqlCommand, oModePaymentCmd As MySqlCommand, oTrandetAcctCmd As MySqlCommand, oUpdateDocNumCmd As MySqlCommand
        Dim dr As AcctRegsDataSet.account_registerRow
        Dim row As DataRow
        Dim iNowCount As Integer, iCount As Integer

        ' SelectedValue is converted implicitly, so an empty selection becomes 0 and is rejected
        ' by the check below.
        iIdProject = Me.SelProjectComboBox.SelectedValue

        If iIdProject = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Both buttons stay disabled while the loop runs, because DoEvents inside it lets clicks
        ' through and a second run or a re-fill would disturb the rows being walked.
        Me.ReadTxnNoAccRefsButton.Enabled = False
        Me.CreateAccRefsButton.Enabled = False

        ' One connection serves every command below; every path out of the loop reaches
        ' FinishProcessing, which closes it.
        oConn.Open()

        'Get iIdModePayment        
        sSQL = "SELECT idmodepayment FROM modepayment WHERE modepayment = 'MONTHLY'"
        oModePaymentCmd = New MySqlCommand(sSQL, oConn)
        Try
            ' ExecuteScalar returns null when no row matches, and Convert.ToInt32 turns that into
            ' 0, so a missing MONTHLY mode gives 0 rather than an exception.
            iIdModePayment = Convert.ToInt32(oModePaymentCmd.ExecuteScalar)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            oConn.Close()
            mbProcessing = False
            mbCancel = True
            ' Skips the loop and goes straight to the shared cleanup, which also refreshes the
            ' list and re-enables the buttons.
            GoTo FinishProcessing
        End Try

        'Get iIdDocType
        sSQL = "SELECT iddoc_type FROM doc_type WHERE doc_type = 'AR'"
        oDocTypeCmd = New MySqlCommand(sSQL, oConn)
        Try
            iIdDocType = Convert.ToInt32(oDocTypeCmd.ExecuteScalar)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            oConn.Close()
            mbProcessing = False
            mbCancel = True
            GoTo FinishProcessing
        End Try

        ' Takes one unused document number for the AR type and project. Without ORDER BY, the
        ' server decides which one. The command is built once and gets its parameter values for
        ' each row.
        sSQL = "SELECT iddoc_num FROM doc_num WHERE iddoc_type = @iddoc_type and idproject = @idproject and not used LIMIT 1"
        oDocNumCmd = New MySqlCommand(sSQL, oConn)
        oDocNumCmd.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        oDocNumCmd.Parameters.Add("@idproject", MySqlDbType.Int32)

        ' Runs only after the register insert succeeds, so oDocNumCmd stops returning this number
        ' for later rows.
        sSQL = "UPDATE doc_num SET used = 1 WHERE iddoc_num = @iddoc_num"
        oUpdateDocNumCmd = New MySqlCommand(sSQL, oConn)
        oUpdateDocNumCmd.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        ' posted is fixed at 1, and forwarded, closed, sched_payment and forward_balance at 0. The
        ' trailing SELECT LAST_INSERT_ID() makes ExecuteScalar return the new idaccount_register
        ' on this same connection.
        sSQL = "INSERT INTO account_register (idproject, iddoc_num, doc_date, idgl4, idclient, idusers, sched_payment, idmodepayment, posted, forwarded, closed, date_created, forward_balance) VALUES (@idproject, @iddoc_num, @doc_date, @idgl4, @idclient, @idusers, 0, @idmodepayment, 1, 0, 0, @date_created, 0); SELECT LAST_INSERT_ID();"
        oAcctRegCmd = New MySqlCommand(sSQL, oConn)
        oAcctRegCmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        oAcctRegCmd.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        oAcctRegCmd.Parameters.Add("@doc_date", MySqlDbType.Date)
        oAcctRegCmd.Parameters.Add("@idgl4", MySqlDbType.Int32)
        oAcctRegCmd.Parameters.Add("@idclient", MySqlDbType.Int32)
        oAcctRegCmd.Parameters.Add("@idusers", MySqlDbType.Int32)
        oAcctRegCmd.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        oAcctRegCmd.Parameters.Add("@date_created", MySqlDbType.DateTime)

        sSQL = "INSERT INTO trandet_account (idtrandet, idaccount_register) VALUES (@idtrandet, @idaccount_register); "
        oTrandetAcctCmd = New MySqlCommand(sSQL, oConn)
        oTrandetAcctCmd.Parameters.Add("@idtrandet", MySqlDbType.Int32)
        oTrandetAcctCmd.Parameters.Add("@idaccount_register", MySqlDbType.Int32)

        iNowCount = 0

        iCount = 0

        ' The total only feeds the progress text, e.g. "Processing...  3 / 250".
        iNowCount = Me.TrandetBindingSource1.List.Count

        iCount = 0

        For Each rowView As DataRowView In Me.TrandetBindingSource1

            row = rowView.Row

            iCount = iCount + 1

            ProcAllStatusLabel.Text = "Processing...  " & Format(iCount, "N0") & " / " & Format(iNowCount, "N0")

            ' The loop runs on the UI thread, so DoEvents is what lets the status label repaint
            ' between rows.
            Application.DoEvents()
            'Get all records
            'Get the idclient of the current row

            iIdClient = row.Item("idclient")

            'Get the idgl4 of the current row 
            iIdGL4 = row.Item("idgl4")
            ' These three ids drive both the register lookup and the link insert for this row.
            iIdTrandet = row.Item("idtrandet")

            'Get the idaccount_register that corresponds idgl4 and idclient of the current row
            Me.Account_registerTableAdapter.Fill(Me.AcctRegsDataSet.account_register, iIdProject, iIdGL4, iIdClient)

            ' The fill runs again for every row, so a register inserted earlier in this loop can
            ' be found for later rows with the same GL4 and client. With several matches, the row
            ' at the binding source's current position is used.
            If Me.Account_registerBindingSource.Count > 0 Then

                dr = CType(CType(Account_registerBindingSource.Current, System.Data.DataRowView).Row, AcctRegsDataSet.account_registerRow)

                iIdAcctReg = dr.idaccount_register

            Else

                'If none use account_register template (use these column values) to create a new account_register row and
                oDocNumCmd.Parameters("@iddoc_type").Value = iIdDocType
                oDocNumCmd.Parameters("@idproject").Value = iIdProject

                Try
                    ' A result of 0 means the project has no unused AR numbers left.
                    iIdDocNum = Convert.ToInt32(oDocNumCmd.ExecuteScalar)
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    oConn.Close()
                    mbProcessing = False
                    mbCancel = True
                    Exit For
                End Try

                ' No transaction wraps the loop, so rows handled before this one keep their
                ' registers and links when the run stops here.
                If iIdDocNum = 0 Then
                    MsgBox("Please Issue Document Numbers for Account Register!" & vbNewLine & "Click OK button to exit.  You may resume after issuing Doc Nos.")
                    Exit For
                End If

                oAcctRegCmd.Parameters("@idproject").Value = iIdProject         'iIdProject
                oAcctRegCmd.Parameters("@iddoc_num").Value = iIdDocNum          'iIdDocNum
                oAcctRegCmd.Parameters("@doc_date").Value = Now.Date            'Now.Date
                oAcctRegCmd.Parameters("@idgl4").Value = iIdGL4                 'iIdGL4
                oAcctRegCmd.Parameters("@idclient").Value = iIdClient           'iIdClient
                ' giUserID is the id recorded as the register's creator.
                oAcctRegCmd.Parameters("@idusers").Value = giUserID
                oAcctRegCmd.Parameters("@idmodepayment").Value = iIdModePayment 'iIdModePayment
                oAcctRegCmd.Parameters("@date_created").Value = Now             'Now

                Try
                    ' The INSERT yields no result set, so ExecuteScalar returns the value of the
                    ' following SELECT, the new register id.
                    iIdAcctReg = Convert.ToInt32(oAcctRegCmd.ExecuteScalar)            'retrieve the idaccount_register assigned
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    oConn.Close()
                    mbProcessing = False
                    Exit For
                End Try

                oUpdateDocNumCmd.Parameters("@iddoc_num").Value = iIdDocNum

                Try
                    oUpdateDocNumCmd.ExecuteNonQuery()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    oConn.Close()
                    mbProcessing = False
                    Exit For
                End Try


            End If

            ' iIdAcctReg was set in this iteration by whichever branch ran, so the link never
            ' reuses an earlier row's id by accident of flow.
            If iIdAcctReg > 0 Then
                'Once you have the idaccount_register, create a new entry in trandet_account that ties to the
                '  idtrandet and idaccount_register & any other necesary values
                oTrandetAcctCmd.Parameters("@idtrandet").Value = iIdTrandet             'iIdTrandet
                oTrandetAcctCmd.Parameters("@idaccount_register").Value = iIdAcctReg    'iIdAcctReg

                Try
                    ' Only the insert's side effect matters; the scalar result is ignored.
                    oTrandetAcctCmd.ExecuteScalar()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    oConn.Close()
                    mbProcessing = False
                    Exit For
                End Try
            End If
        Next

FinishProcessing:
        oConn.Close()

        ' Re-reads the transaction list so the grid and total show the database after this run.
        Me.ReadTxnNoAccRefsButton_Click(sender, e)

        Me.ReadTxnNoAccRefsButton.Enabled = True
        Me.CreateAccRefsButton.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads rows StartDataRow through EndDataRow of the named sheet. For each row it builds cell
    ''' addresses from the column letters in LoanApplicationIDTextBox, LoanBalColTextBox and
    ''' InterestBalColTextBox, then writes the row's loan balance and interest forward to the loan
    ''' whose id is in the first column.
    ''' </summary>
    Private Sub ImportByLoanIDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportByLoanIDButton.Click

        Dim oConn As MySqlConnection = New MySqlConnection

        oConn.ConnectionString = My.Settings.citrussldbConnectionString

        If Trim(Me.ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            Me.BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(Me.WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            Me.WorksheetNameTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If IsNumeric(Me.StartDataRowTextBox.Text) = False Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            Me.StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If IsNumeric(Me.EndDataRowTextBox.Text) = False Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            Me.EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' Val compares the two values as numbers; compared as text, "9" would sort after "10".
        If Val(Me.EndDataRowTextBox.Text) < Val(Me.StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            Me.EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' DefaultButton2 makes No the default, so pressing Enter does not start the import.
        If MsgBox("You are now ready to Import your Excel File." & vbNewLine & vbNewLine & "Import Loan and Interest Balances now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The connection is opened before Excel starts. If the workbook or sheet cannot be opened,
        ' ImportExit still closes it.
        oConn.Open()

        Me.AppStatusLabel.Text = "Importing Excel..."
        Me.AppProgressBar.Visible = True
        Me.AppProgressBar.Value = 0
        Me.mbProcessing = True
        Me.mbCancel = False
        Me.CancelButton.Visible = True
        Me.SaveSettingsButton.Enabled = False
        Me.ImportExcelButton.Enabled = False
        Me.AddNewMembersButton.Enabled = False
        Me.ProcessSaveCitrusButton.Enabled = False
        Me.CloseButton.Enabled = False
        Me.ImportByLoanIDButton.Enabled = False

        My.Application.DoEvents()

        ' Starts a separate Excel instance, which ImportExit quits on every path.
        Dim objExcel As Excel.Application = New Excel.ApplicationClass
        Dim objWS As Excel.Worksheet
        Dim objWB As Excel.Workbook
        Dim j As Integer                        'row counter
        Dim iStartRow As Integer                'row start
        Dim iEndRow As Integer                  'row end
        Dim iVal1 As Double
        Dim sCellRef As String
        Dim sTemp As String                     'temp string 

        Dim sSQL As String
        Dim oLoanCommand As MySqlCommand
        Dim iIDLoan As Integer

        Dim dLoanBalance, dInterestForward As Double
        Dim iLoopCount As Integer
        Dim iCount As Integer


        Try
            objWB = objExcel.Workbooks.Open(Me.ExcelFileTextBox.Text)
            ' Indexing Worksheets by a name that is not in the workbook throws, which the Catch
            ' reports as a wrong worksheet name.
            objWS = objWB.Worksheets(Me.WorksheetNameTextBox.Text)

            objWS.Activate()
        Catch myerror As Exception

            MsgBox(myerror.Message & vbNewLine & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            Me.mbCancel = True
            ' objWB stays Nothing if Open itself failed; ImportExit checks for that before closing
            ' a workbook.
            GoTo ImportExit

        End Try

        sSQL = "UPDATE loan SET loan_balance = @loan_balance, interest_forward = @interest_forward WHERE idloan = @idloan"
        oLoanCommand = New MySqlCommand(sSQL, oConn)
        oLoanCommand.Parameters.Add("@idloan", MySqlDbType.Int32)
        oLoanCommand.Parameters.Add("@loan_balance", MySqlDbType.Double)
        oLoanCommand.Parameters.Add("@interest_forward", MySqlDbType.Double)

        ' Implicit string-to-Integer conversion; both texts were checked with IsNumeric, and a
        ' fractional entry such as "10.6" rounds to 11.
        iStartRow = Me.StartDataRowTextBox.Text
        iEndRow = Me.EndDataRowTextBox.Text
        iCount = 0

        Me.MembersCountLabel.Text = Format(iCount, "N0")
        My.Application.DoEvents()

        For j = iStartRow To iEndRow
            Me.MembersCountLabel.Text = Format(iCount, "N0")
            ' Progress is the row number over the end row, floored: row 50 of 200 gives Int(0.25 *
            ' 100) = 25. A start row above 1 makes the first value non-zero.
            iLoopCount = Int(j / iEndRow * 100)
            Me.AppStatusLabel.Text = "Importing Excel...  " & iLoopCount & "%"
            ' Step is set to the gap from the current value, so PerformStep lands the bar exactly
            ' on the percentage rather than adding a fixed amount.
            Me.AppProgressBar.Step = iLoopCount - Me.AppProgressBar.Value
            Me.AppProgressBar.PerformStep()
            My.Application.DoEvents()
            ' mbCancel is set outside this loop; the check follows DoEvents so a click processed
            ' there stops the run before the next row.
            If Me.mbCancel Then
                Exit For
            End If

            ' Counts every row visited, including rows whose id cell is blank and so update
            ' nothing.
            iCount = iCount + 1

            ' The address is the column letters plus the row number, e.g. "B" & 12 gives "B12".
            sTemp = LoanApplicationIDTextBox.Text
            sTemp = sTemp & j
            ' Range.Text is the cell's displayed text, so the checks below work on what the sheet
            ' shows.
            sCellRef = objWS.Range(sTemp).Text
            ' A blank cell or a lone "-" is read as 0, as is any text IsNumeric rejects.
            If Trim(sCellRef) = "" Or Trim(sCellRef) = "-" Then
                sCellRef = "0"
            ElseIf IsNumeric(sCellRef) = False Then
                sCellRef = "0"
            End If

            ' CInt rounds, so a displayed 7.6 becomes loan id 8. iVal1 is a Double reused as
            ' scratch for all three cells.
            iVal1 = CInt(sCellRef)
            iIDLoan = iVal1

            sTemp = LoanBalColTextBox.Text
            sTemp = sTemp & j
            sCellRef = objWS.Range(sTemp).Text
            If Trim(sCellRef) = "" Or Trim(sCellRef) = "-" Then
                sCellRef = "0"
            ElseIf IsNumeric(sCellRef) = False Then
                sCellRef = "0"
            End If

            iVal1 = CDbl(sCellRef)
            dLoanBalance = iVal1

            sTemp = InterestBalColTextBox.Text
            sTemp = sTemp & j
            sCellRef = objWS.Range(sTemp).Text
            If Trim(sCellRef) = "" Or Trim(sCellRef) = "-" Then
                sCellRef = "0"
            ElseIf IsNumeric(sCellRef) = False Then
                sCellRef = "0"
            End If

            iVal1 = CDbl(sCellRef)
            dInterestForward = iVal1

            ' An id of 0 means the cell was blank or not numeric, and the row is skipped.
            If iIDLoan <> 0 Then

                oLoanCommand.Parameters("@idloan").Value = iIDLoan
                oLoanCommand.Parameters("@loan_balance").Value = dLoanBalance
                oLoanCommand.Parameters("@interest_forward").Value = dInterestForward

                Try
                    oLoanCommand.ExecuteNonQuery()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    oConn.Close()
                    mbProcessing = False
                    mbCancel = True
                    Exit For
                End Try

            End If

            My.Application.DoEvents()

        Next
ImportExit:
        oConn.Close()
        Me.MembersCountLabel.Text = Format(iCount, "N0")

        My.Application.DoEvents()

        ' Closes the workbook opened above without saving. The check covers the case where Open
        ' failed and nothing was opened.
        If objWB IsNot Nothing Then objExcel.Application.ActiveWorkbook.Close(SaveChanges:=False)
        objExcel.Quit()
        objExcel = Nothing

        ' After a cancel or error the completion message is not shown; only the shared reset below
        ' runs.
        If Me.mbCancel = True Then
        Else
            Me.AppStatusLabel.Text = "Importing completed!"
            MsgBox("Importing of Loan and Interest Beg. Balances completed successfully!", MsgBoxStyle.Information)
            Me.AppStatusLabel.Text = "Ready"
        End If

        Me.AppProgressBar.Value = 0
        Me.AppProgressBar.Visible = False

        Me.mbProcessing = False
        ' mbCancel is cleared so the next run does not stop at its first row.
        Me.mbCancel = False
        Me.CancelButton.Visible = False
        Me.SaveSettingsButton.Enabled = True
        Me.ImportExcelButton.Enabled = True
        Me.AddNewMembersButton.Enabled = True
        Me.ProcessSaveCitrusButton.Enabled = True
        Me.CloseButton.Enabled = True
        Me.ImportByLoanIDButton.Enabled = True

        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' For each sheet row, the loan of STEP 1's project whose reference number (doc_no) is in the
    ''' Original Loan RefNo. column gets the Correct Loan RefNo. and the row's loan and interest balances. A reference
    ''' that no loan carries is skipped and listed in the completion message.
    ''' </summary>
    Private Sub SetCorrectLoanRefNoBalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetCorrectLoanRefNoBalButton.Click

        Dim oConn As MySqlConnection = New MySqlConnection

        oConn.ConnectionString = My.Settings.citrussldbConnectionString

        If Trim(Me.ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            Me.BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(Me.WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            Me.WorksheetNameTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If IsNumeric(Me.StartDataRowTextBox.Text) = False Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            Me.StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If IsNumeric(Me.EndDataRowTextBox.Text) = False Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            Me.EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If Val(Me.EndDataRowTextBox.Text) < Val(Me.StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            Me.EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' Besides the common fields, this handler needs the Original and Correct RefNo. columns.
        ' LoanApplicationIDTextBox is not used here.
        If Trim(Me.OrigLoanRefNoColTextBox.Text) = "" Then
            MsgBox("Please enter Original Loan RefNo. column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.OrigLoanRefNoColTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.CorrectLoanRefNoColTextBox.Text) = "" Then
            MsgBox("Please enter Correct Loan RefNo. column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.CorrectLoanRefNoColTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.LoanBalColTextBox.Text) = "" Then
            MsgBox("Please enter Loan Balance column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.LoanBalColTextBox.Focus()
            Exit Sub
        End If

        If Trim(Me.InterestBalColTextBox.Text) = "" Then
            MsgBox("Please enter Interest Balance column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            Me.InterestBalColTextBox.Focus()
            Exit Sub
        End If

        If MsgBox("You are now ready to Import your Excel File." & vbNewLine & vbNewLine & "Set Correct Loan RefNo. with Loan and Interest Balances now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.AppStatusLabel.Text = "Importing Excel..."
        Me.AppProgressBar.Visible = True
        Me.AppProgressBar.Value = 0
        Me.mbProcessing = True
        Me.mbCancel = False
        Me.CancelButton.Visible = True
        Me.SaveSettingsButton.Enabled = False
        Me.ImportExcelButton.Enabled = False
        Me.AddNewMembersButton.Enabled = False
        Me.ProcessSaveCitrusButton.Enabled = False
        Me.CloseButton.Enabled = False
        Me.ImportByLoanIDButton.Enabled = False
        ' This handler also disables its own button, since DoEvents in the loop would otherwise
        ' let it start again.
        Me.SetCorrectLoanRefNoBalButton.Enabled = False

        My.Application.DoEvents()

        Dim objExcel As Excel.Application = New Excel.ApplicationClass
        Dim objWS As Excel.Worksheet
        Dim objWB As Excel.Workbook
        Dim j As Integer                        'row counter
        Dim iStartRow As Integer                'row start
        Dim iEndRow As Integer                  'row end
        Dim sCellRef As String
        Dim sOrigRefNo, sCorrectRefNo As String
        Dim sNotFound As String                 'rows whose original RefNo. no loan carries

        Dim oFindLoanCommand As MySqlCommand
        Dim oLoanCommand As MySqlCommand
        Dim iIDLoan As Integer

        Dim dLoanBalance, dInterestForward As Double
        Dim iLoopCount As Integer
        Dim iCount, iNotFound As Integer


        Try
            objWB = objExcel.Workbooks.Open(Me.ExcelFileTextBox.Text)
            objWS = objWB.Worksheets(Me.WorksheetNameTextBox.Text)

            objWS.Activate()
        Catch myerror As Exception

            MsgBox(myerror.Message & vbNewLine & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            ' The jump to FinishProcessing skips the Excel cleanup after the loop, so the workbook
            ' and instance are closed here. The connection has not been opened yet.
            If objWB IsNot Nothing Then objWB.Close(False)
            objExcel.Quit()
            Me.mbCancel = True
            GoTo FinishProcessing

        End Try

        ' The connection is opened only after the sheet is found, so the failure path above has no
        ' connection to close.
        oConn.Open()

        ' Loan numbers restart in each project: the loan is found within STEP 1's project.
        oFindLoanCommand = New MySqlCommand("SELECT idloan FROM loan WHERE idproject = @idproject AND doc_no = @doc_no", oConn)
        ' AddWithValue reads the project once, so the whole run uses the project selected at
        ' start, even if the combo changes mid-run.
        oFindLoanCommand.Parameters.AddWithValue("@idproject", Me.SelProjectComboBox.SelectedValue)
        oFindLoanCommand.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        oLoanCommand = New MySqlCommand("UPDATE loan SET doc_no = @doc_no, loan_balance = @loan_balance, interest_forward = @interest_forward WHERE idloan = @idloan", oConn)
        oLoanCommand.Parameters.Add("@idloan", MySqlDbType.Int32)
        oLoanCommand.Parameters.Add("@doc_no", MySqlDbType.VarChar)
        oLoanCommand.Parameters.Add("@loan_balance", MySqlDbType.Double)
        oLoanCommand.Parameters.Add("@interest_forward", MySqlDbType.Double)

        iStartRow = Me.StartDataRowTextBox.Text
        iEndRow = Me.EndDataRowTextBox.Text
        iCount = 0
        iNotFound = 0
        sNotFound = ""

        Me.MembersCountLabel.Text = Format(iCount, "N0")
        My.Application.DoEvents()

        For j = iStartRow To iEndRow
            Me.MembersCountLabel.Text = Format(iCount, "N0")
            iLoopCount = Int(j / iEndRow * 100)
            Me.AppStatusLabel.Text = "Importing Excel...  " & iLoopCount & "%"
            Me.AppProgressBar.Step = iLoopCount - Me.AppProgressBar.Value
            Me.AppProgressBar.PerformStep()
            My.Application.DoEvents()
            If Me.mbCancel Then
                Exit For
            End If

            sOrigRefNo = Trim(objWS.Range(OrigLoanRefNoColTextBox.Text & j).Text)
            sCorrectRefNo = Trim(objWS.Range(CorrectLoanRefNoColTextBox.Text & j).Text)

            ' Rows missing either reference number are skipped without being counted as updated or
            ' listed as not found.
            If sOrigRefNo = "" Or sCorrectRefNo = "" Then
                Continue For
            End If

            sCellRef = objWS.Range(LoanBalColTextBox.Text & j).Text
            If Trim(sCellRef) = "" Or Trim(sCellRef) = "-" Then
                sCellRef = "0"
            ElseIf IsNumeric(sCellRef) = False Then
                sCellRef = "0"
            End If
            ' CDbl of the displayed text; blank, "-" and non-numeric cells count as 0.
            dLoanBalance = CDbl(sCellRef)

            sCellRef = objWS.Range(InterestBalColTextBox.Text & j).Text
            If Trim(sCellRef) = "" Or Trim(sCellRef) = "-" Then
                sCellRef = "0"
            ElseIf IsNumeric(sCellRef) = False Then
                sCellRef = "0"
            End If
            dInterestForward = CDbl(sCellRef)

            ' Rows are applied in sheet order with a find before each update. A later row whose
            ' original number equals a correct number written by an earlier row therefore matches
            ' that renamed loan.
            oFindLoanCommand.Parameters("@doc_no").Value = sOrigRefNo
            oLoanCommand.Parameters("@doc_no").Value = sCorrectRefNo
            oLoanCommand.Parameters("@loan_balance").Value = dLoanBalance
            oLoanCommand.Parameters("@interest_forward").Value = dInterestForward

            Try
                ' No loan with that reference number gives 0.
                iIDLoan = Convert.ToInt32(oFindLoanCommand.ExecuteScalar)
                If iIDLoan = 0 Then
                    iNotFound = iNotFound + 1
                    ' Builds the list shown at the end, one line per missing reference, e.g. "Row
                    ' 12: LN-0045".
                    sNotFound = sNotFound & vbNewLine & "Row " & j & ": " & sOrigRefNo
                Else
                    oLoanCommand.Parameters("@idloan").Value = iIDLoan
                    oLoanCommand.ExecuteNonQuery()
                    ' Here iCount counts loans actually updated, unlike
                    ' ImportByLoanIDButton_Click, where it counts rows visited.
                    iCount = iCount + 1
                End If
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                ' Exit For still reaches the connection close and Excel cleanup after the loop;
                ' mbCancel only suppresses the completion message.
                mbCancel = True
                Exit For
            End Try

            My.Application.DoEvents()

        Next
        Me.MembersCountLabel.Text = Format(iCount, "N0")

        oConn.Close()

        ' Closes the workbook opened above without saving and quits the instance started for this
        ' run.
        objExcel.Application.ActiveWorkbook.Close(SaveChanges:=False)
        objExcel.Quit()
        objExcel = Nothing

FinishProcessing:
        If Me.mbCancel = True Then
        Else
            Me.AppStatusLabel.Text = "Importing completed!"
            ' With no misses only the update count is shown. Otherwise the message adds the miss
            ' count and the row list and uses the exclamation style, e.g. "Loans Updated: 98" then
            ' "Loan RefNo. Not Found (skipped): 2".
            If iNotFound = 0 Then
                MsgBox("Set Correct Loan RefNo. with Balances completed successfully!" & vbNewLine & vbNewLine & "Loans Updated: " & Format(iCount, "N0"), MsgBoxStyle.Information)
            Else
                MsgBox("Set Correct Loan RefNo. with Balances completed successfully!" & vbNewLine & vbNewLine & "Loans Updated: " & Format(iCount, "N0") & vbNewLine & vbNewLine & _
                       "Loan RefNo. Not Found (skipped): " & Format(iNotFound, "N0") & sNotFound, MsgBoxStyle.Exclamation)
            End If
            Me.AppStatusLabel.Text = "Ready"
        End If

        Me.AppProgressBar.Value = 0
        Me.AppProgressBar.Visible = False

        Me.mbProcessing = False
        ' Clearing mbCancel here lets the next run start with no pending cancel.
        Me.mbCancel = False
        Me.CancelButton.Visible = False
        Me.SaveSettingsButton.Enabled = True
        Me.ImportExcelButton.Enabled = True
        Me.AddNewMembersButton.Enabled = True
        Me.ProcessSaveCitrusButton.Enabled = True
        Me.CloseButton.Enabled = True
        Me.ImportByLoanIDButton.Enabled = True
        Me.SetCorrectLoanRefNoBalButton.Enabled = True

        My.Application.DoEvents()

    End Sub

End Class
