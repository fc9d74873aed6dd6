' Event handlers of the main form, chiefly for adding imported members that were not found into
' the Citrus MySQL database, plus buttons that open the lookup-value setup dialogs. The add
' routine opens one connection and prepares reusable parameterized commands. It walks the imported
' rows and, for each NOT FOUND row, inserts the client and one account register per savings
' account, each taking an unused document number, inside one transaction. The form-level flags
' mbProcessing and mbCancel are shared: the add routine sets them, the Cancel button sets
' mbCancel, and the member-grid selection handler does nothing while mbProcessing is set.
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no body, so clicks on member-grid cell content have no effect.
    ''' </summary>
    Private Sub MembersDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MembersDataGridView.CellContentClick

    End Sub

    ''' <summary>
    ''' While an add run is going, this handler returns at once, so reloading transactions cannot
    ''' interleave with the DoEvents calls of that run.
    ''' </summary>
    Private Sub MembersDataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles MembersDataGridView.SelectionChanged
        If mbProcessing Then Exit Sub

        ' Only in one-document-per-member mode are the transaction header and detail tables
        ' reloaded for the current posted row; otherwise a selection change does nothing.
        If OneDocPerMemberCheckBox.Checked Then
            Dim lnTransID As Integer
            Dim orowv As DataRowView

            ' The row comes from ExcelPostedBindingSource's current position, not from the grid's
            ' selected cell, and its TransID filters both Fill calls.
            orowv = ExcelPostedBindingSource.Current

            Dim excelposted As ExcelPostedDataSet.ExcelPostedRow
            excelposted = orowv.Row

            lnTransID = excelposted.TransID

            Me.TranTableAdapter.Fill(Me.TransDataSet.tran, lnTransID)
            Me.TrandetTableAdapter.Fill(Me.TransDetDataSet.trandet, lnTransID)

            MembersDataGridView.Focus()
            AppStatusLabel.Text = "Ready"
            AppProgressBar.Value = 0
            AppProgressBar.Visible = False
            My.Application.DoEvents()
        End If

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' Yes sets mbCancel; the add loop checks it only at the start of each imported row, so the
        ' member being written is finished first. No clears the flag again.
        If MsgBox("Do you want to Stop processing?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            mbCancel = True
        Else
            mbCancel = False
        End If
    End Sub

    Private Sub AddNewMembersButton_Click(sender As Object, e As EventArgs) Handles AddNewMembersButton.Click
        ' mnCntNotFound is the form-level count of NOT FOUND rows, and every committed member
        ' lowers it, so a second run after all are added stops here.
        If mnCntNotFound = 0 Then
            MsgBox("There are No New Member Codes to be added to Citrus System!" & vbCrLf & _
                   "Note:  Those records with Status = NOT FOUND", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("You have a Total of " & mnCntNotFound.ToString & " New Member Codes to be added!" & vbCrLf & _
                  "New Savings or Credit Accounts will also be added." & vbCrLf & vbCrLf & _
                  "ADD New Member Codes and Accounts to Citrus System now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' One register document number is used per member per savings account. For example, 5 new
        ' members and 3 savings accounts in the combo need 15 unused numbers.
        If MsgBox("Please make sure you have available Document Numbers in Citrus System!" & vbCrLf & _
                  "For Account Register Doc. Nos. needed = " & (mnCntNotFound * SavingsAcctsComboBox.Items.Count).ToString & vbCrLf & _
                  "Continue with Adding New Members?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cn As New MySqlConnection
        cn.ConnectionString = My.Settings.citrussldbConnectionString

        ' Switches to the third tab, the one holding ImportDataGridView.
        TabControl1.SelectedIndex = 2

        Dim lnDoc_Type As Integer
        Dim lnDoc_Num As Integer
        Dim lnModePayment As Integer

        '--- progress ----
        Dim lnProgressInc As Integer
        '-----------------

        ' ADD Member Codes and Accounts Procedures
        AppStatusLabel.Text = "Adding New Members...  "
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' mbProcessing mutes the member-grid selection handler and mbCancel starts clear. The
        ' buttons below are disabled so no other import or save can start during the DoEvents
        ' calls in the loop.
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        ' The project chosen now is used for every client, document-number lookup and account
        ' register row in this run.
        Dim lnSelProjID As Integer = SelProjectComboBox.SelectedValue

        ' The import grid is detached during the loop so moving ExcelDataBindingSource row by row
        ' does not redraw it; it is reattached after EndAdding.
        ImportDataGridView.DataSource = Nothing
        ImportDataGridView.Refresh()
        My.Application.DoEvents()

        ' 1. Get Modepayment value for 'MONTHLY'
        Dim strSQL As String
        Dim cmd_mop As MySqlCommand

        ' A failed open jumps straight to the cleanup with nothing added, so the counters are
        ' unchanged.
        Try
            cn.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            mbCancel = True
            GoTo EndAdding
        End Try

        strSQL = "SELECT idmodepayment FROM modepayment WHERE modepayment = 'MONTHLY'"

        cmd_mop = New MySqlCommand(strSQL, cn)

        Try
            ' If no MONTHLY row exists, ExecuteScalar returns Nothing and Convert.ToInt32 turns it
            ' into 0, which is then stored as the payment mode.
            lnModePayment = Convert.ToInt32(cmd_mop.ExecuteScalar)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            cn.Close()
            mbProcessing = False
            mbCancel = True
            GoTo EndAdding
        End Try

        ' 2. Get Doc_type for 'AR' Account Register
        Dim cmd_doc_type As MySqlCommand

        strSQL = "SELECT iddoc_type FROM doc_type WHERE doc_type = 'AR'"

        cmd_doc_type = New MySqlCommand(strSQL, cn)

        Try
            lnDoc_Type = Convert.ToInt32(cmd_doc_type.ExecuteScalar)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            cn.Close()
            mbProcessing = False
            mbCancel = True
            GoTo EndAdding
        End Try

        ' 3. Get next available Doc No for AR
        Dim cmd_doc_no As MySqlCommand

        ' The query returns any one unused number of the register type for the project. It is run
        ' again for each account, and the UPDATE below marks that number used before the next
        ' lookup, so each account gets a different number.
        strSQL = "SELECT iddoc_num FROM doc_num WHERE iddoc_type = @iddoc_type and idproject = @idproject and not used LIMIT 1"

        cmd_doc_no = New MySqlCommand(strSQL, cn)
        cmd_doc_no.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        cmd_doc_no.Parameters.Add("@idproject", MySqlDbType.Int32)

        ' 4. Update used for that Doc No
        Dim cmd_used As MySqlCommand

        strSQL = "UPDATE doc_num SET used = 1 WHERE iddoc_num = @iddoc_num"

        cmd_used = New MySqlCommand(strSQL, cn)
        cmd_used.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        ' 5. Insert new Member or Client
        Dim cmd_client As MySqlCommand
        Dim lnIDClient As Integer
        Dim trMember As MySqlTransaction

        ' Two statements in one command: ExecuteScalar returns the first column of the first
        ' result, which is the new client id from LAST_INSERT_ID.
        strSQL = "INSERT INTO client (idproject, client_code, account_name) VALUES (@idproject, @client_code, @account_name); SELECT LAST_INSERT_ID();"

        cmd_client = New MySqlCommand(strSQL, cn)
        cmd_client.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmd_client.Parameters.Add("@client_code", MySqlDbType.VarChar)
        cmd_client.Parameters.Add("@account_name", MySqlDbType.VarChar)

        ' 6. Insert Savings Account Parameters
        '    Per Savings Account a new record
        Dim cmd_savings As MySqlCommand

        ' Each savings account row is written already posted, not forwarded and not closed, with a
        ' zero scheduled payment and forward balance; only the project, document number, dates,
        ' account, client, user and payment mode vary.
        strSQL = "INSERT INTO account_register (idproject, iddoc_num, doc_date, idgl4, idclient, idusers, sched_payment, idmodepayment, posted, forwarded, closed, date_created, forward_balance) VALUES (@idproject, @iddoc_num, @doc_date, @idgl4, @idclient, @idusers, 0, @idmodepayment, 1, 0, 0, @date_created, 0);"

        cmd_savings = New MySqlCommand(strSQL, cn)
        cmd_savings.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmd_savings.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        cmd_savings.Parameters.Add("@doc_date", MySqlDbType.Date)
        cmd_savings.Parameters.Add("@idgl4", MySqlDbType.Int32)
        cmd_savings.Parameters.Add("@idclient", MySqlDbType.Int32)
        cmd_savings.Parameters.Add("@idusers", MySqlDbType.Int32)
        cmd_savings.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        cmd_savings.Parameters.Add("@date_created", MySqlDbType.DateTime)


        ' Start of adding members..
        '---------------- Match Member Codes ------------------------------
        Dim lnLastRow As Integer
        Dim lnCntNotFound As Integer

        ' With no imported rows lnLastRow becomes -1 and the loop body never runs.
        lnLastRow = ExcelDataBindingSource.Count

        If lnLastRow > 0 Then
            ExcelDataBindingSource.MoveFirst()
        End If

        lnLastRow = lnLastRow - 1

        lnCntNotFound = 0

        For lnRow As Integer = 0 To lnLastRow
            ' This is the only place a Cancel request is honoured, so at most the current member
            ' is completed after the user confirms.
            If mbCancel Then Exit For

            Dim excelrow As DataImportsDataSet.ExcelDataRow

            Dim orowv As DataRowView

            orowv = ExcelDataBindingSource.Current

            excelrow = orowv.Row

            If excelrow.Status = "NOT FOUND" Then

                ' lnCntNotFound counts members attempted in this run. Every failure path subtracts
                ' one again, so at EndAdding it holds only the members committed.
                lnCntNotFound = lnCntNotFound + 1

                '------- Make progress bar response or move to the next record!

                lnProgressInc = Int(lnCntNotFound / mnCntNotFound * 100)
                AppStatusLabel.Text = "Adding New Members...  " & lnProgressInc & "%"
                AppProgressBar.Step = lnProgressInc - AppProgressBar.Value
                AppProgressBar.PerformStep()
                ' DoEvents keeps the form painting and lets the Cancel button's click run between
                ' rows.
                My.Application.DoEvents()

                '-----------------------------------------------------------------------------

                ' A member's client row and its accounts are one transaction, committed after the
                ' last account. Each error below closes cn first, which rolls it back.
                trMember = cn.BeginTransaction()

                ' 1. Insert new member code from the imported row
                With cmd_client
                    .Parameters("@idproject").Value = lnSelProjID
                    .Parameters("@client_code").Value = excelrow.MemCode
                    .Parameters("@account_name").Value = excelrow.MemName
                    Try
                        lnIDClient = Convert.ToInt32(cmd_client.ExecuteScalar)

                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        mbCancel = True
                        lnCntNotFound = lnCntNotFound - 1

                        ' Leaving the outer loop here reaches EndAdding just as the GoTo jumps
                        ' elsewhere do.
                        Exit For
                    End Try
                End With

                ' 2. Iterate through the savings accounts!
                For lnCtr As Integer = 0 To SavingsAcctsComboBox.Items.Count - 1

                    With cmd_doc_no
                        .Parameters("@iddoc_type").Value = lnDoc_Type
                        .Parameters("@idproject").Value = lnSelProjID

                        Try
                            ' If no unused number is left, ExecuteScalar returns Nothing and
                            ' Convert.ToInt32 gives 0, which stops the adding below.
                            lnDoc_Num = Convert.ToInt32(cmd_doc_no.ExecuteScalar)
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            mbCancel = True
                            lnCntNotFound = lnCntNotFound - 1
                            GoTo EndAdding
                        End Try
                    End With
                    If lnDoc_Num = 0 Then
                        MsgBox("Please Issue Document Numbers for Account Register!")
                        cn.Close()
                        mbProcessing = False
                        mbCancel = True
                        lnCntNotFound = lnCntNotFound - 1
                        GoTo EndAdding
                    End If

                    ' 3. Insert into account_register
                    With cmd_savings
                        ' Selecting each combo item in turn is how its SelectedValue is read as
                        ' the ledger account id. As a side effect the combo is left on its last
                        ' item.
                        SavingsAcctsComboBox.SelectedIndex = lnCtr
                        .Parameters("@idproject").Value = lnSelProjID
                        .Parameters("@iddoc_num").Value = lnDoc_Num
                        .Parameters("@doc_date").Value = Now.Date
                        .Parameters("@idgl4").Value = SavingsAcctsComboBox.SelectedValue
                        .Parameters("@idclient").Value = lnIDClient
                        ' giUserID is recorded as the user creating the register row.
                        .Parameters("@idusers").Value = giUserID
                        .Parameters("@idmodepayment").Value = lnModePayment
                        .Parameters("@date_created").Value = Now

                        Try
                            .ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            mbCancel = True
                            lnCntNotFound = lnCntNotFound - 1
                            GoTo EndAdding
                        End Try
                    End With

                    ' 4. Update used for this doc number
                    With cmd_used
                        ' This must run before the next account's lookup; otherwise the same
                        ' unused number would be returned again.
                        .Parameters("@iddoc_num").Value = lnDoc_Num

                        Try
                            .ExecuteNonQuery()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            mbCancel = True
                            lnCntNotFound = lnCntNotFound - 1
                            GoTo EndAdding
                        End Try
                    End With
                Next

                ' The status changes to OK only once the member and its accounts are in. A later
                ' run will then not treat this row as NOT FOUND again.
                trMember.Commit()
                excelrow.Status = "OK"
            End If
            ' Moves the binding source on for every row, matched or not, so the loop index and the
            ' current row stay in step.
            ExcelDataBindingSource.MoveNext()
        Next
EndAdding:
        ' Lowers the form-level count by the members actually committed. For example, 12 expected
        ' and 7 committed leaves 5 for a later run.
        mnCntNotFound = mnCntNotFound - lnCntNotFound

        ' Only rows whose status was set to OK make the dataset dirty; after the adapter call the
        ' bindings are reset so the grid shows the new statuses.
        If DataImportsDataSet.HasChanges Then
            DataImportsDataSet.AcceptChanges()
            ExcelDataTableAdapter.Update(DataImportsDataSet)
            ExcelDataBindingSource.ResetBindings(False)
        End If


        ImportDataGridView.DataSource = ExcelDataBindingSource
        ImportDataGridView.Refresh()
        My.Application.DoEvents()

        cn.Close()
        My.Application.DoEvents()

        ' On cancel or error the earlier message box already explained the stop, so only focus is
        ' restored; otherwise the committed count is reported.
        If mbCancel Then
            ImportDataGridView.Focus()
        Else
            AppStatusLabel.Text = "Adding Members completed!"

            MsgBox("Adding New Members completed successfully!" & vbCrLf & vbCrLf & _
                   lnCntNotFound.ToString & " Members added to Citrus System.", MsgBoxStyle.Information)
            ImportDataGridView.Focus()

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
        ' Processing and saving stay disabled after any add run, and the message below asks for a
        ' new import so that the newly added members can be matched again.
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = True
        My.Application.DoEvents()


        MsgBox("Please Import Excel Data again to refresh and add account entries to newly added Members.", MsgBoxStyle.Information)

    End Sub

    Private Sub SetupCatValuesButton_Click(sender As Object, e As EventArgs) Handles SetupCatValuesButton.Click
        ' The category list is reloaded from the database each time, so categories defined in
        ' Citrus meanwhile are included, and an empty table stops the dialog from opening.
        Me.Client_categoryTableAdapter.Fill(Me.CategoryDataSet.client_category)

        If Me.Client_categoryBindingSource.List.Count = 0 Then
            MsgBox("There are no Categories to setup!" & vbCrLf & vbCrLf & _
                   "Please define Client Categories in Citrus System on File - Client menu.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupCategoriesDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupClientTypesValuesButton_Click(sender As Object, e As EventArgs) Handles SetupClientTypesValuesButton.Click
        ' Client types are refreshed from the database before the emptiness check, as with
        ' categories.
        Me.Client_typeTableAdapter.Fill(Me.ClientTypesDataSet.client_type)

        If Me.Client_typeBindingSource.List.Count = 0 Then
            MsgBox("There are no Client Types to setup!" & vbCrLf & vbCrLf & _
                    "Please define Client Types in Citrus System on File - Client menu.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupClientTypesDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupClientGroupButton_Click(sender As Object, e As EventArgs) Handles SetupClientGroupButton.Click
        ' Client groups are refreshed from the database before the emptiness check.
        Me.Group_areaTableAdapter.Fill(Me.ClientGroupsDataSet.group_area)

        If Me.Group_areaBindingSource.List.Count = 0 Then
            MsgBox("There are no Client Groups to setup!" & vbCrLf & vbCrLf & _
                   "Please define Client Groups in Citrus System on File - Client menu.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupClientGroupsDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupClusterButton_Click(sender As Object, e As EventArgs) Handles SetupClusterButton.Click
        ' Clusters are refreshed from the database before the emptiness check.
        Me.ClusterTableAdapter.Fill(Me.ClientClustersDataSet.cluster)

        If Me.ClusterBindingSource.List.Count = 0 Then
            MsgBox("There are no Client Clusters to setup!" & vbCrLf & vbCrLf & _
                   "Please define Client Clusters in Citrus System on File - Client menu.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupClustersDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupGenderButton_Click(sender As Object, e As EventArgs) Handles SetupGenderButton.Click
        ' Unlike the other setup buttons, nothing is refilled here; the check uses whatever gender
        ' rows are already bound.
        If Me.GenderBindingSource.List.Count = 0 Then
            MsgBox("There are no Genders to setup!" & vbCrLf & vbCrLf & _
                   "Please define the Genders data in Citrus System.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupGendersDialog.ShowDialog(Me)
    End Sub

    Private Sub SelectAllFieldsCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles SelectAllFieldsCheckBox.CheckedChanged
        ' Copies the master box's state into each of the 22 field check boxes, so one click
        ' selects or clears every field.
        LastNameCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        FirstNameCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        MiddleNameCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ClientCategoryCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ClientTypeCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ClientGroupCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ClientClusterCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ClientBranchCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ClientRankCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        DateMembershipCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        EmpNumberCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        BirthdayCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        GenderCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        CivilStatusCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        CloseAccountCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        AddressCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        TelNoCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        MobileNoCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        EmailAddCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        ATMNoCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        DamayanMemberCheckBox.Checked = SelectAllFieldsCheckBox.Checked
        OccupationCheckBox.Checked = SelectAllFieldsCheckBox.Checked
    End Sub

    Private Sub SetupClientBranchButton_Click(sender As Object, e As EventArgs) Handles SetupClientBranchButton.Click
        ' Branches are refreshed from the database before the emptiness check.
        Me.Client_branchTableAdapter.Fill(Me.ClientBranchesDataSet.client_branch)

        If Me.Client_branchBindingSource.List.Count = 0 Then
            MsgBox("There are no Client Branches to setup!" & vbCrLf & vbCrLf & _
                   "Please define Client Branches in Citrus System on File - Client menu.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupClientBranchDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupClientRankButton_Click(sender As Object, e As EventArgs) Handles SetupClientRankButton.Click
        ' Ranks are refreshed from the database before the emptiness check.
        Me.RankTableAdapter.Fill(Me.ClientRanksDataSet.rank)

        If Me.RankBindingSource.List.Count = 0 Then
            MsgBox("There are no Client Ranks to setup!" & vbCrLf & vbCrLf & _
                  "Please define Client Ranks in Citrus System on File - Client menu.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupClientRanksDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupCivilStatusButton_Click(sender As Object, e As EventArgs) Handles SetupCivilStatusButton.Click
        ' As with genders, the already-bound civil status rows are checked without a reload.
        If Me.Civil_statusBindingSource.List.Count = 0 Then
            MsgBox("There are no Civil Status to setup!" & vbCrLf & vbCrLf & _
                   "Please define the Civil Status data in Citrus System.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        SetupCivilStatusDialog.ShowDialog(Me)
    End Sub

    Private Sub SetupLoanTypesButton_Click(sender As Object, e As EventArgs) Handles SetupLoanTypesButton.Click
        ' The loan accounts are those that start-up or the last project change filled.
        If Me.Gl4BindingSource5.List.Count = 0 Then
            MsgBox("There are no Loan Types to setup!" & vbCrLf & vbCrLf & _
                   "Please define Loan Accounts in Citrus System Chart of Accounts.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Opens modally with this form as owner, like the other setup dialogs.
        SetupLoanTypesDialog.ShowDialog(Me)
    End Sub

End Class
