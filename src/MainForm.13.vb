' Imports rows from an Excel worksheet, opened through Excel automation, into the application.
' ImportGLBEGJVButton_Click turns opening-balance rows into ExcelData rows for the import grid.
' ImportCHOAButton_Click inserts chart-of-accounts rows into the MySQL gl4 table. Both read the
' same file, sheet and start/end row boxes, check them in the same order, ask for confirmation and
' disable the action buttons. Both also share mbProcessing and mbCancel, polling mbCancel once per
' row after DoEvents. The remaining handlers enable each Setup button and column box only while
' the matching "Set ... as" combo has no selection, and list the gl3 groups.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only once the inputs are filled, a document type starting with "JV" and a document
    ''' number are chosen, and the user confirms. For each sheet row it keeps a row only if its
    ''' debit or credit is nonzero and its account code matches a gl4_code in Gl4BindingSource. Each
    ''' kept row becomes an ExcelData row, and the debit and credit totals and their difference are
    ''' shown at the end. The method changes only the import dataset and the form, not gl4.
    ''' </summary>
    Private Sub ImportGLBEGJVButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportGLBEGJVButton.Click
        Dim lnMainRow As Integer
        Dim lnCrMemberID, lnDrMemberID As Integer
        Dim lnCrAcctID, lnDrAcctID, lnGL4BindingSourceIndexNo As Integer
        Dim lsCrMemCode, lsDrMemCode, lsCrMemName, lsDrMemName As String
        Dim lsCrAcctCode, lsDrAcctCode, lsCrAcctName, lsDrAcctName As String
        Dim lbCrFound, lbDrFound, lbChkDrFlag, lbChkCrFlag As Boolean
        Dim lnProjectID As Integer

        Dim lnMonth, lnDay, lnYear As Integer

        Dim lnStartRow, lnEndRow, lnCurRow, lnPosted As Integer
        Dim lnAmount, lnCrAmount, lnDrAmount As Double
        Dim lnTotalCreditAmount, lnTotalDebitAmount, lnDiffAmount As Double
        Dim lnPctProgress As Integer
        Dim lsMessage, lsFieldValue As String

        Dim lnDocNo, lnLastDocNo As Integer
        Dim lnDocID As Integer
        Dim lsDocCode, lsDocNo, lsSQL As String
        Dim lnDocDatePosting, lnPDCDate As Integer

        'Check for Required Fields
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

        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        Else
            If Not IsNumeric(StartDataRowTextBox.Text) Then
                MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
                StartDataRowTextBox.Focus()
                Exit Sub
            End If
        End If

        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        Else
            If Not IsNumeric(EndDataRowTextBox.Text) Then
                MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
                EndDataRowTextBox.Focus()
                Exit Sub
            End If
        End If

        ' Val compares the two entries as numbers, so a start of "10" with an end of "9" is
        ' rejected while "9" to "10" passes.
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        'Document Type Checking
        lnDocID = 0
        lnDocNo = 0
        lnLastDocNo = 0

        ' SelectedIndex -1 means no type is chosen. Switching to the second tab first makes the
        ' combo visible before the message appears and focus moves to it.
        If SelDocTypeComboBox.SelectedIndex = -1 Then
            TabControl1.SelectedIndex = 1
            SelDocTypeComboBox.SelectedIndex = -1 'Clear Combo
            My.Application.DoEvents()
            MsgBox("Please select JV Document Type!", MsgBoxStyle.Information)
            SelDocTypeComboBox.Focus()
            Exit Sub
        End If

        ' Only the first two characters are checked, so a type whose text is "JV-General" passes.
        ' Any other type is cleared from the combo and rejected.
        If Mid(SelDocTypeComboBox.Text, 1, 2) = "JV" Then
            'OK
        Else
            TabControl1.SelectedIndex = 1
            SelDocTypeComboBox.SelectedIndex = -1 'Clear Combo
            My.Application.DoEvents()
            MsgBox("Please select JV Document Type!", MsgBoxStyle.Information)
            SelDocTypeComboBox.Focus()
            Exit Sub
        End If

        If SelDocNumComboBox.SelectedIndex = -1 Then
            TabControl1.SelectedIndex = 1
            My.Application.DoEvents()
            MsgBox("Please select Document Number!", MsgBoxStyle.Information)
            SelDocNumComboBox.Focus()
            Exit Sub
        End If

        'Ready for import!
        If MsgBox("You are now ready to Import your G/L Beg. Balances Excel File." & vbNewLine & _
                  "For best performance, please close Excel Application running." & vbNewLine & vbNewLine & _
                  "Continue Excel Data Importing now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            ' DefaultButton2 makes No the default answer, so pressing Enter leaves before Excel is
            ' started or any state changes.
            Exit Sub
        End If

        TabControl1.SelectedIndex = 2

        AppStatusLabel.Text = "Importing Excel..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' mbCancel is reset here and read once per row inside the loop. Once it turns True, the
        ' loop ends before the next row is read.
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True

        'Disable Navigation and Action Buttons
        SaveSettingsButton.Enabled = False
        ' These buttons stay disabled while DoEvents lets other clicks through, so no second
        ' import or save can start mid-run. Both the failure path in the Catch and the normal end
        ' enable them again.
        ImportExcelButton.Enabled = False
        ImportGLBEGJVButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        'Setup Excel
        Dim objExcel As New Excel.Application
        ' The Excel instance is created before the Try so that the Catch can call Quit on it even
        ' when the workbook fails to open.
        Dim owb As Excel.Workbook
        Dim wshname As Excel.Worksheet

        lsCrAcctCode = ""
        lsCrAcctName = ""

        lnGL4BindingSourceIndexNo = 0
        lnMainRow = 0
        lsDrAcctCode = ""
        lsDrAcctName = ""
        lnDrAmount = 0
        lnPosted = 0
        lbDrFound = False

        lnProjectID = SelProjectComboBox.SelectedValue

        'Open the Excel Workbook
        'Set the Working Sheet
        'Try to open the specified Sheet Name
        Try
            owb = objExcel.Workbooks.Open(ExcelFileTextBox.Text)
            ' Worksheets.Item with a name that is not in the workbook throws. The Catch then shows
            ' the message, closes the workbook without saving, quits Excel and restores the
            ' buttons and progress state.
            wshname = owb.Worksheets.Item(WorksheetNameTextBox.Text)
            wshname.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & _
                   "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            If owb IsNot Nothing Then owb.Close(False)
            objExcel.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            SaveSettingsButton.Enabled = True
            ImportExcelButton.Enabled = True
            ImportGLBEGJVButton.Enabled = True
            AddNewMembersButton.Enabled = True
            ProcessSaveCitrusButton.Enabled = True
            CloseButton.Enabled = True
            Exit Sub
        End Try

        ' Both texts passed IsNumeric, so CInt converts them. A fractional entry is rounded, so
        ' "4.6" becomes row 5.
        lnStartRow = CInt(StartDataRowTextBox.Text)
        lnEndRow = CInt(EndDataRowTextBox.Text)

        'Initialized Totals
        lnTotalDebitAmount = 0
        lnTotalCreditAmount = 0
        lnDiffAmount = 0
        lnPosted = 0
        mnCntNotFound = 0 'Count of cases where Acct. Code was not found in the Chart of Accounts
        'Clear Total amounts to 0.00 again
        TotalDebitTextBox.Text = Format(lnTotalDebitAmount, "N2")
        TotalCreditTextBox.Text = Format(lnTotalCreditAmount, "N2")
        DiffTextBox.Text = Format(lnDiffAmount, "N2")
        MembersCountLabel.Text = Format(lnPosted, "N0")

        'Clear Excel Data
        DataImportsDataSet.Clear()
        ' Empties the import dataset so that rows from an earlier run do not mix with this one,
        ' then saves the cleared state through the adapter.
        DataImportsDataSet.AcceptChanges()
        ExcelDataTableAdapter.Update(DataImportsDataSet)

        'Refresh DataGridView View
        ExcelDataBindingSource.ResetBindings(False)
        ' The grid stays unbound while rows are added and is bound again to ExcelDataBindingSource
        ' after the loop, so it is not redrawn for every row.
        ImportDataGridView.DataSource = Nothing
        ImportDataGridView.Refresh()
        My.Application.DoEvents()

        'Ready to Loop and Process each Excel Row
        For lnCurRow = lnStartRow To lnEndRow

            MembersCountLabel.Text = Format(lnPosted, "N0")

            ' The percentage is measured against the end row, not against the row range. With rows
            ' 101 to 200, row 101 shows 50% and row 150 shows 75%. Setting Step to the gap from
            ' the current Value makes PerformStep land exactly on that percentage.
            lnPctProgress = Int(lnCurRow / lnEndRow * 100)
            AppStatusLabel.Text = "Importing Excel...  " & lnPctProgress & "%"
            AppProgressBar.Step = (lnPctProgress - AppProgressBar.Value)
            AppProgressBar.PerformStep()
            My.Application.DoEvents()

            'Check for Cancellation
            If mbCancel Then Exit For

            '-------------------------------------------------------------------------------
            '   Get Debit Amount
            '-------------------------------------------------------------------------------
            lsFieldValue = GLBegDebitColTextBox.Text
            ' A cell address is the column letter from the settings box joined to the row number,
            ' so column "D" and row 12 give "D12". Range.Text returns the cell as displayed. A
            ' blank cell, the single dash that accounting formats show for zero, or any
            ' non-numeric text all count as 0.
            lsFieldValue = lsFieldValue & lnCurRow

            lsMessage = wshname.Range(lsFieldValue).Text
            If Trim(lsMessage) = "" Or Trim(lsMessage) = "-" Then
                lsMessage = "0"
            ElseIf Not IsNumeric(lsMessage) Then
                lsMessage = "0"
            End If
            lnAmount = CDbl(lsMessage)

            lnDrAmount = lnAmount

            '-------------------------------------------------------------------------------
            '   Get Credit Amount
            '-------------------------------------------------------------------------------
            lsFieldValue = GLBegCreditColTextBox.Text
            lsFieldValue = lsFieldValue & lnCurRow

            lsMessage = wshname.Range(lsFieldValue).Text
            If Trim(lsMessage) = "" Or Trim(lsMessage) = "-" Then
                lsMessage = "0"
            ElseIf Not IsNumeric(lsMessage) Then
                lsMessage = "0"
            End If
            lnAmount = CDbl(lsMessage)

            lnCrAmount = lnAmount

            Dim lsCrAcct As String
            Dim lsDrAcct As String

            ' A row with neither a debit nor a credit amount is passed over before the account
            ' lookup. It adds nothing to the count, the totals or the grid.
            If lnDrAmount = 0 And lnCrAmount = 0 Then
                'No amounts so skip this row in Excel
                'Go to next row
                GoTo GetNextRow
            End If

            '-------------------------------------------------------------------------------
            '   Import G/L Account
            '-------------------------------------------------------------------------------
            'JV GL Entries Only
            lsFieldValue = GLBegAcctCodeColTextBox.Text
            lsFieldValue = lsFieldValue & lnCurRow

            lsMessage = wshname.Range(lsFieldValue).Text
            lsMessage = Trim(lsMessage)
            ' The account code is the trimmed cell text. It is compared with each gl4_code by
            ' plain equality, so a match needs exactly the same characters.
            lsDrAcctCode = lsMessage

            'Find the Account in the Dataset
            AccountsComboBox.SelectedIndex = SelCreditAcct1ComboBox.SelectedIndex - 1
            Dim lr2 As AccountsDataSet.gl4Row
            lr2 = CType(Me.Gl4BindingSource.Current, DataRowView).Row
            lbDrFound = False
            ' Searches Gl4BindingSource in its current order and stops at the first row whose
            ' gl4_code matches. That row's name and idgl4 are kept for the ExcelData row, and
            ' idgl4 becomes AccountID.
            For Each drv As DataRowView In Gl4BindingSource
                'Search the Dataset
                Dim dr As DataRow = drv.Row
                If lsDrAcctCode = dr.Item("gl4_code") Then
                    lsDrAcctName = dr.Item("gl4_name")
                    lnGL4BindingSourceIndexNo = dr.Item("idgl4")
                    lbDrFound = True
                    Exit For
                End If
            Next
            ' A row whose code has no match is dropped without notice. It is left out of the
            ' count, the totals and the grid, so the totals cover only matched accounts.
            If Not lbDrFound Then
                'Cannot import as G/L entry account code was not found in the Citrus Chart of Accounts!
                GoTo GetNextRow
            Else
                ' lnPosted counts matched rows and is shown live in MembersCountLabel as the loop
                ' runs.
                lnPosted = lnPosted + 1
                MembersCountLabel.Text = Format(lnPosted, "N0")

                'Get the Debit Value
                lsFieldValue = GLBegDebitColTextBox.Text
                lsFieldValue = lsFieldValue & lnCurRow

                lsMessage = wshname.Range(lsFieldValue).Text
                If Trim(lsMessage) = "" Or Trim(lsMessage) = "-" Then
                    lsMessage = "0"
                ElseIf Not IsNumeric(lsMessage) Then
                    lsMessage = "0"
                End If
                lnAmount = CDbl(lsMessage)
                ' IsDebit and IsCredit record which side of the row is nonzero. A row with both
                ' columns filled sets both flags and adds to both totals.
                lnDrAmount = lnAmount

                'Check if there is a Debit Value
                If lnDrAmount <> 0 Then
                    'Mark as Debit entry
                    lbChkDrFlag = True
                Else
                    lbChkDrFlag = False
                End If

                'Get the Credit Value
                lsFieldValue = GLBegCreditColTextBox.Text
                lsFieldValue = lsFieldValue & lnCurRow

                lsMessage = wshname.Range(lsFieldValue).Text
                If Trim(lsMessage) = "" Or Trim(lsMessage) = "-" Then
                    lsMessage = "0"
                ElseIf Not IsNumeric(lsMessage) Then
                    lsMessage = "0"
                End If
                lnAmount = CDbl(lsMessage)
                lnCrAmount = lnAmount

                If lnCrAmount <> 0 Then
                    'Mark as Credit entry
                    lbChkCrFlag = True
                Else
                    lbChkCrFlag = False
                End If

                ' Worked example: a row with debit 1,500.00 and another with credit 1,200.00 give
                ' totals of 1,500.00 and 1,200.00. After the loop the difference is 300.00. The
                ' difference turns negative when credits are larger.
                lnTotalDebitAmount += lnDrAmount
                lnTotalCreditAmount += lnCrAmount

                '-------------------------------------------------------------------------------
                'ADD to ExcelData
                '-------------------------------------------------------------------------------
                Dim mrow As DataImportsDataSet.ExcelDataRow
                ' The row is marked as a G/L entry with no member: member code and name are blank,
                ' MemberID is 0, and the savings and loan flags are False.
                mrow = DataImportsDataSet.ExcelData.NewExcelDataRow
                ' RowNo keeps the sheet row number, so each grid line can be traced back to its
                ' row in the worksheet.
                mrow.RowNo = lnCurRow.ToString
                mrow.MemCode = ""
                mrow.MemName = ""
                mrow.AccountCode = lsDrAcctCode
                mrow.AccountName = lsDrAcctName
                mrow.Debit = lnDrAmount
                mrow.Credit = lnCrAmount
                mrow.Status = "" 'Do Not show any record Posting
                mrow.MemberID = 0
                mrow.AccountID = lnGL4BindingSourceIndexNo
                mrow.IsDebit = lbChkDrFlag
                mrow.IsCredit = lbChkCrFlag
                mrow.IsGLEntry = True
                mrow.IsSavingsAcct = False
                mrow.IsLoanAcct = False

                DataImportsDataSet.ExcelData.Rows.Add(mrow)

            End If

' Skipped rows jump here. DoEvents keeps the form responsive and lets the Cancel click be seen
' before the next row.
GetNextRow:

            My.Application.DoEvents()

        Next

        lnDiffAmount = lnTotalDebitAmount - lnTotalCreditAmount 'Difference

        'Show Total amounts
        TotalDebitTextBox.Text = Format(lnTotalDebitAmount, "N2")
        TotalCreditTextBox.Text = Format(lnTotalCreditAmount, "N2")
        DiffTextBox.Text = Format(lnDiffAmount, "N2")
        MembersCountLabel.Text = Format(lnPosted, "N0")

        'Commit DataTable and Update the UI
        DataImportsDataSet.AcceptChanges()
        ' The rows are accepted before the adapter update, and the grid is then bound again so
        ' that every kept row appears at once.
        ExcelDataTableAdapter.Update(DataImportsDataSet)

        'Refresh DataGridView View
        ExcelDataBindingSource.ResetBindings(False)
        ImportDataGridView.DataSource = ExcelDataBindingSource
        ImportDataGridView.Refresh()
        My.Application.DoEvents()

        'Release References for both Workbook and Application before quitting the Application
        objExcel.Application.ActiveWorkbook.Close(False)
        ' Close(False) closes the workbook without saving, so Excel asks no question. Quit and
        ' releasing objExcel end this automation session.
        objExcel.Quit()
        objExcel = Nothing

        ' After a cancel, the rows read so far stay in the grid and the totals above already cover
        ' them, but no completion message is shown.
        If mbCancel Then
            'JV Transaction Import Canceled by User!
            ImportDataGridView.Focus()
        Else
            'G/L Beg. Balance JV Import successfully completed
            AppStatusLabel.Text = "Importing completed!"
            MsgBox("Import G/L Beg. Balance JV completed successfully!", MsgBoxStyle.Information)
            ImportDataGridView.Focus()
            AppStatusLabel.Text = "Ready"
        End If

        'Hide the ProgressBar
        AppProgressBar.Value = 0
        ' This block restores the same progress and button state that the start of the run
        ' changed, whether the run finished or was cancelled.
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False

        'Enable Navigation and Action Buttons
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        ImportGLBEGJVButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        My.Application.DoEvents()

    End Sub

    Private Sub SetupTermsTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupTermsTypeButton.Click

    End Sub

    Private Sub SalDedAcctsDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SalDedAcctsDataGridView.CellContentClick

    End Sub

    ''' <summary>
    ''' Hides or shows the amortization grid; its rows stay as they are.
    ''' </summary>
    Private Sub ShowGridCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowGridCheckBox.CheckedChanged
        AmortDataGridView.Visible = ShowGridCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Finding clients by full name reads the Last, First and Middle Name columns, so their boxes
    ''' are ticked with it.
    ''' </summary>
    Private Sub UseFullNameFindClientCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseFullNameFindClientCheckBox.CheckedChanged
        ' Unticking full-name search leaves the three name boxes as they are; only ticking it
        ' changes them.
        If UseFullNameFindClientCheckBox.Checked Then
            LastNameCheckBox.Checked = True
            FirstNameCheckBox.Checked = True
            MiddleNameCheckBox.Checked = True
        End If
    End Sub

    ' The Setup button and column box beside each "Set ... as" combo serve only when no default
    ' is chosen. While MainForm_Shown fills and sets the combos, the designer's states stand.
    Private Sub SetLoanTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLoanTypeComboBox.SelectedIndexChanged
        If mbFormLoading Then Exit Sub
        ' Choosing a loan type, for example at index 2, disables its Setup button and column box
        ' and enables Update Loan Acct No. Clearing the combo back to -1 reverses all three.
        SetupLoanTypesButton.Enabled = (SetLoanTypeComboBox.SelectedIndex = -1)
        LoanTypeColTextBox.Enabled = (SetLoanTypeComboBox.SelectedIndex = -1)
        ' Update Loan Acct No. sets loans to the chosen loan type's account.
        UpdateLoanAcctNoButton.Enabled = (SetLoanTypeComboBox.SelectedIndex <> -1)
    End Sub

    Private Sub SetTermsTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetTermsTypeComboBox.SelectedIndexChanged
        If mbFormLoading Then Exit Sub
        ' Same rule as for loan types: a chosen terms type disables its Setup button and column
        ' box, and no selection enables them.
        SetupTermsTypeButton.Enabled = (SetTermsTypeComboBox.SelectedIndex = -1)
        TermsTypeColTextBox.Enabled = (SetTermsTypeComboBox.SelectedIndex = -1)
    End Sub

    Private Sub SetMOPComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetMOPComboBox.SelectedIndexChanged
        If mbFormLoading Then Exit Sub
        ' A chosen mode of payment makes its Setup button and column box unnecessary, so both are
        ' disabled until the combo is cleared.
        SetupMOPTypesButton.Enabled = (SetMOPComboBox.SelectedIndex = -1)
        MOPColTextBox.Enabled = (SetMOPComboBox.SelectedIndex = -1)
    End Sub

    Private Sub SetIntTermComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetIntTermComboBox.SelectedIndexChanged
        If mbFormLoading Then Exit Sub
        ' Interest terms follow the same rule: both controls are usable only while no interest
        ' term is selected.
        SetupIntTermsButton.Enabled = (SetIntTermComboBox.SelectedIndex = -1)
        IntTermColTextBox.Enabled = (SetIntTermComboBox.SelectedIndex = -1)
    End Sub

    Private Sub SetCompMethodComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetCompMethodComboBox.SelectedIndexChanged
        If mbFormLoading Then Exit Sub
        ' The compute method has no Setup button. Instead, its column box and the two value boxes
        ' are enabled together only while no compute method is selected.
        CompMethodColTextBox.Enabled = (SetCompMethodComboBox.SelectedIndex = -1)
        ValueDimYesTextBox.Enabled = (SetCompMethodComboBox.SelectedIndex = -1)
        ValueDimNoTextBox.Enabled = (SetCompMethodComboBox.SelectedIndex = -1)
    End Sub

    Private Sub SetInterestTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetInterestTypeComboBox.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Adds the sheet's accounts to the selected project's chart of accounts (gl4). The GL ID
    ''' Number column gives the account's 3rd-level group (gl3) and a "D" in the Nature column makes
    ''' it a debit account. An Account Code the project already has is skipped and counted. The
    ''' account lists are refilled afterwards, as a project change does.
    ''' </summary>
    Private Sub ImportCHOAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCHOAButton.Click
        Dim lnProjectID As Integer
        Dim lnStartRow, lnEndRow, lnCurRow As Integer
        Dim lnAdded, lnSkipped, lnPctProgress As Integer
        Dim lnGL3ID As Integer
        Dim lsFieldValue, lsMessage As String
        Dim lsAcctCode, lsAcctName As String
        Dim lbDebit As Boolean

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

        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        Else
            If Not IsNumeric(StartDataRowTextBox.Text) Then
                MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
                StartDataRowTextBox.Focus()
                Exit Sub
            End If
        End If

        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        Else
            If Not IsNumeric(EndDataRowTextBox.Text) Then
                MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
                EndDataRowTextBox.Focus()
                Exit Sub
            End If
        End If

        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' With Option Strict Off, a SelectedValue of Nothing converts to 0, so having no project
        ' selected is caught here as well as a project id of 0.
        lnProjectID = SelProjectComboBox.SelectedValue
        If lnProjectID = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Unlike the G/L balance import, this import requires all four column letters before it
        ' starts, because each one is read for every row.
        If Trim(CHOAGLIDNoColTextBox.Text) = "" Then
            MsgBox("Please enter GL ID Number column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            CHOAGLIDNoColTextBox.Focus()
            Exit Sub
        End If

        If Trim(CHOAAcctCodeColTextBox.Text) = "" Then
            MsgBox("Please enter Account Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            CHOAAcctCodeColTextBox.Focus()
            Exit Sub
        End If

        If Trim(CHOAAcctTitleColTextBox.Text) = "" Then
            MsgBox("Please enter Account Title column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            CHOAAcctTitleColTextBox.Focus()
            Exit Sub
        End If

        If Trim(CHOANatureColTextBox.Text) = "" Then
            MsgBox("Please enter Nature column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            CHOANatureColTextBox.Focus()
            Exit Sub
        End If

        If MsgBox("You are now ready to Import your Chart of Accounts Excel File." & vbNewLine & _
                  "For best performance, please close Excel Application running." & vbNewLine & vbNewLine & _
                  "Continue Excel Data Importing now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If

        AppStatusLabel.Text = "Importing Excel..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True

        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        ImportGLBEGJVButton.Enabled = False
        ' This import also disables its own button, which the G/L balance import leaves enabled.
        ImportCHOAButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        Dim objExcel As New Excel.Application
        Dim owb As Excel.Workbook
        Dim wshname As Excel.Worksheet

        Try
            owb = objExcel.Workbooks.Open(ExcelFileTextBox.Text)
            wshname = owb.Worksheets.Item(WorksheetNameTextBox.Text)
            wshname.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & _
                   "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            If owb IsNot Nothing Then owb.Close(False)
            objExcel.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            SaveSettingsButton.Enabled = True
            ImportExcelButton.Enabled = True
            ImportGLBEGJVButton.Enabled = True
            ImportCHOAButton.Enabled = True
            AddNewMembersButton.Enabled = True
            ProcessSaveCitrusButton.Enabled = True
            CloseButton.Enabled = True
            Exit Sub
        End Try

        Dim oConn As New MySqlConnection
        oConn.ConnectionString = My.Settings.citrussldbConnectionString
        ' One connection serves both commands for the whole loop and is closed once the loop ends.
        oConn.Open()

        ' Finds a code the project already has, from the database or from an earlier row of this
        ' sheet.
        Dim oFindCmd As New MySqlCommand("SELECT idgl4 FROM gl4 WHERE idproject = @idproject AND gl4_code = @gl4_code", oConn)
        ' The parameters are created once. Only their values change per row, so each row reuses
        ' the same two commands.
        oFindCmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        oFindCmd.Parameters.Add("@gl4_code", MySqlDbType.VarChar)

        ' The debit flag is stored as a byte, 1 for a debit account and 0 otherwise.
        Dim oInsertCmd As New MySqlCommand("INSERT INTO gl4 (idproject, idgl3, gl4_code, gl4_name, debit) VALUES (@idproject, @idgl3, @gl4_code, @gl4_name, @debit)", oConn)
        oInsertCmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        oInsertCmd.Parameters.Add("@idgl3", MySqlDbType.Int32)
        oInsertCmd.Parameters.Add("@gl4_code", MySqlDbType.VarChar)
        oInsertCmd.Parameters.Add("@gl4_name", MySqlDbType.VarChar)
        oInsertCmd.Parameters.Add("@debit", MySqlDbType.Byte)

        lnStartRow = CInt(StartDataRowTextBox.Text)
        lnEndRow = CInt(EndDataRowTextBox.Text)
        lnAdded = 0
        lnSkipped = 0

        For lnCurRow = lnStartRow To lnEndRow

            ' Progress uses the same formula as the G/L balance import: a percentage of the end
            ' row, reached by setting Step to the remaining gap.
            lnPctProgress = Int(lnCurRow / lnEndRow * 100)
            AppStatusLabel.Text = "Importing Excel...  " & lnPctProgress & "%"
            AppProgressBar.Step = (lnPctProgress - AppProgressBar.Value)
            AppProgressBar.PerformStep()
            My.Application.DoEvents()

            If mbCancel Then Exit For

            'Get the Account Code; a row without one is passed over
            lsFieldValue = CHOAAcctCodeColTextBox.Text & lnCurRow
            lsAcctCode = Trim(wshname.Range(lsFieldValue).Text)
            ' A row with a blank Account Code is counted neither as added nor as skipped.
            If lsAcctCode = "" Then GoTo GetNextRow
            ' Code and title are cut to fit the gl4_code and gl4_name fields
            lsAcctCode = Mid(lsAcctCode, 1, 8)

            lsFieldValue = CHOAAcctTitleColTextBox.Text & lnCurRow
            lsAcctName = Mid(Trim(wshname.Range(lsFieldValue).Text), 1, 70)

            lsFieldValue = CHOAGLIDNoColTextBox.Text & lnCurRow
            lsMessage = wshname.Range(lsFieldValue).Text
            ' A blank or non-numeric GL ID Number becomes 0, which the insert stores as NULL. A
            ' fractional value is rounded by CInt.
            If Trim(lsMessage) = "" Or Not IsNumeric(lsMessage) Then
                lsMessage = "0"
            End If
            lnGL3ID = CInt(lsMessage)

            lsFieldValue = CHOANatureColTextBox.Text & lnCurRow
            ' Only the letter D, in either case and ignoring spaces, makes a debit account. "d"
            ' and " D " count, but "Dr", a blank cell or any other text gives 0.
            lbDebit = (UCase(Trim(wshname.Range(lsFieldValue).Text)) = "D")

            ' The lookup uses the code after the 8-character cut. So "ABCD12345" and "ABCD12346"
            ' both become "ABCD1234", and the second of them is skipped as already found.
            oFindCmd.Parameters("@idproject").Value = lnProjectID
            oFindCmd.Parameters("@gl4_code").Value = lsAcctCode
            oInsertCmd.Parameters("@idproject").Value = lnProjectID
            ' A row without a GL ID Number adds an account in no group.
            oInsertCmd.Parameters("@idgl3").Value = IIf(lnGL3ID = 0, DBNull.Value, lnGL3ID)
            oInsertCmd.Parameters("@gl4_code").Value = lsAcctCode
            oInsertCmd.Parameters("@gl4_name").Value = lsAcctName
            oInsertCmd.Parameters("@debit").Value = IIf(lbDebit, 1, 0)
            Try
                ' ExecuteScalar returns Nothing when no gl4 row of this project has the code. Any
                ' returned id means the row is only counted as skipped, and nothing is inserted.
                If oFindCmd.ExecuteScalar() IsNot Nothing Then
                    lnSkipped = lnSkipped + 1
                Else
                    oInsertCmd.ExecuteNonQuery()
                    lnAdded = lnAdded + 1
                End If
            Catch myerror As MySqlException
                ' The import stops at the first row that fails; the rows added before it stay.
                MsgBox(myerror.Message & vbNewLine & "Excel Row: " & lnCurRow, MsgBoxStyle.Exclamation)
                ' Setting mbCancel suppresses the completion summary below, and it is reset to
                ' False at the end of the method.
                mbCancel = True
                Exit For
            End Try

GetNextRow:
            My.Application.DoEvents()

        Next

        oConn.Close()

        objExcel.Application.ActiveWorkbook.Close(False)
        objExcel.Quit()
        objExcel = Nothing

        ' The account lists are refilled even after a cancel or a failed row, so accounts inserted
        ' before the stop still show up.
        SelProjectComboBox_SelectedIndexChanged(sender, e)

        ' After a cancel or a database error, no summary of added and skipped counts is shown.
        If Not mbCancel Then
            AppStatusLabel.Text = "Importing completed!"
            MsgBox("Import Chart of Accounts completed successfully!" & vbNewLine & vbNewLine & _
                   "Accounts Added: " & Format(lnAdded, "N0") & vbNewLine & _
                   "Account Codes already found (skipped): " & Format(lnSkipped, "N0"), MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If

        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False

        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        ImportGLBEGJVButton.Enabled = True
        ImportCHOAButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Lists the 3rd-level account groups (gl3). Their ids are the GL ID Numbers that the chart of
    ''' accounts sheet gives its accounts.
    ''' </summary>
    Private Sub RefreshGL3Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshGL3Button.Click
        ' The adapter opens the closed connection for Fill and closes it again afterwards, so no
        ' explicit Open or Close is needed.
        Dim oConn As New MySqlConnection
        oConn.ConnectionString = My.Settings.citrussldbConnectionString

        Dim oAdapter As New MySqlDataAdapter("SELECT idgl3, gl3_code, gl3_name FROM gl3 ORDER BY gl3_code", oConn)
        Dim dtGL3 As New DataTable

        Try
            oAdapter.Fill(dtGL3)
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            Exit Sub
        End Try

        ' Each click binds the grid to a freshly filled table sorted by gl3_code. After a database
        ' error, the previous table stays on display.
        GL3DataGridView.DataSource = dtGL3

    End Sub

End Class
