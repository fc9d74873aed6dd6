Imports System.IO
Imports Microsoft.Office.Interop
Imports EXCEL = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form, opens the workbook on the chosen sheet and walks the row range one row
    ''' at a time. Each row is resolved in stages: the member code gives a client, the loan account
    ''' code gives a gl4 id, and the date granted then picks one of that client's loans under that
    ''' account. A resolved loan is shown in the detail boxes and has its restructured flag written.
    ''' A row that fails at any stage is reported or passed over, and the run goes on to the next
    ''' row.
    ''' </summary>
    Private Sub UpdateRetructuredLoansButton_Click(sender As System.Object, e As System.EventArgs) Handles UpdateRetructuredLoansButton.Click
        '
        Dim strMsg As String

        Dim strSelSQL As String
        Dim strInsertSQL As String
        Dim strUpdateSQL As String
        ' This connection is created only after Excel has opened the sheet. The early exit through
        ' ExitProcedure therefore never touches it.
        Dim ConMySql As MySqlConnection
        Dim CmdMySqlSelGL4 As MySqlCommand
        Dim CmdMySqlSelIDLoan As MySqlCommand
        Dim CmdMySqlUpdRestructured As MySqlCommand
        ' This single reader variable is reused on every row. It holds the result of the gl4
        ' lookup only and is closed before the update command runs on the same connection.
        Dim RetrievedMySqlReader As MySqlDataReader

        Dim SLAcctStartDate As Date
        Dim SLAcctEndDate As Date
        Dim SLAcctStartPeriod As Integer = 0
        Dim SLAcctEndPeriod As Integer = 0
        Dim SLAcctEndYear As Integer = 0
        Dim SLAcctStartYear As Integer = 0

        Dim intRecCounter As Integer = 0
        Dim intIDClientPar As Integer = 0
        Dim intIDLoanPar As Integer = 0

        Dim intLastColIndex As Integer = 0
        Dim strLastColumn As String = ""
        Dim strLastColValue As String = ""
        Dim strFirstColumn As String = ""
        Dim strFirstColValue As String = ""
        Dim strSecondColumn As String = ""
        Dim strSecondColValue As String = ""
        Dim strMemberName As String = ""
        Dim strLoanAcctName As String = ""

        Dim strMemberCode As String = ""
        Dim strLoanCtrlAcct As String = ""
        Dim strLoanAcctCode As String = ""

        Dim strGenLedgCodeFrom As String = ""
        Dim strGenLedgCodeTo As String = ""
        Dim strDateGranted As String = ""
        Dim strMaturedDate As String = ""
        Dim dtDateGranted As Date

        Dim intStartDataRowIndex As Integer = 0
        Dim intEndDataRowIndex As Integer = 0
        Dim intRowIndex As Integer = 0
        Dim intLoanAppRecsAdded As Integer = 0
        Dim intSLAcctCode As Integer = 0
        Dim intDueDateYear As Integer = 0
        Dim intDueDateMonth As Integer = 0
        Dim intLoanID As Integer

        Dim dblLoanAmt As Double
        Dim dblAdminAmt As Double
        Dim dblLoanPeriods As Double
        Dim dblLoanInterestRate As Double
        Dim dblMonthlyInterestRate As Double
        Dim dblInterestAmt As Double
        Dim dblPayAmt As Double
        Dim dblPayPrinAmt As Double
        Dim dblPayIntrstAmt As Double
        Dim dblPayAdminAmt As Double
        Dim dblPayTotalAmt As Double
        Dim dblPayTotalDueAmt As Double
        Dim dblBalPrinAmt As Double
        Dim dblBalIntrstAmt As Double
        Dim blnDiminishing As Boolean
        Dim dblTotAdvPayAmt As Double
        Dim dblExcessAdvPayAmt As Double

        ' Every check up to the confirmation returns before any control is disabled and before
        ' Excel is started. An early exit therefore leaves the form exactly as it was, with
        ' nothing to restore.
        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", vbExclamation)
            BrowseButton.Focus()
            Exit Sub
        End If
        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", vbExclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If
        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", vbExclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If
        ' IsNumeric guards the later assignment of the row text to an Integer variable, which
        ' would throw on text that is not a number.
        If IsNumeric(StartDataRowTextBox.Text) = False Then
            MsgBox("Please enter a valid Number as Starting Data Row!", vbExclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If
        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", vbExclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        If IsNumeric(EndDataRowTextBox.Text) = False Then
            MsgBox("Please enter a valid Number as Ending Data Row!", vbExclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        ' Val compares the numbers, not the text, so "10" is not treated as less than "9".
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", vbExclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        ' Only these three column letters are required, because the loop reads only the member
        ' code, loan account and date granted cells.
        If txtColRLUpdMemCode.Text.Trim = "" Then
            MsgBox("Please input Member Code Column Letter!", vbExclamation)
            txtColRLUpdMemCode.Focus()
            Exit Sub
        End If
        If txtColRLUpdLoanAcct.Text.Trim = "" Then
            MsgBox("Please input Loan Account Code Column Letter!", vbExclamation)
            txtColRLUpdLoanAcct.Focus()
            Exit Sub
        End If
        If txtColRLUpdDateGranted.Text.Trim = "" Then
            MsgBox("Please input Date Granted Column Letter!", vbExclamation)
            txtColRLUpdDateGranted.Focus()
            Exit Sub
        End If

        strMsg = "This will Update Restructured Loans from Excel File." & vbNewLine & vbNewLine &
        "Do you want to continue?"
        ' No is the default button, so pressing Enter does not start the update.
        If MsgBox(strMsg, vbQuestion + vbYesNo + vbDefaultButton2) = vbNo Then
            Exit Sub
        End If

        AppStatusLabel.Text = "Updating Loans..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0

        'Disable other controls
        mbProcessing = True
        ' The flag is cleared at the start as well as at the end, so a cancel request left over
        ' from another handler does not stop this loop on its first row.
        mbCancel = False
        ' The cancel button is shown only for the length of a run and is hidden again at
        ' ExitProcedure.
        CancelButton.Visible = True
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        ' This button is disabled too, because the DoEvents calls below would otherwise let a
        ' second click start a nested run.
        UpdateRetructuredLoansButton.Enabled = False
        CloseButton.Enabled = False
        CreateAmortizationButton.Enabled = False
        CheckSLAccountsButton.Enabled = False

        ProcStatusLabel.Text = ""
        ProcStatusLabel.Visible = True

        ' The handler runs on the UI thread, so this DoEvents lets the status label, the progress
        ' bar and the disabled buttons repaint before Excel starts and blocks the form.
        Application.DoEvents()

        ' A new Excel instance is started for each run and is quit at ExitProcedure on both the
        ' normal path and the failure path.
        Dim ExcelApp As EXCEL.Application = New EXCEL.ApplicationClass
        Dim ExcelWkBk As EXCEL.Workbook
        Dim ExcelWkSht As EXCEL.Worksheet
        Dim i As Integer
        Dim dtPayDate As Date
        Dim dtNow As Date
        Dim strPayDate As String

        Dim strExcelLNo As String = ""

        Dim strExcelBegBalEntryDate As String = ""
        Dim strExcelBegBalAccount As String = ""
        Dim strExcelBegBalName As String = ""
        Dim strExcelCRJVRefNo As String = ""

        Dim strExcelBegBalDesc As String = ""
        Dim dblExcelBegBalDebitAmount As Double = 0
        Dim dblExcelBegBalCreditAmount As Double = 0
        Dim dblBegBalAmount As Double = 0
        Dim strCRJVRefNo As String = ""
        Dim lngEntries As Long = 0
        Dim intBegBalDCFlag As Integer = 0
        Dim intIDBegBalTrans As Integer = 0
        Dim strBegBalDesc As String = ""
        Dim strBegBalDCFlag As String = ""
        Dim intLoanAcctRecsAdded As Integer
        Dim blnIsDate As Boolean = False
        Dim blnIsNumeric As Boolean = False
        Dim dtSpouseBday As Date
        Dim strSpouseBdayText As String = ""
        Dim intRecsProcessed As Integer = 0
        Dim intTotalRecCtr As Integer = 0
        Dim strStartRetVarName As String = ""
        Dim intStartRetInterval As Integer = 0
        Dim intStartOccurence As Integer = 0
        Dim dblLoanTermMonths As Double = 0
        Dim dblIntTermVal1 As Double = 0
        Dim dblIntTermVal2 As Double = 0
        Dim blnLoanListFound As Boolean
        Dim blnUseFirstRet As Boolean
        Dim intSLAcctCodeParam As Integer = 0
        Dim intCutOffCtr As Integer = 0
        Dim strGenLedgCodeParam As String = ""
        Dim intParamIDGL4 As Integer = 0
        Dim dblInitInterestRate As Double = 0
        Dim strSQlQuery As String
        Dim intIDProjectParam As Integer = 0
        Dim strMemberCodeParam As String = ""
        Dim strGL4CodeParam As String = ""

        ' This project id scopes every member, loan account and loan lookup in the loop.
        intIDProjectParam = SelProjectComboBox.SelectedValue
        Try
            ExcelWkBk = ExcelApp.Workbooks.Open(ExcelFileTextBox.Text)
            ' Worksheets is indexed by the name typed in the box. A name that matches no sheet
            ' throws, and the Catch reports it together with the hint about the worksheet name.
            ExcelWkSht = ExcelWkBk.Worksheets(WorksheetNameTextBox.Text)
            ExcelWkSht.Activate()
        Catch exExcel As Exception
            MsgBox(exExcel.Message & vbNewLine & "Please check the Worksheet Name you entered.", vbExclamation)
            ' Setting mbCancel here suppresses the success message at ExitProcedure, so a failed
            ' open only shows the error.
            mbCancel = True
            ' The jump skips the connection, the commands and the loop entirely. ExitProcedure
            ' then closes the workbook only when Open had already succeeded, because ExcelWkBk is
            ' still Nothing if Open itself threw.
            GoTo ExitProcedure
        End Try

        ' These text-to-Integer conversions rely on the numeric checks above.
        intStartDataRowIndex = StartDataRowTextBox.Text
        intEndDataRowIndex = EndDataRowTextBox.Text

        ' Both counters start at zero for each click. The first one counts rows visited and the
        ' second one counts successful updates.
        intTotalRecCtr = 0
        intLoanAppRecsAdded = 0

        Application.DoEvents()

        ' One connection stays open for the whole loop and is shared by the reader and the update.
        ConMySql = New MySqlConnection
        '
        ConMySql.ConnectionString = My.Settings.citrussldbConnectionString
        '
        ConMySql.Open()

        ' Both commands are built once, with typed parameters, and reused for every row. Only the
        ' parameter values change per row.
        strSQlQuery = "SELECT idgl4, gl4_name FROM gl4 WHERE (idproject = @ProjectID) and (gl4_code = @gl4_code)"
        ' The command is bound to ConMySql, so it can only run while that connection is open,
        ' which holds from the Open call to the end of the loop.
        CmdMySqlSelGL4 = New MySqlCommand(strSQlQuery, ConMySql)
        CmdMySqlSelGL4.Parameters.Add("@ProjectID", MySqlDbType.Int32)
        CmdMySqlSelGL4.Parameters.Add("@gl4_code", MySqlDbType.VarString)

        strSQlQuery = "UPDATE loan SET restructured = @restructured WHERE idloan = @idloan"
        CmdMySqlUpdRestructured = New MySqlCommand(strSQlQuery, ConMySql)
        CmdMySqlUpdRestructured.Parameters.Add("@restructured", MySqlDbType.Bit)
        CmdMySqlUpdRestructured.Parameters.Add("@idloan", MySqlDbType.Int32)

        strMemberCodeParam = ""
        strGL4CodeParam = ""
        ' This initial value is never used for a match. Every row that reaches the loan lookup has
        ' first replaced it with its own parsed date, or has jumped to NextRow.
        dtDateGranted = Now.Date
        intIDLoanPar = 0
        intLoanAcctRecsAdded = 0
        ' The total is the inclusive row count, so rows 5 to 14 give 10.
        TotalRecsLabel.Text = Format(intEndDataRowIndex - intStartDataRowIndex + 1, "N0")
        RecProcsLabel.Text = ""
        ' Rows are visited in ascending order from the start row to the end row inclusive, and
        ' each lookup depends only on its own row, so rows may be listed in any order on the
        ' sheet.
        For intRowIndex = intStartDataRowIndex To intEndDataRowIndex
            ' The counter increases before any cell is read, so RecProcsLabel shows rows reached,
            ' including rows that are later skipped, and not rows updated.
            intTotalRecCtr = intTotalRecCtr + 1
            RecProcsLabel.Text = Format(intTotalRecCtr, "N0")
            '
            intCutOffCtr = Int((intRowIndex / intEndDataRowIndex) * 100)
            ' intCutOffCtr is the row number as a percent of the end row, not of the chosen range.
            ' With rows 101 to 200, the first row shows 50% and the last shows 100%.
            AppStatusLabel.Text = "Updating Loans...  " & CStr(intCutOffCtr) & "%"
            ' The step is the gap from the bar's current value, so PerformStep sets the bar to
            ' intCutOffCtr. The step is 0 when the percent has not changed.
            AppProgressBar.Step = intCutOffCtr - AppProgressBar.Value
            ' PerformStep moves the bar by Step. For example, a bar at 40 with a percent of 43
            ' gets a step of 3 and lands on 43.
            AppProgressBar.PerformStep()
            ' Events are pumped once per row here and once more at NextRow, so clicks and repaints
            ' are handled even while a row is being skipped.
            Application.DoEvents()

            ' DoEvents runs first, so a cancel request that sets mbCancel is seen here before the
            ' row is read. Cancelling still closes Excel and re-enables the controls below.
            If mbCancel = True Then Exit For

            ' The cell address is the column letter as typed plus the row number, so "B" and row
            ' 12 give "B12".
            strLastColumn = txtColRLUpdMemCode.Text
            ' The trailing comment names a text box, but the column letter actually comes from
            ' txtColRLUpdMemCode on the line above.
            strLastColumn = strLastColumn & intRowIndex 'MemberCodeTextBox

            ' The code truncates to 20 characters before trimming, so leading spaces count toward
            ' the 20.
            strMemberCodeParam = ExcelWkSht.Range(strLastColumn).Text
            ' Mid with a start of 1 keeps the first 20 characters. A 25-character cell keeps
            ' characters 1 to 20, and Trim then removes any spaces left at either end.
            If Len(strMemberCodeParam) > 20 Then
                strMemberCodeParam = Mid(strMemberCodeParam, 1, 20)
            End If
            ' The trimmed code is the value passed to FillByMemCode, so a cell with surrounding
            ' spaces still finds the member.
            strMemberCodeParam = Trim(strMemberCodeParam)

            strLastColumn = txtColRLUpdLoanAcct.Text
            strLastColumn = strLastColumn & intRowIndex 'LoanAcctCodeTextBox
            ' The loan account code is read as displayed text, so a numeric code formatted with
            ' leading zeros keeps those zeros.
            strGL4CodeParam = ExcelWkSht.Range(strLastColumn).Text
            ' As with the member code, the code cuts to 8 characters before trimming.
            If Len(strGL4CodeParam) > 8 Then
                ' An 11-character cell keeps its first 8 characters, which become the gl4_code
                ' parameter for the lookup.
                strGL4CodeParam = Mid(strGL4CodeParam, 1, 8)
            End If
            strGL4CodeParam = Trim(strGL4CodeParam)

            strLastColumn = txtColRLUpdDateGranted.Text
            strLastColumn = strLastColumn & intRowIndex 'DateGrantedTextBox
            ' Only the date granted cell is read for the date. Maturity and first pay date on the
            ' sheet play no part in choosing the loan.
            strDateGranted = ExcelWkSht.Range(strLastColumn).Text
            ' .Text gives the cell's displayed text, so the date depends on the cell's number
            ' format. IsDate and CDate then read that text under the current culture.
            If IsDate(strDateGranted) = True Then
                ' CDate gives a Date at midnight when the text has no time part, which is what the
                ' exact comparison with date_granted below expects.
                dtDateGranted = CDate(strDateGranted)
            Else
                ' MsgBox is modal, so each bad row stops the loop until the user dismisses the
                ' message. A sheet with many bad rows needs one click per row.
                MsgBox("Row = " & Format(intRowIndex, "N0") & "  -  Date Granted not valid!  Value = " & strDateGranted, vbExclamation)
                GoTo NextRow
            End If

            ' The lookup is scoped to the selected project. If several clients match, the row at
            ' the binding source's current position is used.
            ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, strMemberCodeParam, intIDProjectParam)
            'Supply value for @idproject parameter
            If ClientBindingSource.Count > 0 Then
                ' Current is read only after the Count check, so there is always a row here. The
                ' binding source reflects the table that FillByMemCode just refilled.
                Dim drvClient As DataRowView = CType(ClientBindingSource.Current, DataRowView)
                Dim rowClient As MemberLookupDataSet.clientRow = CType(drvClient.Row, MemberLookupDataSet.clientRow)
                ' The client id from this row is the third key passed to the loan list fill below.
                intIDClientPar = rowClient.idclient
                ' The member name is kept only for the display in NameTextBox. No lookup uses it.
                strMemberName = rowClient.account_name
            Else
                MsgBox("Row = " & Format(intRowIndex, "N0") & "  -  Member Not Found!  Code = " & strMemberCodeParam, vbExclamation)
                GoTo NextRow
            End If

            ' Both values are set again on every row, because the command object and its
            ' parameters are shared across the whole loop.
            CmdMySqlSelGL4.Parameters("@ProjectID").Value = intIDProjectParam
            CmdMySqlSelGL4.Parameters("@gl4_code").Value = strGL4CodeParam
            Try
                ' Connector/NET allows one open reader per connection, and the update command
                ' shares this connection. The reader is therefore closed on both the found and the
                ' not-found paths before anything else runs on it.
                RetrievedMySqlReader = CmdMySqlSelGL4.ExecuteReader()
                ' HasRows tells apart a code that exists in the project from one that does not,
                ' without needing a Read call to fail.
                If RetrievedMySqlReader.HasRows Then
                    ' Only the first row returned is used. If several gl4 rows share the code
                    ' within the project, the one the server returns first is taken, since the
                    ' query has no ORDER BY.
                    RetrievedMySqlReader.Read()
                    ' idgl4 is read as a string and converted to Integer on assignment, so it has
                    ' to be numeric text.
                    intParamIDGL4 = RetrievedMySqlReader.GetString("idgl4")
                    ' The account name is used only for LoanTextBox. The id read above is what
                    ' keys the loan list.
                    strLoanAcctName = RetrievedMySqlReader.GetString("gl4_name")
                Else
                    ' The reader must be closed before the jump, because NextRow bypasses the
                    ' Close call below and the next row runs ExecuteReader on the same connection.
                    RetrievedMySqlReader.Close()
                    MsgBox("Row = " & Format(intRowIndex, "N0") & "  -  Loan Account Not Found!  Code = " & strGL4CodeParam, vbExclamation)
                    GoTo NextRow
                End If
                ' On the found path this Close comes after both values have been read, because
                ' GetString needs the reader positioned on its row.
                RetrievedMySqlReader.Close()
            Catch sqlExcept As MySqlException
                ' A database error on one row is shown and the row is skipped, so the loop goes on
                ' with the same open connection.
                MsgBox(sqlExcept.Message)
                GoTo NextRow
            End Try

            ' This lists loans for this project, loan account and client only. The date check
            ' below then picks one of them.
            LoanTableAdapter.Fill(Me.LoanRefNoDataSet.loan, intIDProjectParam, intParamIDGL4, intIDClientPar)
            ' When the client has no loans under this account, the If body is skipped and the row
            ' falls through to NextRow with no message and no count.
            If LoanBindingSource.Count > 0 Then
                ' Zero marks that no loan matched. It is reset on each row, so a match from an
                ' earlier row cannot carry over.
                intLoanID = 0
                ' Loans are scanned in the order the table adapter filled them, and that order
                ' decides which loan wins when two share a date.
                For Each drvLoan As DataRowView In LoanBindingSource
                    Dim rowLoan As DataRow = drvLoan.Row
                    ' The match needs exact equality with date_granted, so a time part on either
                    ' side makes it fail. Only the first loan with that date is taken. Any later
                    ' loans with the same date are left unchanged.
                    If dtDateGranted = rowLoan("date_granted") Then
                        ' The id is converted from the DataRow value to Integer on assignment, and
                        ' this id then keys both the detail fill and the update.
                        intLoanID = rowLoan("idloan")
                        Exit For
                    End If
                Next
                ' A row whose date matches no loan is skipped without a message and is not counted
                ' as updated, unlike the other lookup failures.
                If intLoanID = 0 Then GoTo NextRow


                ' The detail fill loads only the matched loan, scoped again by project, into
                ' LoanAppDataSet for the read-only display below.
                LoanAppTableAdapter.Fill(Me.LoanAppDataSet.loan, intLoanID, intIDProjectParam)
                Dim drvLoanApp As DataRowView = CType(LoanAppBindingSource.Current, DataRowView)
                Dim rowLoanApp As LoanAppDataSet.loanRow = CType(drvLoanApp.Row, LoanAppDataSet.loanRow)

                ' The boxes show the sheet's codes joined with the names found in the database.
                ' For example, code "M001" and name "Cruz" give "M001 - Cruz".
                NameTextBox.Text = strMemberCodeParam & " - " & strMemberName
                LoanTextBox.Text = strGL4CodeParam & " - " & strLoanAcctName

                ' N2 gives two decimals with group separators, so 12345.5 shows as "12,345.50".
                LoanAmtTextBox.Text = Format(rowLoanApp.loan_amount, "N2")
                LoanTermTextBox.Text = Format(rowLoanApp.terms, "N0")
                ' N4 keeps four decimals of the stored rate, so 1.25 shows as "1.2500".
                InterestRateTextBox.Text = Format(rowLoanApp.interest_rate, "N4")

                ' The dates are shown from the database loan row, not from the sheet, so they
                ' confirm which loan was matched.
                DateGrantedTextBox.Text = Format(rowLoanApp.date_granted, "MM/dd/yyyy")
                FirstPayDateTextBox.Text = Format(rowLoanApp.first_paydate, "MM/dd/yyyy")
                MaturityDateTextBox.Text = Format(rowLoanApp.maturity, "MM/dd/yyyy")

                ' The check box reflects the loan's stored diminishing flag. The update below does
                ' not change that flag.
                DiminishingCheckBox.Checked = rowLoanApp.diminishing

                ' The granted date shown is parsed back from its MM/dd/yyyy text, in that same
                ' format, and then formatted again.
                dtNow = Date.ParseExact(DateGrantedTextBox.Text, "MM/dd/yyyy", Nothing)
                ' Parsing and formatting with the same fixed pattern returns the same text, so the
                ' box ends as "MM/dd/yyyy" of the stored date granted.
                DateGrantedTextBox.Text = Format(dtNow, "MM/dd/yyyy")

                ' The update is keyed only by idloan and always writes 1. Running the same sheet
                ' again sets the same value again.
                CmdMySqlUpdRestructured.Parameters("@restructured").Value = 1
                ' intLoanID is the id chosen by the date match above. It is never 0 here, because
                ' the zero case jumped to NextRow.
                CmdMySqlUpdRestructured.Parameters("@idloan").Value = intLoanID
                Try
                    ' Only the restructured column is written. Every other field of the loan is
                    ' left unchanged.
                    CmdMySqlUpdRestructured.ExecuteNonQuery()
                    ' This counts each call that raised no error, not the rows affected. A loan id
                    ' that changes no row, or one already restructured, still adds one.
                    intLoanAppRecsAdded = intLoanAppRecsAdded + 1
                    LoanAppRecsAddedLabel.Text = Format(intLoanAppRecsAdded, "N0")
                Catch sqlExcept As MySqlException
                    ' A failed update is shown and skipped like the lookup failures, and the
                    ' updated count does not increase.
                    MsgBox(sqlExcept.Message)
                    GoTo NextRow
                End Try


            End If

' Every skipped or failed row jumps here. Each skip continues with the next row instead of ending
' the run.
NextRow:
            ' Every row ends here, whether it was updated, skipped or fell through, so events are
            ' pumped once more before the next row.
            Application.DoEvents()
        Next
' Control reaches here either when the loop ends, normally or by cancel, or directly from the
' failed Excel open.
ExitProcedure:
        'Exit procedure
        If ExcelWkBk IsNot Nothing Then ExcelApp.Application.ActiveWorkbook.Close(False)
        ' The workbook is closed with False, so nothing written to it is saved. It is the active
        ' workbook because the chosen sheet was activated after opening.
        ExcelApp.Quit()
        ' Clearing the reference after Quit lets the COM wrapper for the Excel instance be
        ' released.
        ExcelApp = Nothing

        ' The label reads "Update done!" even after a cancel. Only the message box below depends
        ' on mbCancel.
        ProcStatusLabel.Text = "Update done!"
        LoanAppRecsAddedLabel.Text = intLoanAppRecsAdded
        ' The final count is shown with group separators, so 1234 updates show as "1,234".
        LoanAppRecsAddedLabel.Text = Format(intLoanAppRecsAdded, "N0")

        Application.DoEvents()

        ' The success message appears only when the loop was not cancelled. The counts above are
        ' shown either way.
        If mbCancel = False Then
            ' The status label is set to the completed text and then back to "Ready" only after
            ' the user dismisses the modal message.
            AppStatusLabel.Text = "Updating Restructured Loans completed!"
            MsgBox("Updating Restructured Loans completed successfully!", vbInformation)
            AppStatusLabel.Text = "Ready"
        End If

        ' The bar is reset before it is hidden, so the next run starts from zero, which the Step
        ' arithmetic in the loop relies on.
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False

        'Enable controls
        mbProcessing = False
        ' mbCancel is reset so the next run does not start already cancelled.
        mbCancel = False
        ' From here on, the controls disabled at the start of the run are enabled again, and the
        ' cancel button is hidden.
        CancelButton.Visible = False
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        ImportLoanDetailsButton.Enabled = True
        UpdateRetructuredLoansButton.Enabled = True
        CreateAmortizationButton.Enabled = True
        CheckSLAccountsButton.Enabled = True

        ' This last DoEvents repaints the re-enabled buttons and labels before the handler
        ' returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' For each sheet row in the range, this finds the member by the STEP 1 member code column and
    ''' inserts a loan application with the next unused document number of the chosen type, taking
    ''' each loan detail from its column where one is given, else from its "Set ... as" default.
    ''' </summary>
    Private Sub ImportLoanDetailsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportLoanDetailsButton.Click
        ' The connection object is created up front but is opened only after Excel has opened the
        ' sheet.
        Dim cn As New MySqlConnection
        cn.ConnectionString = My.Settings.citrussldbConnectionString

        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If
        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If
        ' Blank and non-numeric row numbers are rejected together here, with one message.
        If Trim(StartDataRowTextBox.Text) = "" Or Not IsNumeric(StartDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If
        If Trim(EndDataRowTextBox.Text) = "" Or Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        ' The member code column is required here because each row needs a client before a loan
        ' can be inserted.
        If Trim(MemberCodeTextBox.Text) = "" Then
            MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberCodeTextBox.Focus()
            Exit Sub
        End If
        If Trim(LoanAmountColTextBox.Text) = "" Then
            MsgBox("Please input Loan Principal Amt. Column Letter!", MsgBoxStyle.Exclamation)
            LoanAmountColTextBox.Focus()
            Exit Sub
        End If
        ' Either a default loan type or a loan type column satisfies this check. Only when both
        ' are missing is the import refused.
        If SetLoanTypeComboBox.SelectedIndex = -1 And Trim(LoanTypeColTextBox.Text) = "" Then
            MsgBox("Please Set Loan Type or input Loan Types Column Letter!", MsgBoxStyle.Exclamation)
            SetLoanTypeComboBox.Focus()
            Exit Sub
        End If
        ' The document type and the starting number together scope the doc_num search, so both
        ' must be chosen before importing.
        If LoanDocTypeComboBox.SelectedIndex = -1 Then
            MsgBox("Please select Trans. Doc. Type!", MsgBoxStyle.Exclamation)
            LoanDocTypeComboBox.Focus()
            Exit Sub
        End If
        If StartingLoanAppDocNoComboBox.SelectedIndex = -1 Then
            MsgBox("Please select Starting Doc. No.!", MsgBoxStyle.Exclamation)
            StartingLoanAppDocNoComboBox.Focus()
            Exit Sub
        End If

        Dim response = MsgBox("You are now ready to Import your Excel File." + vbCrLf + vbCrLf + _
                      "Import Loan Details now?", _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If response = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cmdDocNum, cmdUsed, cmdCharges, cmdLoan As MySqlCommand
        Dim sSQL, sCol, sMemberCode, sColValue, sTermsType, sIntTerm, sModePay, sLoanRefNo As String
        Dim nProj, nDocType, nDocNumID, nGL4ID, nClientID, nModePayID, nLoanChargeTypeID, nPos As Integer
        Dim iRow, nStartRow, nEndRow, nProgress, nAdded As Integer
        Dim nPrincipal, nTotalAmt, nTerms, nPayPerYear, nIntRate, nIntAmt, nServiceAmt As Double
        Dim nPrinAmort, nIntAmort As Double
        Dim bDiminishing, bAddOn, bRestructured As Boolean
        Dim dTransDate, dDateGranted, dFirstPayDate, dMaturity As Date

        ' The project is read once. Every client lookup, doc_num search and inserted loan in this
        ' run uses the same project.
        nProj = Me.SelProjectComboBox.SelectedValue
        ' SelectedValue is the doc type id bound to the combo, and it fills @iddoc_type on every
        ' search.
        nDocType = LoanDocTypeComboBox.SelectedValue
        ' Numbers are issued from the chosen starting number onward, lowest unused first.
        nDocNumID = StartingLoanAppDocNoComboBox.SelectedValue

        AppStatusLabel.Text = "Importing Loan Details..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' DoEvents in the loop would otherwise let these buttons start another run.
        mbProcessing = True
        ' Clearing mbCancel here lets a stale flag not end the loop on its first row.
        mbCancel = False
        CancelButton.Visible = True
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        ' This button and UpdateLoanAcctNoButton are disabled as well, so none of the
        ' row-processing handlers can start a second run during the DoEvents calls.
        ImportLoanDetailsButton.Enabled = False
        UpdateLoanAcctNoButton.Enabled = False
        UpdateRetructuredLoansButton.Enabled = False
        CloseButton.Enabled = False
        CreateAmortizationButton.Enabled = False
        CheckSLAccountsButton.Enabled = False
        My.Application.DoEvents()

        ' Each import starts its own Excel instance. ImportExit quits it on every path.
        Dim oExcel As EXCEL.Application = New EXCEL.ApplicationClass
        Dim Bk As EXCEL.Workbook
        Dim Sh As EXCEL.Worksheet = Nothing
        Try
            Bk = oExcel.Workbooks.Open(ExcelFileTextBox.Text)
            ' A missing sheet name throws here, and the Catch handles it the same way as a failed
            ' Open.
            Sh = Bk.Worksheets(WorksheetNameTextBox.Text)
            Sh.Activate()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            mbCancel = True
            ' The jump skips cn.Open, the loop and the doc_num refill. Bk is Nothing if Open
            ' itself failed, so ImportExit closes only a workbook that was actually opened.
            GoTo ImportExit
        End Try

        ' The connection stays open for the whole loop, and all four commands below share it.
        cn.Open()

        ' ORDER BY with LIMIT 1 returns the lowest unused number at or above @iddoc_num. When no
        ' number is left, ExecuteScalar returns Nothing, which Convert.ToInt32 turns into 0.
        sSQL = "SELECT iddoc_num FROM doc_num WHERE iddoc_type = @iddoc_type and idproject = @idproject and iddoc_num >= @iddoc_num and not used ORDER BY iddoc_num LIMIT 1"
        cmdDocNum = New MySqlCommand(sSQL, cn)
        cmdDocNum.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        cmdDocNum.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmdDocNum.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        ' A number is marked used only after its loan insert has succeeded. The search above skips
        ' used numbers from then on.
        sSQL = "UPDATE doc_num SET used = 1 WHERE iddoc_num = @iddoc_num"
        cmdUsed = New MySqlCommand(sSQL, cn)
        cmdUsed.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        ' ExecuteScalar takes the first matching charge type for the account. An account with no
        ' charge type gives Nothing, which is stored as 0.
        sSQL = "SELECT idloan_charges_type FROM loan_charges_type where idgl4 = @idgl4"
        cmdCharges = New MySqlCommand(sSQL, cn)
        cmdCharges.Parameters.Add("@idgl4", MySqlDbType.Int32)

        ' Several columns are written as constants for every imported loan: released and posted 1,
        ' declining and service_add_on 0, loan_status 'R' and payroll 1. The remaining columns
        ' come from the parameters.
        sSQL = "INSERT INTO loan (idproject, iddoc_num, idgl4, idclient, idusers, idmodepayment, released, posted, doc_date, date_granted, first_paydate, maturity, date_created, loan_balance, " + _
              "interest_forward, idloan_charges_type, loan_amount, total_loan_amount, interest_rate, terms, numberpayment, diminishing, declining, service_add_on, " + _
              "addon, deducted, loan_status, payroll, service_amount, restructured, doc_no, amortization, principal, interest) VALUES " + _
              "(@idproject, @iddoc_num, @idgl4, @idclient, @idusers, @idmodepayment, 1, 1, @doc_date, @date_granted, @first_paydate, @maturity, @date_created, @loan_balance, " + _
              "@interest_forward, @idloan_charges_type, @loan_amount, @total_loan_amount, @interest_rate, @terms, @numberpayment, @diminishing, 0, 0, " + _
              "@addon, @deducted, 'R', 1, @service_amount, @restructured, @doc_no, @amortization, @principal, @interest)"
        ' The command is built once with typed parameters and reused for every row. Only the
        ' parameter values are reassigned per row.
        cmdLoan = New MySqlCommand(sSQL, cn)
        cmdLoan.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@idgl4", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@idclient", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@idusers", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@doc_date", MySqlDbType.Date)
        cmdLoan.Parameters.Add("@date_granted", MySqlDbType.Date)
        cmdLoan.Parameters.Add("@first_paydate", MySqlDbType.Date)
        cmdLoan.Parameters.Add("@maturity", MySqlDbType.Date)
        cmdLoan.Parameters.Add("@date_created", MySqlDbType.DateTime)
        cmdLoan.Parameters.Add("@loan_balance", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@interest_forward", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@idloan_charges_type", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@loan_amount", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@total_loan_amount", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@interest_rate", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@terms", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@numberpayment", MySqlDbType.Int32)
        cmdLoan.Parameters.Add("@diminishing", MySqlDbType.Bit)
        cmdLoan.Parameters.Add("@addon", MySqlDbType.Bit)
        cmdLoan.Parameters.Add("@deducted", MySqlDbType.Bit)
        cmdLoan.Parameters.Add("@service_amount", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@restructured", MySqlDbType.Bit)
        ' doc_no is the only text parameter, and it can also carry DBNull when the sheet has no
        ' reference number.
        cmdLoan.Parameters.Add("@doc_no", MySqlDbType.VarChar)
        cmdLoan.Parameters.Add("@amortization", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@principal", MySqlDbType.Double)
        cmdLoan.Parameters.Add("@interest", MySqlDbType.Double)

        ' The row text is converted to Integer on assignment, which the numeric checks above make
        ' possible.
        nStartRow = StartDataRowTextBox.Text
        nEndRow = EndDataRowTextBox.Text
        nAdded = 0
        ' The total is the inclusive row count, so rows 2 to 51 give 50.
        LoanAppTotalRecsLabel.Text = Format(nEndRow - nStartRow + 1, "N0")
        LoanAppRecsAddedLabel.Text = "0"

        ' Each row is handled on its own. Lookup and validation failures skip only that row, while
        ' database errors and running out of doc numbers end the loop.
        For iRow = nStartRow To nEndRow
            ' The percent is taken from the end row, not the range. With rows 1 to 4, row 1 shows
            ' 25%, and Int drops the fraction, so 2/3 shows 66.
            nProgress = Int(iRow / nEndRow * 100)
            AppStatusLabel.Text = "Importing Loan Details...  " & nProgress & "%"
            ' The step is the gap from the bar's current value, so PerformStep lands the bar
            ' exactly on nProgress.
            AppProgressBar.Step = nProgress - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()
            ' The cancel check comes after DoEvents, so a request made while events are pumped
            ' takes effect before this row touches the sheet or the database.
            If mbCancel Then Exit For

            sCol = Trim(MemberCodeTextBox.Text) & CStr(iRow)
            ' The member code is trimmed but, unlike the restructured update, not cut to a fixed
            ' length.
            sMemberCode = Trim(CStr(Sh.Range(sCol).Text))
            Me.ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, sMemberCode, nProj)
            ' A member not found in the project stops only this row. No doc number is taken for
            ' it.
            If ClientBindingSource.Count = 0 Then
                MsgBox("Row = " & Format(iRow, "N0") & "  -  Member Not Found!  Code = " & sMemberCode, MsgBoxStyle.Exclamation)
                GoTo NextLoanRow
            End If
            ' When several clients share a code, the one at the binding source's current position
            ' is used.
            nClientID = CType(CType(Me.ClientBindingSource.Current, DataRowView).Row, MemberLookupDataSet.clientRow).idclient

            ' The sheet's loan type is looked up among the values set in Setup Loan Types, whose
            ' positions match the loan accounts list; an unknown value takes the Set default.
            nGL4ID = 0
            ' The default loan type is set before the sheet value is read, so a blank or unknown
            ' sheet value keeps this default.
            If SetLoanTypeComboBox.SelectedIndex <> -1 Then nGL4ID = SetLoanTypeComboBox.SelectedValue
            sColValue = Trim(fnLoanColText(Sh, LoanTypeColTextBox, iRow))
            For nPos = 0 To LoanTypesValuesComboBox.Items.Count - 1
                ' Both sides are trimmed but not uppercased, so this match is case-sensitive. A
                ' blank cell never matches, even if a value list entry is blank.
                If sColValue <> "" And sColValue = Trim(LoanTypesValuesComboBox.Items(nPos).ToString) Then
                    ' Selecting the index on the accounts combo is how its SelectedValue at that
                    ' same position is read, and it also changes the combo shown on the form.
                    LoanTypesComboBox.SelectedIndex = nPos
                    nGL4ID = LoanTypesComboBox.SelectedValue
                    Exit For
                End If
            Next
            ' Zero remains only when no default is set and the sheet value matches none of the
            ' listed values.
            If nGL4ID = 0 Then
                MsgBox("Row = " & Format(iRow, "N0") & "  -  Loan Type Not Found!  Value = " & sColValue, MsgBoxStyle.Exclamation)
                GoTo NextLoanRow
            End If

            ' Dates: the transaction date (picker or its column) stands for any date column not given.
            dTransDate = TransDateTimePicker.Value.Date
            If UseTransDateColCheckBox.Checked Then
                sColValue = fnLoanColText(Sh, TransDateColTextBox, iRow)
                ' A transaction date cell that is not a date leaves the picker date in place with
                ' no message, unlike the three date columns below.
                If IsDate(sColValue) Then dTransDate = CDate(sColValue)
            End If
            ' All three dates start as the transaction date, and each is replaced only when its
            ' own column has a value.
            dDateGranted = dTransDate
            dFirstPayDate = dTransDate
            dMaturity = dTransDate
            sColValue = fnLoanColText(Sh, DateGrantedColTextBox, iRow)
            If sColValue <> "" Then
                ' A cell that has text but is not a date sends the row to BadDate, and sColValue
                ' still holds the bad text for the message.
                If Not IsDate(sColValue) Then GoTo BadDate
                dDateGranted = CDate(sColValue)
            End If
            sColValue = fnLoanColText(Sh, FirstPayDateColTextBox, iRow)
            If sColValue <> "" Then
                If Not IsDate(sColValue) Then GoTo BadDate
                dFirstPayDate = CDate(sColValue)
            End If
            sColValue = fnLoanColText(Sh, MaturityDateColTextBox, iRow)
            If sColValue <> "" Then
                If Not IsDate(sColValue) Then GoTo BadDate
                dMaturity = CDate(sColValue)
            End If

            ' A blank, "-" or non-numeric principal reads as 0 and is rejected by the check below.
            nPrincipal = fnLoanColAmount(Sh, LoanAmountColTextBox, iRow)
            If nPrincipal <= 0 Then
                MsgBox("Row = " & Format(iRow, "N0") & "  -  Loan Principal Amount not valid!", MsgBoxStyle.Exclamation)
                GoTo NextLoanRow
            End If

            ' Terms are kept in months and the interest rate in % per year.
            sTermsType = UCase(Trim(fnLoanColText(Sh, TermsTypeColTextBox, iRow)))
            ' The combo's text is used as the terms type, and only its first letter matters below.
            If sTermsType = "" Then sTermsType = SetTermsTypeComboBox.Text
            nTerms = fnLoanColAmount(Sh, TermsValueColTextBox, iRow)
            ' Years become months, so 2 years gives 24.
            If Mid(sTermsType, 1, 1) = "Y" Then nTerms = nTerms * 12
            ' Days become months at 30 days each, so 90 days gives 3.
            If Mid(sTermsType, 1, 1) = "D" Then nTerms = nTerms / 30
            ' Math.Round rounds halves to the even number by default, so 45 days, which is 1.5
            ' months, gives 2, and 75 days, which is 2.5 months, also gives 2.
            nTerms = Math.Round(nTerms)

            sIntTerm = UCase(Trim(fnLoanColText(Sh, IntTermColTextBox, iRow)))
            If sIntTerm = "" Then sIntTerm = SetIntTermComboBox.Text
            nIntRate = fnLoanColAmount(Sh, IntRateColTextBox, iRow)
            ' A monthly rate becomes a yearly one, so 1.5 per month gives 18. Any other first
            ' letter leaves the rate as read.
            If Mid(sIntTerm, 1, 1) = "M" Then nIntRate = nIntRate * 12

            ' The default mode of payment is set first. A sheet value replaces it only when it
            ' equals a listed mode, ignoring case and spaces.
            nModePayID = Me.SetMOPComboBox.SelectedValue
            sModePay = SetMOPComboBox.Text
            sColValue = UCase(Trim(fnLoanColText(Sh, MOPColTextBox, iRow)))
            For Each drvMOP As DataRowView In ModepaymentBindingSource
                If sColValue <> "" And sColValue = UCase(Trim(drvMOP.Item("modepayment"))) Then
                    nModePayID = drvMOP.Item("idmodepayment")
                    ' On a match, sModePay becomes the uppercased sheet text. That text is then
                    ' the mode name used for the payments-per-year count below.
                    sModePay = sColValue
                    Exit For
                End If
            Next
            ' Payments a year as Create Amortization counts them, so the schedule matches numberpayment.
            fnAmortPayDate(sModePay, dFirstPayDate, 0, nPayPerYear)

            ' Index 1 of the computation method combo means diminishing. Any other index,
            ' including none selected, starts as not diminishing.
            bDiminishing = (SetCompMethodComboBox.SelectedIndex = 1)
            sColValue = UCase(Trim(fnLoanColText(Sh, CompMethodColTextBox, iRow)))
            If sColValue <> "" And sColValue = UCase(Trim(ValueDimYesTextBox.Text)) Then bDiminishing = True
            ' The No test runs after the Yes test, so if both value boxes hold the same text, the
            ' result is not diminishing.
            If sColValue <> "" And sColValue = UCase(Trim(ValueDimNoTextBox.Text)) Then bDiminishing = False
            ' The comparison is exact, so any interest type text other than "DEDUCTED", including
            ' a blank one, counts as add-on.
            bAddOn = (SetInterestTypeComboBox.Text <> "DEDUCTED")
            sColValue = UCase(Trim(fnLoanColText(Sh, txtColRestLoan, iRow)))
            ' A loan is flagged restructured only when its cell is non-blank and equals the value
            ' box, ignoring case. Every other cell gives not restructured.
            bRestructured = (sColValue <> "" And sColValue = UCase(Trim(txtColValueRestLoan.Text)))

            ' Without their columns, interest is simple interest over the terms, the total adds
            ' add-on interest to the principal, and the service fee is its rate of the principal.
            If Trim(IntAmountColTextBox.Text) <> "" Then
                nIntAmt = fnLoanColAmount(Sh, IntAmountColTextBox, iRow)
            Else
                ' For example, a principal of 10000 at 12% for 6 months gives 10000 × 12 / 100 × 6
                ' / 12 = 600.00.
                nIntAmt = Math.Round(nPrincipal * nIntRate / 100 * nTerms / 12, 2)
            End If
            If Trim(TotalLoanAmtColTextBox.Text) <> "" Then
                nTotalAmt = fnLoanColAmount(Sh, TotalLoanAmtColTextBox, iRow)
            ElseIf bAddOn Then
                ' With the example above, the add-on total is 10000 + 600 = 10600. A deducted loan
                ' keeps a total of 10000.
                nTotalAmt = nPrincipal + nIntAmt
            Else
                nTotalAmt = nPrincipal
            End If
            If Trim(ServiceFeeAmountColTextBox.Text) <> "" Then
                nServiceAmt = fnLoanColAmount(Sh, ServiceFeeAmountColTextBox, iRow)
            Else
                ' A service rate of 2 on a principal of 10000 gives 200.00. With no rate column,
                ' the rate reads as 0, so the fee is 0.
                nServiceAmt = Math.Round(nPrincipal * fnLoanColAmount(Sh, ServiceFeeRateColTextBox, iRow) / 100, 2)
            End If
            sLoanRefNo = Trim(fnLoanColText(Sh, LoanRefDocNoColTextBox, iRow))

            cmdCharges.Parameters.Item("@idgl4").Value = nGL4ID
            cmdDocNum.Parameters.Item("@iddoc_type").Value = nDocType
            cmdDocNum.Parameters.Item("@idproject").Value = nProj
            ' nDocNumID carries over from the previous row. The used number is skipped by the
            ' search, so issued numbers rise through the pool.
            cmdDocNum.Parameters.Item("@iddoc_num").Value = nDocNumID
            Try
                ' Both lookups share one Try, so a database error on either one ends the whole
                ' import instead of skipping a row.
                nLoanChargeTypeID = Convert.ToInt32(cmdCharges.ExecuteScalar)
                nDocNumID = Convert.ToInt32(cmdDocNum.ExecuteScalar)
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                mbCancel = True
                Exit For
            End Try
            ' With no unused number left the import stops here; the loans added so far stay.
            If nDocNumID = 0 Then
                ' Running out of numbers sets mbCancel, which also suppresses the success message
                ' at the end.
                MsgBox("Please Issue Document Numbers for Loan Application!", MsgBoxStyle.Exclamation)
                mbCancel = True
                Exit For
            End If

            cmdLoan.Parameters.Item("@idproject").Value = nProj
            cmdLoan.Parameters.Item("@iddoc_num").Value = nDocNumID
            cmdLoan.Parameters.Item("@idgl4").Value = nGL4ID
            cmdLoan.Parameters.Item("@idclient").Value = nClientID
            cmdLoan.Parameters.Item("@idusers").Value = giUserID
            cmdLoan.Parameters.Item("@idmodepayment").Value = nModePayID
            cmdLoan.Parameters.Item("@doc_date").Value = dTransDate
            cmdLoan.Parameters.Item("@date_granted").Value = dDateGranted
            cmdLoan.Parameters.Item("@first_paydate").Value = dFirstPayDate
            cmdLoan.Parameters.Item("@maturity").Value = dMaturity
            ' Now includes the time of day, which the DateTime parameter keeps. The other dates
            ' are Date only.
            cmdLoan.Parameters.Item("@date_created").Value = Now
            ' A blank or "-" balance cell is stored as 0 through fnLoanColAmount.
            cmdLoan.Parameters.Item("@loan_balance").Value = fnLoanColAmount(Sh, PrincipalBalanceColTextBox, iRow)
            cmdLoan.Parameters.Item("@interest_forward").Value = fnLoanColAmount(Sh, InterestBalanceColTextBox, iRow)
            cmdLoan.Parameters.Item("@idloan_charges_type").Value = nLoanChargeTypeID
            cmdLoan.Parameters.Item("@loan_amount").Value = nPrincipal
            cmdLoan.Parameters.Item("@total_loan_amount").Value = nTotalAmt
            cmdLoan.Parameters.Item("@interest_rate").Value = nIntRate
            cmdLoan.Parameters.Item("@terms").Value = nTerms
            ' Payments are the term in months scaled by payments per year, with a floor of one.
            ' For example, 12 months at 24 a year gives 24, and 1 month at 4 a year gives
            ' Round(0.33), which is 0, then 1.
            cmdLoan.Parameters.Item("@numberpayment").Value = Math.Max(1, Math.Round(nTerms * nPayPerYear / 12))
            cmdLoan.Parameters.Item("@diminishing").Value = IIf(bDiminishing, 1, 0)
            cmdLoan.Parameters.Item("@addon").Value = IIf(bAddOn, 1, 0)
            ' deducted is always the opposite of addon, so exactly one of the two is 1.
            cmdLoan.Parameters.Item("@deducted").Value = IIf(bAddOn, 0, 1)
            cmdLoan.Parameters.Item("@service_amount").Value = nServiceAmt
            cmdLoan.Parameters.Item("@restructured").Value = IIf(bRestructured, 1, 0)
            ' IIf evaluates both arms, which is harmless here because neither arm has side
            ' effects. A blank reference is stored as NULL, not as an empty string.
            cmdLoan.Parameters.Item("@doc_no").Value = IIf(sLoanRefNo = "", System.DBNull.Value, sLoanRefNo)
            ' The amortization is the payment's principal, interest and service fee together.
            nPrinAmort = fnLoanColAmount(Sh, PrincipalAmortAmtColTextBox, iRow)
            ' Blank amortization cells read as 0, so a sheet without these columns stores 0 for
            ' principal, interest and amortization.
            nIntAmort = fnLoanColAmount(Sh, IntAmortAmtColTextBox, iRow)
            cmdLoan.Parameters.Item("@principal").Value = nPrinAmort
            cmdLoan.Parameters.Item("@interest").Value = nIntAmort
            cmdLoan.Parameters.Item("@amortization").Value = nPrinAmort + nIntAmort + fnLoanColAmount(Sh, ServiceFeeAmortColTextBox, iRow)
            cmdUsed.Parameters.Item("@iddoc_num").Value = nDocNumID
            Try
                ' The insert runs before the number is marked used. If the insert throws, cmdUsed
                ' is not run and the number stays free.
                cmdLoan.ExecuteNonQuery()
                cmdUsed.ExecuteNonQuery()
                ' nAdded counts loans inserted, and the label is updated on each row so progress
                ' is visible during the run.
                nAdded = nAdded + 1
                LoanAppRecsAddedLabel.Text = Format(nAdded, "N0")
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                mbCancel = True
                Exit For
            End Try
            ' This jump skips the BadDate message, so only the date checks reach it.
            GoTo NextLoanRow

BadDate:
            ' BadDate falls through into NextLoanRow, so an invalid date skips the row and the
            ' loop continues.
            MsgBox("Row = " & Format(iRow, "N0") & "  -  Date not valid!  Value = " & sColValue, MsgBoxStyle.Exclamation)
NextLoanRow:
            My.Application.DoEvents()
        Next iRow

        ' The connection is closed only on the path through the loop. The Excel failure path never
        ' opened it.
        cn.Close()
        ' The doc_num table is refilled after the import, so the numbers just marked used are
        ' reflected in the form's list.
        Me.Doc_numTableAdapter1.Fill(Me.LoanDocNumDataSet.doc_num, nProj, nDocType, 0)

ImportExit:
        ' Closing with False leaves the source file unsaved and unchanged.
        If Bk IsNot Nothing Then Bk.Close(False)
        oExcel.Quit()
        oExcel = Nothing

        ' Only a run that was not cancelled and had no stopping error shows the success message.
        If mbCancel = False Then
            AppStatusLabel.Text = "Importing Loan Details completed!"
            MsgBox("Importing of Loan Details completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If

        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        ImportLoanDetailsButton.Enabled = True
        ' This button is enabled only when a default loan type is set, matching the check its own
        ' handler makes before running.
        UpdateLoanAcctNoButton.Enabled = (SetLoanTypeComboBox.SelectedIndex <> -1)
        UpdateRetructuredLoansButton.Enabled = True
        CloseButton.Enabled = True
        CreateAmortizationButton.Enabled = True
        CheckSLAccountsButton.Enabled = True
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' For each sheet row in the range, this finds the member's loan by its loan reference number
    ''' (loan.doc_no) and sets that loan's account to the one chosen in "Set Loan Type as".
    ''' </summary>
    Private Sub UpdateLoanAcctNoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLoanAcctNoButton.Click
        ' The connection is opened only after Excel succeeds and is closed after the loop.
        Dim cn As New MySqlConnection
        cn.ConnectionString = My.Settings.citrussldbConnectionString

        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If
        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If
        If Trim(StartDataRowTextBox.Text) = "" Or Not IsNumeric(StartDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If
        If Trim(EndDataRowTextBox.Text) = "" Or Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If
        If Trim(MemberCodeTextBox.Text) = "" Then
            MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberCodeTextBox.Focus()
            Exit Sub
        End If
        ' The reference number column is required, because the loan is located by client plus
        ' doc_no.
        If Trim(LoanRefDocNoColTextBox.Text) = "" Then
            MsgBox("Please input Loan Ref. Doc. No. Column Letter!", MsgBoxStyle.Exclamation)
            LoanRefDocNoColTextBox.Focus()
            Exit Sub
        End If
        ' The account written to each loan comes only from this combo, so the update cannot run
        ' without it.
        If SetLoanTypeComboBox.SelectedIndex = -1 Then
            MsgBox("Please Set Loan Type first!", MsgBoxStyle.Exclamation)
            SetLoanTypeComboBox.Focus()
            Exit Sub
        End If

        ' The target account's text is part of the question, so the user can see which account
        ' every matched loan will receive.
        Dim response = MsgBox("This will Update the Loan Account of the Loans in your Excel File to " + _
                      SetLoanTypeComboBox.Text + "." + vbCrLf + vbCrLf + "Do you want to continue?", _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If response = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cmdUpdAcct As MySqlCommand
        Dim sSQL, sCol, sMemberCode, sLoanRefNo As String
        Dim nProj, nGL4ID, iRow, nStartRow, nEndRow, nProgress, nUpdated As Integer

        nProj = Me.SelProjectComboBox.SelectedValue
        ' The account id is read once, so every row in the run is moved to the same account.
        nGL4ID = SetLoanTypeComboBox.SelectedValue

        AppStatusLabel.Text = "Updating Loans..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        ImportLoanDetailsButton.Enabled = False
        ' All row-processing buttons are disabled, so a click handled during DoEvents cannot start
        ' a second run.
        UpdateLoanAcctNoButton.Enabled = False
        UpdateRetructuredLoansButton.Enabled = False
        CloseButton.Enabled = False
        CreateAmortizationButton.Enabled = False
        CheckSLAccountsButton.Enabled = False
        My.Application.DoEvents()

        Dim oExcel As EXCEL.Application = New EXCEL.ApplicationClass
        Dim Bk As EXCEL.Workbook
        Dim Sh As EXCEL.Worksheet = Nothing
        Try
            ' As in the import, a failed open or a bad sheet name jumps straight to UpdateExit
            ' with mbCancel set.
            Bk = oExcel.Workbooks.Open(ExcelFileTextBox.Text)
            Sh = Bk.Worksheets(WorksheetNameTextBox.Text)
            Sh.Activate()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            mbCancel = True
            GoTo UpdateExit
        End Try

        cn.Open()
        ' The update changes every loan of the client in the project that carries this doc_no. A
        ' blank reference matches only an empty doc_no, never NULL, under SQL equality.
        sSQL = "UPDATE loan SET idgl4 = @idgl4 WHERE idproject = @idproject and idclient = @idclient and doc_no = @doc_no"
        cmdUpdAcct = New MySqlCommand(sSQL, cn)
        cmdUpdAcct.Parameters.Add("@idgl4", MySqlDbType.Int32)
        cmdUpdAcct.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmdUpdAcct.Parameters.Add("@idclient", MySqlDbType.Int32)
        cmdUpdAcct.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        ' The row text is converted to Integer after the numeric checks have passed.
        nStartRow = StartDataRowTextBox.Text
        nEndRow = EndDataRowTextBox.Text
        nUpdated = 0
        LoanAppTotalRecsLabel.Text = Format(nEndRow - nStartRow + 1, "N0")
        LoanAppRecsAddedLabel.Text = "0"

        For iRow = nStartRow To nEndRow
            ' The progress follows the same scheme as the import. With rows 10 to 20, row 10 shows
            ' 50%.
            nProgress = Int(iRow / nEndRow * 100)
            AppStatusLabel.Text = "Updating Loans...  " & nProgress & "%"
            AppProgressBar.Step = nProgress - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()
            If mbCancel Then Exit For

            sCol = Trim(MemberCodeTextBox.Text) & CStr(iRow)
            ' The member code and the reference are read as displayed text and trimmed, so cell
            ' formatting affects what is matched.
            sMemberCode = Trim(CStr(Sh.Range(sCol).Text))
            sCol = Trim(LoanRefDocNoColTextBox.Text) & CStr(iRow)
            sLoanRefNo = Trim(CStr(Sh.Range(sCol).Text))

            Me.ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, sMemberCode, nProj)
            ' A member not found in the project only skips this row, with a message.
            If ClientBindingSource.Count = 0 Then
                MsgBox("Row = " & Format(iRow, "N0") & "  -  Member Not Found!  Code = " & sMemberCode, MsgBoxStyle.Exclamation)
                GoTo NextAcctRow
            End If

            cmdUpdAcct.Parameters.Item("@idgl4").Value = nGL4ID
            cmdUpdAcct.Parameters.Item("@idproject").Value = nProj
            ' The client id comes from the current row of the freshly filled lookup, as in the
            ' import.
            cmdUpdAcct.Parameters.Item("@idclient").Value = CType(CType(Me.ClientBindingSource.Current, DataRowView).Row, MemberLookupDataSet.clientRow).idclient
            cmdUpdAcct.Parameters.Item("@doc_no").Value = sLoanRefNo
            Try
                ' A result of zero affected rows is reported as a reference not found, and the row
                ' is not counted.
                If cmdUpdAcct.ExecuteNonQuery() = 0 Then
                    MsgBox("Row = " & Format(iRow, "N0") & "  -  Loan Ref. No. Not Found!  Value = " & sLoanRefNo, MsgBoxStyle.Exclamation)
                Else
                    ' One row of the sheet adds one to the count, even if several loans were
                    ' changed by that row.
                    nUpdated = nUpdated + 1
                    LoanAppRecsAddedLabel.Text = Format(nUpdated, "N0")
                End If
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                ' A database error stops the run. The rows already updated stay changed.
                mbCancel = True
                Exit For
            End Try
NextAcctRow:
            My.Application.DoEvents()
        Next iRow
        ' This Close is reached after the loop, whether it ended normally, by cancel or by a
        ' database error.
        cn.Close()

UpdateExit:
        ' The workbook is closed without saving, so the sheet file is left as it was.
        If Bk IsNot Nothing Then Bk.Close(False)
        oExcel.Quit()
        oExcel = Nothing

        If mbCancel = False Then
            AppStatusLabel.Text = "Updating Loan Account No. completed!"
            MsgBox("Updating Loan Account No. completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If

        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        ImportLoanDetailsButton.Enabled = True
        ' The button is enabled again unconditionally here, while the import's exit makes this
        ' depend on a default loan type being set.
        UpdateLoanAcctNoButton.Enabled = True
        UpdateRetructuredLoansButton.Enabled = True
        CloseButton.Enabled = True
        CreateAmortizationButton.Enabled = True
        CheckSLAccountsButton.Enabled = True
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The text of a loan detail cell in the given row, or "" when no column letter is given or
    ''' its box is greyed out (a Set... combo's default stands in for the column).
    ''' </summary>
    Private Function fnLoanColText(ByVal Sh As EXCEL.Worksheet, ByVal ColTextBox As TextBox, ByVal iRow As Integer) As String
        ' A greyed-out box yields "" even when a letter is typed in it, so the caller falls back
        ' to its default.
        If Trim(ColTextBox.Text) = "" Or ColTextBox.Enabled = False Then Return ""
        ' The address is the trimmed letter plus the row, so "F" and 12 give "F12". .Text returns
        ' the cell as displayed.
        Return CStr(Sh.Range(Trim(ColTextBox.Text) & CStr(iRow)).Text)
    End Function

    ''' <summary>
    ''' The amount in a loan detail cell; a blank, "-" or non-numeric cell, or no column, gives 0.
    ''' </summary>
    Private Function fnLoanColAmount(ByVal Sh As EXCEL.Worksheet, ByVal ColTextBox As TextBox, ByVal iRow As Integer) As Double
        Dim sValue As String = Trim(fnLoanColText(Sh, ColTextBox, iRow))
        ' The "-" test lets an accounting-format zero, which displays as a dash, read as 0 instead
        ' of being rejected.
        If sValue = "" Or sValue = "-" Or Not IsNumeric(sValue) Then Return 0
        ' CDbl reads the text under the current culture, so a displayed "1,250.00" gives 1250
        ' where the comma is the group separator.
        Return CDbl(sValue)
    End Function
End Class
