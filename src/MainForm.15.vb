' Runs batch maintenance over the loans of the project picked in SelProjectComboBox, against the
' database of the citrussldbConnectionString setting. Each batch handler asks for confirmation,
' fills LoansDataSet.loan, walks LoanBindingSource1 from MoveFirst through MoveNext, shows each
' loan on the form and runs parameterized commands, prepared once, on one open connection. The
' form-level flags mbProcessing and mbCancel are shared state: they are cleared at the start,
' mbCancel is read after each DoEvents so a Cancel click can stop the loop, and both are reset at
' the end. The amortization handlers share helpers for the UI toggle, loading, progress and
' display, and they share fnAmortPayDate as the one date-stepping rule, used by sbAmortSchedule
' (whose grid Create Amortization then saves) and by Change Date Only. sbAmortProcessing always
' disables Change Date Only, so each caller decides afterwards whether to enable it again.
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub SetLoanChargesTypeOnlyButton_Click(sender As System.Object, e As System.EventArgs) Handles SetLoanChargesTypeOnlyButton.Click
        Dim LoanBal As Double = 0
        Dim LeftOverAmt As Double = 0
        Dim LeftOverPS As Double = 0
        Dim AmountBorrwed As Double = 0
        Dim LeftOverOC As Double = 0
        Dim EACmissingdays As Double = 0
        Dim DaysNum As Integer = 0
        Dim llRowIndx As Integer = 0 'Record Index for loan table of dataset
        Dim Idstatus As Integer = 0
        Dim Commandkulang As Integer = 0
        Dim deductionOID As Integer = 0
        Dim LeftOverCO As Double = 0
        Dim PrintAmtFromCreditAcct As Double = 0
        Dim lnLeftOver As Double = 0.0#
        Dim Printlns As Integer = 0
        Dim LeftOverRefBy As Integer = 0
        Dim tempLoanAmt As Double = 0
        Dim mnKeyGLtmp As Integer = 0
        Dim EACdeductions As Double = 0

        'variables for data
        Dim InstNum As Integer
        Dim mnCnt As Integer
        Dim ProjectId As Integer
        Dim idLoan As Integer
        Dim TotalRecs As Integer
        Dim progress As Integer
        Dim loanIdGL4 As Integer
        Dim cashmodeopayment As Integer
        Dim idLoanCharges As Integer
        Dim dtDateGranted As Date

        Dim myMySqlConn As MySqlConnection
        Dim objLookupChargesType As MySqlCommand 'Command Object for Looking up Charges Type
        Dim objUpdate As MySqlCommand 'Command Object for Updating Loan Charges Type
        Dim strSQL As String 'SQL Command String

        ' DefaultButton2 makes No the default answer, so pressing Enter cancels; answering No
        ' leaves before any flag or control is touched.
        If MsgBox("This will Update Loan Charges Type Only of All Loan Applications." +
                  Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                  "Do you want to continue?",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        AppStatusLabel.Text = "Updating Charges Type..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' mbCancel is cleared here so a Cancel left over from an earlier run cannot stop this one;
        ' the loop reads it only after DoEvents has let a click through.
        mbProcessing = True
        mbCancel = False
        Me.CancelButton.Visible = True
        Me.SaveSettingsButton.Enabled = False
        Me.ImportExcelButton.Enabled = False
        Me.AddNewMembersButton.Enabled = False
        Me.ProcessSaveCitrusButton.Enabled = False
        Me.CloseButton.Enabled = False
        Me.CreateAmortizationButton.Enabled = False

        Me.ProcStatusLabel.Text = ""
        Me.ProcStatusLabel.Visible = True

        ' DoEvents repaints the status label and the disabled buttons before the blocking database
        ' work starts on the UI thread.
        My.Application.DoEvents()

        mnCnt = 0
        ProjectId = 0
        idLoan = 0
        TotalRecs = 0
        progress = 0
        loanIdGL4 = 0
        cashmodeopayment = 0
        idLoanCharges = 0

        ' This one connection serves both prepared commands for the whole loop and is closed after
        ' it; the lookup-failure path closes it early as well.
        myMySqlConn = New MySqlConnection
        myMySqlConn.ConnectionString = My.Settings.citrussldbConnectionString
        myMySqlConn.Open()

        ' LIMIT 1 picks a single charges type when several rows share the gl4. With no matching
        ' row, ExecuteScalar returns Nothing and Convert.ToInt32 turns that into 0, so the loan is
        ' then written with charges type 0.
        strSQL = "SELECT idloan_charges_type FROM loan_charges_type where idgl4 = @idgl4 LIMIT 1"
        objLookupChargesType = New MySqlCommand(strSQL, myMySqlConn)
        ' Parameters are declared once with their type only; their values are set for each loan
        ' before every execute, so the same command object is reused throughout.
        objLookupChargesType.Parameters.Add("@idgl4", MySqlDbType.Int32)
        strSQL = "UPDATE loan SET idloan_charges_type = @idloan_charges_type WHERE idloan = @idloan"
        objUpdate = New MySqlCommand(strSQL, myMySqlConn)
        objUpdate.Parameters.Add("@idloan_charges_type", MySqlDbType.Int32)
        objUpdate.Parameters.Add("@idloan", MySqlDbType.Int32)

        ' SelectedValue is converted to an Integer project id, and the adapter fills the loan
        ' table with that project's loans.
        ProjectId = SelProjectComboBox.SelectedValue
        Me.LoanTableAdapter1.Fill(Me.LoansDataSet.loan, ProjectId)
        TotalRecs = LoanBindingSource1.Count
        ' MoveFirst is needed because the loop never indexes rows directly: it reads Current and
        ' advances with MoveNext, while llRowIndx only counts and drives the progress display.
        If TotalRecs > 0 Then
            LoanBindingSource1.MoveFirst()
        End If

        ' With no records the For loop below runs zero times; setting mbCancel here only
        ' suppresses the success message.
        If TotalRecs = 0 Then
            MsgBox("No Loan Records to process!", MsgBoxStyle.Exclamation)
            mbCancel = True
        End If

        Me.TotalRecsLabel.Text = Format(TotalRecs, "N0")
        For llRowIndx = 0 To TotalRecs - 1
            With DirectCast(CType(LoanBindingSource1.Current, DataRowView).Row, LoansDataSet.loanRow)
                Me.RecProcsLabel.Text = Format(llRowIndx + 1, "N0")
                ' Worked example: loan 3 of 8 gives Int(3 / 8 * 100) = Int(37.5) = 37. The step is
                ' the gap to the current bar value, so PerformStep lands exactly on 37; from 25
                ' the step is 12.
                progress = Int((llRowIndx + 1) / TotalRecs * 100)
                AppStatusLabel.Text = "Processing Loans...  " & CStr(progress) & "%"
                AppProgressBar.Step = progress - AppProgressBar.Value
                AppProgressBar.PerformStep()
                ProcStatusLabel.Text = "Updating..."
                My.Application.DoEvents()

                ' The check comes after DoEvents, so a Cancel click handled there stops the run
                ' before this loan is written.
                If mbCancel Then
                    Exit For
                End If

                'Reset and initialize variables
                LoanBal = 0
                LeftOverAmt = 0
                LeftOverPS = 0
                InstNum = 0
                AmountBorrwed = 0
                LeftOverOC = 0
                EACmissingdays = 0
                DaysNum = 0
                Idstatus = 0
                Commandkulang = 0
                deductionOID = 0
                LeftOverCO = 0
                PrintAmtFromCreditAcct = 0
                lnLeftOver = 0
                Printlns = 0
                LeftOverRefBy = 0
                tempLoanAmt = 0
                EACdeductions = 0
                cashmodeopayment = 0

                ' Only idloan and idgl4 reach the database; the assignments that follow just show
                ' the loan on the form.
                idLoan = .idloan
                loanIdGL4 = .idgl4

                Me.NameTextBox.Text = .client_code + " - " + .account_name
                Me.LoanTextBox.Text = .gl4_code + " - " + .gl4_name

                Me.LoanAmtTextBox.Text = Format(.loan_amount, "N2")
                cashmodeopayment = .idmodepayment
                SelModePayComboBox.SelectedValue = cashmodeopayment
                Me.LoanTermTextBox.Text = Format(.terms, "N0")
                Me.InterestRateTextBox.Text = Format(.interest_rate, "N4")
                Me.DateGrantedTextBox.Text = Format(.date_granted, "MM/dd/yyyy")
                Me.FirstPayDateTextBox.Text = Format(.first_paydate, "MM/dd/yyyy")
                Me.MaturityDateTextBox.Text = Format(.maturity, "MM/dd/yyyy")
                Me.DiminishingCheckBox.Checked = .diminishing

                ' The grant date and loan amount are read back from their text boxes and
                ' reformatted; this affects the display only, and neither dtDateGranted nor
                ' LeftOverOC is written anywhere.
                dtDateGranted = Date.ParseExact(Me.DateGrantedTextBox.Text, "MM/dd/yyyy", Nothing)
                Me.DateGrantedTextBox.Text = Format(dtDateGranted, "MM/dd/yyyy")

                LeftOverOC = CDbl(Me.LoanAmtTextBox.Text)
                Me.LoanAmtTextBox.Text = Format(LeftOverOC, "N2")
                Me.LoanTermTextBox.Text = Format(.terms, "N0")
                '============= Get Charges Type from gl4 =============================

                objLookupChargesType.Parameters("@idgl4").Value = loanIdGL4
                ' A lookup error closes the connection and sets mbCancel before leaving the loop,
                ' which suppresses the success message; the cleanup after the loop still runs and
                ' restores the buttons.
                Try
                    idLoanCharges = Convert.ToInt32(objLookupChargesType.ExecuteScalar())
                Catch ex As MySqlException
                    MsgBox(ex.Message)
                    myMySqlConn.Close()
                    mbProcessing = False
                    mbCancel = True
                    Exit For
                End Try
                '============= Update Loan Charges Type ==============================
                objUpdate.Parameters("@idloan_charges_type").Value = idLoanCharges
                objUpdate.Parameters("@idloan").Value = idLoan
                ' An update error is only reported, and the loop carries on with the next loan.
                Try
                    objUpdate.ExecuteNonQuery()
                Catch ex As MySqlException
                    MsgBox(ex.Message)
                End Try
            End With
            ' Advancing outside the With block is what makes the next pass read the next loan.
            Me.LoanBindingSource1.MoveNext()
        Next
        myMySqlConn.Close()
        My.Application.DoEvents()

        If Not mbCancel Then
            AppStatusLabel.Text = "Update of Loan Charges Type Completed!"
            MsgBox("Update of Loan Charges Type completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If

        ' This reset runs whether the loop finished, was cancelled or stopped on an error.
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        Me.CancelButton.Visible = False

        Me.SaveSettingsButton.Enabled = True
        Me.ImportExcelButton.Enabled = True
        Me.AddNewMembersButton.Enabled = True
        Me.ProcessSaveCitrusButton.Enabled = True
        Me.CloseButton.Enabled = True
        Me.ImportClientsInfoButton.Enabled = True
        Me.ProcStatusLabel.Visible = False
        Me.CreateAmortizationButton.Enabled = True
        My.Application.DoEvents()
    End Sub

    Private Sub ClearLoanIntBalsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLoanIntBalsButton.Click

        If MsgBox("This will CLEAR ALL Loans and Interest Beg. Balances." + Chr(13) + Chr(10) +
                  "Are you sure you want to continue?", MsgBoxStyle.Exclamation _
           Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        Dim llProjId As Integer = 0
        ' An empty project selection also converts to 0, so both cases stop at the check below
        ' before any connection is opened.
        llProjId = Me.SelProjectComboBox.SelectedValue

        If llProjId = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim MySqlConn As New MySqlConnection
        MySqlConn.ConnectionString = My.Settings.citrussldbConnectionString
        MySqlConn.Open()

        Dim strSQLSearch As String
        Dim objCmd As MySqlCommand

        ' A single statement zeroes loan_balance and interest_forward for every loan of the
        ' project at once. No row loop runs and the loan dataset is not refilled.
        strSQLSearch = "UPDATE loan SET loan_balance = 0, interest_forward = 0 WHERE idproject = @ProjectID"
        objCmd = New MySqlCommand(strSQLSearch, MySqlConn)
        objCmd.Parameters.Add("@ProjectID", MySqlDbType.Int32)
        objCmd.Parameters("@ProjectID").Value = llProjId

        ' Finally closes the connection on both paths, including the Exit Sub inside the Catch.
        Try
            objCmd.ExecuteNonQuery()
            MsgBox("Clear Loans/Interest Beg. Balances completed successfully!", MsgBoxStyle.Information)
        Catch ex As MySqlException
            MsgBox(ex.Message)
            Exit Sub
        Finally
            MySqlConn.Close()
        End Try

    End Sub

    Private Sub UpdateCorrectCOHPostingButton_Click(sender As System.Object, e As System.EventArgs) Handles UpdateCorrectCOHPostingButton.Click

    End Sub

    ''' <summary>
    ''' Creates the schedule of each loan of the selected project that has no amort rows yet and
    ''' writes it as the amortization import does: an opening row and one row per payment in amort,
    ''' then the loan's amortization, principal, interest and maturity. Each loan and its schedule
    ''' are shown on the tab as it goes. Change Date Only is enabled when it ends.
    ''' </summary>
    Private Sub CreateAmortizationButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateAmortizationButton.Click
        ' The row is kept in its own variable so it can be passed whole to fnShowAmortLoan from
        ' inside the With block.
        Dim rLoan As LoansDataSet.loanRow
        Dim llRowIndx As Integer
        Dim intRow As Integer
        Dim TotalRecs As Integer
        Dim intLoanID As Integer
        Dim intIDProject As Integer
        Dim strModePay As String
        Dim strSQL As String
        Dim dbConnection As MySqlConnection
        Dim cmdCountAmort As MySqlCommand
        Dim cmdSelAddOn As MySqlCommand
        Dim bolAddOn As Boolean
        Dim cmdInsAmort As MySqlCommand
        Dim cmdUpdLoan As MySqlCommand

        If MsgBox("This will Create Amortization Schedules of all Loans that have none." +
                  Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                  "Do you want to continue?",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        ' This disables the tab's buttons, including Change Date Only, and clears mbCancel before
        ' the loop reads it.
        sbAmortProcessing(True, "Creating Amortizations...")

        dbConnection = New MySqlConnection
        dbConnection.ConnectionString = My.Settings.citrussldbConnectionString
        dbConnection.Open()

        ' A nonzero count for a loan means it already has a schedule, so it is skipped rather than
        ' given a duplicate one.
        strSQL = "SELECT COUNT(*) FROM amort WHERE idloan = @idloan"
        cmdCountAmort = New MySqlCommand(strSQL, dbConnection)
        cmdCountAmort.Parameters.Add("@idloan", MySqlDbType.Int32)
        ' The loans list carries the diminishing flag but not the add-on one.
        strSQL = "SELECT addon FROM loan WHERE idloan = @idloan"
        cmdSelAddOn = New MySqlCommand(strSQL, dbConnection)
        cmdSelAddOn.Parameters.Add("@idloan", MySqlDbType.Int32)

        ' pay_order receives the grid row index, so the opening row is saved as 0 and the payments
        ' as 1 to n. Change Date Only relies on this numbering when it reads MAX(pay_order) and
        ' restarts from 1.
        strSQL = "INSERT INTO amort " &
                 "(idproject, idloan, pay_order, date_payment, amount, " &
                 "service, interest, principal, balance) " &
         "VALUES (@idproject, @idloan, @pay_order, @date_payment, @amount, " &
         "@service, @interest, @principal, @balance)"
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

        strSQL = "UPDATE loan SET amortization = @amortization, principal = @principal, " &
                 "interest = @interest, maturity = @maturity WHERE idloan = @idloan"
        cmdUpdLoan = New MySqlCommand(strSQL, dbConnection)
        cmdUpdLoan.Parameters.Add("@amortization", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@principal", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@interest", MySqlDbType.Decimal)
        cmdUpdLoan.Parameters.Add("@maturity", MySqlDbType.Date)
        cmdUpdLoan.Parameters.Add("@idloan", MySqlDbType.Int32)

        intIDProject = SelProjectComboBox.SelectedValue
        ' With no loans, fnAmortLoansFill sets mbCancel, so the loop is skipped and no completion
        ' message appears.
        TotalRecs = fnAmortLoansFill(intIDProject)
        For llRowIndx = 0 To TotalRecs - 1
            rLoan = DirectCast(CType(LoanBindingSource1.Current, DataRowView).Row, LoansDataSet.loanRow)
            With rLoan
                If fnAmortLoopCancelled(llRowIndx, TotalRecs) Then Exit For

                ' A loan that already has amort rows keeps them as they are; one without a grant
                ' or first payment date has nothing to step its payments from.
                intLoanID = .idloan
                cmdCountAmort.Parameters("@idloan").Value = intLoanID
                ' GoTo NextLoan jumps past End With to the MoveNext, so a skipped loan still
                ' advances the binding source and the next pass reads the next loan.
                If Convert.ToInt32(cmdCountAmort.ExecuteScalar()) > 0 Then GoTo NextLoan
                ' Or evaluates both tests; IsNull is safe on either column, so a missing grant
                ' date and a missing first payment date each skip the loan.
                If .IsNull("date_granted") Or .IsNull("first_paydate") Then GoTo NextLoan
                cmdSelAddOn.Parameters("@idloan").Value = intLoanID
                bolAddOn = Convert.ToBoolean(cmdSelAddOn.ExecuteScalar())

                ' An empty mode name, meaning the loan has no mode or its mode is not found, is
                ' scheduled as MONTHLY by fnAmortPayDate.
                strModePay = fnShowAmortLoan(rLoan)
                AddOnIntCheckBox.Checked = bolAddOn
                ' The grid is the hand-off between building and saving: sbAmortSchedule fills it,
                ' and the loop below reads every row back to insert it.
                sbAmortSchedule(CDbl(.loan_amount), CDbl(.interest_rate), .terms, strModePay,
                                .date_granted, .first_paydate, .diminishing, bolAddOn)

                ProcStatusLabel.Text = "Saving..."
                My.Application.DoEvents()

                ' Grid columns follow sbAmortSchedule's Rows.Add order: 2 is the date, 3 the
                ' amount, 4 the principal, 5 the interest and 6 the balance. Row 0 is the opening
                ' row, with the grant date, zero amounts and the full loan as balance. service is
                ' always stored as 0, and a failed insert is reported before the next row is still
                ' tried.
                For intRow = 0 To AmortDataGridView.Rows.Count - 1
                    cmdInsAmort.Parameters("@idproject").Value = intIDProject
                    cmdInsAmort.Parameters("@idloan").Value = intLoanID
                    cmdInsAmort.Parameters("@pay_order").Value = intRow
                    cmdInsAmort.Parameters("@date_payment").Value = AmortDataGridView(2, intRow).Value
                    cmdInsAmort.Parameters("@amount").Value = AmortDataGridView(3, intRow).Value
                    cmdInsAmort.Parameters("@service").Value = 0
                    cmdInsAmort.Parameters("@principal").Value = AmortDataGridView(4, intRow).Value
                    cmdInsAmort.Parameters("@interest").Value = AmortDataGridView(5, intRow).Value
                    cmdInsAmort.Parameters("@balance").Value = AmortDataGridView(6, intRow).Value
                    Try
                        cmdInsAmort.ExecuteNonQuery()
                    Catch mySQLErr As MySqlException
                        MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
                    End Try
                Next

                ' As the import: a diminishing loan stores only its first total payment, an add-on
                ' loan the first row's split, any other loan its principal alone.
                If .diminishing Then
                    ' Row 1 is the first payment. Worked example: 10,000 at 12% for 12 monthly
                    ' payments, diminishing, stores an amortization of 888.49 with principal and
                    ' interest left at 0.
                    cmdUpdLoan.Parameters("@amortization").Value = AmortDataGridView(3, 1).Value
                    cmdUpdLoan.Parameters("@principal").Value = 0
                    cmdUpdLoan.Parameters("@interest").Value = 0
                ElseIf bolAddOn Then
                    cmdUpdLoan.Parameters("@amortization").Value = AmortDataGridView(3, 1).Value
                    cmdUpdLoan.Parameters("@principal").Value = AmortDataGridView(4, 1).Value
                    cmdUpdLoan.Parameters("@interest").Value = AmortDataGridView(5, 1).Value
                Else
                    ' For a loan with neither flag, the amount equals the principal because
                    ' interest is 0; for example, 12,000 over 12 months stores 1,000 in both
                    ' fields.
                    cmdUpdLoan.Parameters("@amortization").Value = AmortDataGridView(4, 1).Value
                    cmdUpdLoan.Parameters("@principal").Value = AmortDataGridView(4, 1).Value
                    cmdUpdLoan.Parameters("@interest").Value = 0
                End If
                ' The last grid row holds the last payment, so its date becomes the maturity.
                ' sbAmortSchedule always makes at least one payment row, so row 1 and this index
                ' both exist.
                cmdUpdLoan.Parameters("@maturity").Value = AmortDataGridView(2, AmortDataGridView.Rows.Count - 1).Value
                cmdUpdLoan.Parameters("@idloan").Value = intLoanID
                Try
                    cmdUpdLoan.ExecuteNonQuery()
                Catch mySQLErr As MySqlException
                    MsgBox(mySQLErr.Message, MsgBoxStyle.OkOnly)
                End Try
            End With
NextLoan:
            Me.LoanBindingSource1.MoveNext()
        Next
        dbConnection.Close()

        If Not mbCancel Then
            AppStatusLabel.Text = "Create Amortization Completed!"
            MsgBox("Create Amortization completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If
        sbAmortProcessing(False, "")
        ' This runs after sbAmortProcessing(False) has disabled the button, so Change Date Only
        ' becomes available even when the run was cancelled.
        ChangeDateOnlyButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the maturity of each loan of the selected project to the date of its last amort
    ''' payment. Loans without amort rows are left as they are.
    ''' </summary>
    Private Sub UpdateMaturityDateOnlyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateMaturityDateOnlyButton.Click
        Dim rLoan As LoansDataSet.loanRow
        Dim llRowIndx As Integer
        Dim TotalRecs As Integer
        Dim objLastPayDate As Object
        ' The state is saved before the call because sbAmortProcessing disables Change Date Only;
        ' it is restored at the end, so this handler never changes whether that button is
        ' available.
        Dim bolChangeDate As Boolean = ChangeDateOnlyButton.Enabled
        Dim strSQL As String
        Dim myMySqlConn As MySqlConnection
        Dim objLookupLastPay As MySqlCommand
        Dim objUpdate As MySqlCommand

        If MsgBox("This will Update Maturity Date Only of All Loan Applications." +
                  Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                  "Do you want to continue?",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        sbAmortProcessing(True, "Updating Maturity Dates...")

        myMySqlConn = New MySqlConnection
        myMySqlConn.ConnectionString = My.Settings.citrussldbConnectionString
        myMySqlConn.Open()

        ' Sorting on pay_order descending with LIMIT 1 yields the last payment's date. A loan
        ' without amort rows returns no row, so ExecuteScalar gives Nothing and the loan is
        ' skipped.
        strSQL = "SELECT date_payment FROM amort WHERE idloan = @idloan ORDER BY pay_order DESC LIMIT 1"
        objLookupLastPay = New MySqlCommand(strSQL, myMySqlConn)
        objLookupLastPay.Parameters.Add("@idloan", MySqlDbType.Int32)
        strSQL = "UPDATE loan SET maturity = @maturity WHERE idloan = @idloan"
        objUpdate = New MySqlCommand(strSQL, myMySqlConn)
        objUpdate.Parameters.Add("@maturity", MySqlDbType.Date)
        objUpdate.Parameters.Add("@idloan", MySqlDbType.Int32)

        TotalRecs = fnAmortLoansFill(SelProjectComboBox.SelectedValue)
        For llRowIndx = 0 To TotalRecs - 1
            rLoan = DirectCast(CType(LoanBindingSource1.Current, DataRowView).Row, LoansDataSet.loanRow)
            With rLoan
                If fnAmortLoopCancelled(llRowIndx, TotalRecs) Then Exit For
                ' Only the display is wanted here; the returned mode name is not used.
                fnShowAmortLoan(rLoan)

                objLookupLastPay.Parameters("@idloan").Value = .idloan
                objLastPayDate = objLookupLastPay.ExecuteScalar()
                If objLastPayDate IsNot Nothing Then
                    Me.MaturityDateTextBox.Text = Format(objLastPayDate, "MM/dd/yyyy")
                    objUpdate.Parameters("@maturity").Value = objLastPayDate
                    objUpdate.Parameters("@idloan").Value = .idloan
                    Try
                        objUpdate.ExecuteNonQuery()
                    Catch ex As MySqlException
                        MsgBox(ex.Message)
                    End Try
                End If
            End With
            Me.LoanBindingSource1.MoveNext()
        Next
        myMySqlConn.Close()

        If Not mbCancel Then
            AppStatusLabel.Text = "Update of Maturity Dates Completed!"
            MsgBox("Update of Maturity Dates completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If
        sbAmortProcessing(False, "")
        ChangeDateOnlyButton.Enabled = bolChangeDate
    End Sub

    ''' <summary>
    ''' Steps the amort payment dates of each loan of the selected project again from its first
    ''' payment date by its mode of payment, leaving the amounts and the opening row (pay order 0)
    ''' as they are, and sets its maturity to the last payment date.
    ''' </summary>
    Private Sub ChangeDateOnlyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeDateOnlyButton.Click
        Dim rLoan As LoansDataSet.loanRow
        Dim llRowIndx As Integer
        Dim TotalRecs As Integer
        Dim intPayOrder As Integer
        Dim intLastPayOrder As Integer
        Dim objLastPayOrder As Object
        Dim dtPayDate As Date
        Dim strModePay As String
        Dim strSQL As String
        Dim myMySqlConn As MySqlConnection
        Dim objLookupLastPay As MySqlCommand
        Dim objUpdAmort As MySqlCommand
        Dim objUpdate As MySqlCommand

        If MsgBox("This will Change the Payment Dates Only of All Loan Amortizations." +
                  Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                  "Do you want to continue?",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        sbAmortProcessing(True, "Changing Payment Dates...")

        myMySqlConn = New MySqlConnection
        myMySqlConn.ConnectionString = My.Settings.citrussldbConnectionString
        myMySqlConn.Open()

        ' MAX over zero rows still returns one row holding NULL, so the result comes back as
        ' DBNull rather than Nothing, which is why the check below uses IsDBNull.
        strSQL = "SELECT MAX(pay_order) FROM amort WHERE idloan = @idloan"
        objLookupLastPay = New MySqlCommand(strSQL, myMySqlConn)
        objLookupLastPay.Parameters.Add("@idloan", MySqlDbType.Int32)
        strSQL = "UPDATE amort SET date_payment = @date_payment WHERE idloan = @idloan AND pay_order = @pay_order"
        objUpdAmort = New MySqlCommand(strSQL, myMySqlConn)
        objUpdAmort.Parameters.Add("@date_payment", MySqlDbType.Date)
        objUpdAmort.Parameters.Add("@idloan", MySqlDbType.Int32)
        objUpdAmort.Parameters.Add("@pay_order", MySqlDbType.Int32)
        strSQL = "UPDATE loan SET maturity = @maturity WHERE idloan = @idloan"
        objUpdate = New MySqlCommand(strSQL, myMySqlConn)
        objUpdate.Parameters.Add("@maturity", MySqlDbType.Date)
        objUpdate.Parameters.Add("@idloan", MySqlDbType.Int32)

        TotalRecs = fnAmortLoansFill(SelProjectComboBox.SelectedValue)
        For llRowIndx = 0 To TotalRecs - 1
            rLoan = DirectCast(CType(LoanBindingSource1.Current, DataRowView).Row, LoansDataSet.loanRow)
            With rLoan
                If fnAmortLoopCancelled(llRowIndx, TotalRecs) Then Exit For

                objLookupLastPay.Parameters("@idloan").Value = .idloan
                objLastPayOrder = objLookupLastPay.ExecuteScalar()
                ' Or evaluates both tests; the DBNull case is caught before the implicit Integer
                ' conversion on the next line could fail.
                If IsDBNull(objLastPayOrder) Or .IsNull("first_paydate") Then GoTo NextLoan
                intLastPayOrder = objLastPayOrder
                ' A loan that has only the opening row (max 0) has no payment dates to restep.
                If intLastPayOrder < 1 Then GoTo NextLoan

                strModePay = fnShowAmortLoan(rLoan)
                ' Pay order 1 falls on the first payment date, each later one a period after it.
                For intPayOrder = 1 To intLastPayOrder
                    ' Worked example, semi-monthly with a first payment on the 10th: pay order 1
                    ' uses index 0 and falls on the 10th, pay order 2 uses index 1 and falls on
                    ' the 25th, and pay order 3 uses index 2 and falls on the 10th of the next
                    ' month. The update matches on idloan and pay_order, so a missing pay order
                    ' simply updates no row.
                    dtPayDate = fnAmortPayDate(strModePay, .first_paydate, intPayOrder - 1)
                    objUpdAmort.Parameters("@date_payment").Value = dtPayDate
                    objUpdAmort.Parameters("@idloan").Value = .idloan
                    objUpdAmort.Parameters("@pay_order").Value = intPayOrder
                    Try
                        objUpdAmort.ExecuteNonQuery()
                    Catch ex As MySqlException
                        MsgBox(ex.Message)
                    End Try
                Next
                ' The loop ran at least once because intLastPayOrder is 1 or more, so dtPayDate
                ' holds the date of the highest pay order.
                Me.MaturityDateTextBox.Text = Format(dtPayDate, "MM/dd/yyyy")
                objUpdate.Parameters("@maturity").Value = dtPayDate
                objUpdate.Parameters("@idloan").Value = .idloan
                Try
                    objUpdate.ExecuteNonQuery()
                Catch ex As MySqlException
                    MsgBox(ex.Message)
                End Try
            End With
NextLoan:
            Me.LoanBindingSource1.MoveNext()
        Next
        myMySqlConn.Close()

        If Not mbCancel Then
            AppStatusLabel.Text = "Change of Payment Dates Completed!"
            MsgBox("Change of Payment Dates completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If
        sbAmortProcessing(False, "")
        ' As in Create Amortization, the button is enabled again after sbAmortProcessing(False)
        ' has disabled it.
        ChangeDateOnlyButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts or ends a long action of the Create Amortization tab: the status and progress bar,
    ''' the Cancel button, and the buttons kept disabled while it runs.
    ''' </summary>
    Private Sub sbAmortProcessing(ByVal bolStart As Boolean, ByVal strStatus As String)
        ' The status is set only when starting; on the way out the callers set "Ready" themselves,
        ' and only when the run was not cancelled.
        If bolStart Then AppStatusLabel.Text = strStatus
        AppProgressBar.Value = 0
        AppProgressBar.Visible = bolStart
        mbProcessing = bolStart
        ' mbCancel is cleared on both start and end, so callers must read it before calling this
        ' with False, as they do for the completion message.
        mbCancel = False
        Me.CancelButton.Visible = bolStart
        Me.SaveSettingsButton.Enabled = Not bolStart
        Me.ImportExcelButton.Enabled = Not bolStart
        Me.AddNewMembersButton.Enabled = Not bolStart
        Me.ProcessSaveCitrusButton.Enabled = Not bolStart
        Me.CloseButton.Enabled = Not bolStart
        Me.ImportAmortExcelButton.Enabled = Not bolStart
        Me.CreateAmortizationButton.Enabled = Not bolStart
        Me.UpdateMaturityDateOnlyButton.Enabled = Not bolStart
        ' This is False in both cases, not Not bolStart; each caller sets the button afterwards.
        Me.ChangeDateOnlyButton.Enabled = False
        Me.ProcStatusLabel.Text = ""
        Me.ProcStatusLabel.Visible = bolStart
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Fills the loans of the project and moves to the first; returns their count. With none it
    ''' says so and sets mbCancel, which suppresses the completion message.
    ''' </summary>
    Private Function fnAmortLoansFill(ByVal ProjectId As Integer) As Integer
        Me.LoanTableAdapter1.Fill(Me.LoansDataSet.loan, ProjectId)
        ' Assigning to the function name sets the return value, which the rest of the body then
        ' reads back as the count.
        fnAmortLoansFill = LoanBindingSource1.Count
        If fnAmortLoansFill > 0 Then
            LoanBindingSource1.MoveFirst()
        Else
            MsgBox("No Loan Records to process!", MsgBoxStyle.Exclamation)
            mbCancel = True
        End If
        Me.TotalRecsLabel.Text = Format(fnAmortLoansFill, "N0")
    End Function

    ''' <summary>
    ''' Shows the progress of loan llRowIndx of TotalRecs, lets a click on Cancel through, and
    ''' returns whether the run is cancelled.
    ''' </summary>
    Private Function fnAmortLoopCancelled(ByVal llRowIndx As Integer, ByVal TotalRecs As Integer) As Boolean
        ' The callers run the loop only when TotalRecs is above 0, so the division is safe. Worked
        ' example: index 4 of 10 gives Int(5 / 10 * 100) = 50.
        Dim progress As Integer = Int((llRowIndx + 1) / TotalRecs * 100)
        Me.RecProcsLabel.Text = Format(llRowIndx + 1, "N0")
        AppStatusLabel.Text = "Processing Loans...  " & CStr(progress) & "%"
        ' The step is the gap from the current bar value, so each call moves the bar exactly to
        ' progress.
        AppProgressBar.Step = progress - AppProgressBar.Value
        AppProgressBar.PerformStep()
        ProcStatusLabel.Text = "Updating..."
        ' DoEvents lets a pending Cancel click run its handler, which is how mbCancel can change
        ' between two loans.
        My.Application.DoEvents()
        Return mbCancel
    End Function

    ''' <summary>
    ''' Shows a loan on the Create Amortization tab and returns the name of its mode of payment.
    ''' </summary>
    Private Function fnShowAmortLoan(ByVal rLoan As LoansDataSet.loanRow) As String
        Dim rMode As ModePaymentDataSet.modepaymentRow
        Me.NameTextBox.Text = rLoan.client_code + " - " + rLoan.account_name
        Me.LoanTextBox.Text = rLoan.gl4_code + " - " + rLoan.gl4_name
        Me.LoanAmtTextBox.Text = Format(rLoan.loan_amount, "N2")
        ' The column is read by name so that a DBNull mode reaches the combo box without the typed
        ' property throwing; the same reason applies to the dates below, which go through
        ' fnAmortDateText.
        SelModePayComboBox.SelectedValue = rLoan("idmodepayment")
        Me.LoanTermTextBox.Text = Format(rLoan.terms, "N0")
        Me.InterestRateTextBox.Text = Format(rLoan.interest_rate, "N4")
        Me.DateGrantedTextBox.Text = fnAmortDateText(rLoan("date_granted"))
        Me.FirstPayDateTextBox.Text = fnAmortDateText(rLoan("first_paydate"))
        Me.MaturityDateTextBox.Text = fnAmortDateText(rLoan("maturity"))
        Me.DiminishingCheckBox.Checked = rLoan.diminishing
        ' IsNull is checked first because reading the typed idmodepayment property on a null
        ' column throws.
        If rLoan.IsNull("idmodepayment") Then Return ""
        ' The mode is looked up by key in ModePaymentDataSet; a missing key gives Nothing and
        ' returns "", which fnAmortPayDate then treats as MONTHLY.
        rMode = ModePaymentDataSet.modepayment.FindByidmodepayment(rLoan.idmodepayment)
        If rMode Is Nothing Then Return ""
        Return rMode.modepayment
    End Function

    ''' <summary>A loan's date as the tab shows it: blank where the loan has none.</summary>
    Private Function fnAmortDateText(ByVal objDate As Object) As String
        ' A null date shows as blank instead of making Format fail on DBNull.
        If IsDBNull(objDate) Then Return ""
        Return Format(objDate, "MM/dd/yyyy")
    End Function

    ''' <summary>
    ''' Payments a year of a mode of payment, and the date of payment intPayNo (0 = the first)
    ''' stepped from the first payment date: the one table of the modes in modepayment, used by
    ''' Import Loan Details and Create Amortization alike. An unknown mode is MONTHLY.
    ''' </summary>
    Private Function fnAmortPayDate(ByVal strModePay As String, ByVal dtFirstPayDate As Date, ByVal intPayNo As Integer,
                                   Optional ByRef intPaysPerYear As Integer = 0) As Date
        ' UCase and Trim make the match ignore case and surrounding spaces, so " weekly" counts as
        ' WEEKLY. Callers that want the payment count pass a variable for intPaysPerYear, which is
        ' set in every branch.
        Select Case UCase(Trim(strModePay))
            Case "DAILY" : intPaysPerYear = 360 : Return dtFirstPayDate.AddDays(intPayNo)
            Case "WEEKLY" : intPaysPerYear = 52 : Return dtFirstPayDate.AddDays(7 * intPayNo)
            ' Worked example, first payment on the 20th: index 1 gives the 20th plus 15 days,
            ' landing on the 5th or 4th of the next month; index 2 uses AddMonths(1) and gives the
            ' 20th of the next month. Even indexes add whole months and odd ones add 15 days after
            ' that.
            Case "SEMI-MONTHLY" : intPaysPerYear = 24 : Return dtFirstPayDate.AddMonths(intPayNo \ 2).AddDays(15 * (intPayNo Mod 2))
            ' AddMonths clamps to the month's last day. Each date is counted from the first
            ' payment date, so a first payment on the 31st gives the 30th in a 30-day month and
            ' the 31st again after it.
            Case Else : intPaysPerYear = 12 : Return dtFirstPayDate.AddMonths(intPayNo)
        End Select
    End Function

    ''' <summary>
    ''' Fills the grid with a loan's schedule as the import lays it out (an opening row, then one
    ''' row per payment) and shows its first payment, maturity and totals. The payments are the
    ''' term in months times the payments a year of the mode, over 12. Add-on interest is
    ''' principal x annual rate x term in years, spread evenly; diminishing interest is on the
    ''' balance at the rate of one period, with equal payments; otherwise no interest. Amounts are
    ''' rounded to centavos and the last payment takes what is left.
    ''' </summary>
    Private Sub sbAmortSchedule(ByVal dblLoanAmt As Double, ByVal dblIntRate As Double, ByVal intTerms As Integer,
                                ByVal strModePay As String, ByVal dtDateGranted As Date, ByVal dtFirstPayDate As Date,
                                ByVal bolDiminishing As Boolean, ByVal bolAddOn As Boolean)
        Dim intPaysPerYear As Integer
        Dim intPays As Integer
        Dim intRow As Integer
        Dim dblPeriodRate As Double
        Dim dblTotalInt As Double
        Dim dblAmort As Double
        Dim dblPrin As Double
        Dim dblInt As Double
        Dim dblBal As Double
        Dim dblTotalPrin As Double
        Dim dblTotalIntPaid As Double

        ' Only intPaysPerYear is wanted from this call; the returned date is discarded.
        fnAmortPayDate(strModePay, dtFirstPayDate, 0, intPaysPerYear)
        ' Worked example: 6 months semi-monthly gives 6 × 24 / 12 = 12 payments, and 7 months
        ' weekly gives 30.33, rounded to 30. Math.Max makes a term of 0 still produce one payment,
        ' so grid row 1 always exists.
        intPays = Math.Max(1, CInt(Math.Round(intTerms * intPaysPerYear / 12)))
        ' The rate of one period: the annual rate over the term in years, shared by the payments.
        dblPeriodRate = dblIntRate / 100 * intTerms / 12 / intPays
        ' This is the total add-on interest: 10,000 at 12% for 6 months gives 600.
        dblTotalInt = Math.Round(dblLoanAmt * dblIntRate / 100 * intTerms / 12, 2)
        If bolDiminishing And dblPeriodRate > 0 Then
            ' Level-payment formula: 10,000 at 0.01 for 12 periods gives 10,000 × 0.01 / (1 −
            ' 1.01^−12) = 888.49. A zero rate leaves dblAmort at 0, and each principal then falls
            ' back to an equal share.
            dblAmort = Math.Round(dblLoanAmt * dblPeriodRate / (1 - (1 + dblPeriodRate) ^ (-intPays)), 2)
        End If

        AmortDataGridView.Rows.Clear()
        ' The opening row fills eight columns: blanks at both ends, pay order 0, the grant date,
        ' zero amount, principal and interest, and the full loan as balance.
        AmortDataGridView.Rows.Add("     ", 0, dtDateGranted, 0, 0, 0, dblLoanAmt, "     ")
        dblBal = dblLoanAmt
        For intRow = 1 To intPays
            If bolDiminishing Then
                ' Diminishing interest is charged on the running balance, so it shrinks each
                ' period while the principal part grows to keep the payment level.
                dblInt = Math.Round(dblBal * dblPeriodRate, 2)
                If dblAmort = 0 Then
                    dblPrin = Math.Round(dblLoanAmt / intPays, 2)
                Else
                    dblPrin = Math.Round(dblAmort - dblInt, 2)
                End If
            ElseIf bolAddOn Then
                dblInt = Math.Round(dblTotalInt / intPays, 2)
                dblPrin = Math.Round(dblLoanAmt / intPays, 2)
            Else
                dblInt = 0
                dblPrin = Math.Round(dblLoanAmt / intPays, 2)
            End If
            ' The last payment clears whatever balance rounding has left. Worked example: 10,000
            ' over 3 payments gives 3,333.33 twice and then 3,333.34. For add-on interest, 100
            ' over 3 gives 33.33, 33.33 and then 33.34, so the totals match exactly.
            If intRow = intPays Then
                dblPrin = Math.Round(dblBal, 2)
                If bolAddOn And Not bolDiminishing Then dblInt = Math.Round(dblTotalInt - dblTotalIntPaid, 2)
            End If
            ' The balance is rounded at each step so the figures in the grid and the amount left
            ' for the last row stay in centavos.
            dblBal = Math.Round(dblBal - dblPrin, 2)
            dblTotalPrin = dblTotalPrin + dblPrin
            dblTotalIntPaid = Math.Round(dblTotalIntPaid + dblInt, 2)
            AmortDataGridView.Rows.Add("     ", intRow, fnAmortPayDate(strModePay, dtFirstPayDate, intRow - 1),
                                       Math.Round(dblPrin + dblInt, 2), dblPrin, dblInt, dblBal, "     ")
        Next

        ' Interest totals come from the amounts actually scheduled, not from dblTotalInt, so for
        ' diminishing loans they reflect the rounded per-period figures.
        TotalAmortTextBox.Text = Format(dblTotalPrin + dblTotalIntPaid, "N2")
        TotalPrincipalTextBox.Text = Format(dblTotalPrin, "N2")
        TotalInterestTextBox.Text = Format(dblTotalIntPaid, "N2")
        ' Row 1 gives the per-payment figures shown here, the same cells Create Amortization
        ' stores on the loan.
        AmortAmtTextBox.Text = Format(AmortDataGridView(3, 1).Value, "N2")
        PrincipalAmtTextBox.Text = Format(AmortDataGridView(4, 1).Value, "N2")
        InterestAmtTextBox.Text = Format(AmortDataGridView(5, 1).Value, "N2")
        ' intPays is the index of the last grid row because row 0 is the opening row.
        MaturityDateTextBox.Text = Format(AmortDataGridView(2, intPays).Value, "MM/dd/yyyy")
        AmortDataGridView(6, intPays).Selected = True
        My.Application.DoEvents()
    End Sub

End Class
