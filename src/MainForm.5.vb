' Runs when the main form is first shown and gets the importer ready to use. It records first-run
' details in the user settings and checks the activation and expiry status, ending the application
' if no activated license results. It then shows the login dialog in a loop until a MySQL user
' with admin rights is found or the user cancels. After login it loads projects, picks the saved
' or first project, and uses that project ID to fill the project-scoped account lists that feed
' the debit, credit, COH, CIB, RVF and loan account combo boxes. It then restores the last-used
' sheet layout and choices from My.Settings, and finally opens and reads a local SQLite table of
' salary deduction accounts. mbFormLoading is held True for this whole sequence and cleared only
' at the very end.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Dim sCitrusConnectionString As String
        Dim conCitrus As MySqlConnection = New MySqlConnection
        Dim iProjID As Integer
        Dim lSelProjectIndex As Integer
        Dim dtExpired As Date
        Dim dtNow As Date
        Dim dblRow As Integer
        Dim dblCount As Integer

        Dim dtInstallDate As Date
        Dim sInstallDate As String
        Dim sAccountNumber As String
        Dim sCoopName As String
        Dim sComputerName As String
        Dim sAppCode As String
        Dim sExpirationDate As String
        Dim sExpiryDate As String
        Dim sUserName As String
        Dim sLicenseStatus As String

        ' Raised before any control is touched, and lowered only after the last load step at the
        ' bottom of this handler.
        mbFormLoading = True
        dblRow = 0
        dblCount = 0

        ' Lets the form paint before the modal license and login dialogs appear over it.
        My.Application.DoEvents()

        Me.Text = Me.Text & " Version 3.31"

        ' These defaults are overwritten further down by the values saved in My.Settings, so they
        ' show only while loading runs.
        MemberCodeTextBox.Text = "A"
        MemberNameTextBox.Text = "B"
        WorksheetNameTextBox.Text = "Sheet1"
        StartDataRowTextBox.Text = "2"
        EndDataRowTextBox.Text = "16"

        ' An empty InstallationDate marks a first run; the user and machine names and the app code
        ' are stored once, and license fields start empty.
        If My.Settings.InstallationDate = "" Then
            dtInstallDate = Now

            ' Builds MMDDYYYYhhmmss; Format with "00" pads the month, day and time parts but keeps
            ' all four year digits, e.g. 5 March 2024 14:07:09 gives "03052024140709".
            sInstallDate = Format(dtInstallDate.Month, "00") & _
            Format(dtInstallDate.Day, "00") & _
            Format(dtInstallDate.Year, "00") & _
            Format(dtInstallDate.Hour, "00") & _
            Format(dtInstallDate.Minute, "00") & _
            Format(dtInstallDate.Second, "00")

            sAccountNumber = ""
            sCoopName = ""
            sUserName = Environment.UserName
            sComputerName = Environment.MachineName
            sAppCode = "EXCELTXNIMPORTER"
            sExpirationDate = ""
            sLicenseStatus = ""

            My.Settings.AccountNumber = sAccountNumber
            My.Settings.CoopName = sCoopName
            My.Settings.UserName = sUserName
            My.Settings.ComputerName = sComputerName
            My.Settings.AppCode = sAppCode
            My.Settings.InstallationDate = sInstallDate
            My.Settings.ExpirationDate = sExpirationDate
            My.Settings.LicenseStatus = sLicenseStatus
            My.Settings.Save()
        End If

        ' The activation dialog is expected to set LicenseStatus; if it is still not "ACTIVATED"
        ' afterwards, End stops the whole application immediately.
        If My.Settings.LicenseStatus <> "ACTIVATED" Then
            ProductActivationDialog.ShowDialog(Me)

            If My.Settings.LicenseStatus <> "ACTIVATED" Then
                End
            End If
        End If

        sExpirationDate = My.Settings.ExpirationDate
        dtNow = Now()
        sExpiryDate = sExpirationDate
        ' ExpirationDate is read as MMDDYYYY and slashes are inserted, e.g. "12312025" becomes
        ' "12/31/2025", which the next line converts implicitly to a Date.
        sExpiryDate = Mid(sExpiryDate, 1, 2) + "/" + Mid(sExpiryDate, 3, 2) + "/" + Mid(sExpiryDate, 5, 4)
        dtExpired = sExpiryDate

        ' The converted date is at midnight, so with "12312025" the license counts as expired from
        ' 00:00 on 31 December. The status is saved as "EXPIRED" before the dialog opens, so it
        ' stays marked that way if the app ends.
        If dtExpired <= dtNow Then
            My.Settings.LicenseStatus = "EXPIRED"
            My.Settings.Save()
            ProductActivationDialog.ShowDialog(Me)

            If My.Settings.LicenseStatus <> "ACTIVATED" Then
                End
            End If
        End If

        My.Application.DoEvents()

        ' Loops with no exit condition. It is left only by Exit While after a successful check or
        ' by End when the dialog is cancelled; every failure jumps to ReInitLogin to show the
        ' dialog again.
        While (1)
            LoginDialog.ShowDialog(Me)

            If LoginDialog.DialogResult = Windows.Forms.DialogResult.Cancel Then
                End
            End If

            ' Server, login ID and password are trimmed and assembled into a MySQL connection
            ' string for the citrussldb database.
            sCitrusConnectionString = "server=" & Trim(LoginDialog.ServerTextBox.Text)
            sCitrusConnectionString = sCitrusConnectionString + ";User Id=" & Trim(LoginDialog.LoginIDTextBox.Text)
            sCitrusConnectionString = sCitrusConnectionString + ";password=" & Trim(LoginDialog.PasswordTextBox.Text)

            sCitrusConnectionString = sCitrusConnectionString + "DB_PASSWORD_SUFFIX;Persist Security Info=True;database=citrussldb"

            ' The built string is stored in both settings before the open. The connection itself
            ' takes its string from the citrussldbConnectionString setting, not from the local
            ' variable.
            My.Settings.UserDBConnectionString = sCitrusConnectionString
            My.Settings.RunTimeConnectionString = My.Settings.UserDBConnectionString

            conCitrus.ConnectionString = My.Settings.citrussldbConnectionString

            AppStatusLabel.Text = "Connecting to Database..."

            Me.Cursor = Cursors.WaitCursor
            My.Application.DoEvents()

            Try
                conCitrus.Open()

                ' The server name is saved only after the connection has actually opened, so a
                ' failed attempt never replaces the last good server.
                If conCitrus.State = ConnectionState.Open Then
                    Me.Cursor = Cursors.Default
                    AppStatusLabel.Text = "Ready"
                    My.Settings.ServerName = Trim(LoginDialog.ServerTextBox.Text)
                    My.Settings.Save()

                    ' Looks the user up by the login ID typed in the dialog. With no row, the ID
                    ' and password are cleared but the server is kept for the next try.
                    Me.UsersTableAdapter.Fill(Me.UserLookupDataSet.users, LoginDialog.LoginIDTextBox.Text)

                    If UsersBindingSource.Count = 0 Then
                        AppStatusLabel.Text = "LoginID has no record!"
                        LoginDialog.LoginIDTextBox.Text = ""
                        LoginDialog.PasswordTextBox.Text = ""
                        conCitrus.Close()
                        GoTo ReInitLogin
                    Else
                        ' Takes the binding source's current row, which is the first row returned
                        ' by the fill.
                        Dim drUser As UserLookupDataSet.usersRow = DirectCast(DirectCast(UsersBindingSource.Current, DataRowView).Row, UserLookupDataSet.usersRow)

                        ' Checks run in this order: closed, then blocked, then missing admin
                        ' right. Only a user passing all three gets its idusers stored in
                        ' giUserID.
                        If drUser.closed = True Then
                            AppStatusLabel.Text = "Login ID status is closed!"
                            LoginDialog.LoginIDTextBox.Text = ""
                            LoginDialog.PasswordTextBox.Text = ""
                            conCitrus.Close()
                            GoTo ReInitLogin
                        ElseIf drUser.blocked = True Then
                            AppStatusLabel.Text = "Login ID status is blocked!"
                            LoginDialog.LoginIDTextBox.Text = ""
                            LoginDialog.PasswordTextBox.Text = ""
                            conCitrus.Close()
                            GoTo ReInitLogin
                        ElseIf drUser.admin = False Then
                            AppStatusLabel.Text = "Login ID has no ADMIN access right!"
                            LoginDialog.LoginIDTextBox.Text = ""
                            LoginDialog.PasswordTextBox.Text = ""
                            conCitrus.Close()
                            GoTo ReInitLogin
                        Else
                            giUserID = drUser.idusers
                        End If
                    End If
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                AppStatusLabel.Text = "Login Failed..."
                conCitrus.Close()
                ' MySQL's "Access denied" message gets a short credential error; any other
                ' exception shows its full message.
                If InStr(ex.Message, "Access denied") > 0 Then
                    MsgBox("Failed to connect to database!" + vbCrLf + vbCrLf + "Access denied!  Invalid Login ID/Password.", MsgBoxStyle.Critical)
                Else
                    MsgBox("Failed to connect to database!" + vbCrLf + vbCrLf + "Error details:" + vbCrLf + ex.Message.ToString, MsgBoxStyle.Critical)
                End If
                LoginDialog.LoginIDTextBox.Text = ""
                LoginDialog.PasswordTextBox.Text = ""
                ' VB allows GoTo out of a Catch block, so this jumps to the end of the loop body
                ' and the dialog is shown again.
                GoTo ReInitLogin
            End Try

            ' Reached only when no branch above jumped to ReInitLogin.
            Exit While

ReInitLogin:

        End While

        If conCitrus.State = ConnectionState.Open Then
            conCitrus.Close()
        End If

        Me.Cursor = Cursors.Default
        My.Application.DoEvents()

        ' Loads all projects into the list bound to SelProjectComboBox, so the selection logic
        ' below has items to choose from.
        Me.ProjectTableAdapter.Fill(Me.ProjectsDataSet.project)
        Me.ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, "0001", 1)

        ' A saved ProjectID of 0 means no project was chosen before, so the first project is
        ' taken. Otherwise the saved ProjectName is matched exactly; if no match is found, index
        ' -1 clears the selection and SelectedValue is Nothing, which converts to an iProjID of 0.
        If My.Settings.ProjectID = 0 Then
            If ProjectBindingSource.Count > 0 Then
                Me.SelProjectComboBox.SelectedIndex = 0
                iProjID = SelProjectComboBox.SelectedValue
            End If
        Else
            If ProjectBindingSource.Count > 0 Then
                lSelProjectIndex = SelProjectComboBox.FindStringExact(My.Settings.ProjectName)
                SelProjectComboBox.SelectedIndex = lSelProjectIndex
                iProjID = SelProjectComboBox.SelectedValue
            End If
        End If
        System.Windows.Forms.Application.DoEvents()

        ' iProjID stays 0 when there are no projects; the same value scopes every gl4 fill below.
        Gl4TableAdapter.Fill(Me.AccountsDataSet.gl4, iProjID)

        'Initilize DebitAcct/CreditAcct/COH/RVF combo boxes
        SelDebitAcct1ComboBox.Items.Clear()
        SelDebitAcct2ComboBox.Items.Clear()
        SelDebitAcct3ComboBox.Items.Clear()
        SelDebitAcct4ComboBox.Items.Clear()
        SelDebitAcct5ComboBox.Items.Clear()
        SelCreditAcct1ComboBox.Items.Clear()
        SelCreditAcct2ComboBox.Items.Clear()
        SelCreditAcct3ComboBox.Items.Clear()
        SelCreditAcct4ComboBox.Items.Clear()
        SelCreditAcct5ComboBox.Items.Clear()
        SelCOHAcctComboBox.Items.Clear()
        SelRVFAcctComboBox.Items.Clear()
        LIBLoanAcctComboBox.Items.Clear()

        ' Each list gets a leading blank item, so index 0 means no account chosen.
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

        If Gl4BindingSource.Count > 0 Then
            Dim drv1 As System.Data.DataRowView
            Gl4BindingSource.MoveFirst()
            ' Each gl4 row adds its display_account to all fourteen combo boxes in the loop.
            For Each drv1 In Gl4BindingSource.List
                SelDebitAcct1ComboBox.Items.Add(drv1.Item("display_account"))
                SelDebitAcct2ComboBox.Items.Add(drv1.Item("display_account"))
                SelDebitAcct3ComboBox.Items.Add(drv1.Item("display_account"))
                SelDebitAcct4ComboBox.Items.Add(drv1.Item("display_account"))
                SelDebitAcct5ComboBox.Items.Add(drv1.Item("display_account"))
                SelCreditAcct1ComboBox.Items.Add(drv1.Item("display_account"))
                SelCreditAcct2ComboBox.Items.Add(drv1.Item("display_account"))
                SelCreditAcct3ComboBox.Items.Add(drv1.Item("display_account"))
                SelCreditAcct4ComboBox.Items.Add(drv1.Item("display_account"))
                SelCreditAcct5ComboBox.Items.Add(drv1.Item("display_account"))
                SelCOHAcctComboBox.Items.Add(drv1.Item("display_account"))
                SelCIBAcctComboBox.Items.Add(drv1.Item("display_account"))
                SelRVFAcctComboBox.Items.Add(drv1.Item("display_account"))
                LIBLoanAcctComboBox.Items.Add(drv1.Item("display_account"))
            Next
        End If

        ' Starts every list on the blank item; the saved selections restored further down replace
        ' these.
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
        LIBLoanAcctComboBox.SelectedIndex = 0

        Gl4TableAdapter3.Fill(Me.BankAccountsDataSet.gl4, iProjID)

        ' Clearing here drops the entries the general account loop added, so this combo box ends
        ' up holding only a blank item plus the rows from BankAccountsDataSet.
        Me.SelCIBAcctComboBox.Items.Clear()
        Me.SelCIBAcctComboBox.Items.Add("")

        If Gl4BindingSource3.Count > 0 Then
            Dim drv3 As System.Data.DataRowView
            Gl4BindingSource3.MoveFirst()
            For Each drv3 In Gl4BindingSource3.List
                Me.SelCIBAcctComboBox.Items.Add(drv3.Item("display_account"))
            Next
        End If

        Me.SelCIBAcctComboBox.SelectedIndex = 0

        ' Saved workbook, sheet, row range and member columns replace the defaults set at the
        ' start.
        ExcelFileTextBox.Text = My.Settings.ExcelFile
        WorksheetNameTextBox.Text = My.Settings.WorksheetName
        StartDataRowTextBox.Text = My.Settings.StartDataRow
        EndDataRowTextBox.Text = My.Settings.EndDataRow

        MemberCodeTextBox.Text = My.Settings.MemberCodeColumn
        MemberNameTextBox.Text = My.Settings.MemberNameColumn

        'Debit table settings
        DebitAcctCol1TextBox.Text = My.Settings.DebitAcctCol1
        DebitAcctCol2TextBox.Text = My.Settings.DebitAcctCol2
        DebitAcctCol3TextBox.Text = My.Settings.DebitAcctCol3
        DebitAcctCol4TextBox.Text = My.Settings.DebitAcctCol4
        DebitAcctCol5TextBox.Text = My.Settings.DebitAcctCol5

        ' A saved account text is matched exactly against the list; when nothing matches,
        ' FindStringExact returns -1 and the combo box shows no selection.
        lSelProjectIndex = SelDebitAcct1ComboBox.FindStringExact(My.Settings.DebitAcctSel1)
        SelDebitAcct1ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelDebitAcct2ComboBox.FindStringExact(My.Settings.DebitAcctSel2)
        SelDebitAcct2ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelDebitAcct3ComboBox.FindStringExact(My.Settings.DebitAcctSel3)
        SelDebitAcct3ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelDebitAcct4ComboBox.FindStringExact(My.Settings.DebitAcctSel4)
        SelDebitAcct4ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelDebitAcct5ComboBox.FindStringExact(My.Settings.DebitAcctSel5)
        SelDebitAcct5ComboBox.SelectedIndex = lSelProjectIndex

        'Credit table settings
        CreditAcctCol1TextBox.Text = My.Settings.CreditAcctCol1
        CreditAcctCol2TextBox.Text = My.Settings.CreditAcctCol2
        CreditAcctCol3TextBox.Text = My.Settings.CreditAcctCol3
        CreditAcctCol4TextBox.Text = My.Settings.CreditAcctCol4
        CreditAcctCol5TextBox.Text = My.Settings.CreditAcctCol5

        lSelProjectIndex = SelCreditAcct1ComboBox.FindStringExact(My.Settings.CreditAcctSel1)
        SelCreditAcct1ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelCreditAcct2ComboBox.FindStringExact(My.Settings.CreditAcctSel2)
        SelCreditAcct2ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelCreditAcct3ComboBox.FindStringExact(My.Settings.CreditAcctSel3)
        SelCreditAcct3ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelCreditAcct4ComboBox.FindStringExact(My.Settings.CreditAcctSel4)
        SelCreditAcct4ComboBox.SelectedIndex = lSelProjectIndex

        lSelProjectIndex = SelCreditAcct5ComboBox.FindStringExact(My.Settings.CreditAcctSel5)
        SelCreditAcct5ComboBox.SelectedIndex = lSelProjectIndex

        ' Restores the totals and per-entry checkbox choices for the five debit and five credit
        ' slots.
        DebitEntriesTotalsCheckBox.Checked = My.Settings.IsDebitEntriesTotals
        CreditEntriesTotalsCheckBox.Checked = My.Settings.IsCreditEntriesTotals
        IsGLDebit1CheckBox.Checked = My.Settings.IsGLDebit1Entry
        IsGLDebit2CheckBox.Checked = My.Settings.IsGLDebit2Entry
        IsGLDebit3CheckBox.Checked = My.Settings.IsGLDebit3Entry
        IsGLDebit4CheckBox.Checked = My.Settings.IsGLDebit4Entry
        IsGLDebit5CheckBox.Checked = My.Settings.IsGLDebit5Entry
        IsGLCredit1CheckBox.Checked = My.Settings.IsGLCredit1Entry
        IsGLCredit2CheckBox.Checked = My.Settings.IsGLCredit2Entry
        IsGLCredit3CheckBox.Checked = My.Settings.IsGLCredit3Entry
        IsGLCredit4CheckBox.Checked = My.Settings.IsGLCredit4Entry
        IsGLCredit5CheckBox.Checked = My.Settings.IsGLCredit5Entry

        ImportBillingListCheckBox.Checked = My.Settings.ImportBillingListOption

        ' Restores the billing-list column letters and the saved debit entry, including the
        ' selected member and account IDs shown in the labels.
        IBLAccountCodeColTextBox.Text = My.Settings.CreditEntry_Account_Code_Col
        IBLAccountNameColTextBox.Text = My.Settings.CreditEntry_Account_Name_Col
        IBLAccountNoColTextBox.Text = My.Settings.CreditEntry_Account_Num_Col
        IBLMemberNameColTextBox.Text = My.Settings.CreditEntry_Member_Name_Col
        IBLRefNoColTextBox.Text = My.Settings.CreditEntry_RefNo_Col
        IBLBillingAmtColTextBox.Text = My.Settings.CreditEntry_BillingAmt_Col
        IBLDebitAccountCodeTextBox.Text = My.Settings.DebitEntry_Account_Code_Sel
        IBLDebitAccountNameTextBox.Text = My.Settings.DebitEntry_Account_Name_Sel
        IBLDebitAccountNoTextBox.Text = My.Settings.DebitEntry_Account_Num_Sel
        IBLDebitMemberNameTextBox.Text = My.Settings.DebitEntry_Member_Name_Sel
        SelectedMemberIDLabel.Text = My.Settings.DebitEntry_SelectedMemberID
        SelectedAccountIDLabel.Text = My.Settings.DebitEntry_SelectedAccountID

        Me.ModepaymentTableAdapter.Fill(Me.ModePaymentDataSet.modepayment)
        Me.Doc_typeTableAdapter.Fill(Me.DocTypesDataSet.doc_type)
        ' Clears the selection that data binding makes after the fill, so no document type is
        ' pre-chosen.
        Me.SelDocTypeComboBox.SelectedIndex = -1


        Me.Doc_typeTableAdapter1.Fill(Me.LoanDocTypeDataSet.doc_type)
        LoanDocTypeComboBox.SelectedIndex = -1

        Me.CollectorTableAdapter.Fill(Me.CollectorsDataSet.collector)
        ' These account lists are scoped to the same iProjID chosen above.
        Me.Gl4TableAdapter1.Fill(Me.SavingsAccountsDataSet.gl4, iProjID)
        Me.Gl4TableAdapter2.Fill(Me.LoanAccountsDataSet.gl4, iProjID)
        Me.Gl4TableAdapter4.Fill(Me.SLAccountsDataSet.gl4, iProjID)

        Me.ExcelDataTableAdapter.Fill(Me.DataImportsDataSet.ExcelData)
        Me.ExcelPostedTableAdapter.Fill(Me.ExcelPostedDataSet.ExcelPosted)

        Me.Client_categoryTableAdapter.Fill(Me.CategoryDataSet.client_category)
        Me.Client_typeTableAdapter.Fill(Me.ClientTypesDataSet.client_type)
        Me.Group_areaTableAdapter.Fill(Me.ClientGroupsDataSet.group_area)
        Me.Client_branchTableAdapter.Fill(Me.ClientBranchesDataSet.client_branch)
        Me.ClusterTableAdapter.Fill(Me.ClientClustersDataSet.cluster)
        Me.RankTableAdapter.Fill(Me.ClientRanksDataSet.rank)
        Me.Civil_statusTableAdapter.Fill(Me.CivilStatusDataSet.civil_status)
        Me.GenderTableAdapter.Fill(Me.GendersDataSet.gender)
        Me.AccountLookupTableAdapter.Fill(Me.AccountLookUpDataSet.gl4)

        ' Fixed starting indexes for the loan setting combo boxes; -1 leaves a box empty.
        SetLoanTypeComboBox.SelectedIndex = -1
        SetTermsTypeComboBox.SelectedIndex = 0
        SetMOPComboBox.SelectedIndex = 2
        SetIntTermComboBox.SelectedIndex = 0
        SetCompMethodComboBox.SelectedIndex = -1
        SetInterestTypeComboBox.SelectedIndex = 0

        Dim sUserSDAccountsDBConnectionString As String


        'Salary Deduction Account Settings
        sUserSDAccountsDBConnectionString = ""
        ' The salary deduction settings file is expected in the application's own directory.
        sUserSDAccountsDBConnectionString = "data source=" + My.Application.Info.DirectoryPath + "\CitrusImporterSalDedSettingsDB.dat"

        My.Settings.UserSDAccountsDBConnectionString = sUserSDAccountsDBConnectionString
        My.Settings.RunTimeSDAccountsDBConnectionString = My.Settings.UserSDAccountsDBConnectionString
        Me.SDCN = New System.Data.SQLite.SQLiteConnection
        ' The connection takes its string from the CitrusImporterSalDedSettingsDBConnectionString
        ' setting, not from the local variable built above.
        Me.SDCN.ConnectionString = My.Settings.CitrusImporterSalDedSettingsDBConnectionString

        My.Application.DoEvents()

        Try
            ' An open failure is reported but not fatal; loading continues with the fill below.
            Me.SDCN.Open()
        Catch ex As System.Data.SQLite.SQLiteException
            MsgBox("Connection to SD Accounts Local DB failed!" + vbCrLf + vbCrLf + _
            "Error details:" + vbCrLf + ex.ErrorCode & " - " & ex.Message, MsgBoxStyle.Critical)
        End Try

        My.Application.DoEvents()

        Try
            Me.SDAccountsTableAdapter.Fill(Me.SDAccountsDataSet.SDAccounts)
        Catch ex As System.Data.SQLite.SQLiteException
            ' SQLite error code 1 is reported to the user as a missing data file; any other code
            ' is shown with its number and message.
            If ex.ErrorCode = 1 Then
                MsgBox("SD Accounts Data File Not Found!" + vbCrLf + vbCrLf + _
                ex.Message, MsgBoxStyle.Critical)
            Else
                MsgBox("Reading SD Accounts Data failed!" + vbCrLf + vbCrLf + _
                "Error details:" + vbCrLf + ex.ErrorCode & " - " & ex.Message, MsgBoxStyle.Critical)
            End If
        End Try

        ' The save button starts disabled once loading is complete.
        Me.SaveSDAccountButton.Enabled = False

        ' Cleared only after every control has been filled and restored.
        mbFormLoading = False

        My.Application.DoEvents()

    End Sub

End Class
