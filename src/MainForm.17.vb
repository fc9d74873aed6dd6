' Posts imported spreadsheet rows from the import dataset into the accounting tables over one
' MySQL connection. For each row it writes a transaction header, one detail line, and a link from
' each member detail to that member's account register or loan record. Commands are prepared once
' with typed parameters and reused for every row; header ids, detail ids and document numbers pass
' between them through local variables, so each insert must run before the link that needs its id.
' Headers are either one shared header written before the loop or one per member, written when the
' member code changes. Each row's Status column records progress so rows already marked OK or NOT
' FOUND are skipped on a rerun, and a posted-members log records which header each member went to.
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Database errors show the message, close the connection, clear mbProcessing and leave the
    ''' loop through Exit For or GoTo postingdone, so the method never throws them. Statements run
    ''' one by one with no surrounding database transaction, so rows inserted before an error remain
    ''' in the database. The Status column is what keeps a rerun from posting them twice.
    ''' </summary>
    Private Sub ButtonUpdateCorrectAcctRefs_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cn As New MySqlConnection
        Dim trancmd, tranacctregcmd, trandetcmd, trandetaccountcmd, trandetloancmd As MySqlCommand
        Dim tranexpcmd, explanationcmd, trancollectorcmd, tranmodepayloancmd As MySqlCommand
        Dim docnumcmd, docnumusedcmd As MySqlCommand
        Dim ts As Integer

        ' The connection string comes from application settings, and the connection is opened only
        ' after both confirmation checks, so returning early never leaves it open.
        cn.ConnectionString = My.Settings.citrussldbConnectionString

        Dim r, idx As Integer
        Dim lngRowsCount, lngMemberID As Integer
        Dim lngAcctID As Integer
        Dim lngTransDetID, lngloanacctrefID As Integer
        Dim m As DataImportsDataSet.ExcelDataRow
        Dim ar As AcctRegsDataSet.account_registerRow
        Dim lngAcctRegID As Integer
        Dim lngAcctDocNum As Integer
        Dim lngEndRowsCount, lngTranDocType As Integer
        Dim sCurrentMember As String
        Dim iProgressPercentage As Integer

        Dim lng_idproject As Integer = 0
        ' The project id comes from the combo's SelectedValue; 0 is taken as no project chosen and
        ' ends the handler before anything is changed.
        lng_idproject = SelProjectComboBox.SelectedValue
        If lng_idproject = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Return
        End If

        ' DefaultButton2 makes No the default, so pressing Enter on this prompt cancels the run.
        If MsgBox("Please make sure to Backup Your Citrus System Database!" & vbCrLf & "This will ensure Data Restore later when necessary." & vbCrLf & vbCrLf & _
                  "Continue processing to update account refs. now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Return

        AppStatusLabel.Text = "Processing Account Refs..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' DoEvents lets the status label and progress bar repaint before the long work starts, and
        ' lets queued UI events run, so a form flag such as mbCancel can change between rows.
        My.Application.DoEvents()

        Dim trancmdtext As String
        Dim lng_tran_DocNum As Integer
        Dim lng_cashdeposit As Integer
        Dim dAmount As Double
        Dim strMemCode As String = ""
        Dim strMemName As String = ""

        lng_idproject = SelProjectComboBox.SelectedValue
        lngAcctDocNum = 0
        lng_tran_DocNum = 0
        ' Document number and type for headers come from the selection combos. In per-member mode
        ' lng_tran_DocNum is advanced after each header, and 0 means no number is left.
        lng_tran_DocNum = SelDocNumComboBox.SelectedValue
        lngTranDocType = SelDocTypeComboBox.SelectedValue
        r = 0
        strMemCode = ""
        strMemName = ""
        lngRowsCount = 0
        idx = 0
        sCurrentMember = ""

        ' The posted-members log is emptied and its grid detached before posting, so afterwards it
        ' lists only members handled in this run; the grid is bound again at the end.
        ExcelPostedDataSet.Clear()
        ExcelPostedDataSet.AcceptChanges()
        ExcelPostedTableAdapter.Update(ExcelPostedDataSet)
        ExcelPostedBindingSource.ResetBindings(False)
        MembersDataGridView.DataSource = Nothing
        MembersDataGridView.Refresh()
        My.Application.DoEvents()

        cn.Open()

        '-- 5 ---- loans
        trancmdtext = "INSERT INTO loan (idproject, iddoc_num, idgl4, idclient, idusers, idmodepayment, released, posted, " & _
                    "doc_date, date_granted, first_paydate, maturity, date_created) " & _
                    "VALUES (@idproject, @iddoc_num, @idgl4, @idclient, @idusers, @idmodepayment, 1, 1, " & _
                    "@doc_date, @date_granted, @first_paydate, @maturity, @date_created); SELECT LAST_INSERT_ID();"
        ' Creates a loan record already flagged released and posted. The trailing SELECT
        ' LAST_INSERT_ID() makes ExecuteScalar return the new idloan, which is later linked to the
        ' detail line.
        tranmodepayloancmd = New MySqlCommand(trancmdtext, cn)
        tranmodepayloancmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        tranmodepayloancmd.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        tranmodepayloancmd.Parameters.Add("@idgl4", MySqlDbType.Int32)
        tranmodepayloancmd.Parameters.Add("@idclient", MySqlDbType.Int32)
        tranmodepayloancmd.Parameters.Add("@idusers", MySqlDbType.Int32)
        tranmodepayloancmd.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        tranmodepayloancmd.Parameters.Add("@doc_date", MySqlDbType.Date)
        tranmodepayloancmd.Parameters.Add("@date_granted", MySqlDbType.Date)
        tranmodepayloancmd.Parameters.Add("@first_paydate", MySqlDbType.Date)
        tranmodepayloancmd.Parameters.Add("@maturity", MySqlDbType.Date)
        tranmodepayloancmd.Parameters.Add("@date_created", MySqlDbType.DateTime)

        '-- 6 ---- account register
        trancmdtext = "INSERT INTO account_register (idproject, iddoc_num, doc_date, idgl4, idclient, idusers, sched_payment, idmodepayment, " & _
                    "posted, forwarded, closed, date_created, forward_balance) " & _
                    "VALUES (@idproject, @iddoc_num, @doc_date, @idgl4, @idclient, @idusers, 0, @idmodepayment, 1, 0, 0, @date_created, 0); SELECT LAST_INSERT_ID();"
        ' Creates an account register already posted, with zero scheduled payment and forward
        ' balance and not forwarded or closed. ExecuteScalar returns the new register id through
        ' LAST_INSERT_ID.
        tranacctregcmd = New MySqlCommand(trancmdtext, cn)
        tranacctregcmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        tranacctregcmd.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        tranacctregcmd.Parameters.Add("@doc_date", MySqlDbType.Date)
        tranacctregcmd.Parameters.Add("@idgl4", MySqlDbType.Int32)
        tranacctregcmd.Parameters.Add("@idclient", MySqlDbType.Int32)
        tranacctregcmd.Parameters.Add("@idusers", MySqlDbType.Int32)
        tranacctregcmd.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        tranacctregcmd.Parameters.Add("@date_created", MySqlDbType.DateTime)

        '-- an unused document number of a type (AR or LA) for the project, and marking it used
        trancmdtext = "SELECT iddoc_num FROM doc_num WHERE iddoc_type = (SELECT iddoc_type FROM doc_type WHERE doc_type = @doc_type) " & _
                      "and idproject = @idproject and not used LIMIT 1"
        ' Picks one unused doc_num row of the named type (AR for registers, LA for loans) for the
        ' project. When none exists ExecuteScalar returns nothing, which Convert.ToInt32 turns
        ' into 0, the value the callers test for.
        docnumcmd = New MySqlCommand(trancmdtext, cn)
        docnumcmd.Parameters.Add("@doc_type", MySqlDbType.VarChar)
        docnumcmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        trancmdtext = "UPDATE doc_num SET used = 1 WHERE iddoc_num = @iddoc_num"
        ' Marks a chosen number used. It runs only after the register or loan insert succeeds, so
        ' a failed insert leaves the number free for a later run.
        docnumusedcmd = New MySqlCommand(trancmdtext, cn)
        docnumusedcmd.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        '-- 13 ---tran
        trancmdtext = "INSERT INTO tran (idproject, iddoc_num, idusers, iddoc_type, doc_date, cancelled, posted, date_created) " & _
                      "VALUES (@idproject, @iddoc_num, @idusers, @iddoc_type, @doc_date, @cancelled, @posted, @date_created); SELECT LAST_INSERT_ID();"
        ' Header insert shared by both modes. Its returned id, kept in ts, is the idtran that
        ' every detail, collector and explanation row refers to.
        trancmd = New MySqlCommand(trancmdtext, cn)
        trancmd.Parameters.Add("@idproject", MySqlDbType.Int32)
        trancmd.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        trancmd.Parameters.Add("@idusers", MySqlDbType.Int32)
        trancmd.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        trancmd.Parameters.Add("@doc_date", MySqlDbType.Date)
        trancmd.Parameters.Add("@cancelled", MySqlDbType.Bit)
        trancmd.Parameters.Add("@posted", MySqlDbType.Bit)
        trancmd.Parameters.Add("@date_created", MySqlDbType.DateTime)

        ' Shared-header mode writes one header now, with the form's document date and selected
        ' number, and ts keeps that id for the whole loop. A failure here skips the loop entirely
        ' via postingdone.
        If OneDocPerMemberCheckBox.Checked = False Then
            trancmd.Parameters("@idproject").Value = lng_idproject
            trancmd.Parameters("@iddoc_num").Value = lng_tran_DocNum
            trancmd.Parameters("@idusers").Value = giUserID
            trancmd.Parameters("@iddoc_type").Value = lngTranDocType
            trancmd.Parameters("@doc_date").Value = DocDateTimePicker.Value
            trancmd.Parameters("@cancelled").Value = 0
            trancmd.Parameters("@posted").Value = 1
            trancmd.Parameters("@date_created").Value = Now
            Try
                ts = Convert.ToInt32(trancmd.ExecuteScalar())
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                cn.Close()
                mbProcessing = False
                GoTo postingdone
            End Try

            ' The adapter's Update is handed the number just used. The doc_num table is then
            ' refilled for this project, type and number, so the bound document-number list
            ' reflects the header just written.
            Doc_numTableAdapter.Update(lng_tran_DocNum)
            'save changes to doc_num dataset
            Doc_numTableAdapter.Fill(Me.DocNumDataSet.doc_num, lng_idproject, lngTranDocType, lng_tran_DocNum)
            Doc_numBindingSource.ResetCurrentItem()
            My.Application.DoEvents()
        End If

        '-- 12 ----Trandet
        trancmdtext = "INSERT INTO trandet (idtran, idgl4, idclient, debit, credit) VALUES (@idtran, @idgl4, @idclient, @debit, @credit); SELECT LAST_INSERT_ID();"
        ' The detail insert returns its own id, which the account-register and loan link commands
        ' take as idtrandet.
        trandetcmd = New MySqlCommand(trancmdtext, cn)
        trandetcmd.Parameters.Add("@idtran", MySqlDbType.Int32)
        trandetcmd.Parameters.Add("@idgl4", MySqlDbType.Int32)
        trandetcmd.Parameters.Add("@idclient", MySqlDbType.Int32)
        trandetcmd.Parameters.Add("@debit", MySqlDbType.Double)
        trandetcmd.Parameters.Add("@credit", MySqlDbType.Double)

        '-- 11 ----trandet_account
        trancmdtext = "INSERT INTO trandet_account (idtrandet, idaccount_register) VALUES (@idtrandet, @idaccount_register); "
        ' trandet_account and trandet_loan tie one detail line to a register or a loan. They
        ' return no value, so ExecuteScalar only serves to run them.
        trandetaccountcmd = New MySqlCommand(trancmdtext, cn)
        trandetaccountcmd.Parameters.Add("@idtrandet", MySqlDbType.Int32)
        trandetaccountcmd.Parameters.Add("@idaccount_register", MySqlDbType.Int32)

        '-- 10 ----trandet_loan
        trancmdtext = "INSERT INTO trandet_loan (idtrandet, idloan) VALUES (@idtrandet, @idloan); "
        trandetloancmd = New MySqlCommand(trancmdtext, cn)
        trandetloancmd.Parameters.Add("@idtrandet", MySqlDbType.Int32)
        trandetloancmd.Parameters.Add("@idloan", MySqlDbType.Int32)

        '-- 9 ---tran_collector
        trancmdtext = "INSERT INTO tran_collector (idtran, idcollector) VALUES (@idtran, @idcollector); "
        ' A collector link is written per header, and only when a collector is selected; a
        ' SelectedIndex of -1 means none.
        trancollectorcmd = New MySqlCommand(trancmdtext, cn)
        trancollectorcmd.Parameters.Add("@idtran", MySqlDbType.Int32)
        trancollectorcmd.Parameters.Add("@idcollector", MySqlDbType.Int32)

        '-- 8 ---explanation
        trancmdtext = "INSERT INTO explanation (idtran, explanation) VALUES (@idtran, @explanation); SELECT LAST_INSERT_ID();"
        ' The explanation text goes into its own table, and the id returned here is then linked to
        ' the header through tran_explanation. lngTransDetID holds that id until the link is
        ' written.
        explanationcmd = New MySqlCommand(trancmdtext, cn)
        explanationcmd.Parameters.Add("@idtran", MySqlDbType.Int32)
        explanationcmd.Parameters.Add("@explanation", MySqlDbType.VarChar)

        '-- 7 ---tran_explanation
        trancmdtext = "INSERT INTO tran_explanation (idtran, idexplanation) VALUES (@idtran, @idexplanation); "
        tranexpcmd = New MySqlCommand(trancmdtext, cn)
        tranexpcmd.Parameters.Add("@idtran", MySqlDbType.Int32)
        tranexpcmd.Parameters.Add("@idexplanation", MySqlDbType.Int32)

        ' In shared-header mode the collector and the text-box explanation are attached once to
        ' the single header, before any row is posted.
        If OneDocPerMemberCheckBox.Checked = False Then
            If SelCollectorComboBox.SelectedIndex >= 0 Then
                trancollectorcmd.Parameters("@idtran").Value = ts
                trancollectorcmd.Parameters("@idcollector").Value = SelCollectorComboBox.SelectedValue
                Try
                    trancollectorcmd.ExecuteScalar()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    cn.Close()
                    mbProcessing = False
                    GoTo postingdone
                End Try
            End If
            If Trim(ExplanationTextBox.Text) <> "" Then
                explanationcmd.Parameters("@idtran").Value = ts
                explanationcmd.Parameters("@explanation").Value = ExplanationTextBox.Text
                Try
                    lngTransDetID = Convert.ToInt32(explanationcmd.ExecuteScalar())
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    cn.Close()
                    mbProcessing = False
                    GoTo postingdone
                End Try
                tranexpcmd.Parameters("@idtran").Value = ts
                tranexpcmd.Parameters("@idexplanation").Value = lngTransDetID
                Try
                    tranexpcmd.ExecuteScalar()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    cn.Close()
                    mbProcessing = False
                    GoTo postingdone
                End Try
            End If
        End If

        ' Rows are walked through the binding source, so the bound view's order applies. Current
        ' is advanced only by MoveNext at nxtrec, so every path that continues the loop must pass
        ' through nxtrec or the same row would be read again.
        lngRowsCount = ExcelDataBindingSource.Count
        If lngRowsCount > 0 Then
            ExcelDataBindingSource.MoveFirst()
        End If
        lngEndRowsCount = lngRowsCount - 1

        idx = 0
        Dim intForLoop As Integer

        For intForLoop = idx To lngEndRowsCount
            If lngEndRowsCount = 0 Then
                iProgressPercentage = 100
            Else
                ' Progress is the loop index over the last index. With five rows the last index is
                ' 4, and index 2 shows Int(2 / 4 * 100) = 50%. A single row has last index 0,
                ' which would divide by zero, hence the fixed 100. With no rows the last index is
                ' -1 and the loop never runs.
                iProgressPercentage = Int(intForLoop / lngEndRowsCount * 100)
            End If

            AppStatusLabel.Text = "Posting...  " & iProgressPercentage & "%"
            ' The step is the gap from the bar's current value, so PerformStep lands exactly on
            ' the computed percentage. For example, a bar at 25 gets a step of 25 to reach 50.
            AppProgressBar.Step = iProgressPercentage - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()

            ' Cancel is checked before the current row is touched. Rows already processed keep
            ' their new status, and the remaining rows stay pending for a rerun.
            If mbCancel = True Then
                Exit For
            End If

            ' m is the typed import row under the current position. Assigning m.Status changes the
            ' import dataset in memory, which is saved at postingdone.
            m = CType(ExcelDataBindingSource.Current, DataRowView).Row

            ' OK marks rows already posted, in an earlier run or earlier in this one. NOT FOUND
            ' marks rows not matched to a member or account. Neither kind is written.
            If m.Status = "OK" Then
                GoTo nxtrec
            End If
            If m.Status = "NOT FOUND" Then
                GoTo nxtrec
            End If

            ' The TOTAL row bypasses the member-change step. It never opens a header and is
            ' written as a detail line, with no client, under whatever header is current.
            If m.RowNo = "TOTAL" Then GoTo dotrandet

            ' In schedule-amount mode the row only triggers a lookup of the member's account
            ' register for this project and account, then moves on. Its status is left as it was,
            ' so the row is not posted and stays pending.
            If UpdateARSchedAmtCheckBox.Checked = True Then
                lngMemberID = m.MemberID
                lngAcctID = m.AccountID
                dAmount = m.Debit

                Account_registerTableAdapter.Fill(Me.AcctRegsDataSet.account_register, lng_idproject, lngAcctID, lngMemberID)
                If Account_registerBindingSource.Count > 0 Then
                    ar = CType(Account_registerBindingSource.Current, DataRowView).Row
                    lngAcctRegID = ar.idaccount_register
                    Try
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        Exit For
                    End Try
                End If
                GoTo nxtrec
            End If

            ' A new header is opened when the member code differs from the previous row's, so rows
            ' of one member must be adjacent. A member split across the sheet gets a header and a
            ' log entry for each separate run of rows. In shared-header mode only the log entry is
            ' added, always pointing at the same ts.
            If sCurrentMember <> m.MemCode Then
                If OneDocPerMemberCheckBox.Checked = True Then
                    ' With no document number left the run stops here. Rows before this member are
                    ' already posted and marked OK.
                    If lng_tran_DocNum = 0 Then
                        MsgBox("No more Document Number to use!  You must issue additional Document Numbers." & vbCrLf & _
                               "Please login to CITRUS S/L System, go to Setup menu - Document Issuance.", 48)
                        mbProcessing = False
                        Exit For
                    End If

                    'starting transaction

                    '-- 13 ---tran
                    trancmd.Parameters("@idproject").Value = lng_idproject
                    ' The per-member header reuses the prepared header command. Its date comes
                    ' from the row's TxnDate column when that option is ticked, otherwise from the
                    ' form's date picker.
                    trancmd.Parameters("@iddoc_num").Value = lng_tran_DocNum
                    trancmd.Parameters("@idusers").Value = giUserID
                    trancmd.Parameters("@iddoc_type").Value = lngTranDocType
                    If UseTxnDateColCheckBox.Checked = True Then
                        trancmd.Parameters("@doc_date").Value = m.TxnDate
                    Else
                        trancmd.Parameters("@doc_date").Value = DocDateTimePicker.Value
                    End If
                    trancmd.Parameters("@cancelled").Value = 0
                    trancmd.Parameters("@posted").Value = 1
                    trancmd.Parameters("@date_created").Value = Now
                    Try
                        ts = Convert.ToInt32(trancmd.ExecuteScalar())
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        Exit For
                    End Try


                    If SelCollectorComboBox.SelectedIndex >= 0 Then
                        trancollectorcmd.Parameters("@idtran").Value = ts
                        trancollectorcmd.Parameters("@idcollector").Value = SelCollectorComboBox.SelectedValue
                        Try
                            trancollectorcmd.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If
                    ' Both explanations can be written for one header: the row's Explanation
                    ' column when that option is ticked, and the text-box text when it is not
                    ' blank. Each becomes a separate explanation row linked to the same header.
                    If UseTxnExpColCheckBox.Checked = True Then
                        explanationcmd.Parameters("@idtran").Value = ts
                        explanationcmd.Parameters("@explanation").Value = m.Explanation
                        Try
                            lngTransDetID = Convert.ToInt32(explanationcmd.ExecuteScalar())
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try

                        tranexpcmd.Parameters("@idtran").Value = ts
                        tranexpcmd.Parameters("@idexplanation").Value = lngTransDetID
                        Try
                            tranexpcmd.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If
                    If Trim(ExplanationTextBox.Text) <> "" Then
                        explanationcmd.Parameters("@idtran").Value = ts
                        explanationcmd.Parameters("@explanation").Value = ExplanationTextBox.Text
                        Try
                            lngTransDetID = Convert.ToInt32(explanationcmd.ExecuteScalar())
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                        tranexpcmd.Parameters("@idtran").Value = ts
                        tranexpcmd.Parameters("@idexplanation").Value = lngTransDetID
                        Try
                            tranexpcmd.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If

                    ' After a header is written, the document list is refilled and the combo's
                    ' first entry becomes the next number. An empty list sets the number to 0,
                    ' which ends the run at the next member change.
                    Doc_numTableAdapter.Update(lng_tran_DocNum)
                    'save changes to doc_num dataset
                    Doc_numTableAdapter.Fill(Me.DocNumDataSet.doc_num, lng_idproject, lngTranDocType, lng_tran_DocNum)
                    Doc_numBindingSource.ResetCurrentItem()

                    If SelDocNumComboBox.Items.Count > 0 Then
                        SelDocNumComboBox.SelectedIndex = 0
                        lng_tran_DocNum = SelDocNumComboBox.SelectedValue
                    Else
                        lng_tran_DocNum = 0
                    End If

                End If

                Dim NewRowNext As ExcelPostedDataSet.ExcelPostedRow
                ' Each new header adds one log row holding the sheet row number, member code,
                ' member name and header id. The display after the loop reads TransID from the
                ' current log row.
                NewRowNext = ExcelPostedDataSet.ExcelPosted.NewExcelPostedRow()
                NewRowNext.RowNo = m.RowNo
                NewRowNext.MemCode = m.MemCode
                NewRowNext.MemName = m.MemName
                NewRowNext.TransID = ts
                ExcelPostedDataSet.ExcelPosted.Rows.Add(NewRowNext)

                ' Remembering the member code here sends later rows of the same member straight to
                ' the detail step, without a new header.
                sCurrentMember = m.MemCode
            End If

dotrandet:
            ' A CANCELLED row is marked OK without a detail line, so a rerun passes over it; any
            ' header opened for it just above remains.
            If m.Status = "CANCELLED" Then
                m.Status = "OK"
                GoTo nxtrec
            End If

            '-- 12 ----Trandet
            trandetcmd.Parameters("@idtran").Value = ts
            ' idclient is set to null for the TOTAL row and for GL entries, so only member rows
            ' carry a client on the detail line.
            trandetcmd.Parameters("@idgl4").Value = m.AccountID
            If m.RowNo = "TOTAL" Then
                trandetcmd.Parameters("@idclient").Value = DBNull.Value
            Else
                If m.IsGLEntry Then
                    trandetcmd.Parameters("@idclient").Value = DBNull.Value
                Else
                    trandetcmd.Parameters("@idclient").Value = m.MemberID
                End If
            End If

            ' Debit or credit is chosen from the row's flags, and the other column is written as
            ' zero. For example, a credit row of 250 is stored as debit 0 and credit 250.
            If m.IsDebit Then
                trandetcmd.Parameters("@debit").Value = m.Debit
                trandetcmd.Parameters("@credit").Value = 0
            End If
            If m.IsCredit Then
                trandetcmd.Parameters("@debit").Value = 0
                trandetcmd.Parameters("@credit").Value = m.Credit
            End If

            Try
                lngTransDetID = Convert.ToInt32(trandetcmd.ExecuteScalar())
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                cn.Close()
                mbProcessing = False
                Exit For
            End Try

            ' A TOTAL row needs no register or loan link, so it is marked OK right after its
            ' detail line.
            If m.RowNo = "TOTAL" Then
                m.Status = "OK"
                GoTo nxtrec
            End If

            If Not m.IsGLEntry Then

                ' Savings rows link to an account register. With the time-deposit option ticked
                ' the lookup is skipped and a new register is always created. Otherwise an
                ' existing register for project, account and member is reused, taken from the
                ' binding source's current row.
                If m.IsSavingsAcct Then
                    lngMemberID = m.MemberID
                    lngAcctID = m.AccountID

                    If TimeDepositBegBalTxnCheckBox.Checked = True Then
                    Else
                        Account_registerTableAdapter.Fill(Me.AcctRegsDataSet.account_register, lng_idproject, lngAcctID, lngMemberID)
                        If Account_registerBindingSource.Count > 0 Then
                            ar = CType(Account_registerBindingSource.Current, DataRowView).Row
                            lngAcctRegID = ar.idaccount_register
                            GoTo linkaracct
                        End If
                    End If
doaracct1:
                    Try
                        docnumcmd.Parameters("@doc_type").Value = "AR"
                        docnumcmd.Parameters("@idproject").Value = lng_idproject
                        lngAcctDocNum = Convert.ToInt32(docnumcmd.ExecuteScalar())
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        Exit For
                    End Try
                    ' With no AR number available the user is told, and after OK the lookup runs
                    ' again. This repeats until a number becomes available or the query fails.
                    If lngAcctDocNum = 0 Then
                        MsgBox("Please Issue Document Numbers for Account Register!" & vbCrLf & _
                                   "Click OK button or Press Enter key to continue.")
                        GoTo doaracct1
                    End If

                    '-- 6 ---- account register
                    tranacctregcmd.Parameters("@idproject").Value = lng_idproject
                    ' The new register is dated with today's date rather than the document date,
                    ' and its mode of payment comes from lng_cashdeposit.
                    tranacctregcmd.Parameters("@iddoc_num").Value = lngAcctDocNum
                    tranacctregcmd.Parameters("@doc_date").Value = Now.Date
                    tranacctregcmd.Parameters("@idgl4").Value = lngAcctID
                    tranacctregcmd.Parameters("@idclient").Value = lngMemberID
                    tranacctregcmd.Parameters("@idusers").Value = giUserID
                    tranacctregcmd.Parameters("@idmodepayment").Value = lng_cashdeposit
                    tranacctregcmd.Parameters("@date_created").Value = Now
                    Try
                        lngAcctRegID = Convert.ToInt32(tranacctregcmd.ExecuteScalar())
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        Exit For
                    End Try

                    Try
                        docnumusedcmd.Parameters("@iddoc_num").Value = lngAcctDocNum
                        docnumusedcmd.ExecuteNonQuery()
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        cn.Close()
                        mbProcessing = False
                        Exit For
                    End Try

linkaracct:
                    ' The link is written only when a register id is known; lngAcctRegID holds the
                    ' id from the lookup or the insert above.
                    If lngAcctRegID > 0 Then
                        trandetaccountcmd.Parameters("@idtrandet").Value = lngTransDetID
                        trandetaccountcmd.Parameters("@idaccount_register").Value = lngAcctRegID
                        Try
                            trandetaccountcmd.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If
                End If
                ' Loan rows link to an existing loan for project, account and member. The first
                ' loan's id is the default, then the first loan in bound order whose date_granted
                ' is on or before the form's document date replaces it. Example: loan A granted
                ' day 20 and loan B granted day 5, listed in that order, with document date day
                ' 10: A fails the test and B is chosen. If every grant date is later, the default
                ' stays.
                If m.IsLoanAcct Then
                    lngloanacctrefID = 0
                    lngMemberID = m.MemberID
                    lngAcctID = m.AccountID

                    LoanTableAdapter.Fill(Me.LoanRefNoDataSet.loan, lng_idproject, lngAcctID, lngMemberID)
                    If LoanBindingSource.Count > 0 Then
                        Dim loanrow As LoanRefNoDataSet.loanRow
                        loanrow = CType(LoanBindingSource.Current, DataRowView).Row
                        lngloanacctrefID = loanrow.idloan

                        Dim dr As DataRow
                        Dim drv As DataRowView

                        '~BEGIN use program loan date to get correct ref no
                        For Each drv In LoanBindingSource
                            dr = drv.Row
                            If DocDateTimePicker.Value >= dr("date_granted") Then
                                lngloanacctrefID = dr("idloan")
                                Exit For
                            End If
                        Next
                        '~END use program loan date to get correct ref no

                    Else
                        ' With no loan found, the row is counted in r and a new loan is created
                        ' under an LA number. It uses the document date for document, grant and
                        ' first-payment dates and today's date as maturity. The LOAN NOT FOUND
                        ' status is later replaced by OK at markok, since the detail line already
                        ' exists.
                        m.Status = "LOAN NOT FOUND"
                        r = r + 1
dolnacct1:
                        Try
                            docnumcmd.Parameters("@doc_type").Value = "LA"
                            docnumcmd.Parameters("@idproject").Value = lng_idproject
                            lngAcctDocNum = Convert.ToInt32(docnumcmd.ExecuteScalar())
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                        If lngAcctDocNum = 0 Then
                            MsgBox("Please Issue Document Numbers for Loan Application!" & vbCrLf & _
                                           "Click OK button or Press Enter key to continue.")
                            GoTo dolnacct1
                        End If

                        '-- 5 ---- LOANS
                        tranmodepayloancmd.Parameters("@idproject").Value = lng_idproject
                        tranmodepayloancmd.Parameters("@iddoc_num").Value = lngAcctDocNum
                        tranmodepayloancmd.Parameters("@idgl4").Value = lngAcctID
                        tranmodepayloancmd.Parameters("@idclient").Value = lngMemberID
                        tranmodepayloancmd.Parameters("@idusers").Value = giUserID
                        tranmodepayloancmd.Parameters("@idmodepayment").Value = lng_cashdeposit
                        tranmodepayloancmd.Parameters("@doc_date").Value = DocDateTimePicker.Value
                        tranmodepayloancmd.Parameters("@date_granted").Value = DocDateTimePicker.Value
                        tranmodepayloancmd.Parameters("@first_paydate").Value = DocDateTimePicker.Value
                        tranmodepayloancmd.Parameters("@maturity").Value = Now.Date
                        tranmodepayloancmd.Parameters("@date_created").Value = Now
                        Try
                            lngloanacctrefID = Convert.ToInt32(tranmodepayloancmd.ExecuteScalar())
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try

                        Try
                            docnumusedcmd.Parameters("@iddoc_num").Value = lngAcctDocNum
                            docnumusedcmd.ExecuteNonQuery()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If

                    ' The link is written only when a loan was found or created; 0 means neither
                    ' happened.
                    If lngloanacctrefID > 0 Then
                        trandetloancmd.Parameters("@idtrandet").Value = lngTransDetID
                        trandetloancmd.Parameters("@idloan").Value = lngloanacctrefID
                        Try
                            trandetloancmd.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try

                    End If
                End If

                ' Interest rows are matched to a loan through the row's LoanAccountID rather than
                ' AccountID, with the same date rule as loan rows. No loan is ever created for
                ' them.
                If m.IsInterestAcct Then
                    lngloanacctrefID = 0
                    lngMemberID = m.MemberID
                    lngAcctID = m.LoanAccountID

                    ' A zero loan account leaves nothing to match. The row is counted in r and
                    ' still marked OK, because its detail line is already written.
                    If lngAcctID = 0 Then
                        m.Status = "LOAN NOT FOUND"
                        r = r + 1
                        GoTo markok
                    End If

                    LoanTableAdapter.Fill(Me.LoanRefNoDataSet.loan, lng_idproject, lngAcctID, lngMemberID)
                    If LoanBindingSource.Count > 0 Then
                        Dim loanrow As LoanRefNoDataSet.loanRow
                        loanrow = CType(LoanBindingSource.Current, DataRowView).Row
                        lngloanacctrefID = loanrow.idloan

                        Dim dr As DataRow
                        Dim drv As DataRowView

                        '~BEGIN use program loan date to get correct ref no
                        For Each drv In LoanBindingSource
                            dr = drv.Row
                            If DocDateTimePicker.Value >= dr("date_granted") Then
                                lngloanacctrefID = dr("idloan")
                                Exit For
                            End If
                        Next
                        '~END use program loan date to get correct ref no

                    Else
                        m.Status = "LOAN NOT FOUND"
                        r = r + 1
                        ' The detail line is already written, so the row is still marked OK below
                        ' and a rerun does not post it again.
                        GoTo markok
                    End If

                    If lngloanacctrefID > 0 Then
                        trandetloancmd.Parameters("@idtrandet").Value = lngTransDetID
                        trandetloancmd.Parameters("@idloan").Value = lngloanacctrefID
                        Try
                            trandetloancmd.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            cn.Close()
                            mbProcessing = False
                            Exit For
                        End Try

                    End If
                End If
            End If
markok:
            ' Reaching this label means the row's detail line and any links were written, so it is
            ' marked OK and a rerun skips it. Rows that leave by Exit For keep their earlier
            ' status.
            m.Status = "OK"
nxtrec:
            ExcelDataBindingSource.MoveNext()
        Next

postingdone:
        ' This label is reached after the loop or an early failure. Pending changes in the import
        ' and log datasets are accepted and their binding sources reset, so the grids show the
        ' statuses and log as they now stand in memory.
        If DataImportsDataSet.HasChanges Then
            DataImportsDataSet.AcceptChanges()
            ExcelDataTableAdapter.Update(DataImportsDataSet)
            ExcelDataBindingSource.ResetBindings(False)
        End If
        If ExcelPostedDataSet.HasChanges Then
            ExcelPostedDataSet.AcceptChanges()
            ExcelPostedTableAdapter.Update(ExcelPostedDataSet)
            ExcelPostedBindingSource.ResetBindings(False)
        End If

        ' Both grids are bound again here, including the log grid that was detached before
        ' posting.
        ImportDataGridView.DataSource = ExcelDataBindingSource
        ImportDataGridView.Refresh()
        MembersDataGridView.DataSource = ExcelPostedBindingSource
        MembersDataGridView.Refresh()
        My.Application.DoEvents()

        ' Closing a second time does nothing harmful when an error path has already closed the
        ' connection.
        cn.Close()
        My.Application.DoEvents()

        ' In per-member mode the header and details shown are those of the current log row.
        ' Otherwise the single shared header is shown. With an empty log, ts keeps the last header
        ' id written, or 0 if none was written.
        If OneDocPerMemberCheckBox.Checked = True Then
            Dim ExcelPostedDataRowView As DataRowView
            Dim PostedDataRow As ExcelPostedDataSet.ExcelPostedRow
            ExcelPostedDataRowView = ExcelPostedBindingSource.Current
            If ExcelPostedDataRowView IsNot Nothing Then
                PostedDataRow = ExcelPostedDataRowView.Row
                ts = PostedDataRow.TransID
            End If
            TranTableAdapter.Fill(TransDataSet.tran, ts)
            TrandetTableAdapter.Fill(TransDetDataSet.trandet, ts)

            My.Application.DoEvents()
        Else
            TranTableAdapter.Fill(TransDataSet.tran, ts)
            TrandetTableAdapter.Fill(TransDetDataSet.trandet, ts)
            My.Application.DoEvents()
        End If

        ' On cancel the completion message and status text are skipped, but the datasets were
        ' already updated and the grids bound again above.
        If mbCancel = True Then
            MembersDataGridView.Focus()
            GoTo endprocess
        End If

        AppStatusLabel.Text = "Processing completed!"

        ' When mbProcessAllMode is set no completion message box appears, so a run in that mode
        ' does not stop for a dialog.
        If mbProcessAllMode = False Then
            MsgBox("Processing completed successfully!", MsgBoxStyle.Information)
        End If

        MembersDataGridView.Focus()

        AppStatusLabel.Text = "Ready"

        If r > 0 Then
        End If

' Common exit for finished and cancelled runs alike. It hides the progress bar and cancel button,
' clears the processing and cancel flags, and re-enables the buttons, so the form is ready for
' another run.
endprocess:
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False

        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        CheckSLAccountsButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        My.Application.DoEvents()

    End Sub

End Class
