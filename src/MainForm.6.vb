' Reads a chosen range of rows from one worksheet through Excel interop and turns each row into
' accounting-entry rows in the in-memory ExcelData table. Those rows are then shown in
' ImportDataGridView together with debit, credit and difference totals. One click handler does the
' whole job: it checks the form's settings, opens the workbook, walks the rows from the start row
' to the end row, looks up each member and G/L account, and finishes with total or balancing rows.
' There are two modes. In billing-list mode each row holds one signed amount, and MySQL queries on
' the row's reference number classify it. In slot mode up to five debit and five credit columns
' are each tied to an account picked in a combo box. The handler shares state with the rest of the
' form through mbProcessing, mbCancel, mbProcessAllMode, mbStopProcessAllMode and mnCntNotFound,
' and it disables the form's action buttons while it runs.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The work runs in four stages. First come input checks, each ending with a message, a focused
    ''' field and Exit Sub. Next, document-type checks tie the last debit or credit slot to a cash,
    ''' bank or fund account for OR, CV and WD types. Then the row loop runs, and finally the
    ''' closing total or balancing rows are added. Only the last two stages touch Excel. Cancelling
    ''' works through mbCancel, which the loop reads once per row after DoEvents, so a Cancel click
    ''' takes effect at the start of the next row, never partway through one.
    ''' </summary>
    Private Sub ImportExcelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportExcelButton.Click
        ' The connection is opened before any input check. It is used only by the billing-mode
        ' reference-number queries inside the row loop; in slot mode it is opened but no command
        ' runs on it.
        Dim titleCitrusConnection As New MySqlConnection
        titleCitrusConnection.ConnectionString = My.Settings.citrussldbConnectionString
        titleCitrusConnection.Open()

        ' With no project chosen, SelectedValue is Nothing, and VB converts that to 0 when it is
        ' assigned to an Integer. The check below therefore catches both a missing selection and
        ' an item whose value is 0.
        Dim nSelProject As Integer = 0
        ' dTxnDate holds the last transaction date read from the sheet. It is written to a row
        ' only right after IsDate accepts that same cell, so a date from an earlier row never
        ' lands on a later one.
        Dim dTxnDate As Date

        nSelProject = SelProjectComboBox.SelectedValue

        If nSelProject = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only emptiness is checked here. Whether the path names a readable workbook is found out
        ' later, when Workbooks.Open runs inside the Try block.
        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If

        ' Column settings are letters that the loop joins with a row number to form an A1-style
        ' address; for example, D and row 14 give D14. This column is required in every mode,
        ' although billing mode and the employee-number and name searches never read it.
        If Trim(MemberCodeTextBox.Text) = "" Then
            MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberCodeTextBox.Focus()
            Exit Sub
        End If

        ' MemberNameTextBox is read in slot mode as the search key for the name search and as the
        ' displayed name on NOT FOUND rows. Billing mode reads IBLMemberNameColTextBox instead.
        If Trim(MemberNameTextBox.Text) = "" Then
            MsgBox("Please enter Member Name column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberNameTextBox.Focus()
            Exit Sub
        End If

        ' The employee-number column is required only when that search is chosen; the member-code
        ' check above still applies either way.
        If SearchByEmpNoCheckBox.Checked Then
            If Trim(EmpNoColTextBox.Text) = "" Then
                MsgBox("Please enter Employee No. column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
                EmpNoColTextBox.Focus()
                Exit Sub
            End If
        End If

        ' The sheet is looked up by this exact name through Worksheets.Item. A name that is not in
        ' the workbook is reported by the Catch block after Excel has started.
        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If

        ' IsNumeric also accepts decimals such as 3.5. CInt later rounds those to whole row
        ' numbers when the loop bounds are taken.
        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        ElseIf Not IsNumeric(StartDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        ' These are the same two checks as for the start row. An end row below the start row
        ' passes here and is rejected by the comparison that follows.
        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        ElseIf Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' Val reads the leading number of each text, so a start of 10 with an end of 9 is refused.
        ' Equal values pass, and the import then reads a single row.
        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        ' Billing-list mode needs six column letters plus the member account number and G/L
        ' account code that the closing balancing row is booked to. Slot mode instead needs at
        ' least one slot that has both an account and a column.
        If ImportBillingListCheckBox.Checked = True Then
            If IBLAccountNoColTextBox.Text.Trim = "" Then
                MsgBox("Please enter Account Number Column Letter!", MsgBoxStyle.Exclamation)
                IBLAccountNoColTextBox.Focus()
                Exit Sub
            End If
            If IBLMemberNameColTextBox.Text.Trim = "" Then
                MsgBox("Please enter Member Name Column Letter!", MsgBoxStyle.Exclamation)
                IBLMemberNameColTextBox.Focus()
                Exit Sub
            End If
            If IBLRefNoColTextBox.Text.Trim = "" Then
                MsgBox("Please enter Reference Number Column Letter!", MsgBoxStyle.Exclamation)
                IBLRefNoColTextBox.Focus()
                Exit Sub
            End If
            If IBLAccountCodeColTextBox.Text.Trim = "" Then
                MsgBox("Please enter Account Code Column Letter!", MsgBoxStyle.Exclamation)
                IBLAccountCodeColTextBox.Focus()
                Exit Sub
            End If
            If IBLAccountNameColTextBox.Text.Trim = "" Then
                MsgBox("Please enter Account Name Column Letter!", MsgBoxStyle.Exclamation)
                IBLAccountNameColTextBox.Focus()
                Exit Sub
            End If
            If IBLBillingAmtColTextBox.Text.Trim = "" Then
                MsgBox("Please enter Billing Amount Column Letter!", MsgBoxStyle.Exclamation)
                IBLBillingAmtColTextBox.Focus()
                Exit Sub
            End If
            ' These two fields name the balancing entry's member and account for display. The
            ' balancing row takes its IDs from SelectedMemberIDLabel and SelectedAccountIDLabel,
            ' which are not checked here.
            If IBLDebitAccountNoTextBox.Text.Trim = "" Then
                MsgBox("Please select an Account Number of Member!", MsgBoxStyle.Exclamation)
                IBLDebitAccountNoTextBox.Focus()
                Exit Sub
            End If
            If IBLDebitAccountCodeTextBox.Text.Trim = "" Then
                MsgBox("Please select an G/L Account Code!", MsgBoxStyle.Exclamation)
                IBLDebitAccountCodeTextBox.Focus()
                Exit Sub
            End If
        Else 'not ImportBillingListCheckBox.Checked
            ' nDEntryCtr counts every slot that has an account chosen and decides below whether
            ' any entry exists. nIsMemberCtr counts chosen debit slots and nIsCOHCtr counts chosen
            ' credit slots.
            Dim nDEntryCtr As Integer = 0
            Dim nIsMemberCtr As Integer = 0
            Dim nIsCOHCtr As Integer = 0

            ' Index 0 of each slot combo is the no-account choice, so only a positive index turns
            ' a slot on. A chosen account with no column letter stops the import, while a column
            ' letter with no account is ignored.
            If SelDebitAcct1ComboBox.SelectedIndex > 0 Then
                If Trim(DebitAcctCol1TextBox.Text) = "" Then
                    MsgBox("Please enter Debit Account 1 Column Letter!", MsgBoxStyle.Exclamation)
                    DebitAcctCol1TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsMemberCtr += 1
            End If
            ' Slots are checked in order from 1 to 5, so when several are incomplete, the
            ' lowest-numbered one is reported and focused.
            If SelDebitAcct2ComboBox.SelectedIndex > 0 Then
                If Trim(DebitAcctCol2TextBox.Text) = "" Then
                    MsgBox("Please enter Debit Account 2 Column Letter!", MsgBoxStyle.Exclamation)
                    DebitAcctCol2TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsMemberCtr += 1
            End If
            If SelDebitAcct3ComboBox.SelectedIndex > 0 Then
                If Trim(DebitAcctCol3TextBox.Text) = "" Then
                    MsgBox("Please enter Debit Account 3 Column Letter!", MsgBoxStyle.Exclamation)
                    DebitAcctCol3TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsMemberCtr += 1
            End If
            If SelDebitAcct4ComboBox.SelectedIndex > 0 Then
                If Trim(DebitAcctCol4TextBox.Text) = "" Then
                    MsgBox("Please enter Debit Account 4 Column Letter!", MsgBoxStyle.Exclamation)
                    DebitAcctCol4TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsMemberCtr += 1
            End If
            If SelDebitAcct5ComboBox.SelectedIndex > 0 Then
                If Trim(DebitAcctCol5TextBox.Text) = "" Then
                    MsgBox("Please enter Debit Account 5 Column Letter!", MsgBoxStyle.Exclamation)
                    DebitAcctCol5TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsMemberCtr += 1
            End If

            ' Credit slots are checked after all debit slots, so a missing debit column is always
            ' reported before a missing credit column.
            If SelCreditAcct1ComboBox.SelectedIndex > 0 Then
                If Trim(CreditAcctCol1TextBox.Text) = "" Then
                    MsgBox("Please enter Credit Account 1 Column Letter!", MsgBoxStyle.Exclamation)
                    CreditAcctCol1TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsCOHCtr += 1
            End If
            If SelCreditAcct2ComboBox.SelectedIndex > 0 Then
                If Trim(CreditAcctCol2TextBox.Text) = "" Then
                    MsgBox("Please enter Credit Account 2 Column Letter!", MsgBoxStyle.Exclamation)
                    CreditAcctCol2TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsCOHCtr += 1
            End If
            If SelCreditAcct3ComboBox.SelectedIndex > 0 Then
                If Trim(CreditAcctCol3TextBox.Text) = "" Then
                    MsgBox("Please enter Credit Account 3 Column Letter!", MsgBoxStyle.Exclamation)
                    CreditAcctCol3TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsCOHCtr += 1
            End If
            If SelCreditAcct4ComboBox.SelectedIndex > 0 Then
                If Trim(CreditAcctCol4TextBox.Text) = "" Then
                    MsgBox("Please enter Credit Account 4 Column Letter!", MsgBoxStyle.Exclamation)
                    CreditAcctCol4TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsCOHCtr += 1
            End If
            If SelCreditAcct5ComboBox.SelectedIndex > 0 Then
                If Trim(CreditAcctCol5TextBox.Text) = "" Then
                    MsgBox("Please enter Credit Account 5 Column Letter!", MsgBoxStyle.Exclamation)
                    CreditAcctCol5TextBox.Focus()
                    Exit Sub
                End If
                nDEntryCtr += 1
                nIsCOHCtr += 1
            End If

            ' With every slot at index 0 there is nothing to import. Focus goes to
            ' EndDataRowTextBox rather than to a slot combo.
            If nDEntryCtr = 0 Then
                MsgBox("Please select at least one Account Entry!", MsgBoxStyle.Exclamation)
                EndDataRowTextBox.Focus()
                Exit Sub
            End If
        End If 'ImportBillingListCheckBox.Checked

        ' document type and number
        If SelDocTypeComboBox.SelectedIndex = -1 Then
            ' The document settings sit on tab index 1. That tab is brought forward and painted by
            ' DoEvents before the modal message appears over it. These document checks run in
            ' billing mode as well as slot mode.
            TabControl1.SelectedIndex = 1
            SelDocTypeComboBox.SelectedIndex = -1
            My.Application.DoEvents()

            MsgBox("Please select Document Type!", MsgBoxStyle.Information)
            SelDocTypeComboBox.Focus()
            Exit Sub
        End If
        ' A document number must be picked from the list; text typed into the box with no matching
        ' item leaves the index at -1.
        If SelDocNumComboBox.SelectedIndex = -1 Then
            TabControl1.SelectedIndex = 1
            My.Application.DoEvents()

            MsgBox("Please select Document Number!", MsgBoxStyle.Information)
            SelDocNumComboBox.Focus()
            Exit Sub
        End If

        ' The document type is recognised by the first two characters of the combo's displayed
        ' text, so OR, CV and WD must start the item text. The three rules below are separate If
        ' blocks, and a given prefix matches at most one of them.
        If Mid(SelDocTypeComboBox.Text, 1, 2) = "OR" Then
            ' Index 0 of the cash-account combo is the no-account choice. Once one is chosen, the
            ' highest-numbered debit slot in use must hold the same entry. Slots are searched from
            ' 5 down, so with slots 1 and 3 in use, only slot 3 is compared.
            If SelCOHAcctComboBox.SelectedIndex = 0 Then
                TabControl1.SelectedIndex = 1
                My.Application.DoEvents()

                MsgBox("Please select CASH ON HAND Account!", MsgBoxStyle.Information)
                SelCOHAcctComboBox.Focus()
                Exit Sub
            Else
                If SelDebitAcct5ComboBox.SelectedIndex > 0 Then
                    ' This compares positions, not text, so it holds only while the debit slot
                    ' combos and the cash-account combo list the same items in the same order. If
                    ' no debit slot is in use, none of these branches runs and the rule passes.
                    If SelDebitAcct5ComboBox.SelectedIndex <> SelCOHAcctComboBox.SelectedIndex Then
                        MsgBox("Please set CASH ON HAND Account as Last Debit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelDebitAcct4ComboBox.SelectedIndex > 0 Then
                    If SelDebitAcct4ComboBox.SelectedIndex <> SelCOHAcctComboBox.SelectedIndex Then
                        MsgBox("Please set CASH ON HAND Account as Last Debit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelDebitAcct3ComboBox.SelectedIndex > 0 Then
                    If SelDebitAcct3ComboBox.SelectedIndex <> SelCOHAcctComboBox.SelectedIndex Then
                        MsgBox("Please set CASH ON HAND Account as Last Debit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelDebitAcct2ComboBox.SelectedIndex > 0 Then
                    If SelDebitAcct2ComboBox.SelectedIndex <> SelCOHAcctComboBox.SelectedIndex Then
                        MsgBox("Please set CASH ON HAND Account as Last Debit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelDebitAcct1ComboBox.SelectedIndex > 0 Then
                    If SelDebitAcct1ComboBox.SelectedIndex <> SelCOHAcctComboBox.SelectedIndex Then
                        MsgBox("Please set CASH ON HAND Account as Last Debit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' A CV document needs a bank account, and the last credit slot in use, searched from slot
        ' 5 down, must match it. Unlike the OR rule, this compares displayed text, so the combos
        ' may order their items differently.
        If Mid(SelDocTypeComboBox.Text, 1, 2) = "CV" Then
            If SelCIBAcctComboBox.SelectedIndex = 0 Then
                TabControl1.SelectedIndex = 1
                My.Application.DoEvents()

                MsgBox("Please select CASH IN BANK Account!", MsgBoxStyle.Information)
                SelCIBAcctComboBox.Focus()
                Exit Sub
            Else
                ' Only the highest credit slot with a positive index is compared. Lower credit
                ' slots may hold any account, including the bank account itself.
                If SelCreditAcct5ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct5ComboBox.Text <> SelCIBAcctComboBox.Text Then
                        MsgBox("Please set CASH IN BANK Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct4ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct4ComboBox.Text <> SelCIBAcctComboBox.Text Then
                        MsgBox("Please set CASH IN BANK Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct3ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct3ComboBox.Text <> SelCIBAcctComboBox.Text Then
                        MsgBox("Please set CASH IN BANK Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct2ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct2ComboBox.Text <> SelCIBAcctComboBox.Text Then
                        MsgBox("Please set CASH IN BANK Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct1ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct1ComboBox.Text <> SelCIBAcctComboBox.Text Then
                        MsgBox("Please set CASH IN BANK Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' A WD document follows the CV rule with the revolving-fund combo: it is again checked
        ' against the last credit slot in use and compared by text.
        If Mid(SelDocTypeComboBox.Text, 1, 2) = "WD" Then
            If SelRVFAcctComboBox.SelectedIndex = 0 Then
                TabControl1.SelectedIndex = 1
                My.Application.DoEvents()

                MsgBox("Please select REVOLVING FUND Account!", MsgBoxStyle.Information)
                SelRVFAcctComboBox.Focus()
                Exit Sub
            Else
                ' If no credit slot is in use, every branch is skipped and a WD document passes
                ' once a fund account is chosen.
                If SelCreditAcct5ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct5ComboBox.Text <> SelRVFAcctComboBox.Text Then
                        MsgBox("Please set REVOLVING FUND Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct4ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct4ComboBox.Text <> SelRVFAcctComboBox.Text Then
                        MsgBox("Please set REVOLVING FUND Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct3ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct3ComboBox.Text <> SelRVFAcctComboBox.Text Then
                        MsgBox("Please set REVOLVING FUND Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct2ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct2ComboBox.Text <> SelRVFAcctComboBox.Text Then
                        MsgBox("Please set REVOLVING FUND Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf SelCreditAcct1ComboBox.SelectedIndex > 0 Then
                    If SelCreditAcct1ComboBox.Text <> SelRVFAcctComboBox.Text Then
                        MsgBox("Please set REVOLVING FUND Account as Last Credit Entry!", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If
        End If
        'ProcessAllAction - import, validate and save
        If Not mbProcessAllMode = True Then
            ' When mbProcessAllMode is set, this confirmation is skipped and the import starts at
            ' once. Otherwise DefaultButton2 makes No the default button, so pressing Enter alone
            ' cancels.
            If MsgBox("You are now ready to Import your Excel/CA data." & vbCrLf & _
                      "For best performance, please close Excel Application running." & vbCrLf & vbCrLf & _
                      "Continue Excel Data Importing now?", _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' Shows tab index 2 for the length of the import; the status text and progress bar below
        ' report the progress.
        TabControl1.SelectedIndex = 2

        AppStatusLabel.Text = "Importing Excel..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' mbCancel is cleared here so that a cancel left over from an earlier run cannot stop this
        ' one. The loop polls it after each DoEvents, and CancelButton is shown only while the
        ' flag matters.
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True

        ' The action buttons are disabled so that the DoEvents calls in the loop cannot start a
        ' second import or a save. Both exits after this point turn them back on: the failed-open
        ' path and the normal end.
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False

        ' Paints the tab change, the status text and the disabled buttons before the Excel
        ' application starts.
        My.Application.DoEvents()

        Dim nRowCount As Integer
        ' dblAmt holds the current cell's value, and dblDebitAmt and dblCreditAmt are the two
        ' sides written to a row. dblTotalDebit and dblTotalCredit are running totals in billing
        ' mode but are computed only after the loop in slot mode.
        Dim dblAmt, dblTotalDebit, dblTotalCredit, dblDebitAmt, dblCreditAmt As Double
        ' These are ten per-slot accumulators: dblDebitAcctN and dblCreditAcctN gather slot N's
        ' amounts across all rows and feed the TOTAL rows and totals after the loop. On each side,
        ' slot 1 also receives the reversed negative amounts from slot 1 on the other side.
        Dim dblDebitAcct1, dblDebitAcct2, dblDebitAcct3, dblDebitAcct4, dblDebitAcct5 As Double
        Dim dblCreditAcct1, dblCreditAcct2, dblCreditAcct3, dblCreditAcct4, dblCreditAcct5 As Double
        ' During the billing loop dblDiff is the size of the gap between the totals, always zero
        ' or more. At the end it is the signed debit minus credit.
        Dim dblDiff As Double
        ' These working strings are reused for every row and every slot. Only sMemCode is cleared
        ' at the start of a row; the name and account strings keep their previous values until a
        ' lookup or cell read overwrites them.
        Dim sAcctCode, sAcctName, sMemCode, sMemName, sExcelAmtCol, sEmpNo As String
        Dim sStatus As String
        Dim nMemberCtr As Integer
        Dim nMemID, nAcctID, nPercent As Integer
        Dim nDocNumID As Integer
        Dim nAcctRegID As Integer
        Dim sSQL, sAcctingRemarks As String
        Dim sContraValue As String
        ' nCheck receives FindStringExact results: an index of 0 or above means the slot's account
        ' text appears in the savings or loan list. nLoanAccountID holds the loan row found
        ' through a billing reference number.
        Dim nCheck, nLoanAccountID As Integer
        ' These flags are copied onto each ExcelData row. They are not reset per spreadsheet row,
        ' so each slot block sets all five before it builds its row.
        Dim bIsDebit, bIsCredit, bIsGLEntry, bIsSavingsAcct, bIsLoanAcct As Boolean
        ' sExcelRowNo holds the billing list's reference-number text, not a row number.
        ' sDateString holds the displayed text of the transaction-date cell.
        Dim sExcelRowNo, sDateString As String

        'Variable declaration for selected project and worksheet
        Dim nSelectedProjID As Integer
        Dim dtNow As Date

        'Create Excel Connection
        Dim appXL As New Excel.ApplicationClass
        dtNow = Now.Date

        ' Every table fill and query below filters by this project ID.
        nSelectedProjID = SelProjectComboBox.SelectedValue

        ' wbXL starts as Nothing, and the Catch block tests it before closing. A failure inside
        ' Workbooks.Open therefore never calls Close on a workbook that did not open.
        Dim wbXL As Excel.Workbook
        Dim wsXL As Excel.Worksheet

        ' Select to get sheet
        Try
            ' Opens the path exactly as typed. Worksheets.Item with a string looks the sheet up by
            ' name. The cell reads below go through wsXL directly, whatever sheet is active.
            wbXL = appXL.Workbooks.Open(ExcelFileTextBox.Text)
            wsXL = CType(wbXL.Worksheets.Item(WorksheetNameTextBox.Text), Excel.Worksheet)
            wsXL.Activate()
        Catch ex As Exception
            ' Any exception from opening the file or finding the sheet lands here, and the message
            ' adds a worksheet-name hint to the exception text. The status label is not reset, so
            ' it still reads Importing Excel... after this exit.
            MsgBox(ex.Message & vbCrLf & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            ' As the G/L Beg. Balance import: Excel is closed and the buttons are given back.
            If wbXL IsNot Nothing Then wbXL.Close(False)
            appXL.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            SaveSettingsButton.Enabled = True
            ImportExcelButton.Enabled = True
            AddNewMembersButton.Enabled = True
            ProcessSaveCitrusButton.Enabled = True
            CloseButton.Enabled = True
            Exit Sub
        End Try

        ' Both bounds passed IsNumeric and the order check. The loop includes both ends, so a
        ' start of 5 and an end of 7 read rows 5, 6 and 7.
        Dim nRowStart As Integer = CInt(StartDataRowTextBox.Text)
        Dim nRowFin As Integer = CInt(EndDataRowTextBox.Text)

        ' All accumulators start at zero for each import. mnCntNotFound is a form field, so this
        ' reset drops its count from any earlier import, and the closing warning reflects only
        ' this run.
        dblTotalDebit = 0
        dblTotalCredit = 0
        dblDebitAcct1 = 0
        dblDebitAcct2 = 0
        dblDebitAcct3 = 0
        dblDebitAcct4 = 0
        dblDebitAcct5 = 0
        dblCreditAcct1 = 0
        dblCreditAcct2 = 0
        dblCreditAcct3 = 0
        dblCreditAcct4 = 0
        dblCreditAcct5 = 0
        dblDiff = 0
        nMemberCtr = 0
        mnCntNotFound = 0
        nDocNumID = 0
        nLoanAccountID = 0
        nAcctRegID = 0
        sSQL = ""

        ' Zeros are shown while the import runs. The real totals are written to these boxes only
        ' after the loop.
        TotalDebitTextBox.Text = Format(dblTotalDebit, "N2")
        TotalCreditTextBox.Text = Format(dblTotalCredit, "N2")
        DiffTextBox.Text = Format(dblDiff, "N2")
        MembersCountLabel.Text = Format(nMemberCtr, "N0")

        'Clear all rows in Table
        Me.DataImportsDataSet.Clear()
        ' Empties every table of DataImportsDataSet from the previous import and commits that
        ' empty state. The adapter's Update is then called before any new row exists.
        Me.DataImportsDataSet.AcceptChanges()
        ExcelDataTableAdapter.Update(Me.DataImportsDataSet)

        ' The grid is detached while rows are added and bound again to ExcelDataBindingSource
        ' after the loop, so it does not react to each new row.
        ExcelDataBindingSource.ResetBindings(False)
        ImportDataGridView.DataSource = Nothing
        ImportDataGridView.Refresh()

        My.Application.DoEvents()

        'Start reading and importing from Excel Worksheet
        For nRowCount = nRowStart To nRowFin
            ' Shows the number of members found so far. It is updated before the current row is
            ' looked up, so it runs one row behind.
            MembersCountLabel.Text = Format(nMemberCtr, "N0")

            ' The percentage divides the current row by the end row, not by the length of the
            ' range, so a run from row 101 to row 200 starts at 50. At row 50 of a run ending at
            ' 200, Int(25.0) gives 25.
            nPercent = Int((nRowCount / nRowFin) * 100)
            AppStatusLabel.Text = "Importing Excel...  " & nPercent & "%"

            ' Step is set to the gap between the bar's value and the new percentage, so
            ' PerformStep lands exactly on it. From 25 to 27 the step is 2, an unchanged
            ' percentage gives a step of 0, and the first row of a 101-to-200 run steps 50 at
            ' once.
            AppProgressBar.Step = nPercent - AppProgressBar.Value
            AppProgressBar.PerformStep()

            ' Lets the form repaint and lets queued clicks, such as one on CancelButton, be
            ' handled before mbCancel is read.
            My.Application.DoEvents()

            ' A cancel stops the loop before the current row is read. Rows already added stay, and
            ' the closing steps still run, so billing mode still adds its balancing row and slot
            ' mode its total rows for the rows read so far.
            If mbCancel = True Then
                Exit For
            End If

            'initialize variables for each row
            sMemCode = ""
            ' Per-row reset: the IDs and reference text start blank, so a lookup that finds
            ' nothing leaves 0 or an empty string rather than the previous row's value.
            sExcelRowNo = ""
            dblAmt = 0
            nDocNumID = 0
            nLoanAccountID = 0
            nAcctRegID = 0

            'Initialize Excel Columns
            If ImportBillingListCheckBox.Checked = True Then
                ' Billing mode reads one signed amount per row from fixed columns. Each address is
                ' a column letter plus the row number, such as F and row 12 giving F12. Range.Text
                ' returns the cell as displayed, so a column too narrow for its number shows ####,
                ' which fails IsNumeric and is read as 0.
                sExcelAmtCol = IBLRefNoColTextBox.Text
                sExcelAmtCol += CStr(nRowCount)
                sExcelRowNo = CStr(wsXL.Range(sExcelAmtCol).Text)
                sExcelRowNo = Trim(sExcelRowNo)

                sExcelAmtCol = IBLBillingAmtColTextBox.Text
                sExcelAmtCol += CStr(nRowCount)
                sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                ' A blank cell, a lone dash of the kind accounting formats show for zero, or any
                ' other non-numeric text becomes "0", so CDbl below always receives a number.
                If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                    sContraValue = "0"
                ElseIf Not IsNumeric(sContraValue) Then
                    sContraValue = "0"
                End If
                dblAmt = CDbl(sContraValue)

                sExcelAmtCol = IBLAccountCodeColTextBox.Text
                sExcelAmtCol += CStr(nRowCount)
                sAcctCode = CStr(wsXL.Range(sExcelAmtCol).Text)
                sAcctCode = Trim(sAcctCode)

                sExcelAmtCol = IBLAccountNameColTextBox.Text
                sExcelAmtCol += CStr(nRowCount)
                sAcctName = CStr(wsXL.Range(sExcelAmtCol).Text)
                sAcctName = Trim(sAcctName)

                sExcelAmtCol = IBLAccountNoColTextBox.Text
                sExcelAmtCol += CStr(nRowCount)
                ' The account-number column identifies the member in billing mode. It is looked up
                ' with FillByMemCode, the same fill that slot mode uses for member codes.
                sMemCode = CStr(wsXL.Range(sExcelAmtCol).Text)
                sMemCode = Trim(sMemCode)

                ' locate member account record using Account No.
                ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, sMemCode, nSelectedProjID)
                ' The fill reloads MemberLookupDataSet.client for this code and project, and the
                ' result is read through ClientBindingSource; a count of 0 is taken as no match.
                If ClientBindingSource.Count = 0 Then
                    ' For an unknown member, the displayed name comes from the sheet. For a known
                    ' member, the database record's name is used instead.
                    sExcelAmtCol = IBLMemberNameColTextBox.Text
                    sExcelAmtCol += CStr(nRowCount)
                    sMemName = CStr(wsXL.Range(sExcelAmtCol).Text)
                    sMemName = Trim(sMemName)

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = nRowCount.ToString
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    ' The sign sets the side: a negative amount becomes a debit of its absolute
                    ' value and anything else becomes a credit. So -1,500 gives a debit of 1,500,
                    ' and 0 gives a credit of 0.
                    If dblAmt < 0 Then
                        dblAmt = Math.Abs(dblAmt)
                        DataImportRow.Debit = dblAmt
                        DataImportRow.Credit = 0
                        bIsDebit = True
                        bIsCredit = False
                        bIsGLEntry = False
                    Else
                        DataImportRow.Debit = 0
                        DataImportRow.Credit = dblAmt
                        bIsDebit = False
                        bIsCredit = True
                        bIsGLEntry = False
                    End If
                    ' Unmatched rows show their amounts but never enter the running totals, so the
                    ' balancing row at the end leaves them out. They are counted in mnCntNotFound,
                    ' which triggers the closing warning.
                    DataImportRow.Status = "MEMBER NOT FOUND"
                    DataImportRow.MemberID = 0
                    DataImportRow.AccountID = 0
                    DataImportRow.IsDebit = False
                    DataImportRow.IsCredit = False
                    DataImportRow.IsGLEntry = False
                    DataImportRow.IsSavingsAcct = False
                    DataImportRow.IsLoanAcct = False
                    DataImportRow.IsInterestAcct = False
                    DataImportRow.LoanAccountID = nLoanAccountID
                    DataImportRow.AccountRegID = nAcctRegID
                    DataImportRow.RefNumber = sExcelRowNo
                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    mnCntNotFound += 1
                Else
                    nMemberCtr += 1 'increment only member record was found

                    ' Only the binding source's current row is used. If several members share the
                    ' code in this project, the others are ignored.
                    Dim mbRow As MemberLookupDataSet.clientRow = CType(CType(CType(ClientBindingSource.Current, Data.DataRowView).Row, MemberLookupDataSet.clientRow), MemberLookupDataSet.clientRow)
                    nMemID = mbRow.idclient  ' get IDMember on the client table
                    sMemName = mbRow.account_name

                    ' lookup G/L account by Acct No.
                    AccountLookupTableAdapter.FillByAccountCode(Me.AccountLookUpDataSet.gl4, nSelectedProjID, sAcctCode)

                    ' The sheet's account code is looked up in gl4 for this project; this fill
                    ' takes the project before the code, the reverse of FillByMemCode. No match
                    ' gives a G/L ACCOUNT NOT FOUND row that keeps the member's ID but has
                    ' AccountID 0.
                    If AccountLookUpBindingSource.Count = 0 Then
                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = nRowCount.ToString
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        If dblAmt < 0 Then
                            dblAmt = Math.Abs(dblAmt)
                            DataImportRow.Debit = dblAmt
                            DataImportRow.Credit = 0
                            bIsDebit = True
                            bIsCredit = False
                            bIsGLEntry = False
                        Else
                            DataImportRow.Debit = 0
                            DataImportRow.Credit = dblAmt
                            bIsDebit = False
                            bIsCredit = True
                            bIsGLEntry = False
                        End If
                        ' This status is not counted in mnCntNotFound, so a missing G/L account
                        ' alone raises no warning at the end, and its amount stays out of the
                        ' totals.
                        DataImportRow.Status = "G/L ACCOUNT NOT FOUND"
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = 0
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False
                        DataImportRow.LoanAccountID = nLoanAccountID
                        DataImportRow.AccountRegID = nAcctRegID
                        DataImportRow.RefNumber = sExcelRowNo
                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    Else
                        Dim gl4Row As AccountLookUpDataSet.gl4Row
                        ' The matched gl4 row's ID becomes the row's AccountID, used when the
                        ' entry is saved.
                        gl4Row = CType(CType(CType(AccountLookUpBindingSource.Current, Data.DataRowView).Row, AccountLookUpDataSet.gl4Row), AccountLookUpDataSet.gl4Row)
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table

                        ' The short name is shown when it is set; an empty or blank short name
                        ' falls back to the full gl4 name. Either one replaces the name read from
                        ' the sheet.
                        If Trim(gl4Row.short_name & "") = "" Then
                            sAcctName = gl4Row.gl4_name
                        Else
                            sAcctName = gl4Row.short_name
                        End If
                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = nRowCount.ToString
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        ' Only rows with both a member and an account reach the totals. With the
                        ' same sign rule, -300 adds 300 to dblTotalDebit and 450 adds 450 to
                        ' dblTotalCredit. Unlike slot mode, a zero amount still produces a row,
                        ' here a credit of 0.
                        If dblAmt < 0 Then
                            dblAmt = Math.Abs(dblAmt)
                            dblTotalDebit += dblAmt

                            DataImportRow.Debit = dblAmt
                            DataImportRow.Credit = 0
                            bIsDebit = True
                            bIsCredit = False
                            bIsGLEntry = False
                        Else
                            dblTotalCredit += dblAmt

                            DataImportRow.Debit = 0
                            DataImportRow.Credit = dblAmt
                            bIsDebit = False
                            bIsCredit = True
                            bIsGLEntry = False
                        End If

                        ' dblDiff is kept as the size of the gap and is never negative here. After
                        ' the loop it becomes the amount of the single balancing entry. For
                        ' example, credits of 5,000 and debits of 800 give 4,200.
                        If dblTotalCredit > dblTotalDebit Then dblDiff = dblTotalCredit - dblTotalDebit Else dblDiff = dblTotalDebit - dblTotalCredit

                        ' An empty status marks a row whose member and account were both found.
                        DataImportRow.Status = ""
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        ' Loan and savings lookups run only when the Ref. No. cell is not blank.
                        ' With a blank cell they are skipped, and the loan and register IDs stay
                        ' 0.
                        If Not sExcelRowNo = "" Then
                            'Check Billing Import
                            sSQL = "SELECT iddoc_num FROM doc_num where idproject = @idproject and iddoc_type = 8 and used and doc_num = @doc_num;"
                            ' The reference number is matched against used document numbers of
                            ' type 8 in this project. ExecuteScalar returns Nothing when no row
                            ' matches, and Convert.ToInt32 turns that into 0, which sends the row
                            ' to the type-7 branch below.
                            Dim mkCitrusCheckImportBill As New MySqlCommand(sSQL, titleCitrusConnection)
                            mkCitrusCheckImportBill.Parameters.AddWithValue("@idproject", nSelectedProjID)
                            mkCitrusCheckImportBill.Parameters.AddWithValue("@doc_num", sExcelRowNo)
                            nDocNumID = 0
                            Try
                                nDocNumID = Convert.ToInt32(mkCitrusCheckImportBill.ExecuteScalar) 'Get the DOCNUM ID Doc. No.
                            Catch myerror As MySqlException
                                ' A database error shows its message and jumps to NextRow. The row
                                ' built so far is never added to ExcelData, so this spreadsheet
                                ' row leaves no row in the grid.
                                MsgBox(myerror.Message)
                                GoTo NextRow
                            End Try

                            ' A matching type-8 document marks the row as a loan row and fetches
                            ' the loan record tied to that document; 0 is kept when no loan row
                            ' exists.
                            If nDocNumID > 0 Then
                                bIsLoanAcct = True
                                bIsSavingsAcct = False
                                DataImportRow.IsInterestAcct = False
                                sSQL = "select idloan from loan where idproject = @idproject and iddoc_num = @iddoc_num;"
                                Dim mkGetLoan As New MySqlCommand(sSQL, titleCitrusConnection)
                                mkGetLoan.Parameters.AddWithValue("@idproject", nSelectedProjID)
                                mkGetLoan.Parameters.AddWithValue("@iddoc_num", nDocNumID)
                                nLoanAccountID = 0
                                Try
                                    nLoanAccountID = Convert.ToInt32(mkGetLoan.ExecuteScalar)
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    GoTo NextRow
                                End Try

                                ' Next, a posted, open register for the same member and G/L
                                ' account is looked for. LIMIT 1 with no ORDER BY lets the server
                                ' return any one of several matches.
                                sSQL = "SELECT idaccount_register FROM account_register where idproject = @idproject and posted and closed = 0 and idclient = @idclient and idgl4 = @idgl4 LIMIT 1;"

                                Dim mkGetAcctReg As New MySqlCommand(sSQL, titleCitrusConnection)
                                mkGetAcctReg.Parameters.AddWithValue("@idproject", nSelectedProjID)
                                mkGetAcctReg.Parameters.AddWithValue("@idclient", nMemID)
                                mkGetAcctReg.Parameters.AddWithValue("@idgl4", nAcctID)
                                nAcctRegID = 0
                                Try
                                    nAcctRegID = Convert.ToInt32(mkGetAcctReg.ExecuteScalar)
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    GoTo NextRow
                                End Try
                                ' A register found here turns the row into an interest row: the
                                ' loan and savings flags are cleared, but the loan ID found above
                                ' is still stored. Without a register, the row stays a loan row
                                ' with AccountRegID 0.
                                If nAcctRegID > 0 Then
                                    bIsLoanAcct = False
                                    bIsSavingsAcct = False
                                    DataImportRow.IsInterestAcct = True
                                End If
                            Else
                                ' With no type-8 document, the same reference is tried as a used
                                ' type-7 document of the project.
                                sSQL = "SELECT iddoc_num FROM doc_num where idproject = @idproject and iddoc_type = 7 and used and doc_num = @doc_num;"
                                Dim mkCitrusCheckSavings As New MySqlCommand(sSQL, titleCitrusConnection)
                                mkCitrusCheckSavings.Parameters.AddWithValue("@idproject", nSelectedProjID)
                                mkCitrusCheckSavings.Parameters.AddWithValue("@doc_num", sExcelRowNo)
                                nDocNumID = 0
                                Try
                                    nDocNumID = Convert.ToInt32(mkCitrusCheckSavings.ExecuteScalar) 'Get the DOCNUM ID Doc. No.
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    GoTo NextRow
                                End Try

                                ' A type-7 match marks the row as a savings row and fetches the
                                ' register tied to that document.
                                If nDocNumID > 0 Then
                                    bIsLoanAcct = False
                                    bIsSavingsAcct = True
                                    DataImportRow.IsInterestAcct = False
                                    ' The savings register is found by document ID alone, with no
                                    ' member or account filter. If no row comes back, nAcctRegID
                                    ' becomes 0.
                                    sSQL = "select idaccount_register from account_register where idproject = @idproject and iddoc_num = @iddoc_num;"
                                    Dim mkGetSavingsAcctRegID As New MySqlCommand(sSQL, titleCitrusConnection)
                                    mkGetSavingsAcctRegID.Parameters.AddWithValue("@idproject", nSelectedProjID)
                                    mkGetSavingsAcctRegID.Parameters.AddWithValue("@iddoc_num", nDocNumID)
                                    Try
                                        nAcctRegID = Convert.ToInt32(mkGetSavingsAcctRegID.ExecuteScalar)
                                    Catch myerror As MySqlException
                                        MsgBox(myerror.Message)
                                        GoTo NextRow
                                    End Try

                                End If
                            End If

                            ' These two flags are written onto the row only when a reference
                            ' number was present.
                            DataImportRow.IsSavingsAcct = bIsSavingsAcct
                            DataImportRow.IsLoanAcct = bIsLoanAcct
                        End If

                        ' Stores the loan and register IDs found above; 0 means no match or no
                        ' Ref. No.
                        DataImportRow.LoanAccountID = nLoanAccountID
                        DataImportRow.AccountRegID = nAcctRegID

                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        ' Billing detail rows are never G/L entries. The only G/L row in billing
                        ' mode is the balancing entry added after the loop.
                        DataImportRow.IsGLEntry = False
                        ' Stores the raw reference text, so each grid row shows which reference it
                        ' came from; it is blank when the cell was blank.
                        DataImportRow.RefNumber = sExcelRowNo

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    End If ' AccountLookUpBindingSource.Count = 0
                End If
            Else
                'Member records are searched by Member Code by default,
                '     or by Employee No. or Member/Account Name
                If SearchByEmpNoCheckBox.Checked = True Then
                    ' locate member account record using EmpNo.
                    sExcelAmtCol = EmpNoColTextBox.Text
                    ' The employee-number search takes priority when both search boxes are
                    ' checked; the name search is used only when it is off. FillByEmpNo and
                    ' FillByAccountName take the project before the search text, whereas
                    ' FillByMemCode takes the code first.
                    sExcelAmtCol += CStr(nRowCount)
                    sEmpNo = CStr(wsXL.Range(sExcelAmtCol).Text)
                    sEmpNo = Trim(sEmpNo)
                    ClientTableAdapter.FillByEmpNo(Me.MemberLookupDataSet.client, nSelectedProjID, sEmpNo)
                ElseIf SearchByMemNameCheckBox.Checked = True Then
                    ' locate member account record using Member Name
                    sExcelAmtCol = MemberNameTextBox.Text
                    sExcelAmtCol += CStr(nRowCount)
                    ' The trimmed name from the sheet is the search key. sMemCode stays empty
                    ' until a match supplies client_code.
                    sMemName = CStr(wsXL.Range(sExcelAmtCol).Text)
                    sMemName = Trim(sMemName)
                    ClientTableAdapter.FillByAccountName(Me.MemberLookupDataSet.client, nSelectedProjID, sMemName)
                Else
                    ' locate member account record using Member Code
                    sExcelAmtCol = MemberCodeTextBox.Text
                    sExcelAmtCol += CStr(nRowCount)
                    ' In the default search, the trimmed code cell is the key and is also what the
                    ' row shows as MemCode when the member is found.
                    sMemCode = CStr(wsXL.Range(sExcelAmtCol).Text)
                    sMemCode = Trim(sMemCode)
                    ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, sMemCode, nSelectedProjID)
                End If

                ' No member found: a NOT FOUND row gets the sheet's name, a code (blank under the
                ' employee-number or name search, since no code cell was read), zero amounts and
                ' no reference data. None of the row's slot amounts are read.
                If ClientBindingSource.Count = 0 Then
                    sExcelAmtCol = MemberNameTextBox.Text
                    sExcelAmtCol += CStr(nRowCount)
                    ' The name written to a NOT FOUND row is not trimmed, unlike the name used as
                    ' a search key.
                    sMemName = CStr(wsXL.Range(sExcelAmtCol).Text)

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = nRowCount.ToString
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = ""
                    DataImportRow.AccountName = ""
                    DataImportRow.Debit = 0
                    DataImportRow.Credit = 0
                    DataImportRow.Status = "NOT FOUND"
                    DataImportRow.MemberID = 0
                    DataImportRow.AccountID = 0
                    DataImportRow.IsDebit = False
                    DataImportRow.IsCredit = False
                    DataImportRow.IsGLEntry = False
                    DataImportRow.IsSavingsAcct = False
                    DataImportRow.IsLoanAcct = False
                    DataImportRow.IsInterestAcct = False
                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    ' Counted for the closing warning, which asks for the new members to be added
                    ' and sets mbStopProcessAllMode.
                    mnCntNotFound += 1
                Else
                    nMemberCtr += 1 'increment only member record was found
                    ' The current match supplies the member ID and name. The name from the
                    ' database replaces the sheet's name on every row built for this member.
                    Dim mbRow As MemberLookupDataSet.clientRow = CType(CType(CType(ClientBindingSource.Current, Data.DataRowView).Row, MemberLookupDataSet.clientRow), MemberLookupDataSet.clientRow)
                    nMemID = mbRow.idclient  ' get IDMember on the client table
                    sMemName = mbRow.account_name
                    ' Under the employee-number or name search, the displayed code comes from the
                    ' database record; under the code search, the sheet's code stays.
                    If SearchByEmpNoCheckBox.Checked = True Then
                        sMemCode = mbRow.client_code
                    End If
                    If SearchByMemNameCheckBox.Checked = True Then
                        sMemCode = mbRow.client_code
                    End If

                    ' Official Receipt: Credit entries are imported first, then Debit entries
                    If Mid(SelDocTypeComboBox.Text, 1, 2) = "OR" Then
                        ' Each found member goes through both blocks once. Other types run
                        ' DebitEntries, fall into CreditEntries, then reach NextRow. OR jumps to
                        ' CreditEntries first; the test after the credit block sends it back to
                        ' DebitEntries, and the test after the debit block sends it to NextRow.
                        GoTo CreditEntries
                    End If

' This label is reached by fall-through for non-OR types and by the jump back for OR. With the
' debit-totals box checked, the whole block is skipped: no debit cells are read or summed, and the
' debit total rows made after the loop come from the credit sums instead.
DebitEntries:
                    ' Debit Entries Import
                    If Not (DebitEntriesTotalsCheckBox.Checked = True) Then
                        ' Debit slot 1 is the only debit slot that splits amounts by sign; slots 2
                        ' to 5 book any nonzero amount, negative ones included, as a debit.
                        If SelDebitAcct1ComboBox.SelectedIndex > 0 Then
                            'Debit Account 1
                            sExcelAmtCol = DebitAcctCol1TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            ' The slot's column letter plus the row number gives the cell. A
                            ' blank, dash, non-numeric or #### cell counts as 0, and a 0 amount
                            ' produces no row.
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            ' Debit Entry
                            If Not (dblAmt = 0) Then
                                ' Selecting an index in AccountsComboBox is how the code moves
                                ' Gl4BindingSource, and the row read next comes from that binding
                                ' source. The minus one lines the slot combo up with the account
                                ' list: slot index 1 picks account index 0, and slot index 4 picks
                                ' account index 3.
                                AccountsComboBox.SelectedIndex = SelDebitAcct1ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name

                                ' A negative amount in debit slot 1 is booked as a credit of its
                                ' absolute value to the same account and added to dblCreditAcct1,
                                ' which credit slot 1 also fills. For example, -250 gives a credit
                                ' of 250.
                                If dblAmt < 0 Then
                                    dblAmt = Math.Abs(dblAmt)
                                    dblCreditAcct1 += dblAmt

                                    dblDebitAmt = 0
                                    dblCreditAmt = dblAmt

                                    sStatus = ""

                                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                    bIsDebit = False
                                    bIsCredit = True
                                Else
                                    ' Positive amounts go to dblDebitAcct1, which also collects
                                    ' the negative amounts of credit slot 1.
                                    dblDebitAcct1 += dblAmt

                                    dblDebitAmt = dblAmt
                                    dblCreditAmt = 0

                                    sStatus = ""

                                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                    bIsDebit = True
                                    bIsCredit = False
                                End If

                                ' A G/L slot clears the member-account flags. Otherwise the slot's
                                ' displayed account text is looked up in the savings and loan
                                ' lists; FindStringExact ignores case, and an account that appears
                                ' in both lists sets both flags.
                                If IsGLDebit1CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelDebitAcct1ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelDebitAcct1ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                ' With one document per member, every nonzero slot amount becomes
                                ' its own member row, G/L slots included, and may carry a date and
                                ' explanation from the sheet. Without it, G/L slot amounts get no
                                ' member row here; after the loop they are summed into TOTAL rows
                                ' when neither totals box is checked.
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        ' The date cell is optional for each row: text that IsDate
                                        ' rejects leaves TxnDate unset on this row. CDate reads
                                        ' the text in the current culture's date order.
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        ' Remarks are cut to the first 300 characters before
                                        ' trimming, so a 305-character cell keeps 300, or fewer if
                                        ' the cut ends in spaces.
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    ' Without one document per member, only member-account slots
                                    ' get a row here, and that row carries no date or explanation.
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If ' nDebitAcct1 > 0

                        'Debit Account 2
                        If SelDebitAcct2ComboBox.SelectedIndex > 0 Then
                            ' Debit slot 2 has no sign check: a cell of -250 adds -250 to
                            ' dblDebitAcct2 and appears as a debit of -250.
                            sExcelAmtCol = DebitAcctCol2TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)
                            If Not (dblAmt = 0) Then

                                AccountsComboBox.SelectedIndex = SelDebitAcct2ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)

                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name
                                ' dblDebitAcct2 feeds the TOTAL row of a G/L debit slot 2, or the
                                ' credit total row of credit slot 2 in credit-totals mode.
                                dblDebitAcct2 += dblAmt
                                dblDebitAmt = dblAmt
                                dblCreditAmt = 0

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = True
                                bIsCredit = False

                                ' Each slot has its own G/L box, so this one decides G/L treatment
                                ' for slot 2 only.
                                If IsGLDebit2CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelDebitAcct2ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelDebitAcct2ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                ' Rows for one spreadsheet row are added in slot order, so a
                                ' member's debit slot 2 row follows its slot 1 row in the table.
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If

                        End If 'nDebitAcct2 > 0

                        ' Debit slot 3 uses the same reading, account selection and flag rules as
                        ' slot 2, with its sum kept in dblDebitAcct3.
                        If SelDebitAcct3ComboBox.SelectedIndex > 0 Then
                            'Debit Account 3
                            sExcelAmtCol = DebitAcctCol3TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            If Not (dblAmt = 0) Then
                                AccountsComboBox.SelectedIndex = SelDebitAcct3ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name
                                ' dblDebitAcct3 feeds the TOTAL row of a G/L debit slot 3, or the
                                ' credit total row of credit slot 3 in credit-totals mode.
                                dblDebitAcct3 += dblAmt
                                dblDebitAmt = dblAmt
                                dblCreditAmt = 0

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = True
                                bIsCredit = False

                                If IsGLDebit3CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelDebitAcct3ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelDebitAcct3ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                ' The date and remarks cells are read again for each slot that
                                ' writes a row, so a member with three slot amounts gets the same
                                ' date and explanation on all three rows.
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If

                        End If 'nDebitAcct3 > 0

                        ' Debit slot 4 uses the same rules as slots 2 and 3: a negative cell is
                        ' kept as a negative debit, and its sum goes to dblDebitAcct4.
                        If SelDebitAcct4ComboBox.SelectedIndex > 0 Then
                            'Debit Account 4
                            sExcelAmtCol = DebitAcctCol4TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)
                            If Not (dblAmt = 0) Then

                                AccountsComboBox.SelectedIndex = SelDebitAcct4ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name
                                dblDebitAcct4 += dblAmt
                                dblDebitAmt = dblAmt
                                dblCreditAmt = 0

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = True
                                bIsCredit = False

                                ' For a G/L slot, the savings and loan lists are not consulted at
                                ' all, even if the account's name appears in them.
                                If IsGLDebit4CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelDebitAcct4ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelDebitAcct4ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If

                        End If 'nDebitAcct4 > 0

                        ' Debit slot 5 is the highest debit slot, so when it is in use, the OR
                        ' rule required it to hold the cash account. Its row, when written, is the
                        ' member's last debit row.
                        If SelDebitAcct5ComboBox.SelectedIndex > 0 Then
                            'Debit Account 5
                            sExcelAmtCol = DebitAcctCol5TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)
                            If Not (dblAmt = 0) Then

                                AccountsComboBox.SelectedIndex = SelDebitAcct5ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name
                                ' dblDebitAcct5 feeds the TOTAL row of a G/L debit slot 5, or the
                                ' credit total row of credit slot 5 in credit-totals mode.
                                dblDebitAcct5 += dblAmt
                                dblDebitAmt = dblAmt
                                dblCreditAmt = 0

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = True
                                bIsCredit = False

                                If IsGLDebit5CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelDebitAcct5ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelDebitAcct5ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If 'nDebitAcct5 > 0
                    End If

                    ' OR has already run its credits by this point, so it leaves for NextRow here
                    ' instead of falling into the credit block a second time.
                    If Mid(SelDocTypeComboBox.Text, 1, 2) = "OR" Then
                        GoTo NextRow
                    End If

' Reached by fall-through for non-OR types and by the early jump for OR. With the credit-totals
' box checked, this block is skipped and no credit cells are read or summed.
CreditEntries:
                    ' Credit Entries Import (User may not setup credit entries for all members)
                    If Not (CreditEntriesTotalsCheckBox.Checked = True) Then
                        ' Credit slot 1 mirrors debit slot 1: it is the only credit slot that
                        ' splits amounts by sign.
                        If SelCreditAcct1ComboBox.SelectedIndex > 0 Then
                            'Credit account 1
                            sExcelAmtCol = CreditAcctCol1TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            ' Credit Entries
                            If Not (dblAmt = 0) Then

                                ' locate excel account record using AcctCode
                                AccountsComboBox.SelectedIndex = SelCreditAcct1ComboBox.SelectedIndex - 1

                                ' As in the debit blocks, the account comes from Gl4BindingSource
                                ' after AccountsComboBox has been moved to the slot's index minus
                                ' one.
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)

                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name

                                ' A negative credit-slot-1 amount becomes a debit of its absolute
                                ' value to the same account and is added to dblDebitAcct1, which
                                ' it shares with debit slot 1. For example, -75 gives a debit of
                                ' 75.
                                If dblAmt < 0 Then
                                    dblAmt = Math.Abs(dblAmt)
                                    dblDebitAcct1 += dblAmt

                                    dblDebitAmt = dblAmt
                                    dblCreditAmt = 0

                                    sStatus = ""

                                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                    bIsDebit = True
                                    bIsCredit = False
                                Else
                                    ' Positive amounts add to dblCreditAcct1, which also holds the
                                    ' reversed negative amounts from debit slot 1.
                                    dblCreditAcct1 += dblAmt

                                    dblDebitAmt = 0
                                    dblCreditAmt = dblAmt

                                    sStatus = ""

                                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table

                                    bIsDebit = False
                                    bIsCredit = True
                                End If

                                ' IsGLCredit1CheckBox governs credit slot 1 alone; a G/L credit
                                ' slot has no member-account flags.
                                If IsGLCredit1CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelCreditAcct1ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelCreditAcct1ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If 'nCreditAcct1 > 0

                        'Credit account 2
                        If SelCreditAcct2ComboBox.SelectedIndex > 0 Then
                            ' Credit slot 2 has no sign check: a cell of -80 adds -80 to
                            ' dblCreditAcct2 and appears as a credit of -80.
                            sExcelAmtCol = CreditAcctCol2TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            ' Credit 2 Entry
                            If Not (dblAmt = 0) Then

                                ' locate excel account record using AcctCode
                                AccountsComboBox.SelectedIndex = SelCreditAcct2ComboBox.SelectedIndex - 1

                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)

                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name

                                ' dblCreditAcct2 feeds the TOTAL row of a G/L credit slot 2, or
                                ' the debit total row of debit slot 2 in debit-totals mode.
                                dblCreditAcct2 += dblAmt
                                dblDebitAmt = 0
                                dblCreditAmt = dblAmt

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = False
                                bIsCredit = True

                                If IsGLCredit2CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelCreditAcct2ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelCreditAcct2ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                ' With one document per member, the credit rows follow the
                                ' member's debit rows for non-OR types and come before them for
                                ' OR.
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If

                        'Credit account 3
                        If SelCreditAcct3ComboBox.SelectedIndex > 0 Then
                            ' Credit slot 3 uses the same rules as credit slot 2, with its sum
                            ' kept in dblCreditAcct3.
                            sExcelAmtCol = CreditAcctCol3TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            ' Credit 3 Entry
                            If Not (dblAmt = 0) Then

                                ' locate excel account record using AcctCode
                                AccountsComboBox.SelectedIndex = SelCreditAcct3ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)

                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name

                                ' dblCreditAcct3 feeds the TOTAL row of a G/L credit slot 3, or
                                ' the debit total row of debit slot 3 in debit-totals mode.
                                dblCreditAcct3 += dblAmt
                                dblDebitAmt = 0
                                dblCreditAmt = dblAmt

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = False
                                bIsCredit = True

                                If IsGLCredit3CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelCreditAcct3ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelCreditAcct3ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If

                        'Credit account 4
                        If SelCreditAcct4ComboBox.SelectedIndex > 0 Then
                            ' Credit slot 4 is the one the CV and WD rules compared whenever slot
                            ' 5 is unused.
                            sExcelAmtCol = CreditAcctCol4TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            ' Credit 4 Entry
                            If Not (dblAmt = 0) Then

                                ' locate excel account record using AcctCode
                                AccountsComboBox.SelectedIndex = SelCreditAcct4ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)

                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name

                                ' dblCreditAcct4 feeds the TOTAL row of a G/L credit slot 4, or
                                ' the debit total row of debit slot 4 in debit-totals mode.
                                dblCreditAcct4 += dblAmt
                                dblDebitAmt = 0
                                dblCreditAmt = dblAmt

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = False
                                bIsCredit = True

                                If IsGLCredit4CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelCreditAcct4ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelCreditAcct4ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If
                                If OneDocPerMemberCheckBox.Checked Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False
                                    'Set TxnDate if Transaction Date is displayed in an Excel Column
                                    If UseTxnDateColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnDateColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sDateString = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If IsDate(sDateString) Then
                                            dTxnDate = CDate(sDateString)
                                            DataImportRow.TxnDate = dTxnDate
                                        End If
                                    End If
                                    'Set Explanation to this record if Transaction Remarks is displayed in an Excel Column
                                    If UseTxnExpColCheckBox.Checked = True Then
                                        sExcelAmtCol = TxnExpColTextBox.Text
                                        sExcelAmtCol += CStr(nRowCount)
                                        sAcctingRemarks = CStr(wsXL.Range(sExcelAmtCol).Text)
                                        If Len(sAcctingRemarks) > 300 Then
                                            sAcctingRemarks = Mid(sAcctingRemarks, 1, 300)
                                        End If
                                        sAcctingRemarks = Trim(sAcctingRemarks)
                                        DataImportRow.Explanation = sAcctingRemarks
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                ElseIf Not (bIsGLEntry = True) Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If

                        'Credit account 5
                        If SelCreditAcct5ComboBox.SelectedIndex > 0 Then
                            ' When credit slot 5 is in use, the CV and WD rules required it to
                            ' hold the bank or fund account, so its row, when written, is the
                            ' member's last credit row.
                            sExcelAmtCol = CreditAcctCol5TextBox.Text
                            sExcelAmtCol += CStr(nRowCount)
                            sContraValue = CStr(wsXL.Range(sExcelAmtCol).Text)
                            If Trim(sContraValue) = "" Or Trim(sContraValue) = "-" Then
                                sContraValue = "0"
                            ElseIf Not IsNumeric(sContraValue) Then
                                sContraValue = "0"
                            End If
                            dblAmt = CDbl(sContraValue)

                            ' Credit 5 Entry
                            If Not (dblAmt = 0) Then

                                ' locate excel account record using AcctCode
                                AccountsComboBox.SelectedIndex = SelCreditAcct5ComboBox.SelectedIndex - 1
                                Dim gl4Row As AccountsDataSet.gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                                sAcctCode = gl4Row.gl4_code
                                sAcctName = gl4Row.gl4_name

                                ' dblCreditAcct5 feeds the TOTAL row of a G/L credit slot 5, or
                                ' the debit total row of debit slot 5 in debit-totals mode.
                                dblCreditAcct5 += dblAmt
                                dblDebitAmt = 0
                                dblCreditAmt = dblAmt

                                sStatus = ""

                                nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                                bIsDebit = False
                                bIsCredit = True

                                If IsGLCredit5CheckBox.Checked = True Then
                                    bIsGLEntry = True
                                    bIsSavingsAcct = False
                                    bIsLoanAcct = False
                                Else
                                    bIsGLEntry = False

                                    ' determine if Account is Equity/Savings
                                    nCheck = SavingsAcctsComboBox.FindStringExact(SelCreditAcct5ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsSavingsAcct = True
                                    Else
                                        bIsSavingsAcct = False
                                    End If

                                    ' determine if Account is Loan
                                    nCheck = LoanAcctsComboBox.FindStringExact(SelCreditAcct5ComboBox.Text)
                                    If nCheck >= 0 Then
                                        bIsLoanAcct = True
                                    Else
                                        bIsLoanAcct = False
                                    End If
                                End If

                                ' As credit slots 1 to 4: a G/L slot adds member rows only with one document
                                ' per member; otherwise its TOTAL row alone carries the amount.
                                If OneDocPerMemberCheckBox.Checked Or Not bIsGLEntry Then
                                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                                    DataImportRow.RowNo = nRowCount.ToString
                                    DataImportRow.MemCode = sMemCode
                                    DataImportRow.MemName = sMemName
                                    DataImportRow.AccountCode = sAcctCode
                                    DataImportRow.AccountName = sAcctName
                                    DataImportRow.Debit = dblDebitAmt
                                    DataImportRow.Credit = dblCreditAmt
                                    DataImportRow.Status = sStatus
                                    DataImportRow.MemberID = nMemID
                                    DataImportRow.AccountID = nAcctID
                                    DataImportRow.IsDebit = bIsDebit
                                    DataImportRow.IsCredit = bIsCredit
                                    DataImportRow.IsGLEntry = bIsGLEntry
                                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                                    DataImportRow.IsLoanAcct = bIsLoanAcct
                                    DataImportRow.IsInterestAcct = False

                                    ' The date and remarks are read only when each member has its
                                    ' own document; a G/L row from this slot therefore always gets
                                    ' them, since it exists only in that case.
                                    If OneDocPerMemberCheckBox.Checked And UseTxnDateColCheckBox.Checked Then
                                        sDateString = CStr(wsXL.Range(TxnDateColTextBox.Text & CStr(nRowCount)).Text)
                                        If IsDate(sDateString) Then DataImportRow.TxnDate = CDate(sDateString)
                                    End If
                                    If OneDocPerMemberCheckBox.Checked And UseTxnExpColCheckBox.Checked Then
                                        DataImportRow.Explanation = Trim(Mid(CStr(wsXL.Range(TxnExpColTextBox.Text & CStr(nRowCount)).Text), 1, 300))
                                    End If

                                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                                End If
                            End If
                        End If
                    End If

                    ' Return leg of the OR order: with the credits done, control jumps back to the
                    ' debit block, which then exits to NextRow.
                    If Mid(SelDocTypeComboBox.Text, 1, 2) = "OR" Then
                        GoTo DebitEntries
                    End If
                End If
            End If

' Every path for a row ends here: found and not-found members, OR and other types, and
' billing-mode database errors.
NextRow:
            My.Application.DoEvents()
        Next

        ' Billing lists close with one entry that balances them, on the member and G/L account
        ' chosen in the IBL fields.
        If ImportBillingListCheckBox.Checked = True Then
            ' The balancing row shows the member and account typed into the IBL fields; its IDs
            ' come from the labels below.
            sMemCode = Trim(IBLDebitAccountNoTextBox.Text)
            sMemName = Trim(IBLDebitMemberNameTextBox.Text)
            sAcctCode = Trim(IBLDebitAccountCodeTextBox.Text)
            sAcctName = Trim(IBLDebitAccountNameTextBox.Text)
            Dim DataImportRow As DataImportsDataSet.ExcelDataRow
            DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

            ' Once the loop completes, nRowCount is one past the end row, so rows 5 to 200 give a
            ' RowNo of 201. After a cancel, it is the row at which the cancel was seen.
            DataImportRow.RowNo = nRowCount.ToString
            DataImportRow.MemCode = sMemCode
            DataImportRow.MemName = sMemName
            DataImportRow.AccountCode = sAcctCode
            DataImportRow.AccountName = sAcctName
            ' The entry is the running gap from the loop, on the side that is short. For example,
            ' with credits of 5,000 and debits of 800 it is a debit of 4,200, and adding it below
            ' brings debits to 5,000; with debits above credits it is a credit.
            Dim bBalancingDebit As Boolean = dblTotalCredit >= dblTotalDebit
            ' Equal totals take the debit side with an amount of 0, so an import in which no row
            ' was fully matched still ends with a debit row of 0.
            If bBalancingDebit Then
                DataImportRow.Debit = dblDiff
                DataImportRow.Credit = 0
            Else
                DataImportRow.Debit = 0
                DataImportRow.Credit = dblDiff
            End If
            DataImportRow.Status = ""
            ' CInt needs these labels to hold whole numbers; any other text makes it raise an
            ' exception at this point.
            DataImportRow.MemberID = CInt(SelectedMemberIDLabel.Text)
            DataImportRow.AccountID = CInt(SelectedAccountIDLabel.Text)
            DataImportRow.IsDebit = bBalancingDebit
            DataImportRow.IsCredit = Not bBalancingDebit
            ' This is the only G/L entry in billing mode, and it carries no loan, register or
            ' reference data.
            DataImportRow.IsGLEntry = True
            DataImportRow.IsSavingsAcct = False
            DataImportRow.IsLoanAcct = False
            DataImportRow.IsInterestAcct = False
            DataImportRow.LoanAccountID = 0
            DataImportRow.AccountRegID = 0
            DataImportRow.RefNumber = ""

            Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

            ' Keeps the totals in step with the balancing row.
            If bBalancingDebit Then dblTotalDebit += dblDiff Else dblTotalCredit += dblDiff
        Else 'not ImportBillingListCheckBox.Checked
            ' Slot-mode totals are the sums of the ten accumulators. TOTAL rows for G/L slots
            ' leave them unchanged; a checked totals box recomputes its side below. For example,
            ' debit slots of 1,000 and 250 with a credit slot of 1,250 give 1,250 on each side.
            dblTotalDebit = dblDebitAcct1 + dblDebitAcct2 + dblDebitAcct3 + dblDebitAcct4 + dblDebitAcct5
            dblTotalCredit = dblCreditAcct1 + dblCreditAcct2 + dblCreditAcct3 + dblCreditAcct4 + dblCreditAcct5

            ' Account Entry Totals Import (on selection by user)
            If DebitEntriesTotalsCheckBox.Checked = False And CreditEntriesTotalsCheckBox.Checked = False And OneDocPerMemberCheckBox.Checked = False Then

                ' all debit entry accounts and totals
                If SelDebitAcct1ComboBox.SelectedIndex > 0 And Not Trim(DebitAcctCol1TextBox.Text) = "" Then
                    If IsGLDebit1CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        ' Re-selects the slot's account to get its code, name and ID, as in the
                        ' loop. sMemCode and sMemName are blanked because a TOTAL row belongs to
                        ' no member.
                        AccountsComboBox.SelectedIndex = SelDebitAcct1ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = dblDebitAcct1
                        dblCreditAmt = 0
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = True
                        bIsCredit = False
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        ' The RowNo TOTAL sets summary rows apart from numbered sheet rows.
                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' Debit slot 2 books cells as read, so its TOTAL row can net negatives: cells of
                ' 500 and -100 give a total of 400.
                If SelDebitAcct2ComboBox.SelectedIndex > 0 And Not Trim(DebitAcctCol2TextBox.Text) = "" Then
                    If IsGLDebit2CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelDebitAcct2ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = dblDebitAcct2
                        dblCreditAmt = 0
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = True
                        bIsCredit = False
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' Debit slot 3's total row follows slot 2's: dblDebitAcct3 as summed, with any
                ' negative cells already netted in.
                If SelDebitAcct3ComboBox.SelectedIndex > 0 And Not Trim(DebitAcctCol3TextBox.Text) = "" Then
                    If IsGLDebit3CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""

                        AccountsComboBox.SelectedIndex = SelDebitAcct3ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = dblDebitAcct3
                        dblCreditAmt = 0
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = True
                        bIsCredit = False
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' Debit slot 4's total row works the same way, from dblDebitAcct4.
                If SelDebitAcct4ComboBox.SelectedIndex > 0 And Not Trim(DebitAcctCol4TextBox.Text) = "" Then
                    If IsGLDebit4CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelDebitAcct4ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name
                        dblDebitAmt = dblDebitAcct4
                        dblCreditAmt = 0
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = True
                        bIsCredit = False
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' Debit slot 5's total is the last debit TOTAL row, so debit total rows appear in
                ' slot order after all member rows.
                If SelDebitAcct5ComboBox.SelectedIndex > 0 And Not Trim(DebitAcctCol5TextBox.Text) = "" Then
                    If IsGLDebit5CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelDebitAcct5ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name
                        dblDebitAmt = dblDebitAcct5
                        dblCreditAmt = 0
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = True
                        bIsCredit = False
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                'all Credit entry accounts and totals
                If SelCreditAcct1ComboBox.SelectedIndex > 0 And Not Trim(CreditAcctCol1TextBox.Text) = "" Then
                    ' Credit TOTAL rows mirror the debit ones: only G/L credit slots get one, each
                    ' holding the slot's whole credit sum with no member.
                    If IsGLCredit1CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelCreditAcct1ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = 0
                        ' dblCreditAcct1 holds credit slot 1's positive amounts plus the reversed
                        ' negatives of debit slot 1.
                        dblCreditAmt = dblCreditAcct1
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = False
                        bIsCredit = True
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' Credit slot 2's total row uses dblCreditAcct2 as summed, with any negative cells
                ' netted in.
                If SelCreditAcct2ComboBox.SelectedIndex > 0 And Not Trim(CreditAcctCol2TextBox.Text) = "" Then
                    If IsGLCredit2CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelCreditAcct2ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = 0
                        dblCreditAmt = dblCreditAcct2
                        sStatus = ""
                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = False
                        bIsCredit = True
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' Credit slots 3 to 5 add their total rows the same way, after all debit total
                ' rows.
                If SelCreditAcct3ComboBox.SelectedIndex > 0 And Not Trim(CreditAcctCol3TextBox.Text) = "" Then
                    If IsGLCredit3CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelCreditAcct3ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = 0
                        dblCreditAmt = dblCreditAcct3

                        sStatus = ""

                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = False
                        bIsCredit = True

                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                If SelCreditAcct4ComboBox.SelectedIndex > 0 And Not Trim(CreditAcctCol4TextBox.Text) = "" Then
                    If IsGLCredit4CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelCreditAcct4ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = 0
                        dblCreditAmt = dblCreditAcct4

                        sStatus = ""

                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = False
                        bIsCredit = True
                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If

                ' This is the last credit TOTAL row; for CV and WD it belongs to the bank or fund
                ' account when slot 5 is that account and is a G/L slot.
                If SelCreditAcct5ComboBox.SelectedIndex > 0 And Not Trim(CreditAcctCol5TextBox.Text) = "" Then
                    If IsGLCredit5CheckBox.Checked = True Then
                        ' locate excel gl account record using AcctCode
                        Dim gl4Row As AccountsDataSet.gl4Row
                        sMemCode = ""
                        sMemName = ""
                        AccountsComboBox.SelectedIndex = SelCreditAcct5ComboBox.SelectedIndex - 1
                        gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                        sAcctCode = gl4Row.gl4_code
                        sAcctName = gl4Row.gl4_name

                        dblDebitAmt = 0
                        dblCreditAmt = dblCreditAcct5

                        sStatus = ""

                        nMemID = 0
                        nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                        bIsDebit = False
                        bIsCredit = True

                        bIsGLEntry = True
                        bIsSavingsAcct = False
                        bIsLoanAcct = False

                        Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                        DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                        DataImportRow.RowNo = "TOTAL"
                        DataImportRow.MemCode = sMemCode
                        DataImportRow.MemName = sMemName
                        DataImportRow.AccountCode = sAcctCode
                        DataImportRow.AccountName = sAcctName
                        DataImportRow.Debit = dblDebitAmt
                        DataImportRow.Credit = dblCreditAmt
                        DataImportRow.Status = sStatus
                        DataImportRow.MemberID = nMemID
                        DataImportRow.AccountID = nAcctID
                        DataImportRow.IsDebit = bIsDebit
                        DataImportRow.IsCredit = bIsCredit
                        DataImportRow.IsGLEntry = bIsGLEntry
                        DataImportRow.IsSavingsAcct = bIsSavingsAcct
                        DataImportRow.IsLoanAcct = bIsLoanAcct
                        DataImportRow.IsInterestAcct = False

                        Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)
                    End If
                End If
            End If


            ' In debit-totals mode no debit cells were read, so each debit slot N in use gets one
            ' G/L debit row equal to credit slot N's sum, and the debit total becomes the sum of
            ' those rows. Credit slots of 4,000 and 1,000 with debit slots 1 and 2 chosen give
            ' rows of 4,000 and 1,000 and a debit total of 5,000.
            If DebitEntriesTotalsCheckBox.Checked = True Then
                dblTotalDebit = 0
                ' A credit sum with no debit slot at the same number gets no debit row. These rows
                ' are always G/L entries, whatever the slot's G/L box says.
                If SelDebitAcct1ComboBox.SelectedIndex > 0 And dblCreditAcct1 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelDebitAcct1ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = dblCreditAcct1
                    dblCreditAmt = 0

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = True
                    bIsCredit = False
                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    ' The debit total grows only when a row is actually written, so it always
                    ' equals the sum of these debit rows.
                    dblTotalDebit = dblTotalDebit + dblCreditAcct1
                End If

                ' Debit slot 2 is paired with credit slot 2 by number, not by account; the row
                ' books credit slot 2's sum to whatever account debit slot 2 holds.
                If SelDebitAcct2ComboBox.SelectedIndex > 0 And dblCreditAcct2 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelDebitAcct2ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = dblCreditAcct2
                    dblCreditAmt = 0

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = True
                    bIsCredit = False
                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalDebit = dblTotalDebit + dblCreditAcct2
                End If

                ' Debit slot 3 is paired with credit slot 3 in the same way, and a credit sum of 0
                ' adds no row.
                If SelDebitAcct3ComboBox.SelectedIndex > 0 And dblCreditAcct3 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelDebitAcct3ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = dblCreditAcct3
                    dblCreditAmt = 0

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = True
                    bIsCredit = False

                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalDebit = dblTotalDebit + dblCreditAcct3
                End If

                If SelDebitAcct4ComboBox.SelectedIndex > 0 And dblCreditAcct4 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelDebitAcct4ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = dblCreditAcct4
                    dblCreditAmt = 0

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = True
                    bIsCredit = False
                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalDebit = dblTotalDebit + dblCreditAcct4
                End If

                ' Debit slot 5's row, when written, is the last debit total row; for OR it books
                ' to the cash account the validation tied to that slot.
                If SelDebitAcct5ComboBox.SelectedIndex > 0 And dblCreditAcct5 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelDebitAcct5ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = dblCreditAcct5
                    dblCreditAmt = 0

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = True
                    bIsCredit = False

                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalDebit = dblTotalDebit + dblCreditAcct5
                End If
            End If

            ' Calculate new totals
            If CreditEntriesTotalsCheckBox.Checked = True Then
                ' Credit-totals mode mirrors the debit one: credit slot N gets a G/L credit row
                ' equal to debit slot N's sum. With both totals boxes checked, no cells were read
                ' at all, so both totals end at 0 and only NOT FOUND rows exist.
                dblTotalCredit = 0
                If SelCreditAcct1ComboBox.SelectedIndex > 0 And dblDebitAcct1 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelCreditAcct1ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = 0
                    dblCreditAmt = dblDebitAcct1

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = False
                    bIsCredit = True

                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    ' The credit total grows only with written rows, so a debit sum whose credit
                    ' slot is unused stays out of it.
                    dblTotalCredit = dblTotalCredit + dblDebitAcct1
                End If

                ' Credit slot 2 is paired with debit slot 2 by number; the row books debit slot
                ' 2's sum to credit slot 2's account.
                If SelCreditAcct2ComboBox.SelectedIndex > 0 And dblDebitAcct2 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelCreditAcct2ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = 0
                    dblCreditAmt = dblDebitAcct2

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = False
                    bIsCredit = True
                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalCredit = dblTotalCredit + dblDebitAcct2
                End If

                If SelCreditAcct3ComboBox.SelectedIndex > 0 And dblDebitAcct3 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelCreditAcct3ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = 0
                    dblCreditAmt = dblDebitAcct3

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = False
                    bIsCredit = True

                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalCredit = dblTotalCredit + dblDebitAcct3
                End If

                If SelCreditAcct4ComboBox.SelectedIndex > 0 And dblDebitAcct4 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelCreditAcct4ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = 0
                    dblCreditAmt = dblDebitAcct4

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = False
                    bIsCredit = True
                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalCredit = dblTotalCredit + dblDebitAcct4
                End If

                ' Credit slot 5's row closes the credit totals; for CV and WD it books to the bank
                ' or fund account tied to that slot.
                If SelCreditAcct5ComboBox.SelectedIndex > 0 And dblDebitAcct5 <> 0 Then
                    ' locate excel gl account record using AcctCode
                    Dim gl4Row As AccountsDataSet.gl4Row
                    sMemCode = ""
                    sMemName = ""
                    AccountsComboBox.SelectedIndex = SelCreditAcct5ComboBox.SelectedIndex - 1
                    gl4Row = CType(CType(CType(Gl4BindingSource.Current, Data.DataRowView).Row, AccountsDataSet.gl4Row), AccountsDataSet.gl4Row)
                    sAcctCode = gl4Row.gl4_code
                    sAcctName = gl4Row.gl4_name

                    dblDebitAmt = 0
                    dblCreditAmt = dblDebitAcct5

                    sStatus = ""

                    nMemID = 0
                    nAcctID = gl4Row.idgl4  ' get idAccnt on the gl4 table
                    bIsDebit = False
                    bIsCredit = True

                    bIsGLEntry = True
                    bIsSavingsAcct = False
                    bIsLoanAcct = False

                    Dim DataImportRow As DataImportsDataSet.ExcelDataRow
                    DataImportRow = Me.DataImportsDataSet.ExcelData.NewExcelDataRow

                    DataImportRow.RowNo = "TOTAL"
                    DataImportRow.MemCode = sMemCode
                    DataImportRow.MemName = sMemName
                    DataImportRow.AccountCode = sAcctCode
                    DataImportRow.AccountName = sAcctName
                    DataImportRow.Debit = dblDebitAmt
                    DataImportRow.Credit = dblCreditAmt
                    DataImportRow.Status = sStatus
                    DataImportRow.MemberID = nMemID
                    DataImportRow.AccountID = nAcctID
                    DataImportRow.IsDebit = bIsDebit
                    DataImportRow.IsCredit = bIsCredit
                    DataImportRow.IsGLEntry = bIsGLEntry
                    DataImportRow.IsSavingsAcct = bIsSavingsAcct
                    DataImportRow.IsLoanAcct = bIsLoanAcct
                    DataImportRow.IsInterestAcct = False

                    Me.DataImportsDataSet.ExcelData.Rows.Add(DataImportRow)

                    dblTotalCredit = dblTotalCredit + dblDebitAcct5
                End If
            End If
        End If 'ImportBillingListCheckBox.Checked

        ' The final difference is signed: a debit of 10,000 against a credit of 9,750 shows
        ' 250.00, and the reverse shows -250.00. In billing mode the balancing row makes it 0; for
        ' example, debits of 3,000 and credits of 1,200 get a credit row of 1,800, bringing both
        ' sides to 3,000.
        dblDiff = dblTotalDebit - dblTotalCredit
        ' N2 formats with two decimals and the culture's group separator, for example 1,234.50.
        TotalDebitTextBox.Text = Format(dblTotalDebit, "N2")
        TotalCreditTextBox.Text = Format(dblTotalCredit, "N2")
        DiffTextBox.Text = Format(dblDiff, "N2")
        MembersCountLabel.Text = Format(nMemberCtr, "N0")

        ' AcceptChanges marks every imported row Unchanged before the adapter's Update runs.
        Me.DataImportsDataSet.AcceptChanges()
        ExcelDataTableAdapter.Update(Me.DataImportsDataSet)

        ' Rebinding shows the finished table in ImportDataGridView now that the loop has stopped
        ' adding rows.
        ExcelDataBindingSource.ResetBindings(False)
        ImportDataGridView.DataSource = ExcelDataBindingSource
        ImportDataGridView.Refresh()

        My.Application.DoEvents()

        ' Closes the active workbook without saving and quits Excel; the sheet was only read,
        ' never written.
        appXL.ActiveWorkbook.Close(False)
        appXL.Quit()
        appXL = Nothing

        ' A cancelled run keeps the rows read so far plus the closing rows and shows no completion
        ' message. The status label keeps its last percentage text.
        If mbCancel = True Then
            ImportDataGridView.Focus()
        Else
            AppStatusLabel.Text = "Importing completed!"
            ' In process-all mode the success message is left out, so no modal box waits for a
            ' click.
            If Not mbProcessAllMode Then
                MsgBox("Import completed successfully!", MsgBoxStyle.Information)
            End If

            ImportDataGridView.Focus()
            AppStatusLabel.Text = "Ready"
        End If
        ' Restores the state changed before the loop: the progress bar is reset and hidden, both
        ' flags are cleared and every action button is enabled again.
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

        My.Application.DoEvents()

        ' Only rows with MEMBER NOT FOUND or NOT FOUND status are counted, not G/L ACCOUNT NOT
        ' FOUND. The warning appears after the buttons are re-enabled, and it sets
        ' mbStopProcessAllMode.
        If mnCntNotFound > 0 Then
            MsgBox("New Member Codes Found!" & vbCrLf & vbCrLf & "You must ADD this new members to Citrus System first!" & vbCrLf & "Note:  Those records with Status = NOT FOUND", MsgBoxStyle.Exclamation)
            mbStopProcessAllMode = True
        End If

    End Sub


End Class
