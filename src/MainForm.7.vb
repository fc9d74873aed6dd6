' Keeps the import form's saved choices and its account and document number lists in step with the
' selected project and document type. Saving copies text box text, combo box text and check box
' states into My.Settings and writes them with a single Save call. Picking a project refills the
' gl4 tables and rebuilds the account combo boxes from them. Picking a document type enables only
' the account and collector boxes that type uses and refills the document numbers for that project
' and type. Most handlers read SelProjectComboBox.SelectedValue as the project key, and the
' project and loan type handlers return early while mbFormLoading is set.
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Private Member Variables"
#End Region

#Region "Controls"
#End Region

#Region "Application Settings"
    ''' <summary>
    ''' Account picks are stored as combo box Text, meaning the display_account string or the blank
    ''' first entry, not an account key; only ProjectID takes SelectedValue, the bound key of the
    ''' chosen project.
    ''' </summary>
    Private Sub SaveSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsButton.Click

        'Import Settings tab
        My.Settings.ProjectName = SelProjectComboBox.Text
        My.Settings.ProjectID = SelProjectComboBox.SelectedValue
        My.Settings.ExcelFile = ExcelFileTextBox.Text
        My.Settings.WorksheetName = WorksheetNameTextBox.Text
        My.Settings.StartDataRow = StartDataRowTextBox.Text
        My.Settings.EndDataRow = EndDataRowTextBox.Text

        My.Settings.MemberCodeColumn = MemberCodeTextBox.Text
        My.Settings.MemberNameColumn = MemberNameTextBox.Text

        My.Settings.DebitAcctCol1 = DebitAcctCol1TextBox.Text
        My.Settings.DebitAcctCol2 = DebitAcctCol2TextBox.Text
        My.Settings.DebitAcctCol3 = DebitAcctCol3TextBox.Text
        My.Settings.DebitAcctCol4 = DebitAcctCol4TextBox.Text
        My.Settings.DebitAcctCol5 = DebitAcctCol5TextBox.Text

        My.Settings.DebitAcctSel1 = SelDebitAcct1ComboBox.Text
        My.Settings.DebitAcctSel2 = SelDebitAcct2ComboBox.Text
        My.Settings.DebitAcctSel3 = SelDebitAcct3ComboBox.Text
        My.Settings.DebitAcctSel4 = SelDebitAcct4ComboBox.Text
        My.Settings.DebitAcctSel5 = SelDebitAcct5ComboBox.Text

        My.Settings.CreditAcctCol1 = CreditAcctCol1TextBox.Text
        My.Settings.CreditAcctCol2 = CreditAcctCol2TextBox.Text
        My.Settings.CreditAcctCol3 = CreditAcctCol3TextBox.Text
        My.Settings.CreditAcctCol4 = CreditAcctCol4TextBox.Text
        My.Settings.CreditAcctCol5 = CreditAcctCol5TextBox.Text

        My.Settings.CreditAcctSel1 = SelCreditAcct1ComboBox.Text
        My.Settings.CreditAcctSel2 = SelCreditAcct2ComboBox.Text
        My.Settings.CreditAcctSel3 = SelCreditAcct3ComboBox.Text
        My.Settings.CreditAcctSel4 = SelCreditAcct4ComboBox.Text
        My.Settings.CreditAcctSel5 = SelCreditAcct5ComboBox.Text

        My.Settings.IsDebitEntriesTotals = DebitEntriesTotalsCheckBox.Checked
        My.Settings.IsCreditEntriesTotals = CreditEntriesTotalsCheckBox.Checked

        My.Settings.IsGLDebit1Entry = IsGLDebit1CheckBox.Checked
        My.Settings.IsGLDebit2Entry = IsGLDebit2CheckBox.Checked
        My.Settings.IsGLDebit3Entry = IsGLDebit3CheckBox.Checked
        My.Settings.IsGLDebit4Entry = IsGLDebit4CheckBox.Checked
        My.Settings.IsGLDebit5Entry = IsGLDebit5CheckBox.Checked

        My.Settings.IsGLCredit1Entry = IsGLCredit1CheckBox.Checked
        My.Settings.IsGLCredit2Entry = IsGLCredit2CheckBox.Checked
        My.Settings.IsGLCredit3Entry = IsGLCredit3CheckBox.Checked
        My.Settings.IsGLCredit4Entry = IsGLCredit4CheckBox.Checked
        My.Settings.IsGLCredit5Entry = IsGLCredit5CheckBox.Checked

        'Import Billing List tab
        My.Settings.ImportBillingListOption = ImportBillingListCheckBox.Checked

        My.Settings.CreditEntry_Account_Code_Col = IBLAccountCodeColTextBox.Text
        My.Settings.CreditEntry_Account_Name_Col = IBLAccountNameColTextBox.Text
        My.Settings.CreditEntry_Account_Num_Col = IBLAccountNoColTextBox.Text
        My.Settings.CreditEntry_Member_Name_Col = IBLMemberNameColTextBox.Text
        My.Settings.CreditEntry_RefNo_Col = IBLRefNoColTextBox.Text
        My.Settings.CreditEntry_BillingAmt_Col = IBLBillingAmtColTextBox.Text

        My.Settings.DebitEntry_Account_Code_Sel = IBLDebitAccountCodeTextBox.Text
        My.Settings.DebitEntry_Account_Name_Sel = IBLDebitAccountNameTextBox.Text
        My.Settings.DebitEntry_Account_Num_Sel = IBLDebitAccountNoTextBox.Text
        My.Settings.DebitEntry_Member_Name_Sel = IBLDebitMemberNameTextBox.Text

        ' These IDs are taken from label text, so whatever the two labels show at this moment is
        ' what gets stored.
        My.Settings.DebitEntry_SelectedMemberID = SelectedMemberIDLabel.Text
        My.Settings.DebitEntry_SelectedAccountID = SelectedAccountIDLabel.Text

        ' Save persists every value assigned above in one call, and the confirmation below appears
        ' only after it returns.
        My.Settings.Save()

        MsgBox("Settings saved successfully!", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Rebuilds the account lists for the newly chosen project. Every debit, credit, cash on hand,
    ''' revolving fund and loan account pick is reset to the blank first item, so a project change
    ''' always discards earlier account choices.
    ''' </summary>
    Private Sub SelProjectComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelProjectComboBox.SelectedIndexChanged

        ' Returns while mbFormLoading is set, and when nothing is selected (index -1), because the
        ' Fill calls below need a project key.
        If (mbFormLoading) Then Exit Sub
        If (SelProjectComboBox.SelectedIndex = -1) Then Exit Sub

        ' Reloads AccountsDataSet.gl4 for the chosen project before the combo boxes are rebuilt
        ' from Gl4BindingSource.
        Me.Gl4TableAdapter.Fill(Me.AccountsDataSet.gl4, SelProjectComboBox.SelectedValue)

        'rebind controls here

        Dim gl_drv As DataRowView

        'update combo box - dr_account_code
        SelDebitAcct1ComboBox.Items.Clear()
        SelDebitAcct2ComboBox.Items.Clear()
        SelDebitAcct3ComboBox.Items.Clear()
        SelDebitAcct4ComboBox.Items.Clear()
        SelDebitAcct5ComboBox.Items.Clear()

        'update combo box - cr_account_code
        SelCreditAcct1ComboBox.Items.Clear()
        SelCreditAcct2ComboBox.Items.Clear()
        SelCreditAcct3ComboBox.Items.Clear()
        SelCreditAcct4ComboBox.Items.Clear()
        SelCreditAcct5ComboBox.Items.Clear()

        SelCOHAcctComboBox.Items.Clear()
        SelRVFAcctComboBox.Items.Clear()
        LIBLoanAcctComboBox.Items.Clear()

        ' Putting the blank entry at index 0 keeps SelectedIndex = 0 below valid even when the
        ' project has no accounts, and gives the user a way to choose no account.
        SelDebitAcct1ComboBox.Items.Add("")
        SelDebitAcct2ComboBox.Items.Add("")
        SelDebitAcct3ComboBox.Items.Add("")
        SelDebitAcct4ComboBox.Items.Add("")
        SelDebitAcct5ComboBox.Items.Add("")

        SelCreditAcct1ComboBox.Items.Add("")
        SelCreditAcct2ComboBox.Items.Add("")
        SelCreditAcct3ComboBox.Items.Add("")
        SelCreditAcct4ComboBox.Items.Add("")
        SelCreditAcct5ComboBox.Items.Add("")

        SelCOHAcctComboBox.Items.Add("")
        SelRVFAcctComboBox.Items.Add("")
        LIBLoanAcctComboBox.Items.Add("")

        ' With zero rows the loop is skipped and each box keeps only its blank entry.
        If Gl4BindingSource.Count > 0 Then
            Gl4BindingSource.MoveFirst()
            ' Each account is added to all thirteen combo boxes, so with 40 accounts each box ends
            ' up holding 41 items, the blank one included.
            For Each gl_drv In Gl4BindingSource.List
                ' Items are the plain display_account text, which is also what
                ' SaveSettingsButton_Click later stores for the debit and credit picks.
                SelDebitAcct1ComboBox.Items.Add(gl_drv("display_account"))
                SelDebitAcct2ComboBox.Items.Add(gl_drv("display_account"))
                SelDebitAcct3ComboBox.Items.Add(gl_drv("display_account"))
                SelDebitAcct4ComboBox.Items.Add(gl_drv("display_account"))
                SelDebitAcct5ComboBox.Items.Add(gl_drv("display_account"))

                SelCreditAcct1ComboBox.Items.Add(gl_drv("display_account"))
                SelCreditAcct2ComboBox.Items.Add(gl_drv("display_account"))
                SelCreditAcct3ComboBox.Items.Add(gl_drv("display_account"))
                SelCreditAcct4ComboBox.Items.Add(gl_drv("display_account"))
                SelCreditAcct5ComboBox.Items.Add(gl_drv("display_account"))

                SelCOHAcctComboBox.Items.Add(gl_drv("display_account"))
                SelRVFAcctComboBox.Items.Add(gl_drv("display_account"))
                LIBLoanAcctComboBox.Items.Add(gl_drv("display_account"))
            Next
        End If
        SelDebitAcct1ComboBox.SelectedIndex = 0
        SelDebitAcct2ComboBox.SelectedIndex = 0
        SelDebitAcct3ComboBox.SelectedIndex = 0
        SelDebitAcct4ComboBox.SelectedIndex = 0
        SelDebitAcct5ComboBox.SelectedIndex = 0

        SelCreditAcct1ComboBox.SelectedIndex = 0
        SelCreditAcct2ComboBox.SelectedIndex = 0
        SelCreditAcct3ComboBox.SelectedIndex = 0
        SelCreditAcct4ComboBox.SelectedIndex = 0
        SelCreditAcct5ComboBox.SelectedIndex = 0

        SelCOHAcctComboBox.SelectedIndex = 0
        SelRVFAcctComboBox.SelectedIndex = 0

        ' The same project key filters four more gl4 tables in separate datasets; the cash in bank
        ' list below is rebuilt from Gl4BindingSource3 after these fills.
        Me.Gl4TableAdapter1.Fill(Me.SavingsAccountsDataSet.gl4, SelProjectComboBox.SelectedValue)
        Me.Gl4TableAdapter2.Fill(Me.LoanAccountsDataSet.gl4, SelProjectComboBox.SelectedValue)
        Me.Gl4TableAdapter3.Fill(Me.BankAccountsDataSet.gl4, SelProjectComboBox.SelectedValue)
        Me.Gl4TableAdapter4.Fill(Me.SLAccountsDataSet.gl4, SelProjectComboBox.SelectedValue)


        'update combo box - cash in bank account
        SelCIBAcctComboBox.Items.Clear()
        ' As with the other boxes, the blank first item lets index 0 be selected even when the
        ' cash in bank list is empty.
        SelCIBAcctComboBox.Items.Add("")

        If Gl4BindingSource3.Count > 0 Then
            Gl4BindingSource3.MoveFirst()
            For Each gl_drv In Gl4BindingSource3.List
                SelCIBAcctComboBox.Items.Add(gl_drv("display_account"))
            Next
        End If
        SelCIBAcctComboBox.SelectedIndex = 0
        ' LIBLoanAcctComboBox was filled in the loop above but is only reset here, after the four
        ' extra fills.
        LIBLoanAcctComboBox.SelectedIndex = 0

    End Sub

    Private Sub AppActivationToolStripStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppActivationToolStripStatusLabel.Click
        ProductActivationDialog.ShowDialog(Me)
    End Sub

    Private Sub CopyrightToolStripStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyrightToolStripStatusLabel.Click
        System.Diagnostics.Process.Start("www.softwarevendor.example")
    End Sub

#End Region

    Private Sub SelDocTypeComboBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelDocTypeComboBox.Click
    End Sub


    Private Sub SelDocTypeComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelDocTypeComboBox.GotFocus
    End Sub


    ''' <summary>
    ''' Uses the first two letters of the type text as its code: OR enables the cash on hand and
    ''' collector boxes, CV the cash in bank box, WD the revolving fund box. Each box that is not
    ''' enabled is also cleared to index -1, so a pick made under another type cannot remain. FL, JV
    ''' and DM uncheck OneDocPerMemberCheckBox, and other types leave it as it is.
    ''' </summary>
    Private Sub SelDocTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelDocTypeComboBox.SelectedIndexChanged
        Dim lProjectID As Integer, lDocTypeID As Integer

        'this will enable or disable the COH Account, Collector combo boxes


        If Mid(SelDocTypeComboBox.Text, 1, 2) = "OR" Then
            SelCOHAcctComboBox.Enabled = True
            SelCollectorComboBox.Enabled = True

        Else
            SelCollectorComboBox.SelectedIndex = -1
            SelCollectorComboBox.Enabled = False

            SelCOHAcctComboBox.SelectedIndex = -1
            SelCOHAcctComboBox.Enabled = False

        End If


        If Mid(SelDocTypeComboBox.Text, 1, 2) = "CV" Then
            SelCIBAcctComboBox.Enabled = True
        Else
            SelCIBAcctComboBox.SelectedIndex = -1
            SelCIBAcctComboBox.Enabled = False
        End If

        If Mid(SelDocTypeComboBox.Text, 1, 2) = "WD" Then
            SelRVFAcctComboBox.Enabled = True
        Else
            SelRVFAcctComboBox.SelectedIndex = -1
            SelRVFAcctComboBox.Enabled = False
        End If

        'autoset the values OneDocPerMemberCheckBox if it is JV/FL/DM
        If Mid(SelDocTypeComboBox.Text, 1, 2) = "FL" Then
            OneDocPerMemberCheckBox.Checked = False
        End If

        If Mid(SelDocTypeComboBox.Text, 1, 2) = "JV" Then
            OneDocPerMemberCheckBox.Checked = False
        End If

        If Mid(SelDocTypeComboBox.Text, 1, 2) = "DM" Then
            OneDocPerMemberCheckBox.Checked = False
        End If

        ' Lets pending window messages, such as repaints of the boxes just enabled or disabled,
        ' run before the database Fill below.
        My.Application.DoEvents()

        ' Both SelectedValue results are converted to Integer here; when a combo has no selection,
        ' the value Nothing becomes 0.
        lProjectID = SelProjectComboBox.SelectedValue
        lDocTypeID = SelDocTypeComboBox.SelectedValue
        Me.Doc_numTableAdapter.Fill(Me.DocNumDataSet.doc_num, lProjectID, lDocTypeID, 0)
        ' Clearing to -1 makes the user pick from the refreshed list instead of keeping a position
        ' from the old one.
        SelDocNumComboBox.SelectedIndex = -1

    End Sub

    Private Sub LoanDocTypeComboBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoanDocTypeComboBox.Click
    End Sub

    ''' <summary>
    ''' Lists the unused loan document numbers of the chosen type and project, as STEP 2 does for
    ''' its document type.
    ''' </summary>
    Private Sub LoanDocTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoanDocTypeComboBox.SelectedIndexChanged
        Dim lProjectID As Integer, lDocTypeID As Integer

        ' VB's Or evaluates both sides, which does no harm here because both are plain property
        ' reads.
        If mbFormLoading Or LoanDocTypeComboBox.SelectedIndex = -1 Then Exit Sub

        lProjectID = SelProjectComboBox.SelectedValue
        lDocTypeID = LoanDocTypeComboBox.SelectedValue
        ' Uses its own adapter and LoanDocNumDataSet, so the STEP 2 list held in DocNumDataSet is
        ' left untouched.
        Me.Doc_numTableAdapter1.Fill(Me.LoanDocNumDataSet.doc_num, lProjectID, lDocTypeID, 0)
        StartingLoanAppDocNoComboBox.SelectedIndex = -1
    End Sub

    Private Sub StartingLoanAppDocNoComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartingLoanAppDocNoComboBox.SelectedIndexChanged
    End Sub

    Private Sub SelDebitAcct1ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelDebitAcct1ComboBox.SelectedIndexChanged
    End Sub

    Private Sub TabPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click, TabPage3.Click, TabPage3.Enter, TabPage3.GotFocus, TabPage4.Click
    End Sub

    ''' <summary>
    ''' Marks used every document number of the selected project that a transaction (tran)
    ''' already carries, then refills the document number list for the chosen type.
    ''' </summary>
    Private Sub UpdateALLDOCSASUSEDButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateALLDOCSASUSEDButton.Click
        Dim lProjectID As Integer, lDocTypeID As Integer, lUpdated As Integer

        ' A missing project selection converts to 0, so the guard below stops both an unselected
        ' project and a project whose key is 0.
        lProjectID = SelProjectComboBox.SelectedValue
        If lProjectID = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' DefaultButton2 makes No the default button, so pressing Enter cancels; Chr(13) + Chr(10)
        ' breaks the prompt onto two lines.
        If MsgBox("This will Update ALL Document Numbers with Transactions as USED." + Chr(13) + Chr(10) +
                  "Are you sure you want to continue?", MsgBoxStyle.Question _
           Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        ' Runs on its own connection built from citrussldbConnectionString rather than through a
        ' table adapter, and the Finally block below closes it.
        Dim oConn As New MySqlConnection
        oConn.ConnectionString = My.Settings.citrussldbConnectionString
        oConn.Open()

        ' The idproject filter limits changes to this project's doc_num rows, and NOT used skips
        ' rows that are already marked. If 50 of the project's numbers appear in tran and 30 of
        ' those are already used, 20 rows change and lUpdated becomes 20.
        Dim objCmd As New MySqlCommand("UPDATE doc_num SET used = 1 WHERE idproject = @idproject AND NOT used AND iddoc_num IN (SELECT iddoc_num FROM tran)", oConn)
        objCmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        objCmd.Parameters("@idproject").Value = lProjectID

        ' On a MySQL error the message is shown and the method returns; Finally still closes the
        ' connection, and the list is not refilled.
        Try
            lUpdated = objCmd.ExecuteNonQuery()
        Catch ex As MySqlException
            MsgBox(ex.Message)
            Exit Sub
        Finally
            oConn.Close()
        End Try

        ' Refills the STEP 2 list for the current project and type so it reflects the new used
        ' flags, then clears the selection as the type handler does.
        lDocTypeID = SelDocTypeComboBox.SelectedValue
        Me.Doc_numTableAdapter.Fill(Me.DocNumDataSet.doc_num, lProjectID, lDocTypeID, 0)
        SelDocNumComboBox.SelectedIndex = -1

        ' Format "N0" prints the count with group separators and no decimals, so 1234 appears as
        ' "1,234" where the culture uses commas.
        MsgBox("Update ALL Doc. Nos. with Txn as USED completed successfully!" & vbNewLine & vbNewLine &
               "Doc. Nos. Updated: " & Format(lUpdated, "N0"), MsgBoxStyle.Information)

    End Sub

End Class
