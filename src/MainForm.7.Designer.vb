Partial Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label151.Location = New System.Drawing.Point(772, 251)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(207, 20)
        Label151.TabIndex = 80
        Label151.Text = "Set Correct Loan RefNo."
        ImportByLoanIDButton.Image = My.Resources.Resources.document_import
        ImportByLoanIDButton.Location = New System.Drawing.Point(776, 193)
        ImportByLoanIDButton.Name = "ImportByLoanIDButton"
        ImportByLoanIDButton.Size = New System.Drawing.Size(243, 27)
        ImportByLoanIDButton.TabIndex = 79
        ImportByLoanIDButton.Text = "  Import Beginning Balances By Loan ID"
        ImportByLoanIDButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        ImportByLoanIDButton.UseVisualStyleBackColor = True
        Label111.AutoSize = True
        Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label111.Location = New System.Drawing.Point(772, 65)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(247, 20)
        Label111.TabIndex = 78
        Label111.Text = "Import by Loan Application ID"
        InterestBalColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        InterestBalColTextBox.Location = New System.Drawing.Point(925, 153)
        InterestBalColTextBox.MaxLength = 2
        InterestBalColTextBox.Name = "InterestBalColTextBox"
        InterestBalColTextBox.Size = New System.Drawing.Size(65, 20)
        InterestBalColTextBox.TabIndex = 77
        Label107.AutoSize = True
        Label107.Location = New System.Drawing.Point(793, 156)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(87, 13)
        Label107.TabIndex = 76
        Label107.Text = "Interest Balance:"
        Label109.AutoSize = True
        Label109.Location = New System.Drawing.Point(793, 130)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(76, 13)
        Label109.TabIndex = 75
        Label109.Text = "Loan Balance:"
        LoanBalColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LoanBalColTextBox.Location = New System.Drawing.Point(925, 127)
        LoanBalColTextBox.MaxLength = 2
        LoanBalColTextBox.Name = "LoanBalColTextBox"
        LoanBalColTextBox.Size = New System.Drawing.Size(65, 20)
        LoanBalColTextBox.TabIndex = 74
        Label108.AutoSize = True
        Label108.Location = New System.Drawing.Point(793, 104)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(103, 13)
        Label108.TabIndex = 73
        Label108.Text = "Loan Application ID:"
        LoanApplicationIDTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LoanApplicationIDTextBox.Location = New System.Drawing.Point(925, 101)
        LoanApplicationIDTextBox.MaxLength = 2
        LoanApplicationIDTextBox.Name = "LoanApplicationIDTextBox"
        LoanApplicationIDTextBox.Size = New System.Drawing.Size(65, 20)
        LoanApplicationIDTextBox.TabIndex = 71
        ClearLoanIntBalsButton.Location = New System.Drawing.Point(775, 427)
        ClearLoanIntBalsButton.Name = "ClearLoanIntBalsButton"
        ClearLoanIntBalsButton.Size = New System.Drawing.Size(215, 27)
        ClearLoanIntBalsButton.TabIndex = 70
        ClearLoanIntBalsButton.Text = "Clear All Loan Interest Balances"
        ClearLoanIntBalsButton.UseVisualStyleBackColor = True
        Label159.AutoSize = True
        Label159.Location = New System.Drawing.Point(387, 104)
        Label159.Name = "Label159"
        Label159.Size = New System.Drawing.Size(353, 13)
        Label159.TabIndex = 69
        Label159.Text = "<<  Use for searching the Loan Application granted on or before this date."
        Label158.AutoSize = True
        Label158.Location = New System.Drawing.Point(55, 493)
        Label158.Name = "Label158"
        Label158.Size = New System.Drawing.Size(534, 13)
        Label158.TabIndex = 68
        Label158.Text = "Note:    This will update the Loan Balance and Interest Balance of the LOAN APPLICATI" & _
            "ON transaction records"
        Label121.AutoSize = True
        Label121.Location = New System.Drawing.Point(320, 305)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(119, 13)
        Label121.TabIndex = 67
        Label121.Text = "<<  Excel Column Letter"
        Label117.AutoSize = True
        Label117.Location = New System.Drawing.Point(320, 203)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(119, 13)
        Label117.TabIndex = 66
        Label117.Text = "<<  Excel Column Letter"
        Label120.AutoSize = True
        Label120.Location = New System.Drawing.Point(55, 242)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(128, 13)
        Label120.TabIndex = 65
        Label120.Text = "Select the Loan Account:"
        LIBLoanAcctComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LIBLoanAcctComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LIBLoanAcctComboBox.FormattingEnabled = True
        LIBLoanAcctComboBox.Location = New System.Drawing.Point(233, 239)
        LIBLoanAcctComboBox.Name = "LIBLoanAcctComboBox"
        LIBLoanAcctComboBox.Size = New System.Drawing.Size(471, 21)
        LIBLoanAcctComboBox.TabIndex = 64
        Label119.BackColor = System.Drawing.Color.LavenderBlush
        Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label119.Dock = System.Windows.Forms.DockStyle.Top
        Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label119.Location = New System.Drawing.Point(3, 3)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(1050, 34)
        Label119.TabIndex = 63
        Label119.Text = "Loan and Interest Receivable Beg. Balances Importing"
        Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label118.AutoSize = True
        Label118.Location = New System.Drawing.Point(55, 98)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(74, 13)
        Label118.TabIndex = 62
        Label118.Text = "Date Granted:"
        LIBDateGrantedDateTimePicker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LIBDateGrantedDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LIBDateGrantedDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        LIBDateGrantedDateTimePicker.Location = New System.Drawing.Point(233, 98)
        LIBDateGrantedDateTimePicker.Name = "LIBDateGrantedDateTimePicker"
        LIBDateGrantedDateTimePicker.Size = New System.Drawing.Size(126, 20)
        LIBDateGrantedDateTimePicker.TabIndex = 61
        LIBImportLoanIntBalancesButton.Image = My.Resources.Resources.document_import
        LIBImportLoanIntBalancesButton.Location = New System.Drawing.Point(417, 427)
        LIBImportLoanIntBalancesButton.Name = "LIBImportLoanIntBalancesButton"
        LIBImportLoanIntBalancesButton.Size = New System.Drawing.Size(287, 27)
        LIBImportLoanIntBalancesButton.TabIndex = 5
        LIBImportLoanIntBalancesButton.Text = "  Import Loan and Interest Beginning Balances"
        LIBImportLoanIntBalancesButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        LIBImportLoanIntBalancesButton.UseVisualStyleBackColor = True
        LIBIntRecvColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LIBIntRecvColTextBox.Location = New System.Drawing.Point(233, 302)
        LIBIntRecvColTextBox.MaxLength = 2
        LIBIntRecvColTextBox.Name = "LIBIntRecvColTextBox"
        LIBIntRecvColTextBox.Size = New System.Drawing.Size(65, 20)
        LIBIntRecvColTextBox.TabIndex = 4
        LIBLoanAcctColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LIBLoanAcctColTextBox.Location = New System.Drawing.Point(233, 200)
        LIBLoanAcctColTextBox.MaxLength = 2
        LIBLoanAcctColTextBox.Name = "LIBLoanAcctColTextBox"
        LIBLoanAcctColTextBox.Size = New System.Drawing.Size(65, 20)
        LIBLoanAcctColTextBox.TabIndex = 3
        Label116.AutoSize = True
        Label116.Location = New System.Drawing.Point(55, 305)
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(145, 13)
        Label116.TabIndex = 1
        Label116.Text = "Interest Receivable Account:"
        Label115.AutoSize = True
        Label115.Location = New System.Drawing.Point(55, 203)
        Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(77, 13)
        Label115.TabIndex = 0
        Label115.Text = "Loan Account:"
        TabPage8.AutoScroll = True
        TabPage8.Controls.Add(SplitContainer3)
        TabPage8.Controls.Add(Label110)
        TabPage8.Location = New System.Drawing.Point(4, 34)
        TabPage8.Name = "TabPage8"
        TabPage8.Padding = New System.Windows.Forms.Padding(3)
        TabPage8.Size = New System.Drawing.Size(1056, 534)
        TabPage8.TabIndex = 7
        TabPage8.Text = "Account Ref Nos."
        TabPage8.UseVisualStyleBackColor = True
        SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        SplitContainer3.Location = New System.Drawing.Point(3, 37)
        SplitContainer3.Name = "SplitContainer3"
        SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer3.Panel1
        SplitContainer3.Panel1.Controls.Add(TrandetDataGridView)
        'SplitContainer3.Panel2
        SplitContainer3.Panel2.AutoScroll = True
        SplitContainer3.Panel2.BackColor = System.Drawing.SystemColors.Control
        SplitContainer3.Panel2.Controls.Add(SelSLAcctComboBox)
        SplitContainer3.Panel2.Controls.Add(TotRecLabel)
        SplitContainer3.Panel2.Controls.Add(Label102)
        SplitContainer3.Panel2.Controls.Add(Label101)
        SplitContainer3.Panel2.Controls.Add(CreateAccRefsButton)
        SplitContainer3.Panel2.Controls.Add(ReadTxnNoAccRefsButton)
        SplitContainer3.Size = New System.Drawing.Size(1050, 494)
        SplitContainer3.SplitterDistance = 445
        SplitContainer3.TabIndex = 39
        TrandetDataGridView.AllowUserToAddRows = False
        TrandetDataGridView.AutoGenerateColumns = False
        TrandetDataGridView.BackgroundColor = System.Drawing.SystemColors.ControlLight
        TrandetDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        TrandetDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        TrandetDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        TrandetDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn11, DataGridViewTextBoxColumn12, DataGridViewTextBoxColumn13, DataGridViewTextBoxColumn16, DataGridViewTextBoxColumn17, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15, DataGridViewTextBoxColumn9, DataGridViewTextBoxColumn10, idclient, idgl4, idtrandet})
        TrandetDataGridView.DataSource = TrandetBindingSource1
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        TrandetDataGridView.DefaultCellStyle = DataGridViewCellStyle22
        TrandetDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        TrandetDataGridView.Location = New System.Drawing.Point(0, 0)
        TrandetDataGridView.Name = "TrandetDataGridView"
        TrandetDataGridView.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        TrandetDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        TrandetDataGridView.Size = New System.Drawing.Size(1050, 445)
        TrandetDataGridView.TabIndex = 0
        DataGridViewTextBoxColumn11.DataPropertyName = "doc_date"
        DataGridViewTextBoxColumn11.HeaderText = "Doc. Date"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        DataGridViewTextBoxColumn12.DataPropertyName = "doc_type"
        DataGridViewTextBoxColumn12.HeaderText = "Doc. Type"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn13.DataPropertyName = "doc_num"
        DataGridViewTextBoxColumn13.HeaderText = "Doc. Number"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn16.DataPropertyName = "client_code"
        DataGridViewTextBoxColumn16.HeaderText = "Client Code"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewTextBoxColumn17.DataPropertyName = "account_name"
        DataGridViewTextBoxColumn17.HeaderText = "Account Name"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        DataGridViewTextBoxColumn14.DataPropertyName = "gl4_code"
        DataGridViewTextBoxColumn14.HeaderText = "GL Code"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn15.DataPropertyName = "short_name"
        DataGridViewTextBoxColumn15.HeaderText = "Shortname"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn9.DataPropertyName = "debit"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle19
        DataGridViewTextBoxColumn9.HeaderText = "Debit"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn10.DataPropertyName = "credit"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle20
        DataGridViewTextBoxColumn10.HeaderText = "Credit"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        idclient.DataPropertyName = "idclient"
        idclient.HeaderText = "idclient"
        idclient.Name = "idclient"
        idclient.ReadOnly = True
        idclient.Visible = False
        idgl4.DataPropertyName = "idgl4"
        idgl4.HeaderText = "idgl4"
        idgl4.Name = "idgl4"
        idgl4.ReadOnly = True
        idgl4.Visible = False
        idtrandet.DataPropertyName = "idtrandet"
        idtrandet.HeaderText = "idtrandet"
        idtrandet.Name = "idtrandet"
        idtrandet.ReadOnly = True
        idtrandet.Visible = False
        TrandetBindingSource1.DataMember = "trandet"
        TrandetBindingSource1.DataSource = Me.TransNoAcctRefsDataSet
        Me.TransNoAcctRefsDataSet.DataSetName = "TransNoAcctRefsDataSet"
        Me.TransNoAcctRefsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        SelSLAcctComboBox.DataSource = Gl4BindingSource7
        SelSLAcctComboBox.DisplayMember = "display_account"
        SelSLAcctComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SelSLAcctComboBox.FormattingEnabled = True
        SelSLAcctComboBox.Location = New System.Drawing.Point(105, 13)
        SelSLAcctComboBox.Name = "SelSLAcctComboBox"
        SelSLAcctComboBox.Size = New System.Drawing.Size(275, 21)
        SelSLAcctComboBox.TabIndex = 6
        SelSLAcctComboBox.ValueMember = "idgl4"
        Gl4BindingSource7.DataMember = "gl4"
        Gl4BindingSource7.DataSource = Me.SLAccountsDataSet
        'SLAccountsDataSet
        Me.SLAccountsDataSet.DataSetName = "SLAccountsDataSet"
        Me.SLAccountsDataSet.EnforceConstraints = False
        Me.SLAccountsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        TotRecLabel.AutoSize = True
        TotRecLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TotRecLabel.Location = New System.Drawing.Point(481, 16)
        TotRecLabel.Name = "TotRecLabel"
        TotRecLabel.Size = New System.Drawing.Size(14, 13)
        TotRecLabel.TabIndex = 5
        TotRecLabel.Text = "0"
        TotRecLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label102.AutoSize = True
        Label102.Location = New System.Drawing.Point(398, 16)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(77, 13)
        Label102.TabIndex = 4
        Label102.Text = "Total Records:"
        Label101.AutoSize = True
        Label101.Location = New System.Drawing.Point(16, 16)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(83, 13)
        Label101.TabIndex = 3
        Label101.Text = "Select Account:"
        CreateAccRefsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CreateAccRefsButton.Location = New System.Drawing.Point(854, 9)
        CreateAccRefsButton.Name = "CreateAccRefsButton"
        CreateAccRefsButton.Size = New System.Drawing.Size(174, 27)
        CreateAccRefsButton.TabIndex = 1
        CreateAccRefsButton.Text = "CREATE Account Ref. Nos."
        CreateAccRefsButton.UseVisualStyleBackColor = True
        ReadTxnNoAccRefsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ReadTxnNoAccRefsButton.Location = New System.Drawing.Point(550, 9)
        ReadTxnNoAccRefsButton.Name = "ReadTxnNoAccRefsButton"
        ReadTxnNoAccRefsButton.Size = New System.Drawing.Size(279, 27)
        ReadTxnNoAccRefsButton.TabIndex = 0
        ReadTxnNoAccRefsButton.Text = "READ Transactions with NO Account Ref. Nos."
        ReadTxnNoAccRefsButton.UseVisualStyleBackColor = True
        Label110.BackColor = System.Drawing.Color.Honeydew
        Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label110.Dock = System.Windows.Forms.DockStyle.Top
        Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label110.Location = New System.Drawing.Point(3, 3)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(1050, 34)
        Label110.TabIndex = 38
        Label110.Text = "Transactions with NO Account Ref. Nos."
        Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Gl4BindingSource6.DataMember = "gl4"
        Gl4BindingSource6.DataSource = Me.SavingsAccountsDataSet
        ProcAllStatusLabel.AutoSize = True
        ProcAllStatusLabel.BackColor = System.Drawing.Color.Transparent
        ProcAllStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ProcAllStatusLabel.Location = New System.Drawing.Point(254, 15)
        ProcAllStatusLabel.Name = "ProcAllStatusLabel"
        ProcAllStatusLabel.Size = New System.Drawing.Size(43, 13)
        ProcAllStatusLabel.TabIndex = 70
        ProcAllStatusLabel.Text = "Ready"
        Gl4TableAdapter.ClearBeforeFill = True
        Me.MemberLookupDataSet.DataSetName = "MemberLookupDataSet"
        Me.MemberLookupDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        ClientBindingSource.DataMember = "client"
        ClientBindingSource.DataSource = Me.MemberLookupDataSet
        ClientTableAdapter.ClearBeforeFill = True
        ProjectTableAdapter.ClearBeforeFill = True
        Me.UserLookupDataSet.DataSetName = "UserLookupDataSet"
        Me.UserLookupDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        UsersBindingSource.DataMember = "users"
        UsersBindingSource.DataSource = Me.UserLookupDataSet
        UsersTableAdapter.ClearBeforeFill = True
        Doc_typeTableAdapter.ClearBeforeFill = True
        Doc_numTableAdapter.ClearBeforeFill = True
        CollectorTableAdapter.ClearBeforeFill = True
        TranTableAdapter.ClearBeforeFill = True
        TrandetTableAdapter.ClearBeforeFill = True
        Gl4TableAdapter1.ClearBeforeFill = True
        Gl4TableAdapter2.ClearBeforeFill = True
        Me.AcctRegsDataSet.DataSetName = "AcctRegsDataSet"
        Me.AcctRegsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Account_registerBindingSource.DataMember = "account_register"
        Account_registerBindingSource.DataSource = Me.AcctRegsDataSet
        Account_registerTableAdapter.ClearBeforeFill = True
        TableAdapterManager2.BackupDataSetBeforeUpdate = False
        TableAdapterManager2.Connection = Nothing
        TableAdapterManager2.UpdateOrder = CitrusExcelTransactionImporter.AcctRegsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.LoanRefNoDataSet.DataSetName = "LoanRefNoDataSet"
        Me.LoanRefNoDataSet.EnforceConstraints = False
        Me.LoanRefNoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        LoanBindingSource.DataMember = "loan"
        LoanBindingSource.DataSource = Me.LoanRefNoDataSet
        LoanTableAdapter.ClearBeforeFill = True
        TableAdapterManager3.BackupDataSetBeforeUpdate = False
        TableAdapterManager3.Connection = Nothing
        TableAdapterManager3.UpdateOrder = CitrusExcelTransactionImporter.LoanRefNoDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        ExcelDataTableAdapter.ClearBeforeFill = True
        Panel2.BackColor = System.Drawing.SystemColors.Control
        Panel2.BackgroundImage = My.Resources.Resources.FormBotBack
        Panel2.Controls.Add(ProcAllStatusLabel)
        Panel2.Controls.Add(CheckSLAccountsButton)
        Panel2.Controls.Add(AddNewMembersButton)
        Panel2.Controls.Add(CancelButton)
        Panel2.Controls.Add(ProcessSaveCitrusButton)
        Panel2.Controls.Add(SaveSettingsButton)
        Panel2.Controls.Add(ImportExcelButton)
        Panel2.Controls.Add(CloseButton)
        Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel2.Location = New System.Drawing.Point(0, 615)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(1064, 44)
        Panel2.TabIndex = 3
        CheckSLAccountsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CheckSLAccountsButton.Location = New System.Drawing.Point(676, 8)
        CheckSLAccountsButton.Name = "CheckSLAccountsButton"
        CheckSLAccountsButton.Size = New System.Drawing.Size(123, 27)
        CheckSLAccountsButton.TabIndex = 6
        CheckSLAccountsButton.Text = "Check SL Accounts"
        CheckSLAccountsButton.UseVisualStyleBackColor = True
        AddNewMembersButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        AddNewMembersButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        AddNewMembersButton.Enabled = False
        AddNewMembersButton.Image = My.Resources.Resources.group_add
        AddNewMembersButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        AddNewMembersButton.Location = New System.Drawing.Point(408, 8)
        AddNewMembersButton.Name = "AddNewMembersButton"
        AddNewMembersButton.Size = New System.Drawing.Size(134, 27)
        AddNewMembersButton.TabIndex = 2
        AddNewMembersButton.Text = "  Add New Members"
        AddNewMembersButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        AddNewMembersButton.UseVisualStyleBackColor = True
        AddNewMembersButton.Visible = True
        CancelButton.Image = My.Resources.Resources.cancel
        CancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        CancelButton.Location = New System.Drawing.Point(150, 8)
        CancelButton.Name = "CancelButton"
        CancelButton.Size = New System.Drawing.Size(85, 27)
        CancelButton.TabIndex = 4
        CancelButton.Text = "  Cancel"
        CancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        CancelButton.UseVisualStyleBackColor = True
        CancelButton.Visible = False
        ProcessSaveCitrusButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ProcessSaveCitrusButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ProcessSaveCitrusButton.Image = My.Resources.Resources.database_save
        ProcessSaveCitrusButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ProcessSaveCitrusButton.Location = New System.Drawing.Point(816, 8)
        ProcessSaveCitrusButton.Name = "ProcessSaveCitrusButton"
        ProcessSaveCitrusButton.Size = New System.Drawing.Size(143, 27)
        ProcessSaveCitrusButton.TabIndex = 3
        ProcessSaveCitrusButton.Text = "  Post to Citrus System"
        ProcessSaveCitrusButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        ProcessSaveCitrusButton.UseVisualStyleBackColor = True
        SaveSettingsButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        SaveSettingsButton.Image = My.Resources.Resources.save_as
        SaveSettingsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        SaveSettingsButton.Location = New System.Drawing.Point(12, 8)
        SaveSettingsButton.Name = "SaveSettingsButton"
        SaveSettingsButton.Size = New System.Drawing.Size(114, 27)
        SaveSettingsButton.TabIndex = 5
        SaveSettingsButton.Text = "  Save Settings"
        SaveSettingsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        SaveSettingsButton.UseVisualStyleBackColor = True
        ImportExcelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ImportExcelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ImportExcelButton.Image = My.Resources.Resources.table_go1
        ImportExcelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        ImportExcelButton.Location = New System.Drawing.Point(557, 8)
        ImportExcelButton.Name = "ImportExcelButton"
        ImportExcelButton.Size = New System.Drawing.Size(103, 27)
        ImportExcelButton.TabIndex = 1
        ImportExcelButton.Text = "  Import Excel"
        ImportExcelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        ImportExcelButton.UseVisualStyleBackColor = True
        CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        CloseButton.Image = My.Resources.Resources.Log_Out_16x16
        CloseButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        CloseButton.Location = New System.Drawing.Point(977, 8)
        CloseButton.Name = "CloseButton"
        CloseButton.Size = New System.Drawing.Size(75, 27)
        CloseButton.TabIndex = 0
        CloseButton.Text = "  Close"
        CloseButton.UseVisualStyleBackColor = True
        Panel1.BackColor = System.Drawing.Color.SteelBlue
        Panel1.BackgroundImage = My.Resources.Resources.FormTopBack
        Panel1.Controls.Add(PictureBox1)
        Panel1.Controls.Add(Label1)
        Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Panel1.Location = New System.Drawing.Point(0, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(1064, 43)
        Panel1.TabIndex = 0
        PictureBox1.BackColor = System.Drawing.Color.Transparent
        PictureBox1.Image = My.Resources.Resources.table_go
        PictureBox1.InitialImage = Nothing
        PictureBox1.Location = New System.Drawing.Point(12, 7)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(39, 45)
        PictureBox1.TabIndex = 1
        PictureBox1.TabStop = False
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(57, 9)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(330, 25)
        Label1.TabIndex = 0
        Label1.Text = "Citrus Excel Transaction Importer"
        ExcelPostedTableAdapter.ClearBeforeFill = True
        Gl4TableAdapter3.ClearBeforeFill = True
        TableAdapterManager4.BackupDataSetBeforeUpdate = False
        TableAdapterManager4.Connection = Nothing
        TableAdapterManager4.UpdateOrder = CitrusExcelTransactionImporter.BankAccountsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Client_categoryTableAdapter.ClearBeforeFill = True
        TableAdapterManager.BackupDataSetBeforeUpdate = False
        TableAdapterManager.client_categoryTableAdapter = Client_categoryTableAdapter
        TableAdapterManager.UpdateOrder = CitrusExcelTransactionImporter.CategoryDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Client_typeTableAdapter.ClearBeforeFill = True
        TableAdapterManager1.BackupDataSetBeforeUpdate = False
        TableAdapterManager1.client_typeTableAdapter = Client_typeTableAdapter
        TableAdapterManager1.UpdateOrder = CitrusExcelTransactionImporter.ClientTypesDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Group_areaTableAdapter.ClearBeforeFill = True
        TableAdapterManager5.BackupDataSetBeforeUpdate = False
        TableAdapterManager5.group_areaTableAdapter = Group_areaTableAdapter
        TableAdapterManager5.UpdateOrder = CitrusExcelTransactionImporter.ClientGroupsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        ClusterTableAdapter.ClearBeforeFill = True
        TableAdapterManager6.BackupDataSetBeforeUpdate = False
        TableAdapterManager6.clusterTableAdapter = ClusterTableAdapter
        TableAdapterManager6.UpdateOrder = CitrusExcelTransactionImporter.ClientClustersDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Client_branchTableAdapter.ClearBeforeFill = True
        TableAdapterManager7.BackupDataSetBeforeUpdate = False
        TableAdapterManager7.client_branchTableAdapter = Client_branchTableAdapter
        TableAdapterManager7.UpdateOrder = CitrusExcelTransactionImporter.ClientBranchesDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        RankTableAdapter.ClearBeforeFill = True
        TableAdapterManager8.BackupDataSetBeforeUpdate = False
        TableAdapterManager8.rankTableAdapter = RankTableAdapter
        TableAdapterManager8.UpdateOrder = CitrusExcelTransactionImporter.ClientRanksDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        GenderTableAdapter.ClearBeforeFill = True
        TableAdapterManager9.BackupDataSetBeforeUpdate = False
        TableAdapterManager9.genderTableAdapter = GenderTableAdapter
        TableAdapterManager9.UpdateOrder = CitrusExcelTransactionImporter.GendersDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Civil_statusTableAdapter.ClearBeforeFill = True
        TableAdapterManager10.BackupDataSetBeforeUpdate = False
        TableAdapterManager10.civil_statusTableAdapter = Civil_statusTableAdapter
        TableAdapterManager10.UpdateOrder = CitrusExcelTransactionImporter.CivilStatusDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Doc_typeTableAdapter1.ClearBeforeFill = True
        TableAdapterManager11.BackupDataSetBeforeUpdate = False
        TableAdapterManager11.Connection = Nothing
        TableAdapterManager11.UpdateOrder = CitrusExcelTransactionImporter.LoanDocTypeDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Doc_numTableAdapter1.ClearBeforeFill = True
        TableAdapterManager12.BackupDataSetBeforeUpdate = False
        TableAdapterManager12.doc_numTableAdapter1 = Doc_numTableAdapter1
        TableAdapterManager12.UpdateOrder = CitrusExcelTransactionImporter.LoanDocNumDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        ModepaymentTableAdapter.ClearBeforeFill = True
        TableAdapterManager13.BackupDataSetBeforeUpdate = False
        TableAdapterManager13.modepaymentTableAdapter = ModepaymentTableAdapter
        TableAdapterManager13.UpdateOrder = CitrusExcelTransactionImporter.ModePaymentDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.LoansDataSet.DataSetName = "LoansDataSet"
        Me.LoansDataSet.EnforceConstraints = False
        Me.LoansDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        LoanBindingSource1.DataMember = "loan"
        LoanBindingSource1.DataSource = Me.LoansDataSet
        LoanTableAdapter1.ClearBeforeFill = True
        TableAdapterManager14.BackupDataSetBeforeUpdate = False
        TableAdapterManager14.Connection = Nothing
        TableAdapterManager14.UpdateOrder = CitrusExcelTransactionImporter.LoansDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.AmortDataSet.DataSetName = "AmortDataSet"
        Me.AmortDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        AmortBindingSource.DataMember = "amort"
        AmortBindingSource.DataSource = Me.AmortDataSet
        AmortTableAdapter.ClearBeforeFill = True
        LoanAccountsTableAdapter.ClearBeforeFill = True
        SDAccountsTableAdapter.ClearBeforeFill = True
        TableAdapterManager15.BackupDataSetBeforeUpdate = False
        TableAdapterManager15.SDAccountsTableAdapter = SDAccountsTableAdapter
        TableAdapterManager15.UpdateOrder = CitrusExcelTransactionImporter.SDAccountsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.LoanAppDataSet.DataSetName = "LoanAppDataSet"
        Me.LoanAppDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        LoanAppBindingSource.DataMember = "loan"
        LoanAppBindingSource.DataSource = Me.LoanAppDataSet
        LoanAppTableAdapter.ClearBeforeFill = True
        TableAdapterManager16.BackupDataSetBeforeUpdate = False
        TableAdapterManager16.Connection = Nothing
        TableAdapterManager16.UpdateOrder = CitrusExcelTransactionImporter.LoanAppDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        FolderBrowserDialog1.Description = "Select the Coop Accounting Project Folder"
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        FolderBrowserDialog1.ShowNewFolderButton = False
        TableAdapterManager17.BackupDataSetBeforeUpdate = False
        TableAdapterManager17.Connection = Nothing
        TableAdapterManager17.UpdateOrder = CitrusExcelTransactionImporter.SavingsAccountsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        TableAdapterManager18.BackupDataSetBeforeUpdate = False
        TableAdapterManager18.Connection = Nothing
        TableAdapterManager18.UpdateOrder = CitrusExcelTransactionImporter.LoanAccountsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        TrandetTableAdapter1.ClearBeforeFill = True
        TableAdapterManager19.BackupDataSetBeforeUpdate = False
        TableAdapterManager19.Connection = Nothing
        TableAdapterManager19.UpdateOrder = CitrusExcelTransactionImporter.TransNoAcctRefsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TranDetAccountDataSet.DataSetName = "TranDetAccountDataSet"
        Me.TranDetAccountDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Trandet_accountBindingSource.DataMember = "trandet_account"
        Trandet_accountBindingSource.DataSource = Me.TranDetAccountDataSet
        Trandet_accountTableAdapter.ClearBeforeFill = True
        TableAdapterManager20.BackupDataSetBeforeUpdate = False
        TableAdapterManager20.trandet_accountTableAdapter = Trandet_accountTableAdapter
        TableAdapterManager20.UpdateOrder = CitrusExcelTransactionImporter.TranDetAccountDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Gl4TableAdapter4.ClearBeforeFill = True
        Me.AccountLookUpDataSet.DataSetName = "AccountLookUpDataSet"
        Me.AccountLookUpDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        AccountLookUpBindingSource.DataMember = "gl4"
        AccountLookUpBindingSource.DataSource = Me.AccountLookUpDataSet
        AccountLookupTableAdapter.ClearBeforeFill = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 683)
        Me.Controls.Add(TabControl1)
        Me.Controls.Add(Panel2)
        Me.Controls.Add(StatusStrip)
        Me.Controls.Add(Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1080, 721)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Citrus Excel Transaction Importer"
        StatusStrip.ResumeLayout(False)
        StatusStrip.PerformLayout()
        TabControl1.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage1.PerformLayout()
        CType(Gl4BindingSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankAccountsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Gl4BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanAccountsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Gl4BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SavingsAccountsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ProjectBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Gl4BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        CType(CollectorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CollectorsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doc_numBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocNumDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doc_typeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocTypesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage2.ResumeLayout(False)
        Panel4.ResumeLayout(False)
        CType(ImportDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ExcelDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataImportsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        TabPage4.ResumeLayout(False)
        SplitContainer1.Panel1.ResumeLayout(False)
        SplitContainer1.Panel2.ResumeLayout(False)
        SplitContainer1.ResumeLayout(False)
        CType(MembersDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ExcelPostedBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExcelPostedDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainer2.Panel1.ResumeLayout(False)
        SplitContainer2.Panel2.ResumeLayout(False)
        SplitContainer2.ResumeLayout(False)
        CType(TransDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TranBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TransDetDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TrandetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransDetDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage10.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        Panel10.ResumeLayout(False)
        CType(SalDedAcctsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        SDContextMenuStrip.ResumeLayout(False)
        CType(SDAccountsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SDAccountsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage5.ResumeLayout(False)
        TabPage5.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        CType(RankBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientRanksDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Client_branchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBranchesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Civil_statusBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CivilStatusDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GenderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GendersDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ClusterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientClustersDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Group_areaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientGroupsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Client_typeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientTypesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Client_categoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        TabPage6.ResumeLayout(False)
        TabPage6.PerformLayout()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        CType(Gl4BindingSource5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doc_typeBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanDocTypeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ModepaymentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModePaymentDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doc_numBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanDocNumDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Gl4BindingSource4, System.ComponentModel.ISupportInitialize).EndInit()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        TabPage7.ResumeLayout(False)
        Panel8.ResumeLayout(False)
        CType(AmortDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Panel9.ResumeLayout(False)
        Panel9.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        TabPage11.ResumeLayout(False)
        TabPage11.PerformLayout()
        TabPage12.ResumeLayout(False)
        CType(GL3DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Panel11.ResumeLayout(False)
        Panel11.PerformLayout()
        TabPage9.ResumeLayout(False)
        TabPage9.PerformLayout()
        TabPage8.ResumeLayout(False)
        SplitContainer3.Panel1.ResumeLayout(False)
        SplitContainer3.Panel2.ResumeLayout(False)
        SplitContainer3.Panel2.PerformLayout()
        SplitContainer3.ResumeLayout(False)
        CType(TrandetDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TrandetBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransNoAcctRefsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Gl4BindingSource7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLAccountsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Gl4BindingSource6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemberLookupDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserLookupDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcctRegsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Account_registerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanRefNoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LoanBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoansDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LoanBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmortDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AmortBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanAppDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LoanAppBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TranDetAccountDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Trandet_accountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountLookUpDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AccountLookUpBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
