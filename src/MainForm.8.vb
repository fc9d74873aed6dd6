' Posts imported spreadsheet rows to the Citrus S/L MySQL database as tran headers with trandet
' lines, linking each line to an account register or loan and creating missing ones with fresh
' document numbers. The posting handler walks ExcelDataBindingSource, reads each row's Status to
' decide whether to write it, and sets it to OK once written, so a later run passes over posted
' rows. A second handler writes the rows whose Status is an error to a CSV file, and a third looks
' up registers and loans the way posting does but writes nothing. Posting and checking share
' mbProcessing, mbCancel, the progress bar and the same set of disabled buttons.
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the selections, asks for confirmation, resolves lookup ids, prepares parameterised
    ''' commands, then walks the imported rows writing headers, detail lines and links, and finally
    ''' rebinds the grids and restores the form. Checkboxes choose the mode: one header for the
    ''' whole run, one header per member, billing-list posting from ids the rows already carry, or
    ''' updating scheduled payments without writing any transaction. Each statement runs on its own
    ''' over one open connection with no enclosing database transaction, so rows written before an
    ''' error stay in the database.
    ''' </summary>
    Private Sub ProcessSaveCitrusButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessSaveCitrusButton.Click
        ''---- Server SQL Connection
        Dim acitrus_serverconn As New MySqlConnection
        ' The connection is opened only after every check and prompt below has passed, so the
        ' early Exit Sub paths have nothing to close.
        acitrus_serverconn.ConnectionString = My.Settings.citrussldbConnectionString

        Dim txn_mysql_cmnd_1 As MySqlCommand    '  For Insert tran (returns last insert id)
        Dim txn_mysql_cmnd_2 As MySqlCommand    '  For Insert account_register (returns last insert id)
        Dim txn_mysql_cmnd_3 As MySqlCommand    '  For Insert account_register with No doc_no (returns last insert id)
        Dim txn_mysql_cmnd_4 As MySqlCommand    '  For Select account_register for checking existing doc_no
        Dim txn_mysql_cmnd_5 As MySqlCommand    '  For Insert loan with (returns last insert id)
        Dim txn_mysql_cmnd_6 As MySqlCommand    '  For Insert loan with No doc_no (returns last insert id)
        Dim txn_mysql_cmnd_7 As MySqlCommand    '  For Select loan for checking existing doc_no
        Dim txn_mysql_cmnd_8 As MySqlCommand    '  For Insert trandet
        Dim txn_mysql_cmnd_9 As MySqlCommand    '  For Insert trandet_account
        Dim txn_mysql_cmnd_10 As MySqlCommand   '  For Insert trandet_loan
        Dim txn_mysql_cmnd_11 As MySqlCommand   '  For Insert tran_collector
        Dim txn_mysql_cmnd_12 As MySqlCommand   '  For Insert explanation (returns last insert id)
        Dim txn_mysql_cmnd_13 As MySqlCommand   '  For Insert tran_explanation

        ''---- check proj idx is set, and there are txn to write
        Dim lnProjIdx As Integer = 0
        ' An empty selection yields Nothing, which converts to 0 in the Integer, so 0 here means
        ' that no project is chosen.
        lnProjIdx = SelProjectComboBox.SelectedValue
        If lnProjIdx = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The member count is compared as label text; when it reads 0 the third tab is shown and
        ' the import grid focused instead of posting anything.
        If MembersCountLabel.Text = "0" Then
            TabControl1.SelectedIndex = 2
            MsgBox("Nothing to Process!", MsgBoxStyle.Information)
            ImportDataGridView.Focus()
            Exit Sub
        End If

        ''---- check doc_type selection
        If SelDocTypeComboBox.SelectedIndex = -1 Then
            ' The chosen document number becomes iddoc_num of the single run header, or of the
            ' first header when one document per member is posted.
            TabControl1.SelectedIndex = 1
            MsgBox("Please select Document Type!", MsgBoxStyle.Information)
            SelDocTypeComboBox.Focus()
            Exit Sub
        End If

        ''---- check doc_num selection
        If SelDocNumComboBox.SelectedIndex = -1 Then
            TabControl1.SelectedIndex = 1
            MsgBox("Please select Document Number!", MsgBoxStyle.Information)
            SelDocNumComboBox.Focus()
            Exit Sub
        End If

        ''---- set status screens
        TabControl1.SelectedIndex = 3
        ' DoEvents lets the status tab paint before the scan and the long posting loop start.
        My.Application.DoEvents()

        ' The import grid is detached while the loops move Current through every row, and is
        ' reattached both on the early exit below and at finish.
        ImportDataGridView.DataSource = Nothing
        ImportDataGridView.Refresh()

        ''---- check for members with errors
        Dim lbProcessable As Boolean = False
        ' Pre-scan: posting goes ahead only if some row has a Status other than OK, NOT FOUND or
        ' MEMBER NOT FOUND. With statuses OK, NOT FOUND, OK the flag ends False and the handler
        ' stops; with OK then CANCELLED the flag becomes True at the second row and the scan exits
        ' there.
        Dim lnRowCount As Integer = ExcelDataBindingSource.Count
        If lnRowCount > 0 Then
            ExcelDataBindingSource.MoveFirst()
        End If

        Dim lsExcelMsg As String = ""
        Dim lnRow As Integer
        For lnRow = 0 To lnRowCount - 1
            ' Each row is read through Current, so the MoveNext at the bottom of the loop is what
            ' advances the scan.
            Dim lo_row As DataImportsDataSet.ExcelDataRow = CType(ExcelDataBindingSource.Current, DataRowView).Row
            If lo_row.Status = "OK" Or lo_row.Status = "NOT FOUND" Or lo_row.Status = "MEMBER NOT FOUND" Then
                lbProcessable = False
                ''---- New Members not Found but can or processable
                If lo_row.Status = "NOT FOUND" Or lo_row.Status = "MEMBER NOT FOUND" Then
                    lsExcelMsg = "NEW MEMBERS FOUND!"
                End If
            Else
                lbProcessable = True
                Exit For
            End If
            ExcelDataBindingSource.MoveNext()
        Next

        If lbProcessable = False Then
            ' When mbProcessAllMode is set, no dialog is shown here, at the confirmation below or
            ' at the success message at the end.
            If mbProcessAllMode = False Then
                MsgBox("Nothing to process!", MsgBoxStyle.Information)
            End If
            ImportDataGridView.DataSource = ExcelDataBindingSource
            ImportDataGridView.Refresh()

            Exit Sub
        End If

        ''---- continue with process confirm
        If mbProcessAllMode = False Then
            ' DefaultButton2 makes No the default button, so pressing Enter ends the handler; only
            ' an explicit Yes continues to posting.
            Dim response As MsgBoxResult = MsgBox("Please make sure to Backup Your Citrus System Database!" + vbNewLine + "This will ensure Data Restore later when necessary." + vbNewLine + vbNewLine + "Continue processing and posting now?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ''---- set processing
        AppStatusLabel.Text = "Posting Txn..."
        ' From here the buttons that could start another import, check or post are disabled and
        ' CancelButton is shown; the reset at the end of the handler undoes all of this after the
        ' loop or after any caught MySQL error.
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        ' mbCancel is cleared so that a cancel left over from an earlier run cannot stop this one
        ' at its first row.
        mbCancel = False
        CancelButton.Visible = True

        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        CheckSLAccountsButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        ''---- initialize
        Dim lnTranID As Integer

        Dim lsNewSLMemCode As String = ""
        Dim lsLastMemberName As String = ""

        Dim lnGLIdx As Integer
        Dim lnRefTranDetID As Integer
        Dim lnTranDetID As Integer
        Dim lcAmount As Double
        Dim lnMemberID As Integer
        Dim lnIdExp As Integer
        Dim lnPercent As Integer

        lnProjIdx = SelProjectComboBox.SelectedValue

        Dim lnMODIdx As Integer
        Dim lnARDocTypeID As Integer
        Dim lnLoanDocTypeID As Integer

        Dim lnNewDocNum As Integer = 0
        Dim lnDocNum As Integer = 0
        ' lnDocNum starts as the selected number; in one-document-per-member mode it is advanced
        ' to the next listed number after each header, and becomes 0 when none remain.
        lnDocNum = SelDocNumComboBox.SelectedValue
        Dim lnDocTypeID As Integer = SelDocTypeComboBox.SelectedValue
        Dim lnProcesses As Integer = 0
        Dim lsTranDate As String = ""
        Dim lsLoanExp As String = ""
        Dim ln_append_loan As Integer = 0
        Dim lnLoanRegID As Integer = 0
        Dim lsDocNo As String = ""
        Dim lbSLUsed As Boolean = False
        ' lsLastSLMemCode starts empty, so the first member row with a non-empty MemCode opens a
        ' header and a posting report row.
        Dim lsLastSLMemCode As String = ""

        ''---- Clear Posting Report
        ExcelPostedDataSet.Clear()
        ExcelPostedDataSet.AcceptChanges()
        ExcelPostedTableAdapter.Update(ExcelPostedDataSet)
        ExcelPostedBindingSource.ResetBindings(False)

        ' The members grid is detached while the report is rebuilt, and is bound to
        ' ExcelPostedBindingSource again at finish.
        MembersDataGridView.DataSource = Nothing
        MembersDataGridView.Refresh()
        My.Application.DoEvents()

        ''---- open Citrus S/L database connection
        acitrus_serverconn.Open()

        ''---- get SQL Commands
        Dim lsSqlCmd As String
        ' Three ids are looked up once before the loop: the MONTHLY payment mode, used for created
        ' registers and loans and for schedule updates, and the LA and AR document types used when
        ' a loan or register must be created. Convert.ToInt32 turns a missing row's null into 0.
        lsSqlCmd = "SELECT idmodepayment FROM modepayment WHERE modepayment = 'MONTHLY'"
        Dim adfMODIdx As MySqlCommand
        adfMODIdx = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        ' Every caught MySQL error follows this pattern: show the message, close the connection,
        ' clear mbProcessing and leave for finish. The cleared flag is what keeps finish from
        ' reporting success, and finish still rebinds the grids and re-enables the buttons.
        Try
            lnMODIdx = Convert.ToInt32(adfMODIdx.ExecuteScalar())
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            acitrus_serverconn.Close()
            mbProcessing = False
            GoTo finish
        End Try

        lsSqlCmd = "SELECT iddoc_type FROM doc_type WHERE doc_type = 'LA'"
        Dim adfLoanDocTypeID As MySqlCommand
        adfLoanDocTypeID = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        Try
            lnLoanDocTypeID = Convert.ToInt32(adfLoanDocTypeID.ExecuteScalar())
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            acitrus_serverconn.Close()
            mbProcessing = False
            GoTo finish
        End Try

        lsSqlCmd = "SELECT iddoc_type FROM doc_type WHERE doc_type = 'AR'"
        Dim adfARDocTypeID As MySqlCommand
        adfARDocTypeID = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        Try
            lnARDocTypeID = Convert.ToInt32(adfARDocTypeID.ExecuteScalar())
        Catch myerror As MySqlException
            MsgBox(myerror.Message)
            acitrus_serverconn.Close()
            mbProcessing = False
            GoTo finish
        End Try

        ' Returns the id of one unused document number for a document type and project; with no
        ' ORDER BY, which free number comes back depends on the server's row order. With no free
        ' number ExecuteScalar returns null, which becomes 0 in the retry loops below.
        lsSqlCmd = "SELECT iddoc_num FROM doc_num WHERE iddoc_type = @iddoc_type and idproject = @idproject and not used LIMIT 1"
        Dim adfDocNumIdx As MySqlCommand
        adfDocNumIdx = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        adfDocNumIdx.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        adfDocNumIdx.Parameters.Add("@idproject", MySqlDbType.Int32)

        ' Marks a number used. It must follow each insert that consumes a number, or the lookup
        ' above would hand the same id to the next register or loan.
        lsSqlCmd = "UPDATE doc_num SET used = 1 WHERE iddoc_num = @iddoc_num"
        Dim adfSetDocNumUsed As MySqlCommand
        adfSetDocNumUsed = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        adfSetDocNumUsed.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        lsSqlCmd = "UPDATE doc_num SET doc_num = @src_doc_num WHERE iddoc_num = @iddoc_num"
        Dim adfSetDocNum As MySqlCommand
        adfSetDocNum = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        adfSetDocNum.Parameters.Add("@src_doc_num", MySqlDbType.VarChar)
        adfSetDocNum.Parameters.Add("@iddoc_num", MySqlDbType.Int32)

        ' Used only in schedule-update mode, to set a register's scheduled payment and switch its
        ' payment mode to MONTHLY.
        lsSqlCmd = "UPDATE account_register SET sched_payment = @sched_payment, idmodepayment = @idmodepayment WHERE idaccount_register = @idaccount_register"
        Dim adfUpdateAccount As MySqlCommand
        adfUpdateAccount = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        adfUpdateAccount.Parameters.Add("@idaccount_register", MySqlDbType.Int32)
        adfUpdateAccount.Parameters.Add("@sched_payment", MySqlDbType.Double)
        adfUpdateAccount.Parameters.Add("@idmodepayment", MySqlDbType.Int32)

        lsSqlCmd = "SELECT idloan FROM loan WHERE doc_no = @doc_no"
        txn_mysql_cmnd_7 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_7.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        lsSqlCmd = "INSERT INTO loan (idproject, iddoc_num, idgl4, idclient, idusers, idmodepayment, released, posted, doc_date, date_granted, first_paydate, maturity, date_created, doc_no) VALUES (@idproject, @iddoc_num, @idgl4, @idclient, @idusers, @idmodepayment, 1, 1, @doc_date, @date_granted, @first_paydate, @maturity, @date_created, @doc_no); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_5 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_5.Parameters.Add("@idproject", MySqlDbType.Int32)
        txn_mysql_cmnd_5.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        txn_mysql_cmnd_5.Parameters.Add("@idgl4", MySqlDbType.Int32)
        txn_mysql_cmnd_5.Parameters.Add("@idclient", MySqlDbType.Int32)
        txn_mysql_cmnd_5.Parameters.Add("@idusers", MySqlDbType.Int32)
        txn_mysql_cmnd_5.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        txn_mysql_cmnd_5.Parameters.Add("@doc_date", MySqlDbType.Date)
        txn_mysql_cmnd_5.Parameters.Add("@date_granted", MySqlDbType.Date)
        txn_mysql_cmnd_5.Parameters.Add("@first_paydate", MySqlDbType.Date)
        txn_mysql_cmnd_5.Parameters.Add("@maturity", MySqlDbType.Date)
        txn_mysql_cmnd_5.Parameters.Add("@date_created", MySqlDbType.DateTime)
        txn_mysql_cmnd_5.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        ' Creates a loan already released and posted; the appended SELECT LAST_INSERT_ID() makes
        ' ExecuteScalar return the new idloan from the same connection.
        lsSqlCmd = "INSERT INTO loan (idproject, iddoc_num, idgl4, idclient, idusers, idmodepayment, released, posted, doc_date, date_granted, first_paydate, maturity, date_created) VALUES (@idproject, @iddoc_num, @idgl4, @idclient, @idusers, @idmodepayment, 1, 1, @doc_date, @date_granted, @first_paydate, @maturity, @date_created); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_6 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_6.Parameters.Add("@idproject", MySqlDbType.Int32)
        txn_mysql_cmnd_6.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        txn_mysql_cmnd_6.Parameters.Add("@idgl4", MySqlDbType.Int32)
        txn_mysql_cmnd_6.Parameters.Add("@idclient", MySqlDbType.Int32)
        txn_mysql_cmnd_6.Parameters.Add("@idusers", MySqlDbType.Int32)
        txn_mysql_cmnd_6.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        txn_mysql_cmnd_6.Parameters.Add("@doc_date", MySqlDbType.Date)
        txn_mysql_cmnd_6.Parameters.Add("@date_granted", MySqlDbType.Date)
        txn_mysql_cmnd_6.Parameters.Add("@first_paydate", MySqlDbType.Date)
        txn_mysql_cmnd_6.Parameters.Add("@maturity", MySqlDbType.Date)
        txn_mysql_cmnd_6.Parameters.Add("@date_created", MySqlDbType.DateTime)

        lsSqlCmd = "SELECT idaccount_register FROM account_register WHERE doc_no = @doc_no"
        txn_mysql_cmnd_4 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_4.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        lsSqlCmd = "INSERT INTO account_register (idproject, iddoc_num, doc_date, idgl4, idclient, idusers, sched_payment, idmodepayment, posted, forwarded, closed, date_created, forward_balance, doc_no) VALUES (@idproject, @iddoc_num, @doc_date, @idgl4, @idclient, @idusers, 0, @idmodepayment, 1, 0, 0, @date_created, 0, @doc_no); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_2 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_2.Parameters.Add("@idproject", MySqlDbType.Int32)
        txn_mysql_cmnd_2.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        txn_mysql_cmnd_2.Parameters.Add("@doc_date", MySqlDbType.Date)
        txn_mysql_cmnd_2.Parameters.Add("@idgl4", MySqlDbType.Int32)
        txn_mysql_cmnd_2.Parameters.Add("@idclient", MySqlDbType.Int32)
        txn_mysql_cmnd_2.Parameters.Add("@idusers", MySqlDbType.Int32)
        txn_mysql_cmnd_2.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        txn_mysql_cmnd_2.Parameters.Add("@date_created", MySqlDbType.DateTime)
        txn_mysql_cmnd_2.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        ' Creates an account register with zero scheduled payment and zero forward balance, posted
        ' and neither forwarded nor closed, returning its new id the same way.
        lsSqlCmd = "INSERT INTO account_register (idproject, iddoc_num, doc_date, idgl4, idclient, idusers, sched_payment, idmodepayment, posted, forwarded, closed, date_created, forward_balance) VALUES (@idproject, @iddoc_num, @doc_date, @idgl4, @idclient, @idusers, 0, @idmodepayment, 1, 0, 0, @date_created, 0); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_3 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_3.Parameters.Add("@idproject", MySqlDbType.Int32)
        txn_mysql_cmnd_3.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        txn_mysql_cmnd_3.Parameters.Add("@doc_date", MySqlDbType.Date)
        txn_mysql_cmnd_3.Parameters.Add("@idgl4", MySqlDbType.Int32)
        txn_mysql_cmnd_3.Parameters.Add("@idclient", MySqlDbType.Int32)
        txn_mysql_cmnd_3.Parameters.Add("@idusers", MySqlDbType.Int32)
        txn_mysql_cmnd_3.Parameters.Add("@idmodepayment", MySqlDbType.Int32)
        txn_mysql_cmnd_3.Parameters.Add("@date_created", MySqlDbType.DateTime)

        ' Creates a tran header; the returned id is the idtran that every following trandet,
        ' tran_collector and explanation row refers to.
        lsSqlCmd = "INSERT INTO tran (idproject, iddoc_num, idusers, iddoc_type, doc_date, cancelled, posted, date_created) VALUES (@idproject, @iddoc_num, @idusers, @iddoc_type, @doc_date, @cancelled, @posted, @date_created); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_1 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_1.Parameters.Add("@idproject", MySqlDbType.Int32)
        txn_mysql_cmnd_1.Parameters.Add("@iddoc_num", MySqlDbType.Int32)
        txn_mysql_cmnd_1.Parameters.Add("@idusers", MySqlDbType.Int32)
        txn_mysql_cmnd_1.Parameters.Add("@iddoc_type", MySqlDbType.Int32)
        txn_mysql_cmnd_1.Parameters.Add("@doc_date", MySqlDbType.Date)
        txn_mysql_cmnd_1.Parameters.Add("@cancelled", MySqlDbType.Bit)
        txn_mysql_cmnd_1.Parameters.Add("@posted", MySqlDbType.Bit)
        txn_mysql_cmnd_1.Parameters.Add("@date_created", MySqlDbType.DateTime)

        ' Without one document per member, a single tran header is made now and every detail line
        ' below attaches to lnTranID. With it, headers are made inside the loop whenever the
        ' member code changes. Schedule-update mode writes no transaction.
        If OneDocPerMemberCheckBox.Checked = False And UpdateARSchedAmtCheckBox.Checked = False Then
            txn_mysql_cmnd_1.Parameters("@idproject").Value = lnProjIdx
            txn_mysql_cmnd_1.Parameters("@iddoc_num").Value = lnDocNum
            txn_mysql_cmnd_1.Parameters("@idusers").Value = giUserID
            txn_mysql_cmnd_1.Parameters("@iddoc_type").Value = lnDocTypeID
            txn_mysql_cmnd_1.Parameters("@doc_date").Value = DocDateTimePicker.Value
            txn_mysql_cmnd_1.Parameters("@cancelled").Value = 0
            txn_mysql_cmnd_1.Parameters("@posted").Value = 1
            ' Now is read when the parameter is set, so date_created records the moment of posting
            ' while doc_date holds the document date.
            txn_mysql_cmnd_1.Parameters("@date_created").Value = Now
            ''---- add trans
            Try
                ' In this mode lnTranID keeps this id for every row of the loop, because only the
                ' per-member branch replaces it.
                lnTranID = Convert.ToInt32(txn_mysql_cmnd_1.ExecuteScalar())
            Catch myerror As MySqlException
                MsgBox(myerror.Message)
                acitrus_serverconn.Close()
                mbProcessing = False
                GoTo finish
            End Try

            ''---- Update Document Number
            Doc_numTableAdapter.Update(lnDocNum)
            ' After the used number is handed to the adapter the list is refilled for this project
            ' and type; lnDocNum itself is not advanced, as only one header is written in this
            ' mode.
            Doc_numTableAdapter.Fill(DocNumDataSet.doc_num, lnProjIdx, lnDocTypeID, lnDocNum)
            Doc_numBindingSource.ResetCurrentItem()

            My.Application.DoEvents()

        End If

        ' Each written row gets one trandet line; its returned id is what trandet_account and
        ' trandet_loan point to.
        lsSqlCmd = "INSERT INTO trandet (idtran, idgl4, idclient, debit, credit) VALUES (@idtran, @idgl4, @idclient, @debit, @credit); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_8 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_8.Parameters.Add("@idtran", MySqlDbType.Int32)
        txn_mysql_cmnd_8.Parameters.Add("@idgl4", MySqlDbType.Int32)
        txn_mysql_cmnd_8.Parameters.Add("@idclient", MySqlDbType.Int32)
        txn_mysql_cmnd_8.Parameters.Add("@debit", MySqlDbType.Double)
        txn_mysql_cmnd_8.Parameters.Add("@credit", MySqlDbType.Double)

        ' trandet_account and trandet_loan are link rows that join a detail line to the account
        ' register or loan it moves.
        lsSqlCmd = "INSERT INTO trandet_account (idtrandet, idaccount_register) VALUES (@idtrandet, @idaccount_register); "
        txn_mysql_cmnd_9 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_9.Parameters.Add("@idtrandet", MySqlDbType.Int32)
        txn_mysql_cmnd_9.Parameters.Add("@idaccount_register", MySqlDbType.Int32)

        lsSqlCmd = "INSERT INTO trandet_loan (idtrandet, idloan) VALUES (@idtrandet, @idloan); "
        txn_mysql_cmnd_10 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_10.Parameters.Add("@idtrandet", MySqlDbType.Int32)
        txn_mysql_cmnd_10.Parameters.Add("@idloan", MySqlDbType.Int32)

        lsSqlCmd = "INSERT INTO tran_collector (idtran, idcollector) VALUES (@idtran, @idcollector); "
        txn_mysql_cmnd_11 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_11.Parameters.Add("@idtran", MySqlDbType.Int32)
        txn_mysql_cmnd_11.Parameters.Add("@idcollector", MySqlDbType.Int32)

        ' The explanation text is inserted first to obtain its id, and tran_explanation then joins
        ' that id to the header.
        lsSqlCmd = "INSERT INTO explanation (idtran, explanation) VALUES (@idtran, @explanation); SELECT LAST_INSERT_ID();"
        txn_mysql_cmnd_12 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_12.Parameters.Add("@idtran", MySqlDbType.Int32)
        txn_mysql_cmnd_12.Parameters.Add("@explanation", MySqlDbType.VarChar)

        lsSqlCmd = "INSERT INTO tran_explanation (idtran, idexplanation) VALUES (@idtran, @idexplanation); "
        txn_mysql_cmnd_13 = New MySqlCommand(lsSqlCmd, acitrus_serverconn)
        txn_mysql_cmnd_13.Parameters.Add("@idtran", MySqlDbType.Int32)
        txn_mysql_cmnd_13.Parameters.Add("@idexplanation", MySqlDbType.Int32)

        ' In single-header mode the collector and the text-box explanation are attached once, to
        ' the run header; with one document per member they are attached to each member header
        ' inside the loop instead.
        If OneDocPerMemberCheckBox.Checked = False And UpdateARSchedAmtCheckBox.Checked = False Then
            If SelCollectorComboBox.SelectedIndex >= 0 Then
                txn_mysql_cmnd_11.Parameters("@idtran").Value = lnTranID
                txn_mysql_cmnd_11.Parameters("@idcollector").Value = SelCollectorComboBox.SelectedValue

                ''---- add tran_collector
                Try
                    txn_mysql_cmnd_11.ExecuteScalar()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    acitrus_serverconn.Close()
                    mbProcessing = False
                    GoTo finish
                End Try
            End If

            ''----  add to explanation
            If Trim(ExplanationTextBox.Text) <> "" Then
                txn_mysql_cmnd_12.Parameters("@idtran").Value = lnTranID
                txn_mysql_cmnd_12.Parameters("@explanation").Value = ExplanationTextBox.Text

                Try
                    lnIdExp = Convert.ToInt32(txn_mysql_cmnd_12.ExecuteScalar())
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    acitrus_serverconn.Close()
                    mbProcessing = False
                    GoTo finish
                End Try

                ''---- add tran_explanation
                txn_mysql_cmnd_13.Parameters("@idtran").Value = lnTranID
                txn_mysql_cmnd_13.Parameters("@idexplanation").Value = lnIdExp
                Try
                    txn_mysql_cmnd_13.ExecuteScalar()
                Catch myerror As MySqlException
                    MsgBox(myerror.Message)
                    acitrus_serverconn.Close()
                    mbProcessing = False
                    GoTo finish
                End Try

            End If
        End If

        ''---- number of Members
        lnRowCount = ExcelDataBindingSource.Count
        If lnRowCount > 0 Then
            ExcelDataBindingSource.MoveFirst()
        End If
        ' lnRowCount now holds the last index: 5 rows give 4, and an empty list gives -1 so the
        ' loop body never runs.
        lnRowCount = lnRowCount - 1

        lnProcesses = 0

        For lnRow = 0 To lnRowCount
            ''----- update progress bar
            If lnRowCount = 0 Then
                lnPercent = 100
            Else
                ' With 5 rows the third row gives Int(2 / 4 * 100) = 50 and the last gives 100; a
                ' single row is set to 100 directly because the divisor would be 0.
                lnPercent = Int(lnRow / lnRowCount * 100)
            End If
            AppStatusLabel.Text = "Posting... " & " " & lnPercent & "%"
            ' Setting Step to the gap from the current value makes PerformStep land exactly on
            ' lnPercent, e.g. from 25 to 50 the step is 25.
            AppProgressBar.Step = lnPercent - AppProgressBar.Value
            AppProgressBar.PerformStep()
            ' DoEvents keeps the form responsive and lets pending clicks be handled before
            ' mbCancel is tested; the test sits before any write for the row, so a row is either
            ' fully handled or not started.
            My.Application.DoEvents()

            ''---- check for cancel
            If mbCancel = True Then
                Exit For
            End If

            ''---- Go processing if OK
            Dim lo_row As DataImportsDataSet.ExcelDataRow = CType(ExcelDataBindingSource.Current, DataRowView).Row
            ' Rows already OK were posted on an earlier run and are passed over, as are the
            ' not-found rows below; any other status, such as CANCELLED or LOAN NOT FOUND, is
            ' processed.
            If lo_row.Status = "OK" Then
            Else
                If lo_row.Status = "NOT FOUND" Or lo_row.Status = "MEMBER NOT FOUND" Or lo_row.Status = "G/L ACCOUNT NOT FOUND" Then
                    GoTo skip
                End If

                ' The TOTAL row skips the mode handling and member headers and goes straight to
                ' its detail line, which is written below without a client.
                If lo_row.RowNo = "TOTAL" Then
                Else

                    ''---- check for lone G/L Post (No Member)
                    If ImportBillingListCheckBox.Checked = True Then
                        ' Billing-list mode writes one line per row under the current lnTranID,
                        ' using the register and loan ids the row already carries instead of
                        ' looking them up or creating them.
                        txn_mysql_cmnd_8.Parameters("@idtran").Value = lnTranID
                        txn_mysql_cmnd_8.Parameters("@idclient").Value = lo_row.MemberID
                        txn_mysql_cmnd_8.Parameters("@idgl4").Value = lo_row.AccountID
                        ' A row not flagged as debit is written as a credit from its Credit
                        ' column.
                        If lo_row.IsDebit = True Then
                            txn_mysql_cmnd_8.Parameters("@debit").Value = lo_row.Debit
                            txn_mysql_cmnd_8.Parameters("@credit").Value = 0
                        Else
                            txn_mysql_cmnd_8.Parameters("@debit").Value = 0
                            txn_mysql_cmnd_8.Parameters("@credit").Value = lo_row.Credit
                        End If
                        Try
                            lnTranDetID = Convert.ToInt32(txn_mysql_cmnd_8.ExecuteScalar())
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            acitrus_serverconn.Close()
                            mbProcessing = False
                            Exit For
                        End Try

                        ''---- are there Loan Accounts?
                        lnLoanRegID = lo_row.LoanAccountID
                        If lnLoanRegID > 0 Then
                            ''---- update trandet_loan
                            txn_mysql_cmnd_10.Parameters("@idtrandet").Value = lnTranDetID
                            txn_mysql_cmnd_10.Parameters("@idloan").Value = lnLoanRegID
                            Try
                                txn_mysql_cmnd_10.ExecuteScalar()
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try
                        End If

                        lnRefTranDetID = lo_row.AccountRegID
                        If lnRefTranDetID > 0 Then
                            ''---- update trandet_account
                            txn_mysql_cmnd_9.Parameters("@idtrandet").Value = lnTranDetID
                            txn_mysql_cmnd_9.Parameters("@idaccount_register").Value = lnRefTranDetID
                            Try
                                txn_mysql_cmnd_9.ExecuteScalar()
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try
                        End If

                        ' Jumping to skip bypasses the member-header step and the detail posting
                        ' further down.
                        GoTo skip
                    End If

                    ' Schedule-update mode writes no transaction: the row's Debit becomes
                    ' sched_payment of the member's register for this account, with payment mode
                    ' MONTHLY. A member with no register for the account is passed over without a
                    ' message.
                    If UpdateARSchedAmtCheckBox.Checked = True Then
                        lnMemberID = lo_row.MemberID
                        lnGLIdx = lo_row.AccountID
                        lcAmount = lo_row.Debit
                        ' Fill replaces the table's contents for this project, account and member,
                        ' and Current is taken as the register to update, so when several
                        ' registers match only that one changes.
                        Account_registerTableAdapter.Fill(AcctRegsDataSet.account_register, lnProjIdx, lnGLIdx, lnMemberID)
                        If Account_registerBindingSource.Count > 0 Then
                            Dim drAcctDocNo As AcctRegsDataSet.account_registerRow = CType(Account_registerBindingSource.Current, DataRowView).Row
                            lnRefTranDetID = drAcctDocNo.idaccount_register

                            ''---- update account
                            adfUpdateAccount.Parameters("@idaccount_register").Value = lnRefTranDetID
                            adfUpdateAccount.Parameters("@sched_payment").Value = lcAmount
                            adfUpdateAccount.Parameters("@idmodepayment").Value = lnMODIdx
                            Try
                                adfUpdateAccount.ExecuteNonQuery()
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try
                        End If

                        GoTo skip
                    End If

                    ''---- Individual Members
                    If lsLastSLMemCode <> lo_row.MemCode Then
                        ''----- check OneDocPerMember
                        If OneDocPerMemberCheckBox.Checked = True Then
                            ' lnDocNum is 0 once the refill after a previous header found no more
                            ' numbers; the loop then stops before writing a header without a
                            ' document number.
                            If lnDocNum = 0 Then
                                MsgBox("No more Document Number to use!  You must issue additional Document Numbers." + vbNewLine + "Please login to CITRUS S/L System, go to Setup menu - Document Issuance.", MsgBoxStyle.Exclamation)
                                mbProcessing = False
                                Exit For
                            End If

                            ' Each member gets its own header, dated from the row's TxnDate when
                            ' that column is chosen and otherwise from the date picker.
                            txn_mysql_cmnd_1.Parameters("@idproject").Value = lnProjIdx
                            txn_mysql_cmnd_1.Parameters("@iddoc_num").Value = lnDocNum
                            txn_mysql_cmnd_1.Parameters("@idusers").Value = giUserID
                            txn_mysql_cmnd_1.Parameters("@iddoc_type").Value = lnDocTypeID
                            If UseTxnDateColCheckBox.Checked = True Then
                                txn_mysql_cmnd_1.Parameters("@doc_date").Value = lo_row.TxnDate
                            Else
                                txn_mysql_cmnd_1.Parameters("@doc_date").Value = DocDateTimePicker.Value
                            End If
                            txn_mysql_cmnd_1.Parameters("@cancelled").Value = 0
                            txn_mysql_cmnd_1.Parameters("@posted").Value = 1
                            txn_mysql_cmnd_1.Parameters("@date_created").Value = Now
                            ''---- add trans
                            Try
                                lnTranID = Convert.ToInt32(txn_mysql_cmnd_1.ExecuteScalar())
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try

                            ''---- add tran_collector
                            If SelCollectorComboBox.SelectedIndex >= 0 Then
                                txn_mysql_cmnd_11.Parameters("@idtran").Value = lnTranID
                                txn_mysql_cmnd_11.Parameters("@idcollector").Value = SelCollectorComboBox.SelectedValue

                                Try
                                    txn_mysql_cmnd_11.ExecuteScalar()
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                            End If

                            ''----  add to explanation
                            If UseTxnExpColCheckBox.Checked = True Then
                                ' When both the column and the text box supply an explanation, the
                                ' header receives two explanation rows, the row's own first.
                                txn_mysql_cmnd_12.Parameters("@idtran").Value = lnTranID
                                txn_mysql_cmnd_12.Parameters("@explanation").Value = lo_row.Explanation

                                Try
                                    lnIdExp = Convert.ToInt32(txn_mysql_cmnd_12.ExecuteScalar())
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                                ''---- add tran_explanation
                                txn_mysql_cmnd_13.Parameters("@idtran").Value = lnTranID
                                txn_mysql_cmnd_13.Parameters("@idexplanation").Value = lnIdExp
                                Try
                                    txn_mysql_cmnd_13.ExecuteScalar()
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                            End If

                            ''----  add to explanation
                            If Trim(ExplanationTextBox.Text) <> "" Then
                                txn_mysql_cmnd_12.Parameters("@idtran").Value = lnTranID
                                txn_mysql_cmnd_12.Parameters("@explanation").Value = ExplanationTextBox.Text

                                Try
                                    lnIdExp = Convert.ToInt32(txn_mysql_cmnd_12.ExecuteScalar())
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                                ''---- add tran_explanation
                                txn_mysql_cmnd_13.Parameters("@idtran").Value = lnTranID
                                txn_mysql_cmnd_13.Parameters("@idexplanation").Value = lnIdExp
                                Try
                                    txn_mysql_cmnd_13.ExecuteScalar()
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                            End If

                            ''---- Update Document Number
                            Doc_numTableAdapter.Update(lnDocNum)
                            ' After the used number goes to the adapter and the list is refilled,
                            ' the first listed number becomes the next header's. If the list comes
                            ' back empty lnDocNum is 0, and the next member change ends the loop
                            ' with the message above.
                            Doc_numTableAdapter.Fill(DocNumDataSet.doc_num, lnProjIdx, lnDocTypeID, lnDocNum)
                            Doc_numBindingSource.ResetCurrentItem()
                            If SelDocNumComboBox.Items.Count > 0 Then
                                SelDocNumComboBox.SelectedIndex = 0
                                lnDocNum = SelDocNumComboBox.SelectedValue
                            Else
                                lnDocNum = 0
                            End If
                        End If

                        ''---- update ExcelPosted table
                        Dim rowPosted As ExcelPostedDataSet.ExcelPostedRow
                        ' One report row is added per member change, carrying the header id; in
                        ' single-header mode every report row carries the same TransID.
                        rowPosted = ExcelPostedDataSet.ExcelPosted.NewExcelPostedRow()
                        rowPosted.RowNo = lo_row.RowNo
                        rowPosted.MemCode = lo_row.MemCode
                        rowPosted.MemName = lo_row.MemName
                        rowPosted.TransID = lnTranID
                        ExcelPostedDataSet.ExcelPosted.Rows.Add(rowPosted)

                        ' A header opens only when MemCode differs from the last row that reached
                        ' this step, so rows must be grouped by member: codes A, A, B, A give
                        ' three headers, the final A separate from the first two.
                        lsLastSLMemCode = lo_row.MemCode
                    End If

                End If

                ''---- Add member trans to txn table
                If lo_row.Status = "CANCELLED" Then
                    ' A CANCELLED row has still passed through the header step above, but no
                    ' detail line is written for it; it is marked OK so later runs pass it over.
                    lo_row.Status = "OK"

                Else
                    txn_mysql_cmnd_8.Parameters("@idtran").Value = lnTranID
                    txn_mysql_cmnd_8.Parameters("@idgl4").Value = lo_row.AccountID
                    ' The TOTAL row and G/L entry rows are written with a null client; member rows
                    ' carry their MemberID.
                    If lo_row.RowNo = "TOTAL" Then
                        txn_mysql_cmnd_8.Parameters("@idclient").Value = DBNull.Value
                    ElseIf lo_row.IsGLEntry = True Then
                        txn_mysql_cmnd_8.Parameters("@idclient").Value = DBNull.Value
                    Else
                        txn_mysql_cmnd_8.Parameters("@idclient").Value = lo_row.MemberID
                    End If
                    If lo_row.IsDebit = True Then
                        txn_mysql_cmnd_8.Parameters("@debit").Value = lo_row.Debit
                        txn_mysql_cmnd_8.Parameters("@credit").Value = 0
                    End If
                    If lo_row.IsCredit = True Then
                        txn_mysql_cmnd_8.Parameters("@debit").Value = 0
                        txn_mysql_cmnd_8.Parameters("@credit").Value = lo_row.Credit
                    End If
                    Try
                        lnTranDetID = Convert.ToInt32(txn_mysql_cmnd_8.ExecuteScalar())
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message)
                        acitrus_serverconn.Close()
                        mbProcessing = False
                        Exit For
                    End Try

                    ''---- Go processing if OK
                    If lo_row.RowNo = "TOTAL" Then
                        ' The TOTAL row has no subsidiary account to link, so it is marked OK as
                        ' soon as its line is written.
                        lo_row.Status = "OK"
                        GoTo skip
                    End If

                    ' Both ids are cleared so that a row without a savings or loan account is not
                    ' linked to the previous row's register or loan.
                    lnRefTranDetID = 0
                    lnLoanRegID = 0

                    ''---- check if SL Acct
                    If lo_row.IsGLEntry = False Then
                        ' A savings row is linked to the member's account register for this
                        ' project and account, created when none exists. From here lnRefTranDetID
                        ' carries the account_register id.
                        If lo_row.IsSavingsAcct = True Then
                            lnMemberID = lo_row.MemberID
                            lnGLIdx = lo_row.AccountID

                            ''---- skip account_register lookup for TDA with existing beg bal txn
                            If TimeDepositBegBalTxnCheckBox.Checked = True Then
                                ' With this option every savings row gets a new register, without
                                ' looking for an existing one.
                                GoTo ErrLine0
                            End If

                            lbSLUsed = False
                            ' Fill replaces the table for this project, account and member; the
                            ' current row after the fill is the register that gets linked.
                            Account_registerTableAdapter.Fill(AcctRegsDataSet.account_register, lnProjIdx, lnGLIdx, lnMemberID)
                            If Account_registerBindingSource.Count > 0 Then
                                Dim drAcctDocNo As AcctRegsDataSet.account_registerRow = CType(Account_registerBindingSource.Current, DataRowView).Row
                                lnRefTranDetID = drAcctDocNo.idaccount_register
                                lbSLUsed = True
                            End If

                            ''---- update account_register with current txn
                            If lbSLUsed = True Then
                                ' An existing register jumps straight to the link step, past the
                                ' number lookup and creation.
                                GoTo ErrLine1
                            End If

ErrLine0:

                            ''---- get new document number
ErrLine4a:
                            ' The loop repeats until a free AR number exists, showing a message
                            ' each time none is found, so numbers can be issued in the S/L system
                            ' and OK pressed to retry. Its only other exit is a MySQL error, whose
                            ' Exit For leaves the row loop as well.
                            Do
                                adfDocNumIdx.Parameters("@iddoc_type").Value = lnARDocTypeID
                                adfDocNumIdx.Parameters("@idproject").Value = lnProjIdx

                                ''---- get new doc_num
                                Try
                                    lnNewDocNum = Convert.ToInt32(adfDocNumIdx.ExecuteScalar())
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                                ' Nothing compared with an Integer means 0, so this tests for a
                                ' found id; the null from an empty result was already converted to
                                ' 0 above.
                                If lnNewDocNum <> Nothing Then
                                    Exit Do
                                Else
                                    MsgBox("Please Issue Document Numbers for Account Register!" + vbNewLine + "Click OK button or Press Enter key to continue.")
                                End If
                            Loop

                            ''----- add new account
ErrLine4b:
                            ' A created register is dated today through Now.Date, not with the
                            ' document date or the row's TxnDate.
                            txn_mysql_cmnd_3.Parameters("@idproject").Value = lnProjIdx
                            txn_mysql_cmnd_3.Parameters("@iddoc_num").Value = lnNewDocNum
                            txn_mysql_cmnd_3.Parameters("@doc_date").Value = Now.Date
                            txn_mysql_cmnd_3.Parameters("@idgl4").Value = lnGLIdx
                            txn_mysql_cmnd_3.Parameters("@idclient").Value = lnMemberID
                            txn_mysql_cmnd_3.Parameters("@idusers").Value = giUserID
                            txn_mysql_cmnd_3.Parameters("@idmodepayment").Value = lnMODIdx
                            txn_mysql_cmnd_3.Parameters("@date_created").Value = Now
                            Try
                                lnRefTranDetID = Convert.ToInt32(txn_mysql_cmnd_3.ExecuteScalar())
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try

                            ''---- update new document number
                            adfSetDocNumUsed.Parameters("@iddoc_num").Value = lnNewDocNum
                            ' Marking the number used right after the insert keeps the next lookup
                            ' from returning the same id for another register.
                            Try
                                adfSetDocNumUsed.ExecuteNonQuery()
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try

                        End If
                    End If

ErrLine1:
                    ''---- add trandet_account
                    If lnRefTranDetID > 0 Then
                        ' A member row with a register, found or created, gets a trandet_account
                        ' link to the detail line just written.
                        txn_mysql_cmnd_9.Parameters("@idtrandet").Value = lnTranDetID
                        txn_mysql_cmnd_9.Parameters("@idaccount_register").Value = lnRefTranDetID
                        Try
                            txn_mysql_cmnd_9.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            acitrus_serverconn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If

                    ''---- check if Loan Acct
                    If lo_row.IsLoanAcct = True Then
                        ' A loan row is linked to one of the member's loans for this account, or
                        ' to a new loan when the member has none.
                        lnLoanRegID = 0
                        lnMemberID = lo_row.MemberID
                        lnGLIdx = lo_row.AccountID

                        lbSLUsed = False
                        LoanTableAdapter.Fill(LoanRefNoDataSet.loan, lnProjIdx, lnGLIdx, lnMemberID)
                        If LoanBindingSource.Count > 0 Then
                            Dim drAcctDocNo As LoanRefNoDataSet.loanRow = CType(LoanBindingSource.Current, DataRowView).Row
                            lnLoanRegID = drAcctDocNo.idloan
                            lbSLUsed = True
                            ' The current loan is the default; the scan then takes the first loan,
                            ' in the order the adapter returns them, whose first_paydate is on or
                            ' before the document date. With a mid-month document date and loans
                            ' whose first payments fall next month and last month, in that order,
                            ' the second is chosen; when none qualifies the default stays.
                            For Each drv As DataRowView In LoanBindingSource
                                Dim r As DataRow = drv.Row
                                If DocDateTimePicker.Value >= r("first_paydate") Then
                                    lnLoanRegID = r("idloan")
                                    Exit For
                                End If
                            Next
                        End If

                        ''----- add Laon Approval
                        If lbSLUsed = False Then
                            ' The status is set and lnProcesses counted before the loan is
                            ' created, recording that this row needed a new loan.
                            lo_row.Status = "LOAN NOT FOUND"
                            lnProcesses = lnProcesses + 1

                            ''---- get new document number
ErrLine5a:
                            ' The same retry loop as for registers, here for LA document numbers.
                            Do
                                adfDocNumIdx.Parameters("@iddoc_type").Value = lnLoanDocTypeID
                                adfDocNumIdx.Parameters("@idproject").Value = lnProjIdx

                                ''---- get new doc_num
                                Try
                                    lnNewDocNum = Convert.ToInt32(adfDocNumIdx.ExecuteScalar())
                                Catch myerror As MySqlException
                                    MsgBox(myerror.Message)
                                    acitrus_serverconn.Close()
                                    mbProcessing = False
                                    Exit For
                                End Try

                                If lnNewDocNum <> Nothing Then
                                    Exit Do
                                Else
                                    MsgBox("Please Issue Document Numbers for Loan Application!" + vbNewLine + "Click OK button or Press Enter key to continue.")
                                End If
                            Loop

                            ''----- add new loan
ErrLine5b:
                            ' A created loan takes the row's TxnDate, else the document date, for
                            ' every date column, with released and posted both set to 1.
                            Dim ldLoanDate As Date = DocDateTimePicker.Value.Date
                            ' The null check comes first because reading TxnDate from a typed row
                            ' whose value is null throws.
                            If lo_row.IsTxnDateNull() = False Then ldLoanDate = lo_row.TxnDate
                            txn_mysql_cmnd_6.Parameters("@idproject").Value = lnProjIdx
                            txn_mysql_cmnd_6.Parameters("@iddoc_num").Value = lnNewDocNum
                            txn_mysql_cmnd_6.Parameters("@idgl4").Value = lnGLIdx
                            txn_mysql_cmnd_6.Parameters("@idclient").Value = lnMemberID
                            txn_mysql_cmnd_6.Parameters("@idusers").Value = giUserID
                            txn_mysql_cmnd_6.Parameters("@idmodepayment").Value = lnMODIdx
                            txn_mysql_cmnd_6.Parameters("@doc_date").Value = ldLoanDate
                            txn_mysql_cmnd_6.Parameters("@date_granted").Value = ldLoanDate
                            txn_mysql_cmnd_6.Parameters("@first_paydate").Value = ldLoanDate
                            txn_mysql_cmnd_6.Parameters("@maturity").Value = ldLoanDate
                            txn_mysql_cmnd_6.Parameters("@date_created").Value = Now
                            Try
                                ' lnLoanRegID becomes the new loan's id, which is linked to the
                                ' detail line below.
                                lnLoanRegID = Convert.ToInt32(txn_mysql_cmnd_6.ExecuteScalar())
                            Catch myerror As MySqlException
                                MsgBox(myerror.Message)
                                acitrus_serverconn.Close()
                                mbProcessing = False
                                Exit For
                            End Try

                        End If

                        ''---- update new document number
                        adfSetDocNumUsed.Parameters("@iddoc_num").Value = lnNewDocNum
                        Try
                            adfSetDocNumUsed.ExecuteNonQuery()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            acitrus_serverconn.Close()
                            mbProcessing = False
                            Exit For
                        End Try

                    End If

                    ' The loan found or created is linked to the detail line; rows that are not
                    ' loans keep the 0 set by the reset above and get no link.
                    If lnLoanRegID > 0 Then
                        txn_mysql_cmnd_10.Parameters("@idtrandet").Value = lnTranDetID
                        txn_mysql_cmnd_10.Parameters("@idloan").Value = lnLoanRegID
                        Try
                            txn_mysql_cmnd_10.ExecuteScalar()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message)
                            acitrus_serverconn.Close()
                            mbProcessing = False
                            Exit For
                        End Try
                    End If

                    ' OK marks the row as posted, and both the pre-scan and the main loop pass
                    ' over OK rows on a later run.
                    lo_row.Status = "OK"

                End If
            End If

skip:
            ''---- move to next row
            ExcelDataBindingSource.MoveNext()
        Next

' finish is reached after the last row, on cancel, after any error that ends the loop, and
' directly from errors in the setup steps before the loop.
finish:
        ''---- save changes and close database
        If DataImportsDataSet.HasChanges() Then
            DataImportsDataSet.AcceptChanges()
            ExcelDataTableAdapter.Update(DataImportsDataSet)
            ExcelDataBindingSource.ResetBindings(False)
        End If

        ''---- Save changes to posting report table
        If ExcelPostedDataSet.HasChanges() Then
            ExcelPostedDataSet.AcceptChanges()
            ExcelPostedTableAdapter.Update(ExcelPostedDataSet)
            ExcelPostedBindingSource.ResetBindings(False)
        End If

        ' The import grid shows the updated statuses again, and the members grid now shows the
        ' posting report built in the loop.
        ImportDataGridView.DataSource = ExcelDataBindingSource
        ImportDataGridView.Refresh()

        MembersDataGridView.DataSource = ExcelPostedBindingSource
        MembersDataGridView.Refresh()

        My.Application.DoEvents()

        ''---- close Citrus S/L DB Connection
        acitrus_serverconn.Close()
        ' DoEvents lets both grids repaint before the header and its detail lines are loaded for
        ' display.
        My.Application.DoEvents()

        ' For display, one-document-per-member mode loads the header of the posting report's
        ' current row; otherwise the run header is loaded. lnTranID stays 0 when no header was
        ' written, as in schedule-update mode.
        If OneDocPerMemberCheckBox.Checked = True Then
            If ExcelPostedBindingSource.Current IsNot Nothing Then
                Dim rowPosted As ExcelPostedDataSet.ExcelPostedRow = CType(Me.ExcelPostedBindingSource.Current, DataRowView).Row
                lnTranID = rowPosted.TransID
            End If

            ''---- load to temp Tran, TranDet tables
            TranTableAdapter.Fill(TransDataSet.tran, lnTranID)
            TrandetTableAdapter.Fill(TransDetDataSet.trandet, lnTranID)
            My.Application.DoEvents()

        Else
            TranTableAdapter.Fill(TransDataSet.tran, lnTranID)
            TrandetTableAdapter.Fill(TransDetDataSet.trandet, lnTranID)

            My.Application.DoEvents()
        End If

        ' The error paths above clear mbProcessing before leaving the loop.
        If mbCancel = True Or mbProcessing = False Then
            MembersDataGridView.Focus()
        Else
            ' Success is reported only when the run was not cancelled and no error cleared
            ' mbProcessing.
            AppStatusLabel.Text = "Processing completed!"
            If mbProcessAllMode = False Then
                MsgBox("Processing completed successfully!", MsgBoxStyle.Information)
            End If

            MembersDataGridView.Focus()

            ''---- set status bar
            AppStatusLabel.Text = "Ready"
        End If

        ''---- finished processing... reset local variables
        AppProgressBar.Value = 0
        ' This reset runs on every path that reached finish, undoing the state set before the
        ' loop.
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

    ''' <summary>
    ''' Writes the imported rows whose Status is an error to a CSV file that the user names, with
    ''' their row number, member, account, debit, credit and status.
    ''' </summary>
    Private Sub ExportDataErrorsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDataErrorsButton.Click
        Dim lsStatus As String
        Dim lsErrors As String
        Dim lnErrors As Integer

        lsErrors = ""
        lnErrors = 0
        ' Rows are read from the table itself in table order, not through the binding source or
        ' the grid.
        For Each lo_row As DataImportsDataSet.ExcelDataRow In DataImportsDataSet.ExcelData.Rows
            lsStatus = lo_row("Status").ToString
            ' Only these four statuses count as errors; OK, CANCELLED and any other status are
            ' left out of the file.
            If lsStatus = "MEMBER NOT FOUND" Or lsStatus = "G/L ACCOUNT NOT FOUND" Or lsStatus = "NOT FOUND" Or lsStatus = "LOAN NOT FOUND" Then
                lnErrors = lnErrors + 1
                ' Every field is quoted, so commas in names and amounts stay in their column.
                lsErrors = lsErrors & vbNewLine & _
                           """" & Replace(lo_row("RowNo").ToString, """", """""") & """," & _
                           """" & Replace(lo_row("MemCode").ToString, """", """""") & """," & _
                           """" & Replace(lo_row("MemName").ToString, """", """""") & """," & _
                           """" & Replace(lo_row("AccountCode").ToString, """", """""") & """," & _
                           """" & Replace(lo_row("AccountName").ToString, """", """""") & """," & _
                           """" & lo_row("Debit").ToString & """,""" & lo_row("Credit").ToString & """," & _
                           """" & lsStatus & """"
            End If
        Next

        ' With no error rows the user is told so, no dialog is opened and no file is written.
        If lnErrors = 0 Then
            MsgBox("There are no Data Errors to export!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim loSaveFileDialog As New SaveFileDialog
        ' The dialog proposes DataErrors.csv with a CSV filter; cancelling it ends the handler
        ' without writing anything.
        loSaveFileDialog.DefaultExt = "csv"
        loSaveFileDialog.FileName = "DataErrors.csv"
        loSaveFileDialog.Filter = "CSV File|*.csv|All Files|*.*"
        loSaveFileDialog.Title = "Export Data Errors"
        If loSaveFileDialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

        Try
            ' The byte order mark lets Excel read the names as UTF-8.
            My.Computer.FileSystem.WriteAllText(loSaveFileDialog.FileName, "Row No.,Member Code,Member Name,Account Code,Account Title,Debit,Credit,Status" & _
                                                lsErrors & vbNewLine, False, New System.Text.UTF8Encoding(True))
        Catch ex As Exception
            ' A write failure, such as the file being open in another program, is shown and the
            ' success message is skipped.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' N0 groups the count with the current culture's separators, e.g. 1234 shows as 1,234
        ' under an English culture.
        MsgBox("Export Data Errors completed successfully!" & vbNewLine & vbNewLine & "Data Errors: " & Format(lnErrors, "N0"), MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Looks up the subsidiary ledger account of each imported member row as posting does (the
    ''' account register of a savings account, the loan of a loan account) and lists the rows that
    ''' have none, so that they can be set up before posting. Nothing is written.
    ''' </summary>
    Private Sub CheckSLAccountsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSLAccountsButton.Click
        Dim lnProjIdx As Integer
        Dim lnRow, lnRowCount, lnPercent As Integer
        Dim lnNotFound As Integer
        Dim lsNotFound As String
        Dim lbFound As Boolean

        ' The same project check as posting; 0 means nothing is selected.
        lnProjIdx = SelProjectComboBox.SelectedValue
        If lnProjIdx = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Unlike posting, the check needs only loaded rows, not a document type or number.
        lnRowCount = ExcelDataBindingSource.Count
        If lnRowCount = 0 Then
            MsgBox("Nothing to Check!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ''---- set processing
        AppStatusLabel.Text = "Checking SL Accounts..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        ' The same flags and button locks as posting are used, so a check and a post cannot be
        ' started together, and mbCancel is tested the same way.
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True

        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        CheckSLAccountsButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        My.Application.DoEvents()

        lnRow = 0
        lnNotFound = 0
        lsNotFound = ""

        ' For Each reads the rows through the binding source without moving Current, unlike the
        ' posting loop.
        For Each drv As DataRowView In ExcelDataBindingSource
            lnRow = lnRow + 1
            ' lnRow is counted before the percent is taken, so 4 rows give 25, 50, 75 and 100.
            lnPercent = Int(lnRow / lnRowCount * 100)
            AppStatusLabel.Text = "Checking SL Accounts... " & lnPercent & "%"
            AppProgressBar.Step = lnPercent - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()

            ''---- check for cancel
            If mbCancel = True Then
                Exit For
            End If

            ' Only the member rows that posting would write are looked up: posted (OK) rows, rows
            ' in error, the TOTAL row and G/L entries are passed over.
            Dim lo_row As DataImportsDataSet.ExcelDataRow = drv.Row
            Select Case lo_row("Status").ToString
                Case "OK", "NOT FOUND", "MEMBER NOT FOUND", "G/L ACCOUNT NOT FOUND"
                    Continue For
            End Select
            If lo_row.RowNo = "TOTAL" Then Continue For
            If lo_row.IsGLEntry = True Then Continue For

            lbFound = True
            ' A billing row without a Ref. No. has neither flag set (DBNull): neither savings nor loan.
            If lo_row("IsSavingsAcct").ToString = "True" Then
                ' The lookups match posting: the project, the row's account and its member fill
                ' the same adapters, and any row returned counts as found.
                Account_registerTableAdapter.Fill(AcctRegsDataSet.account_register, lnProjIdx, lo_row.AccountID, lo_row.MemberID)
                lbFound = (Account_registerBindingSource.Count > 0)
            ElseIf lo_row("IsLoanAcct").ToString = "True" Then
                LoanTableAdapter.Fill(LoanRefNoDataSet.loan, lnProjIdx, lo_row.AccountID, lo_row.MemberID)
                lbFound = (LoanBindingSource.Count > 0)
            End If

            ' A savings or loan row with nothing returned is counted and listed as Row, member
            ' code and name, then account code and name.
            If lbFound = False Then
                lnNotFound = lnNotFound + 1
                lsNotFound = lsNotFound & vbNewLine & "Row " & lo_row.RowNo & ": " & lo_row("MemCode").ToString & " " & lo_row("MemName").ToString & _
                             " - " & lo_row("AccountCode").ToString & " " & lo_row("AccountName").ToString
            End If
        Next

        ' A cancelled check shows no summary, and the not-found list gathered so far is discarded.
        If mbCancel = False Then
            AppStatusLabel.Text = "Checking completed!"
            If lnNotFound = 0 Then
                MsgBox("Check SL Accounts completed successfully!" & vbNewLine & vbNewLine & "All SL Accounts found.", MsgBoxStyle.Information)
            Else
                MsgBox("Check SL Accounts completed!" & vbNewLine & vbNewLine & "SL Accounts Not Found: " & Format(lnNotFound, "N0") & vbNewLine & lsNotFound & _
                       vbNewLine & vbNewLine & "Please setup these SL Accounts before posting.", MsgBoxStyle.Exclamation)
            End If
            AppStatusLabel.Text = "Ready"
        End If

        ''---- finished processing... reset local variables
        AppProgressBar.Value = 0
        ' This reset mirrors the posting handler's, restoring the buttons and hiding the progress
        ' bar.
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
