' Imports a loan amortization schedule from an Excel worksheet into the MySQL database, one loan
' at a time, using the row range and column letters entered on the form. After checking the
' inputs, the click handler opens the workbook through Excel interop and reads the rows in order;
' consecutive rows with the same member code, loan account code and date granted form one loan.
' The first row of each group looks up the client, the gl4 account and the loan, puts an opening
' row in the grid, and fixes the first principal and interest amounts; every row of the group then
' adds an installment to AmortDataGridView. When a row starts a different loan, or the rows run
' out, the grid is written to the amort table and the loan row is updated with amounts, dates and
' the diminishing, add-on and deducted flags inferred from the schedule. The form-level
' mbProcessing and mbCancel flags and the disabled buttons guard the run while DoEvents keeps the
' window responsive.
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both import buttons. Any input check that fails returns before Excel or the database
    ''' is touched. After the confirmation, three paths reach ImportEnd: a failure to open the
    ''' workbook, a cancel, and the normal end of the row loop. ImportEnd saves any loan still in
    ''' the grid, closes Excel and restores the buttons.
    ''' </summary>
    Private Sub ImportAmortExcelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportAmortExcelButton.Click, SJCImportAmortButton.Click
        Dim dblAppAmtPaid As Double = 0
        Dim dblAppIntPaid As Double = 0
        Dim dblAppPrinPaid As Double = 0
        Dim dblAppNewAmtPaid As Double = 0
        Dim dblPrinAmtPaid As Double = 0
        Dim dblIntAmtPaid As Double = 0
        Dim dblIntAmt As Double = 0
        Dim dblPrinAmt As Double = 0
        Dim dblAmortAmt As Double = 0
        Dim dblLoanBal As Double = 0
        Dim dblLoanAmt As Double = 0
        Dim intRow As Integer = 0
        Dim intRow2 As Integer = 0
        Dim intStartRow As Integer = 0
        Dim intEndRow As Integer = 0
        Dim intCountRow As Integer = 0
        Dim dblTotalCashAmt As Double = 0
        Dim strNameFullLookup, strStatusLookup, strCashFlowLookup, strLCNameLookup, strLCCodeLookup, strGLNameLookup, strGLCodeLookup, strCrDrLookup, strFeeNameLookup, strTermLookup As String
        Dim dblAmtPaidLookup As Double = 0
        Dim dblCostLookup As Double = 0
        Dim intTermLookup As Integer = 0
        Dim strPrincipalLookup, strInterestLookup As String

        Dim strSName As String = ""
        Dim strStringBuffer1, strCellAddressColLetter As String
        Dim intNewCellAddressNumber As Integer = 0
        Dim dblAmountPaid As Double = 0
        Dim ErrorFound As Boolean = False
        Dim strConfirmMsg As String
        Dim strImportErrorMsg As String
        Dim intSel As Integer = 0

        Dim strProrated As String = 0
        Dim strWarningMsg As String
        Dim dblCashAmtPaid As Double = 0
        Dim dblProff As Double = 0
        Dim intMsgRes As Integer = 0

        Dim intRecCount As Integer = 0
        Dim intLoanID As Integer = 0
        Dim strLoanAcct As String = ""
        Dim strNameFull As String = ""
        Dim strLCCode As String = ""
        Dim strLCName As String = ""
        Dim strGLCode As String = ""
        Dim strGLName As String = ""
        Dim dblAmountPaidDue As Double = 0

        Dim strNameToWrite As String = ""
        Dim intTransGrp As Integer = 0
        Dim intColNum As Integer = 0
        Dim strColLetter As String = ""
        Dim strOutput As String = ""
        Dim strDateCol As String = ""
        Dim dtDateRecvd As Date
        Dim dtDatePaid As Date
        Dim dtPayDate As Date
        Dim dtDateGranted As Date
        Dim intWarningCount As Integer = 0
        Dim strNotes As String = ""
        Dim strPayDatesStr As String = ""
        Dim strSeparators() As String = New String() {"  "}
        Dim strPayDates() As String
        Dim intPayDates As Integer = 0
        Dim strPayDateKey As String = ""
        Dim strBuff As String = ""

        Dim dblPrincipalAmt As Double = 0
        Dim dblAmortizationAmt As Double = 0
        Dim dblInterestAmt As Double = 0
        Dim strCitrusSQL As String

        Dim strDGVLoan As String
        Dim strDGVName As String
        Dim dtFirstPayDate As Date
        Dim dblLoanAmount As Double
        Dim dblPrincipalTotalAmt As Double
        Dim dblInterestTotalAmt As Double

        Dim dtDateGrantedLookup As Date
        Dim dtMaturityLookup As Date

        Dim dblDimIntCheck As Double = 0
        Dim dblDimIntL2 As Double = 0

        Dim booDiminishing As Boolean = False
        Dim dblInterestAmtLoan As Double = 0
        Dim dblAmortAmtLoan As Double = 0
        Dim booIncludesIntLoan As Boolean = False
        Dim booIncludesIntTrans As Boolean = False
        Dim booDeducted As Boolean = False

        Dim intIDProject As Integer = 0
        Dim intLoanTerm As Integer = 0

        Dim dblCashAmount As Double = 0
        Dim dblNoIntAmount As Double = 0
        Dim strAcctCode As String = ""
        Dim strAcctName As String = ""
        Dim dtDateBal As Date

        Dim dblDimPrincipalAmt As Double = 0
        Dim dblPrincipalAmtLoan As Double = 0
        Dim dblDimIntCheck2 As Double = 0
        Dim dblPrincipalBalance As Double = 0

        Dim dblPrinBeginBal As Double = 0
        Dim dblInterestBeginBal As Double = 0
        Dim dblPrincipalBeginAmt As Double = 0
        Dim dblInterestBeginAmt As Double = 0
        Dim intBeginCount As Integer = 0

        Dim dblIntPaidAmt As Double = 0
        Dim dblPrinPayAmt As Double = 0
        Dim strSQL As String
        Dim dblBeginPrinAmt As Double = 0
        Dim dblBeginIntAmt As Double = 0
        Dim strPayDateData As String = ""
        Dim intLoanRefNoInCitrus As Integer = 0
        Dim intIDClient As Integer = 0
        Dim strNameCitrus As String = ""
        Dim intIDGL4 As Integer = 0
        Dim strGL4NameCitrus As String = ""
        Dim dtAmortStartDateCitrus As Date
        Dim strRecType As String = ""
        Dim strLoanAccountCodeCitrus As String = ""
        Dim strMemCodeCitrus As String = ""
        Dim dblLoanAmtCitrus As Double = 0
        Dim dblIntRateCitrus As Double = 0
        Dim intLoanTermCitrus As Integer = 0
        Dim dblAmortizationAmtL2 As Double = 0
        Dim dblBeginBal As Double = 0

        Dim dblTotalPrincipalPaid As Double = 0
        Dim dblPrincipalPaid As Double = 0
        Dim dblTotalInterestPaid As Double = 0
        Dim dblInterestPaid As Double = 0

        Dim intIDLoanCitrus As Integer = 0
        Dim intPayOrder As Integer = 0

        Dim dtMaturity As Date
        Dim dtFirstPayDateL2 As Date
        Dim dblTotalAmortPaid As Double = 0
        Dim dblAmtPaid As Double = 0

        Dim dblPrincipalAmountL2 As Double = 0
        Dim dblInterestAmountL2 As Double = 0
        Dim dblAmortizationAmountL2 As Double = 0

        Dim bolDiminishing As Boolean = False
        Dim bolAddOn As Boolean = False
        Dim bolDeducted As Boolean = False


        ErrorFound = False
        strImportErrorMsg = ""
        ' Each required input is checked in turn. The first missing or invalid one shows a
        ' message, moves focus to its box and returns, so nothing has been changed yet.
        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", _
                   MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", _
                   MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If
        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", _
                   MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        Else
            If Not IsNumeric(StartDataRowTextBox.Text) Then
                MsgBox("Please enter a valid Number as Starting Data Row!", _
                       MsgBoxStyle.Exclamation)
                StartDataRowTextBox.Focus()
                Exit Sub
            End If
        End If
        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", _
                   MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        Else
            If Not IsNumeric(EndDataRowTextBox.Text) Then
                MsgBox("Please enter a valid Number as Ending Data Row!", _
                       MsgBoxStyle.Exclamation)
                EndDataRowTextBox.Focus()
                Exit Sub
            End If

        End If
        ' Val reads the leading number, so the two row numbers are compared as numbers, not as
        ' text. Equal values are allowed and import a single row.
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", _
                   MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        'member code
        strColLetter = ""
        ' The column letters are only checked for being non-empty. Each one is later joined to a
        ' row number to build an A1-style address, so letter B and row 12 give B12.
        intColNum = 0
        strOutput = ""
        strColLetter = IAMemCodeColTextBox.Text.Trim()
        If strColLetter = "" Then
            MsgBox("Please input Member Code Column Letter!", _
                   MsgBoxStyle.Exclamation)
            IAMemCodeColTextBox.Focus()
            Exit Sub
        End If
        'loanacct
        strColLetter = ""
        intColNum = 0
        strOutput = ""
        strColLetter = IALoanAcctColTextBox.Text.Trim()
        If strColLetter = "" Then
            MsgBox("Please input Loan Account Code Column Letter!", _
                   MsgBoxStyle.Exclamation)
            IALoanAcctColTextBox.Focus()
            Exit Sub
        End If

        'date granted
        strColLetter = ""
        intColNum = 0
        strOutput = ""
        strColLetter = IADateGrantedColTextBox.Text.Trim()
        If strColLetter = "" Then
            MsgBox("Please input Date Granted Column Letter!", _
                   MsgBoxStyle.Exclamation)
            IADateGrantedColTextBox.Focus()
            Exit Sub
        End If

        'payment date
        strColLetter = ""
        intColNum = 0
        strOutput = ""
        strColLetter = IAPayDateColTextBox.Text.Trim()
        If strColLetter = "" Then
            MsgBox("Please input Payment Date Column Letter!", _
                   MsgBoxStyle.Exclamation)
            IAPayDateColTextBox.Focus()
            Exit Sub
        End If

        'principal
        strColLetter = ""
        intColNum = 0
        strOutput = ""
        strColLetter = IAPrincipalColTextBox.Text.Trim()
        If strColLetter = "" Then
            MsgBox("Please input Principal Column Letter!", _
                   MsgBoxStyle.Exclamation)
            IAPrincipalColTextBox.Focus()
            Exit Sub
        End If

        'interest
        strColLetter = ""
        intColNum = 0
        strOutput = ""
        strColLetter = IAInterestColTextBox.Text.Trim()
        If strColLetter = "" Then
            MsgBox("Please input Interest Column Letter!", _
                   MsgBoxStyle.Exclamation)
            IAInterestColTextBox.Focus()
            Exit Sub
        End If

        strConfirmMsg = "This will Import Amortizations from Excel File." & vbNewLine & vbNewLine & _
        "Do you want to continue?"
        ' DefaultButton2 makes No the default answer, so pressing Enter at this prompt cancels the
        ' import.
        intSel = MsgBox(strConfirmMsg, _
                        MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If intSel = vbNo Then
            Exit Sub
        End If


        AppStatusLabel.Text = "Importing Amortizations..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0

        ' mbProcessing and mbCancel are form-level flags shared with the rest of the form.
        ' mbCancel is read once per worksheet row, right after DoEvents, so a cancel request takes
        ' effect at the next row.
        mbProcessing = True
        mbCancel = False

        CancelButton.Visible = True
        ' DoEvents lets clicks through during the import, so these actions are disabled to keep
        ' them from starting mid-run. Each of them is enabled again at the end of the handler.
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        ImportAmortExcelButton.Enabled = False
        CloseButton.Enabled = False
        CreateAmortizationButton.Enabled = False
        CheckSLAccountsButton.Enabled = False

        ProcStatusLabel.Text = ""
        ProcStatusLabel.Visible = True
        My.Application.DoEvents()

        Dim myExcel As Excel.Application
        ' A separate Excel instance is started for this import and quit after ImportEnd.
        myExcel = New Microsoft.Office.Interop.Excel.ApplicationClass

        Dim myWorkbook As Excel.Workbook
        Dim myWorksheet As Excel.Worksheet

        'initalize some values here
        strPayDateData = "" : strAcctCode = ""
        strCrDrLookup = "" : strNameFullLookup = "" : strCrDrLookup = ""
        strCashFlowLookup = "" : dblCostLookup = 0 : strTermLookup = ""
        dblAmtPaidLookup = 0
        intIDClient = 0 : intLoanTerm = 0 : intIDLoanCitrus = 0
        strStatusLookup = ""
        strLCNameLookup = "" : strLCCodeLookup = ""
        intWarningCount = 0
        strLoanAcct = "" : strNameFull = ""
        strLCCode = "" : strLCName = ""
        dblAmountPaidDue = 0
        intRecCount = 0 : intTransGrp = 0 : intLoanID = 0
        strNotes = ""
        strCitrusSQL = ""
        strRecType = ""
        dblPrincipalAmt = 0
        dblAmortizationAmt = 0
        dblInterestAmt = 0
        dblBeginPrinAmt = 0 : dblBeginIntAmt = 0

        ' The selected project scopes every client, gl4 and loan lookup and every amort insert in
        ' this run.
        intIDProject = SelProjectComboBox.SelectedValue

        Try
            ' A missing file or worksheet lands in the Catch. mbCancel is set so no success
            ' message appears, and the loan keys are still empty, so ImportEnd saves nothing.
            ' myWorkbook stays Nothing only if Open itself failed, and the close step at the end
            ' checks for that.
            myWorkbook = myExcel.Workbooks.Open(ExcelFileTextBox.Text)
            myWorksheet = myWorkbook.Worksheets(WorksheetNameTextBox.Text)
            myWorksheet.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & _
                   "Please check the Worksheet Name you entered.", _
                   MsgBoxStyle.Exclamation)
            mbCancel = True
            GoTo ImportEnd
        End Try

        intStartRow = StartDataRowTextBox.Text
        intEndRow = EndDataRowTextBox.Text

        intColNum = 0
        intCountRow = 0
        My.Application.DoEvents()

        ' One connection and three prepared commands serve the whole run. Each use only resets the
        ' parameter values before executing.
        Dim dbConnection As New MySqlConnection
        dbConnection.ConnectionString = My.Settings.citrussldbConnectionString
        dbConnection.Open()

        Dim cmdSelGL4 As MySqlCommand
        Dim cmdInsAmort As MySqlCommand
        Dim drGL4 As MySqlDataReader
        Dim cmdUpdLoan As MySqlCommand

        ' Resolves a loan account code to its gl4 id and name within the selected project.
        strSQL = "SELECT idgl4, gl4_name FROM gl4 " & _
                            "WHERE (idproject = @ProjectID) and (gl4_code = @gl4_code)"
        cmdSelGL4 = New MySqlCommand(strSQL, dbConnection)
        cmdSelGL4.Parameters.Add("@ProjectID", MySqlDbType.Int32)
        cmdSelGL4.Parameters.Add("@gl4_code", MySqlDbType.String)

        'amort insert
        strSQL = "INSERT INTO amort " & _
                 "(idproject, idloan, pay_order, date_payment, amount, " & _
                 "service, interest, principal, balance) " & _
         "VALUES (@idproject, @idloan, @pay_order, @date_payment, @amount, " & _
         "@service, @interest, @principal, @balance)"

        ' Each grid row becomes one amort record. pay_order is the grid row index, so the opening
        ' row is stored as 0 and the installments follow as 1, 2 and so on.
        cmdInsAmort = New MySqlCommand(strSQL, dbConnection)

        cmdInsAmort.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmdInsAmort.Parameters.Add("@idloan", MySqlDbType.Int32)
        cmdInsAmort.Parameters.Add("@pay_order", MySqlDbType.Int32)
        cmdInsAmort.Parameters.Add("@date_payment", MySqlDbType.Date)
        cmdInsAmort.Parameters.Add("@amount", MySqlDbType.Decimal)
        cmdInsAmort.Parameters.Add("@service", MySqlDbType.Decimal)
        cmdInsAmort.Parameters.Add("@interest", MySqlDbType.Decimal)
        cmdInsAmort.Parameters.Add("@principal", MySqlDbType.Decimal)
        cmdInsAmort.Parameters.Add("@balance", MySqlDbType.Decimal)

        ' Rewrites the loan header from the imported schedule. This runs only after all of a
        ' loan's rows are in the grid.
        strSQL = "UPDATE loan SET amortization = @amortization, " & _
                                    "principal = @principal, " & _
                                    "interest = @interest, " & _
                                        "first_paydate = @first_paydate, " & _
                                        "maturity = @maturity, " & _
                                        "total_loan_amount = @total_loan_amount, " & _
                                        "diminishing = @diminishing, " & _
                                        "addon = @addon, " & _
                                        "deducted = @deducted  " & _
                                        "WHERE idloan = @idloan"

        cmdUpdLoan = New MySqlCommand(strSQL, dbConnection)
        cmdUpdLoan.Parameters.Add("@amortization", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@principal", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@interest", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@first_paydate", MySqlDbType.Date)
        cmdUpdLoan.Parameters.Add("@maturity", MySqlDbType.Date)
        cmdUpdLoan.Parameters.Add("@total_loan_amount", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@diminishing", MySqlDbType.Bit)
        cmdUpdLoan.Parameters.Add("@addon", MySqlDbType.Bit)
        cmdUpdLoan.Parameters.Add("@deducted", MySqlDbType.Bit)
        cmdUpdLoan.Parameters.Add("@idloan", MySqlDbType.Int32)

        strMemCodeCitrus = ""
        strLoanAccountCodeCitrus = ""
        dtDateGranted = Now.Date
        ' Empty keys mean no loan is loaded, so the first data row triggers the lookups inside the
        ' Do loop.
        strPayDateData = ""
        strAcctCode = ""
        ' Rows to process are counted inclusively: rows 5 to 10 give 6.
        TotalRecsLabel.Text = Format(intEndRow - intStartRow + 1, "N0")
        RecProcsLabel.Text = ""
        ' intColNum holds the worksheet row number, not a column number.
        For intColNum = intStartRow To intEndRow

            intCountRow = intCountRow + 1
            RecProcsLabel.Text = Format(intCountRow, "N0")
            ' The percentage is the row number divided by the end row, not by the size of the
            ' range. A run over rows 5 to 10 therefore starts at Int(5 / 10 * 100) = 50 and ends
            ' at 100.
            intNewCellAddressNumber = Int((intColNum / (intEndRow)) * 100)
            AppStatusLabel.Text = "Importing Amortizations...  " & intNewCellAddressNumber & "%"
            ' Setting Step to the difference from the current value makes PerformStep land exactly
            ' on the new percentage.
            AppProgressBar.Step = intNewCellAddressNumber - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()

            ' Leaving the loop goes on to ImportEnd, which still saves the loan currently in the
            ' grid.
            If mbCancel = True Then
                Exit For
            End If
            'get Member Code
            strSName = IAMemCodeColTextBox.Text
            strSName = strSName & intColNum
            ' Range.Text returns the cell's displayed text, so values arrive exactly as they are
            ' formatted in the sheet. The code is cut to 20 characters before trimming, so leading
            ' spaces count toward that limit.
            strMemCodeCitrus = myWorksheet.Range(strSName).Text
            If Len(strMemCodeCitrus) > 20 Then
                strMemCodeCitrus = Mid(strMemCodeCitrus, 1, 20)
            End If
            strMemCodeCitrus = Trim(strMemCodeCitrus)

            'get Loan Acct
            strSName = IALoanAcctColTextBox.Text
            strSName = strSName & intColNum
            strLoanAccountCodeCitrus = myWorksheet.Range(strSName).Text
            ' Same cut-then-trim rule as the member code, with a limit of 8 characters.
            If Len(strLoanAccountCodeCitrus) > 8 Then
                strLoanAccountCodeCitrus = Mid(strLoanAccountCodeCitrus, 1, 8)
            End If
            strLoanAccountCodeCitrus = Trim(strLoanAccountCodeCitrus)

            'get Date Granted
            strSName = IADateGrantedColTextBox.Text
            strSName = strSName & intColNum
            strDateCol = myWorksheet.Range(strSName).Text
            ' A row without a valid date granted is reported and skipped before the Do loop. It
            ' neither joins the loaded loan nor ends it.
            If IsDate(strDateCol) = True Then
                dtDateGranted = CDate(strDateCol)
            Else
                MsgBox("Date Granted not valid!  Value = " & strDateCol, _
                      MsgBoxStyle.Exclamation)
                GoTo NextRow1
            End If

            ' This loop runs at most twice per row. If a loan is loaded and this row belongs to
            ' it, the row is added and the loop exits. If the row belongs to another loan, the
            ' loaded loan is saved, the keys are cleared and the loop repeats, now loading this
            ' row's loan and adding the row to it. A loan's rows must therefore be contiguous: a
            ' later, separate run of rows for the same loan is loaded again and written again,
            ' with pay_order restarting at 0.
            Do
                ' strPayDateData and strAcctCode hold the member code and loan account code of the
                ' loaded loan. Both being empty means no loan is loaded.
                If strPayDateData = "" And strAcctCode = "" Then
                    'store members name and loan acct to prevent looking up
                    'info during each iteration

                    ProcStatusLabel.Text = "Reading..."
                    My.Application.DoEvents()

                    ' dtDateBal keeps the loaded loan's date granted. It selects the loan record
                    ' below and is also part of the key compared against each later row.
                    dtDateBal = dtDateGranted


                    'Lookup Members ID and Name from client table
                    ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, strMemCodeCitrus, intIDProject)
                    ' If more than one client matches the code, the binding source's current row
                    ' is used.
                    If ClientBindingSource.Count > 0 Then
                        Dim crow As MemberLookupDataSet.clientRow = CType(CType(ClientBindingSource.Current, DataRowView).Row, MemberLookupDataSet.clientRow)
                        intIDClient = crow.idclient
                        strNameCitrus = crow.account_name
                    Else
                        MsgBox("Member Not Found!  Code = " & strMemCodeCitrus, _
                           MsgBoxStyle.Exclamation)
                        GoTo NextRow1
                    End If

                    'Lookup Loan Account ID and Name from gl4 table
                    cmdSelGL4.Parameters("@ProjectID").Value = intIDProject
                    cmdSelGL4.Parameters("@gl4_code").Value = strLoanAccountCodeCitrus

                    Try
                        drGL4 = cmdSelGL4.ExecuteReader()
                        If drGL4.HasRows = True Then
                            drGL4.Read()
                            ' idgl4 is read as a string and converted implicitly to the Integer
                            ' id.
                            intIDGL4 = drGL4.GetString("idgl4")
                            strGL4NameCitrus = drGL4.GetString("gl4_name")
                        Else
                            drGL4.Close()
                            MsgBox("Loan Account Not Found!  Code = " & strLoanAccountCodeCitrus, _
                                   MsgBoxStyle.Exclamation)
                            GoTo NextRow1
                        End If
                        drGL4.Close()
                    Catch mySQLErr As MySqlException
                        MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
                        GoTo NextRow1
                    End Try

                    'LOOKUP LOAN ID
                    LoanTableAdapter.Fill(Me.LoanRefNoDataSet.loan, intIDProject, intIDGL4, intIDClient)
                    ' A member may hold several loans under the same account. The loan chosen is
                    ' the one whose date_granted equals this row's date granted, so the sheet's
                    ' date must match the stored date exactly.
                    If LoanBindingSource.Count > 0 Then
                        ' Zero serves as the not-found marker checked after the search.
                        intLoanID = 0
                        For Each rowView As DataRowView In LoanBindingSource
                            ' Get a reference to the underlying DataRow.
                            Dim rw As DataRow = rowView.Row

                            If dtDateBal = rw("date_granted") Then
                                intLoanID = rw("idloan")
                                Exit For
                            End If
                        Next

                        If intLoanID = 0 Then
                            MsgBox("Loan Ref. No. Not Found!", _
                                   MsgBoxStyle.Exclamation)
                            GoTo NextRow1
                        End If

                    Else
                        MsgBox("Loan Application Not Found!", _
                               MsgBoxStyle.Exclamation)
                        GoTo NextRow1

                    End If

                    ' The keys are set only after every lookup has succeeded, so a failed lookup
                    ' leaves no loan loaded.
                    strPayDateData = strMemCodeCitrus
                    strAcctCode = strLoanAccountCodeCitrus
                    'GET LOAN INFORMATION
                    'Lookup information on current loan
                    LoanAppTableAdapter.Fill(Me.LoanAppDataSet.loan, intLoanID, intIDProject)

                    ' The detail lookup is expected to return a row for the id just found. Its
                    ' current row supplies the loan terms shown on the form.
                    Dim rloan As LoanAppDataSet.loanRow = CType(CType(LoanAppBindingSource.Current, DataRowView).Row, LoanAppDataSet.loanRow)

                    NameTextBox.Text = strMemCodeCitrus & " - " & strNameCitrus
                    LoanTextBox.Text = strLoanAccountCodeCitrus & " - " & strGL4NameCitrus
                    LoanAmtTextBox.Text = Format(rloan.loan_amount, "N2")
                    LoanTermTextBox.Text = Format(rloan.terms, "N0")
                    InterestRateTextBox.Text = Format(rloan.interest_rate, "N4")
                    DateGrantedTextBox.Text = Format(rloan.date_granted, "MM/dd/yyyy")
                    FirstPayDateTextBox.Text = Format(rloan.first_paydate, "MM/dd/yyyy")
                    MaturityDateTextBox.Text = Format(rloan.maturity, "MM/dd/yyyy")
                    DiminishingCheckBox.Checked = rloan.diminishing
                    ' Converting to MM/dd/yyyy text and back drops any time part, so the opening
                    ' row gets a plain date.
                    dtDateGrantedLookup = Date.ParseExact(DateGrantedTextBox.Text, "MM/dd/yyyy", Nothing)
                    DateGrantedTextBox.Text = Format(dtDateGrantedLookup, "MM/dd/yyyy")
                    ' The loan amount is read back from the N2-formatted text, so it carries two
                    ' decimals.
                    dblLoanAmount = CDbl(LoanAmtTextBox.Text)

                    'initialize gridview for new use
                    AmortDataGridView.Rows.Clear()
                    ' Grid columns are: 0 blank, 1 pay order, 2 date, 3 amount, 4 principal, 5
                    ' interest, 6 balance, 7 blank. Row 0 is the opening row: it is dated on the
                    ' date granted, has zero payments, and carries the full loan amount as its
                    ' balance.
                    AmortDataGridView.Rows.Add("     ", 0, dtDateGrantedLookup, 0, 0, 0, dblLoanAmount, "     ")

                    ' The running balance and the installment counter restart for each loan.
                    dblLoanBal = dblLoanAmount
                    intRow2 = 0

                    'Get Principal Amount to pay
                    ' LOOKUP prin amortization
                    strSName = IAPrincipalColTextBox.Text
                    strSName = strSName & intColNum
                    ' The loading row's principal and interest become the loan's reference
                    ' amounts. The same row is read again below and added as installment 1.
                    strPrincipalLookup = myWorksheet.Range(strSName).Text
                    ' A blank cell, a dash or any non-numeric text is treated as 0, so CDbl only
                    ' ever receives numeric text.
                    If Trim(strPrincipalLookup) = "" Or Trim(strPrincipalLookup) = "-" Then
                        strPrincipalLookup = "0"
                    Else
                        If Not IsNumeric(strPrincipalLookup) Then
                            strPrincipalLookup = "0"
                        End If
                    End If
                    dblPrinAmt = CDbl(strPrincipalLookup)
                    dblPrincipalBeginAmt = dblPrinAmt
                    ' dblPrincipalAmtLoan starts equal to the first principal and is later
                    ' replaced by the second installment's principal. Comparing the two decides
                    ' whether the loan is diminishing.
                    dblPrincipalAmtLoan = dblPrinAmt

                    ' LOOKUP int amortization
                    strSName = IAInterestColTextBox.Text
                    strSName = strSName & intColNum
                    strInterestLookup = myWorksheet.Range(strSName).Text
                    If Trim(strInterestLookup) = "" Or Trim(strInterestLookup) = "-" Then
                        strInterestLookup = "0"
                    Else
                        If Not IsNumeric(strInterestLookup) Then
                            strInterestLookup = "0"
                        End If
                    End If
                    dblIntAmt = CDbl(strInterestLookup)
                    dblInterestBeginAmt = dblIntAmt

                    ' The amortization per period is the first principal plus the first interest,
                    ' for example 1,000 + 200 = 1,200.
                    dblAmortAmtLoan = dblPrincipalBeginAmt + dblInterestBeginAmt

                    ' These running totals cover the loan's installments, feed the total boxes,
                    ' and are reset for each loan.
                    dblAppNewAmtPaid = 0
                    dblAppPrinPaid = 0
                    dblAppIntPaid = 0

                End If

                ' Get Payment Date
                If strMemCodeCitrus = strPayDateData And _
                    strLoanAccountCodeCitrus = strAcctCode And _
                    dtDateGranted = dtDateBal Then

                    ' This branch is reached only when the row's member code, loan account and
                    ' date granted all match the loaded loan. Right after a load they match,
                    ' because the keys were just taken from this row.
                    strSName = IAPayDateColTextBox.Text
                    strSName = strSName & intColNum
                    strDateCol = myWorksheet.Range(strSName).Text
                    ' An invalid payment date skips this row but leaves the loan loaded. Later
                    ' rows still join the loan, and this installment is simply absent from the
                    ' schedule.
                    If IsDate(strDateCol) = True Then
                        dtDatePaid = CDate(strDateCol)
                    Else
                        MsgBox("Payment Date is not valid!  Value = " & strDateCol, _
                              MsgBoxStyle.Exclamation)
                        GoTo NextRow1
                    End If

                    ' get Amount Paid
                    'principal
                    strSName = IAPrincipalColTextBox.Text
                    strSName = strSName & intColNum
                    strPrincipalLookup = myWorksheet.Range(strSName).Text
                    If Trim(strPrincipalLookup) = "" Or Trim(strPrincipalLookup) = "-" Then
                        strPrincipalLookup = "0"
                    Else
                        If Not IsNumeric(strPrincipalLookup) Then
                            strPrincipalLookup = "0"
                        End If
                    End If
                    ' Each installment uses the same zero rules as the opening read: blank, dash
                    ' or non-numeric text becomes 0.
                    dblPrinAmtPaid = CDbl(strPrincipalLookup)

                    'interest
                    strSName = IAInterestColTextBox.Text
                    strSName = strSName & intColNum
                    strInterestLookup = myWorksheet.Range(strSName).Text
                    If Trim(strInterestLookup) = "" Or Trim(strInterestLookup) = "-" Then
                        strInterestLookup = "0"
                    Else
                        If Not IsNumeric(strInterestLookup) Then
                            strInterestLookup = "0"
                        End If

                    End If
                    dblIntAmtPaid = CDbl(strInterestLookup)


                    'compute total amount paid 
                    dblAmountPaid = dblPrinAmtPaid + dblIntAmtPaid

                    'update balance
                    dblLoanBal = dblLoanBal - dblPrinAmtPaid
                    ' Only principal reduces the balance, for example 12,000 − 1,000 = 11,000
                    ' after installment 1. The balance is rounded to cents at each step using
                    ' Math.Round's default midpoint-to-even rule.
                    dblLoanBal = Round(dblLoanBal, 2)

                    dblAppNewAmtPaid = dblAppNewAmtPaid + dblAmountPaid
                    dblAppPrinPaid = dblAppPrinPaid + dblPrinAmtPaid
                    dblAppIntPaid = dblAppIntPaid + dblIntAmtPaid

                    ' intRow2 counts this loan's installments and becomes the pay order shown in
                    ' column 1.
                    intRow2 = intRow2 + 1


                    AmortDataGridView.Rows.Add("     ", intRow2, dtDatePaid, dblAmountPaid, _
                                               dblPrinAmtPaid, dblIntAmtPaid, dblLoanBal, "     ")

                    ' The second installment's principal is kept for the diminishing test. A loan
                    ' with only one installment keeps the first principal and is therefore treated
                    ' as not diminishing.
                    If intRow2 = 2 Then
                        dblPrincipalAmtLoan = dblPrinAmtPaid
                    End If

                    ' Exit Do moves on to the next worksheet row.
                    Exit Do
                End If

                ' This point is reached only when the row starts a different loan. The loaded loan
                ' is finished from the grid here, before the Do loop loads the new one.
                AmortDataGridView(6, AmortDataGridView.Rows.Count - 1).Selected = True
                TotalAmortTextBox.Text = Format(dblAppNewAmtPaid, "N2")
                TotalPrincipalTextBox.Text = Format(dblAppPrinPaid, "N2")
                TotalInterestTextBox.Text = Format(dblAppIntPaid, "N2")

                ' Row 1 is the first installment and the last row is the final one; together they
                ' give the first pay date and the maturity date.
                FirstPayDateTextBox.Text = AmortDataGridView(2, 1).FormattedValue.ToString()
                MaturityDateTextBox.Text = AmortDataGridView(2, AmortDataGridView.Rows.Count - 1).FormattedValue.ToString()
                PrincipalAmtTextBox.Text = Format(dblPrincipalBeginAmt, "N2")
                InterestAmtTextBox.Text = Format(dblInterestBeginAmt, "N2")
                AmortAmtTextBox.Text = Format(dblAmortAmtLoan, "N2")
                ' Equal first and second principal means a level principal, so the loan is not
                ' diminishing. For example, 1,000 followed by 1,020 marks the loan as diminishing.
                If dblPrincipalBeginAmt = dblPrincipalAmtLoan Then
                    booDiminishing = False
                Else
                    booDiminishing = True
                End If
                DiminishingCheckBox.Checked = booDiminishing
                ' A first interest of zero marks the interest as deducted; any other value marks
                ' it as add-on. The two flags are always set opposite to each other.
                If dblInterestBeginAmt = 0 Then
                    booIncludesIntLoan = False
                    booDeducted = True
                Else
                    booIncludesIntLoan = True
                    booDeducted = False
                End If
                AddOnIntCheckBox.Checked = booIncludesIntLoan

                ProcStatusLabel.Text = "Saving..."
                My.Application.DoEvents()

                'WRITE DETAILS to amort table in CITRUS
                For intRow = 0 To AmortDataGridView.Rows.Count - 1

                    cmdInsAmort.Parameters("@idproject").Value = intIDProject
                    cmdInsAmort.Parameters("@idloan").Value = intLoanID
                    cmdInsAmort.Parameters("@pay_order").Value = intRow
                    ' Values are read back from the grid cells, so what the grid shows is exactly
                    ' what is stored.
                    dtDateRecvd = AmortDataGridView(2, intRow).Value
                    cmdInsAmort.Parameters("@date_payment").Value = dtDateRecvd
                    dblAmtPaid = AmortDataGridView(3, intRow).Value
                    cmdInsAmort.Parameters("@amount").Value = dblAmtPaid
                    cmdInsAmort.Parameters("@service").Value = 0
                    dblAmtPaid = AmortDataGridView(4, intRow).Value
                    cmdInsAmort.Parameters("@principal").Value = dblAmtPaid
                    dblAmtPaid = AmortDataGridView(5, intRow).Value
                    cmdInsAmort.Parameters("@interest").Value = dblAmtPaid
                    dblAmtPaid = AmortDataGridView(6, intRow).Value
                    cmdInsAmort.Parameters("@balance").Value = dblAmtPaid

                    Try
                        cmdInsAmort.ExecuteScalar()

                    Catch mySQLErr As MySqlException
                        MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
                    End Try

                Next

                ' The header stores per-period amounts by loan type. Diminishing keeps only the
                ' first amortization, with principal and interest set to 0 (1,200 / 0 / 0). Add-on
                ' keeps 1,200 / 1,000 / 200. Deducted uses the first principal as the amortization
                ' (1,000 / 1,000 / 0).
                If booDiminishing = True Then
                    cmdUpdLoan.Parameters("@amortization").Value = dblAmortAmtLoan
                    cmdUpdLoan.Parameters("@principal").Value = 0
                    cmdUpdLoan.Parameters("@interest").Value = 0
                ElseIf booIncludesIntLoan = True Then
                    cmdUpdLoan.Parameters("@amortization").Value = dblAmortAmtLoan
                    cmdUpdLoan.Parameters("@principal").Value = dblPrincipalBeginAmt
                    cmdUpdLoan.Parameters("@interest").Value = dblInterestBeginAmt
                Else
                    cmdUpdLoan.Parameters("@amortization").Value = dblPrincipalBeginAmt
                    cmdUpdLoan.Parameters("@principal").Value = dblPrincipalBeginAmt
                    cmdUpdLoan.Parameters("@interest").Value = 0
                End If
                ' These dates come from text boxes filled with the grid's formatted values, so
                ' they are parsed in the grid's MM/dd/yyyy format.
                cmdUpdLoan.Parameters("@first_paydate").Value = Date.ParseExact(FirstPayDateTextBox.Text, "MM/dd/yyyy", Nothing)
                cmdUpdLoan.Parameters("@maturity").Value = Date.ParseExact(MaturityDateTextBox.Text, "MM/dd/yyyy", Nothing)
                ' total_loan_amount is the loan amount read for this loan, not a sum of the
                ' installments.
                cmdUpdLoan.Parameters("@total_loan_amount").Value = dblLoanAmount
                cmdUpdLoan.Parameters("@diminishing").Value = booDiminishing
                cmdUpdLoan.Parameters("@addon").Value = booIncludesIntLoan
                cmdUpdLoan.Parameters("@deducted").Value = booDeducted
                cmdUpdLoan.Parameters("@idloan").Value = intLoanID
                Try
                    ' An update error is shown, and the import continues with the next loan.
                    cmdUpdLoan.ExecuteNonQuery()

                Catch mySQLErr As MySqlException
                    MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
                End Try

                ' Clearing the keys makes the Loop run again, and this time it loads the current
                ' row's loan.
                strPayDateData = ""
                strAcctCode = ""
            Loop

' Every GoTo NextRow1 lands here: the row in error is skipped. A row whose member, loan account or
' loan is not found loads no loan, so each row of that loan is reported and skipped.
NextRow1:
            ' Lets the Cancel button and the counters repaint between rows.
            My.Application.DoEvents()
        Next

ImportEnd:
        ' Saves the loan still held in the grid, repeating the finish step from inside the loop,
        ' so any change to the save rules must be made in both places. It runs after the last row
        ' or after a cancel, and is skipped when no loan is loaded, as after a workbook open
        ' failure.
        If strPayDateData <> "" Or strAcctCode <> "" Then

        AmortDataGridView(6, AmortDataGridView.Rows.Count - 1).Selected = True
        TotalAmortTextBox.Text = Format(dblAppNewAmtPaid, "N2")
        TotalPrincipalTextBox.Text = Format(dblAppPrinPaid, "N2")
        TotalInterestTextBox.Text = Format(dblAppIntPaid, "N2")

        FirstPayDateTextBox.Text = AmortDataGridView(2, 1).FormattedValue.ToString()
        MaturityDateTextBox.Text = AmortDataGridView(2, AmortDataGridView.Rows.Count - 1).FormattedValue.ToString()
        PrincipalAmtTextBox.Text = Format(dblPrincipalBeginAmt, "N2")
        InterestAmtTextBox.Text = Format(dblInterestBeginAmt, "N2")
        AmortAmtTextBox.Text = Format(dblAmortAmtLoan, "N2")
        ' The final loan's flags follow the same rules as in the loop: the first versus second
        ' principal decides diminishing, and zero first interest means deducted.
        If dblPrincipalBeginAmt = dblPrincipalAmtLoan Then
            booDiminishing = False
        Else
            booDiminishing = True
        End If
        DiminishingCheckBox.Checked = booDiminishing
        If dblInterestBeginAmt = 0 Then
            booIncludesIntLoan = False
            booDeducted = True
        Else
            booIncludesIntLoan = True
            booDeducted = False
        End If
        AddOnIntCheckBox.Checked = booIncludesIntLoan

        ProcStatusLabel.Text = "Saving..."
        My.Application.DoEvents()

        'WRITE DETAILS to amort table in CITRUS
        For intRow = 0 To AmortDataGridView.Rows.Count - 1

            cmdInsAmort.Parameters("@idproject").Value = intIDProject
            cmdInsAmort.Parameters("@idloan").Value = intLoanID
            cmdInsAmort.Parameters("@pay_order").Value = intRow
            dtDateRecvd = AmortDataGridView(2, intRow).Value
            cmdInsAmort.Parameters("@date_payment").Value = dtDateRecvd
            dblAmtPaid = AmortDataGridView(3, intRow).Value
            cmdInsAmort.Parameters("@amount").Value = dblAmtPaid
            cmdInsAmort.Parameters("@service").Value = 0
            dblAmtPaid = AmortDataGridView(4, intRow).Value
            cmdInsAmort.Parameters("@principal").Value = dblAmtPaid
            dblAmtPaid = AmortDataGridView(5, intRow).Value
            cmdInsAmort.Parameters("@interest").Value = dblAmtPaid
            dblAmtPaid = AmortDataGridView(6, intRow).Value
            cmdInsAmort.Parameters("@balance").Value = dblAmtPaid

            Try
                cmdInsAmort.ExecuteScalar()

            Catch mySQLErr As MySqlException
                MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
            End Try
        Next
        ' The final loan's header gets the same per-type amounts as in the loop.
        If booDiminishing = True Then
            cmdUpdLoan.Parameters("@amortization").Value = dblAmortAmtLoan
            cmdUpdLoan.Parameters("@principal").Value = 0
            cmdUpdLoan.Parameters("@interest").Value = 0
        ElseIf booIncludesIntLoan = True Then
            cmdUpdLoan.Parameters("@amortization").Value = dblAmortAmtLoan
            cmdUpdLoan.Parameters("@principal").Value = dblPrincipalBeginAmt
            cmdUpdLoan.Parameters("@interest").Value = dblInterestBeginAmt
        Else
            cmdUpdLoan.Parameters("@amortization").Value = dblPrincipalBeginAmt
            cmdUpdLoan.Parameters("@principal").Value = dblPrincipalBeginAmt
            cmdUpdLoan.Parameters("@interest").Value = 0
        End If
        cmdUpdLoan.Parameters("@first_paydate").Value = Date.ParseExact(FirstPayDateTextBox.Text, "MM/dd/yyyy", Nothing)
        cmdUpdLoan.Parameters("@maturity").Value = Date.ParseExact(MaturityDateTextBox.Text, "MM/dd/yyyy", Nothing)
        cmdUpdLoan.Parameters("@total_loan_amount").Value = dblLoanAmount
        cmdUpdLoan.Parameters("@diminishing").Value = booDiminishing
        cmdUpdLoan.Parameters("@addon").Value = booIncludesIntLoan
        cmdUpdLoan.Parameters("@deducted").Value = booDeducted
        cmdUpdLoan.Parameters("@idloan").Value = intLoanID
        Try
            cmdUpdLoan.ExecuteNonQuery()

        Catch mySQLErr As MySqlException
            MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
        End Try
        End If

        ' Closes the workbook without saving and quits the Excel instance started for this run,
        ' then drops the reference to it.
        If myWorkbook IsNot Nothing Then myExcel.Application.ActiveWorkbook.Close(False)
        myExcel.Quit()
        myExcel = Nothing
        ProcStatusLabel.Text = "Import done!"
        My.Application.DoEvents()

        ' A cancel, or a failure to open the workbook, suppresses the completion message and
        ' leaves the status label unchanged.
        If Not mbCancel Then
            AppStatusLabel.Text = "Importing Amortizations completed!"
            MsgBox("Import Amortizations completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If

        ' The progress bar, the flags and the buttons are reset whether or not the run was
        ' cancelled, so another import can start.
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
        ImportLoanDetailsButton.Enabled = True
        ImportAmortExcelButton.Enabled = True
        CreateAmortizationButton.Enabled = True
        CheckSLAccountsButton.Enabled = True
        My.Application.DoEvents()


    End Sub

End Class
