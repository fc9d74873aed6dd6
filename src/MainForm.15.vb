Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets each loan of the selected project to the charges type of its ledger account, showing
    ''' each loan on the form as it goes.
    ''' </summary>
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

        Dim myOLEDBconn As MySqlConnection
        Dim objLookupChargesType As MySqlCommand 'Command Object for Looking up Charges Type
        Dim objUpdate As MySqlCommand 'Command Object for Updating Loan Charges Type
        Dim strSQL As String 'SQL Command String

        ' DefaultButton2 makes No the default, so pressing Enter does not start the update.
        If MsgBox("This will Update Loan Charges Type Only of All Loan Applications." +
                  Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                  "Do you want to continue?",
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        AppStatusLabel.Text = "Updating Charges Type..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        Me.CancelButton.Visible = True
        ' These buttons stay disabled while DoEvents runs inside the loop, so a second action
        ' cannot start against the same connection and dataset.
        Me.SaveSettingsButton.Enabled = False
        Me.ImportExcelButton.Enabled = False
        Me.AddNewMembersButton.Enabled = False
        Me.ProcessSaveCitrusButton.Enabled = False
        Me.CloseButton.Enabled = False
        Me.CreateAmortizationButton.Enabled = False

        Me.ProcStatusLabel.Text = ""
        Me.ProcStatusLabel.Visible = True

        My.Application.DoEvents()

        mnCnt = 0
        ProjectId = 0
        idLoan = 0
        TotalRecs = 0
        progress = 0
        loanIdGL4 = 0
        cashmodeopayment = 0
        idLoanCharges = 0

        myOLEDBconn = New MySqlConnection
        myOLEDBconn.ConnectionString = My.Settings.citrussldbConnectionString
        myOLEDBconn.Open()

        ' LIMIT 1 means only the first matching row the server returns is used when several
        ' charges types share one ledger account.
        strSQL = "SELECT idloan_charges_type FROM loan_charges_type where idgl4 = @idgl4 LIMIT 1"
        objLookupChargesType = New MySqlCommand(strSQL, myOLEDBconn)
        objLookupChargesType.Parameters.Add("@idgl4", MySqlDbType.Int32)
        ' The update is keyed by loan id alone, so each loan row is written once per run.
        strSQL = "UPDATE loan SET idloan_charges_type = @idloan_charges_type WHERE idloan = @idloan"
        objUpdate = New MySqlCommand(strSQL, myOLEDBconn)
        objUpdate.Parameters.Add("@idloan_charges_type", MySqlDbType.Int32)
        objUpdate.Parameters.Add("@idloan", MySqlDbType.Int32)

        ProjectId = SelProjectComboBox.SelectedValue
        ' Fill replaces the dataset's loan rows with those of the selected project, and the loop
        ' walks only these.
        Me.LoanTableAdapter1.Fill(Me.LoansDataSet.loan, ProjectId)
        TotalRecs = LoanBindingSource1.Count
        If TotalRecs > 0 Then
            LoanBindingSource1.MoveFirst()
        End If

        If TotalRecs = 0 Then
            MsgBox("No Loan Records to process!", MsgBoxStyle.Exclamation)
            ' Setting mbCancel here suppresses the completion message; the loop body never runs
            ' because the range 0 To -1 is empty.
            mbCancel = True
        End If

        Me.TotalRecsLabel.Text = Format(TotalRecs, "N0")
        For llRowIndx = 0 To TotalRecs - 1
            ' Rows are read from the binding source's current position, so the loop depends on
            ' MoveFirst before it and MoveNext at its end to stay in step with llRowIndx.
            With DirectCast(CType(LoanBindingSource1.Current, DataRowView).Row, LoansDataSet.loanRow)
                Me.RecProcsLabel.Text = Format(llRowIndx + 1, "N0")
                ' Integer percentage of loans reached, e.g. the 3rd of 8 loans gives Int(3 / 8 *
                ' 100) = 37.
                progress = Int((llRowIndx + 1) / TotalRecs * 100)
                AppStatusLabel.Text = "Processing Loans...  " & CStr(progress) & "%"
                ' Step is set to the gap between the bar and the target so one PerformStep lands
                ' exactly on progress; the gap is 0 when several loans share the same percentage.
                AppProgressBar.Step = progress - AppProgressBar.Value
                AppProgressBar.PerformStep()
                ProcStatusLabel.Text = "Updating..."
                ' DoEvents lets a click on the Cancel button set mbCancel, which is checked next,
                ' so a cancel takes effect before this loan is looked up or updated.
                My.Application.DoEvents()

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

                dtDateGranted = CDate(Me.DateGrantedTextBox.Text)
                Me.DateGrantedTextBox.Text = Format(dtDateGranted, "MM/dd/yyyy")

                LeftOverOC = CDbl(Me.LoanAmtTextBox.Text)
                Me.LoanAmtTextBox.Text = Format(LeftOverOC, "N2")
                Me.LoanTermTextBox.Text = Format(InstNum, "N0")
                '============= Get Charges Type from gl4 =============================

                objLookupChargesType.Parameters("@idgl4").Value = loanIdGL4
                Try
                    ' When no charges type row matches the ledger account, ExecuteScalar returns
                    ' Nothing, Convert.ToInt32 turns that into 0, and 0 is then written to the
                    ' loan.
                    idLoanCharges = Convert.ToInt32(objLookupChargesType.ExecuteScalar())
                Catch ex As MySqlException
                    MsgBox(ex.Message)
                    ' A failed lookup stops the whole run and closes the connection; loans already
                    ' updated keep their new charges type.
                    myOLEDBconn.Close()
                    mbProcessing = False
                    Exit For
                End Try
                '============= Update Loan Charges Type ==============================
                objUpdate.Parameters("@idloan_charges_type").Value = idLoanCharges
                objUpdate.Parameters("@idloan").Value = idLoan
                Try
                    objUpdate.ExecuteNonQuery()
                Catch ex As MySqlException
                    ' A failed update is only reported, and the loop goes on to the next loan.
                    MsgBox(ex.Message)
                End Try
            End With
            Me.LoanBindingSource1.MoveNext()
        Next
        myOLEDBconn.Close()
        My.Application.DoEvents()

        If Not mbCancel Then
            AppStatusLabel.Text = "Update of Loan Charges Type Completed!"
            MsgBox("Update of Loan Charges Type completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If

        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        ' Both flags are cleared on every exit path that reaches here, so the next run starts
        ' uncancelled.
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

    ''' <summary>
    ''' Resets the loan balance and forwarded interest to zero for every loan of the selected
    ''' project in a single statement.
    ''' </summary>
    Private Sub ClearLoanIntBalsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLoanIntBalsButton.Click

        If MsgBox("This will CLEAR ALL Loans and Interest Beg. Balances." + Chr(13) + Chr(10) +
                  "Are you sure you want to continue?", MsgBoxStyle.Exclamation _
           Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        Dim llProjId As Integer = 0
        llProjId = Me.SelProjectComboBox.SelectedValue

        ' A project id of 0 means nothing is selected; the check runs before any connection is
        ' opened.
        If llProjId = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim OLEDBconn As New MySqlConnection
        OLEDBconn.ConnectionString = My.Settings.citrussldbConnectionString
        OLEDBconn.Open()

        Dim strSQLSearch As String
        Dim objCmd As MySqlCommand

        ' Every loan of the project is changed, and the previous balances are not kept.
        strSQLSearch = "UPDATE loan SET loan_balance = 0, interest_forward = 0 WHERE idproject = @ProjectID"
        objCmd = New MySqlCommand(strSQLSearch, OLEDBconn)
        objCmd.Parameters.Add("@ProjectID", MySqlDbType.Int32)
        objCmd.Parameters("@ProjectID").Value = llProjId

        Try
            objCmd.ExecuteNonQuery()
            MsgBox("Clear Loans/Interest Beg. Balances completed successfully!", MsgBoxStyle.Information)
        Catch ex As MySqlException
            MsgBox(ex.Message)
            Exit Sub
        Finally
            OLEDBconn.Close()
        End Try

    End Sub

    Private Sub UpdateCorrectCOHPostingButton_Click(sender As System.Object, e As System.EventArgs) Handles UpdateCorrectCOHPostingButton.Click

    End Sub

End Class
