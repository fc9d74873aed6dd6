Imports System.IO
Imports Microsoft.Office.Interop
Imports EXCEL = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub UpdateRetructuredLoansButton_Click(sender As System.Object, e As System.EventArgs) Handles UpdateRetructuredLoansButton.Click
        '
        Dim strMsg As String

        Dim strSelSQL As String
        Dim strInsertSQL As String
        Dim strUpdateSQL As String
        Dim ConMySql As MySqlConnection
        Dim CmdMySqlSelGL4 As MySqlCommand
        Dim CmdMySqlSelIDLoan As MySqlCommand
        Dim CmdMySqlUpdRestructured As MySqlCommand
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
        mbCancel = False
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

        Application.DoEvents()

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
        ExcelWkBk = ExcelApp.Workbooks.Open(ExcelFileTextBox.Text)
        Try
            ExcelWkSht = ExcelWkBk.Worksheets(WorksheetNameTextBox.Text)
            ExcelWkSht.Activate()
        Catch exExcel As Exception
            MsgBox(exExcel.Message & vbNewLine & "Please check the Worksheet Name you entered.", vbExclamation)
            mbCancel = True
            GoTo ExitProcedure
        End Try

        ' These text-to-Integer conversions rely on the numeric checks above.
        intStartDataRowIndex = StartDataRowTextBox.Text
        intEndDataRowIndex = EndDataRowTextBox.Text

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
        CmdMySqlSelGL4 = New MySqlCommand(strSQlQuery, ConMySql)
        CmdMySqlSelGL4.Parameters.Add("@ProjectID", MySqlDbType.Int32)
        CmdMySqlSelGL4.Parameters.Add("@gl4_code", MySqlDbType.VarString)

        strSQlQuery = "UPDATE loan SET restructured = @restructured WHERE idloan = @idloan"
        CmdMySqlUpdRestructured = New MySqlCommand(strSQlQuery, ConMySql)
        CmdMySqlUpdRestructured.Parameters.Add("@restructured", MySqlDbType.Bit)
        CmdMySqlUpdRestructured.Parameters.Add("@idloan", MySqlDbType.Int32)

        strMemberCodeParam = ""
        strGL4CodeParam = ""
        dtDateGranted = Now.Date
        intIDLoanPar = 0
        intLoanAcctRecsAdded = 0
        ' The total is the inclusive row count, so rows 5 to 14 give 10.
        TotalRecsLabel.Text = Format(intEndDataRowIndex - intStartDataRowIndex + 1, "N0")
        RecProcsLabel.Text = ""
        For intRowIndex = intStartDataRowIndex To intEndDataRowIndex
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
            AppProgressBar.PerformStep()
            Application.DoEvents()

            ' DoEvents runs first, so a cancel request that sets mbCancel is seen here before the
            ' row is read. Cancelling still closes Excel and re-enables the controls below.
            If mbCancel = True Then Exit For

            ' The cell address is the column letter as typed plus the row number, so "B" and row
            ' 12 give "B12".
            strLastColumn = txtColRLUpdMemCode.Text
            strLastColumn = strLastColumn & intRowIndex 'MemberCodeTextBox

            ' The code truncates to 20 characters before trimming, so leading spaces count toward
            ' the 20.
            strMemberCodeParam = ExcelWkSht.Range(strLastColumn).Text
            If Len(strMemberCodeParam) > 20 Then
                strMemberCodeParam = Mid(strMemberCodeParam, 1, 20)
            End If
            strMemberCodeParam = Trim(strMemberCodeParam)

            strLastColumn = txtColRLUpdLoanAcct.Text
            strLastColumn = strLastColumn & intRowIndex 'LoanAcctCodeTextBox
            strGL4CodeParam = ExcelWkSht.Range(strLastColumn).Text
            ' As with the member code, the code cuts to 8 characters before trimming.
            If Len(strGL4CodeParam) > 8 Then
                strGL4CodeParam = Mid(strGL4CodeParam, 1, 8)
            End If
            strGL4CodeParam = Trim(strGL4CodeParam)

            strLastColumn = txtColRLUpdDateGranted.Text
            strLastColumn = strLastColumn & intRowIndex 'DateGrantedTextBox
            strDateGranted = ExcelWkSht.Range(strLastColumn).Text
            ' .Text gives the cell's displayed text, so the date depends on the cell's number
            ' format. IsDate and CDate then read that text under the current culture.
            If IsDate(strDateGranted) = True Then
                dtDateGranted = CDate(strDateGranted)
            Else
                MsgBox("Row = " & Format(intRowIndex, "N0") & "  -  Date Granted not valid!  Value = " & strDateGranted, vbExclamation)
                GoTo NextRow
            End If

            ' The lookup is scoped to the selected project. If several clients match, the row at
            ' the binding source's current position is used.
            ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, strMemberCodeParam, intIDProjectParam)
            'Supply value for @idproject parameter
            If ClientBindingSource.Count > 0 Then
                Dim drvClient As DataRowView = CType(ClientBindingSource.Current, DataRowView)
                Dim rowClient As MemberLookupDataSet.clientRow = CType(drvClient.Row, MemberLookupDataSet.clientRow)
                intIDClientPar = rowClient.idclient
                strMemberName = rowClient.account_name
            Else
                MsgBox("Row = " & Format(intRowIndex, "N0") & "  -  Member Not Found!  Code = " & strMemberCodeParam, vbExclamation)
                GoTo NextRow
            End If

            CmdMySqlSelGL4.Parameters("@ProjectID").Value = intIDProjectParam
            CmdMySqlSelGL4.Parameters("@gl4_code").Value = strGL4CodeParam
            Try
                ' Connector/NET allows one open reader per connection, and the update command
                ' shares this connection. The reader is therefore closed on both the found and the
                ' not-found paths before anything else runs on it.
                RetrievedMySqlReader = CmdMySqlSelGL4.ExecuteReader()
                If RetrievedMySqlReader.HasRows Then
                    RetrievedMySqlReader.Read()
                    ' idgl4 is read as a string and converted to Integer on assignment, so it has
                    ' to be numeric text.
                    intParamIDGL4 = RetrievedMySqlReader.GetString("idgl4")
                    strLoanAcctName = RetrievedMySqlReader.GetString("gl4_name")
                Else
                    RetrievedMySqlReader.Close()
                    MsgBox("Row = " & Format(intRowIndex, "N0") & "  -  Loan Account Not Found!  Code = " & strGL4CodeParam, vbExclamation)
                    GoTo NextRow
                End If
                RetrievedMySqlReader.Close()
            Catch sqlExcept As MySqlException
                MsgBox(sqlExcept.Message)
                GoTo NextRow
            End Try

            ' This lists loans for this project, loan account and client only. The date check
            ' below then picks one of them.
            LoanTableAdapter.Fill(Me.LoanRefNoDataSet.loan, intIDProjectParam, intParamIDGL4, intIDClientPar)
            If LoanBindingSource.Count > 0 Then
                intLoanID = 0
                For Each drvLoan As DataRowView In LoanBindingSource
                    Dim rowLoan As DataRow = drvLoan.Row
                    ' The match needs exact equality with date_granted, so a time part on either
                    ' side makes it fail. Only the first loan with that date is taken. Any later
                    ' loans with the same date are left unchanged.
                    If dtDateGranted = rowLoan("date_granted") Then
                        intLoanID = rowLoan("idloan")
                        Exit For
                    End If
                Next
                ' A row whose date matches no loan is skipped without a message and is not counted
                ' as updated, unlike the other lookup failures.
                If intLoanID = 0 Then GoTo NextRow


                LoanAppTableAdapter.Fill(Me.LoanAppDataSet.loan, intLoanID, intIDProjectParam)
                Dim drvLoanApp As DataRowView = CType(LoanAppBindingSource.Current, DataRowView)
                Dim rowLoanApp As LoanAppDataSet.loanRow = CType(drvLoanApp.Row, LoanAppDataSet.loanRow)

                NameTextBox.Text = strMemberCodeParam & " - " & strMemberName
                LoanTextBox.Text = strGL4CodeParam & " - " & strLoanAcctName

                LoanAmtTextBox.Text = Format(rowLoanApp.loan_amount, "N2")
                LoanTermTextBox.Text = Format(rowLoanApp.terms, "N0")
                InterestRateTextBox.Text = Format(rowLoanApp.interest_rate, "N4")

                DateGrantedTextBox.Text = Format(rowLoanApp.date_granted, "MM/dd/yyyy")
                FirstPayDateTextBox.Text = Format(rowLoanApp.first_paydate, "MM/dd/yyyy")
                MaturityDateTextBox.Text = Format(rowLoanApp.maturity, "MM/dd/yyyy")

                DiminishingCheckBox.Checked = rowLoanApp.diminishing

                ' The granted date shown is parsed back from its MM/dd/yyyy text under the current
                ' culture and then formatted again.
                dtNow = CDate(DateGrantedTextBox.Text)
                DateGrantedTextBox.Text = Format(dtNow, "MM/dd/yyyy")

                ' The update is keyed only by idloan and always writes 1. Running the same sheet
                ' again sets the same value again.
                CmdMySqlUpdRestructured.Parameters("@restructured").Value = 1
                CmdMySqlUpdRestructured.Parameters("@idloan").Value = intLoanID
                Try
                    CmdMySqlUpdRestructured.ExecuteNonQuery()
                    ' This counts each call that raised no error, not the rows affected. A loan id
                    ' that changes no row, or one already restructured, still adds one.
                    intLoanAppRecsAdded = intLoanAppRecsAdded + 1
                    LoanAppRecsAddedLabel.Text = Format(intLoanAppRecsAdded, "N0")
                Catch sqlExcept As MySqlException
                    MsgBox(sqlExcept.Message)
                    GoTo NextRow
                End Try


            End If

' Every skipped or failed row jumps here. Each skip continues with the next row instead of ending
' the run.
NextRow:
            Application.DoEvents()
        Next
ExitProcedure:
        'Exit procedure
        ExcelApp.Application.ActiveWorkbook.Close(False)
        ' The workbook is closed with False, so nothing written to it is saved. It is the active
        ' workbook because the chosen sheet was activated after opening.
        ExcelApp.Quit()
        ExcelApp = Nothing

        ProcStatusLabel.Text = "Update done!"
        LoanAppRecsAddedLabel.Text = intLoanAppRecsAdded
        LoanAppRecsAddedLabel.Text = Format(intLoanAppRecsAdded, "N0")

        Application.DoEvents()

        ' The success message appears only when the loop was not cancelled. The counts above are
        ' shown either way.
        If mbCancel = False Then
            AppStatusLabel.Text = "Updating Restructured Loans completed!"
            MsgBox("Updating Restructured Loans completed successfully!", vbInformation)
            AppStatusLabel.Text = "Ready"
        End If

        AppProgressBar.Value = 0
        AppProgressBar.Visible = False

        'Enable controls
        mbProcessing = False
        ' mbCancel is reset so the next run does not start already cancelled.
        mbCancel = False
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

        Application.DoEvents()
    End Sub
End Class
