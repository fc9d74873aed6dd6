Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'TransDataGridView
        '
        Me.TransDataGridView.Size = New System.Drawing.Size(627, 109)
        Me.TransDataGridView.StandardTab = True
        Me.TransDataGridView.TabIndex = 0
        '
        'DocdateDataGridViewTextBoxColumn
        '
        Me.DocdateDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DocdateDataGridViewTextBoxColumn.DataPropertyName = "doc_date"
        Me.DocdateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.DocdateDataGridViewTextBoxColumn.Name = "DocdateDataGridViewTextBoxColumn"
        Me.DocdateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DoctypeDataGridViewTextBoxColumn
        '
        Me.DoctypeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DoctypeDataGridViewTextBoxColumn.DataPropertyName = "doc_type"
        Me.DoctypeDataGridViewTextBoxColumn.HeaderText = "Document"
        Me.DoctypeDataGridViewTextBoxColumn.Name = "DoctypeDataGridViewTextBoxColumn"
        Me.DoctypeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DocnumDataGridViewTextBoxColumn
        '
        Me.DocnumDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DocnumDataGridViewTextBoxColumn.DataPropertyName = "doc_num"
        Me.DocnumDataGridViewTextBoxColumn.HeaderText = "Number"
        Me.DocnumDataGridViewTextBoxColumn.Name = "DocnumDataGridViewTextBoxColumn"
        Me.DocnumDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PostedDataGridViewCheckBoxColumn
        '
        Me.PostedDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PostedDataGridViewCheckBoxColumn.DataPropertyName = "posted"
        Me.PostedDataGridViewCheckBoxColumn.HeaderText = "Posted"
        Me.PostedDataGridViewCheckBoxColumn.Name = "PostedDataGridViewCheckBoxColumn"
        Me.PostedDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'TranBindingSource
        '
        Me.TranBindingSource.DataMember = "tran"
        Me.TranBindingSource.DataSource = Me.TransDataSet
        '
        'TransDataSet
        '
        Me.TransDataSet.DataSetName = "TransDataSet"
        Me.TransDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TransDetDataGridView
        '
        Me.TransDetDataGridView.AllowUserToAddRows = False
        Me.TransDetDataGridView.AllowUserToDeleteRows = False
        Me.TransDetDataGridView.AllowUserToResizeRows = False
        Me.TransDetDataGridView.AutoGenerateColumns = False
        Me.TransDetDataGridView.BackgroundColor = System.Drawing.Color.Silver
        Me.TransDetDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransDetDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TransDetDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TransDetDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClientcodeDataGridViewTextBoxColumn, Me.AccountnameDataGridViewTextBoxColumn, Me.Gl4codeDataGridViewTextBoxColumn, Me.Gl4nameDataGridViewTextBoxColumn, Me.DebitDataGridViewTextBoxColumn, Me.CreditDataGridViewTextBoxColumn})
        Me.TransDetDataGridView.DataSource = Me.TrandetBindingSource
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TransDetDataGridView.DefaultCellStyle = DataGridViewCellStyle12
        Me.TransDetDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransDetDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.TransDetDataGridView.MultiSelect = False
        Me.TransDetDataGridView.Name = "TransDetDataGridView"
        Me.TransDetDataGridView.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransDetDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.TransDetDataGridView.RowHeadersVisible = False
        Me.TransDetDataGridView.Size = New System.Drawing.Size(627, 411)
        Me.TransDetDataGridView.StandardTab = True
        Me.TransDetDataGridView.TabIndex = 0
        '
        'ClientcodeDataGridViewTextBoxColumn
        '
        Me.ClientcodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ClientcodeDataGridViewTextBoxColumn.DataPropertyName = "client_code"
        Me.ClientcodeDataGridViewTextBoxColumn.HeaderText = "Member Code"
        Me.ClientcodeDataGridViewTextBoxColumn.Name = "ClientcodeDataGridViewTextBoxColumn"
        Me.ClientcodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.ClientcodeDataGridViewTextBoxColumn.Width = 98
        '
        'AccountnameDataGridViewTextBoxColumn
        '
        Me.AccountnameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AccountnameDataGridViewTextBoxColumn.DataPropertyName = "account_name"
        Me.AccountnameDataGridViewTextBoxColumn.HeaderText = "Member Name"
        Me.AccountnameDataGridViewTextBoxColumn.Name = "AccountnameDataGridViewTextBoxColumn"
        Me.AccountnameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Gl4codeDataGridViewTextBoxColumn
        '
        Me.Gl4codeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Gl4codeDataGridViewTextBoxColumn.DataPropertyName = "gl4_code"
        Me.Gl4codeDataGridViewTextBoxColumn.HeaderText = "Account Code"
        Me.Gl4codeDataGridViewTextBoxColumn.Name = "Gl4codeDataGridViewTextBoxColumn"
        Me.Gl4codeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Gl4nameDataGridViewTextBoxColumn
        '
        Me.Gl4nameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Gl4nameDataGridViewTextBoxColumn.DataPropertyName = "gl4_name"
        Me.Gl4nameDataGridViewTextBoxColumn.HeaderText = "Account Title"
        Me.Gl4nameDataGridViewTextBoxColumn.Name = "Gl4nameDataGridViewTextBoxColumn"
        Me.Gl4nameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DebitDataGridViewTextBoxColumn
        '
        Me.DebitDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DebitDataGridViewTextBoxColumn.DataPropertyName = "debit"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        Me.DebitDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.DebitDataGridViewTextBoxColumn.HeaderText = "Debit"
        Me.DebitDataGridViewTextBoxColumn.Name = "DebitDataGridViewTextBoxColumn"
        Me.DebitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CreditDataGridViewTextBoxColumn
        '
        Me.CreditDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CreditDataGridViewTextBoxColumn.DataPropertyName = "credit"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.CreditDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.CreditDataGridViewTextBoxColumn.HeaderText = "Credit"
        Me.CreditDataGridViewTextBoxColumn.Name = "CreditDataGridViewTextBoxColumn"
        Me.CreditDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TrandetBindingSource
        '
        Me.TrandetBindingSource.DataMember = "trandet"
        Me.TrandetBindingSource.DataSource = Me.TransDetDataSet
        '
        'TransDetDataSet
        '
        Me.TransDetDataSet.DataSetName = "TransDetDataSet"
        Me.TransDetDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 34)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Salary Deduction"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label122, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.SalDedAcctsDataGridView, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1050, 528)
        Me.TableLayoutPanel1.TabIndex = 40
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.Lavender
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(0, 0)
        Me.Label122.Margin = New System.Windows.Forms.Padding(0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(1050, 34)
        Me.Label122.TabIndex = 37
        Me.Label122.Text = "Importing Salary Deductions"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.ImportSDExcelButton)
        Me.Panel10.Controls.Add(Me.DeleteSDAccountButton)
        Me.Panel10.Controls.Add(Me.SaveSDAccountButton)
        Me.Panel10.Controls.Add(Me.AddSDAccountButton)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 476)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1050, 52)
        Me.Panel10.TabIndex = 39
        '
        'ImportSDExcelButton
        '
        Me.ImportSDExcelButton.Location = New System.Drawing.Point(744, 12)
        Me.ImportSDExcelButton.Name = "ImportSDExcelButton"
        Me.ImportSDExcelButton.Size = New System.Drawing.Size(128, 27)
        Me.ImportSDExcelButton.TabIndex = 3
        Me.ImportSDExcelButton.Text = "Import SD Excel"
        Me.ImportSDExcelButton.UseVisualStyleBackColor = True
        '
        'DeleteSDAccountButton
        '
        Me.DeleteSDAccountButton.Location = New System.Drawing.Point(583, 12)
        Me.DeleteSDAccountButton.Name = "DeleteSDAccountButton"
        Me.DeleteSDAccountButton.Size = New System.Drawing.Size(118, 27)
        Me.DeleteSDAccountButton.TabIndex = 2
        Me.DeleteSDAccountButton.Text = "Delete Account"
        Me.DeleteSDAccountButton.UseVisualStyleBackColor = True
        '
        'SaveSDAccountButton
        '
        Me.SaveSDAccountButton.Location = New System.Drawing.Point(426, 12)
        Me.SaveSDAccountButton.Name = "SaveSDAccountButton"
        Me.SaveSDAccountButton.Size = New System.Drawing.Size(115, 27)
        Me.SaveSDAccountButton.TabIndex = 1
        Me.SaveSDAccountButton.Text = "Save Changes"
        Me.SaveSDAccountButton.UseVisualStyleBackColor = True
        '
        'AddSDAccountButton
        '
        Me.AddSDAccountButton.Location = New System.Drawing.Point(272, 12)
        Me.AddSDAccountButton.Name = "AddSDAccountButton"
        Me.AddSDAccountButton.Size = New System.Drawing.Size(134, 27)
        Me.AddSDAccountButton.TabIndex = 0
        Me.AddSDAccountButton.Text = "Add New Account"
        Me.AddSDAccountButton.UseVisualStyleBackColor = True
        '
        'SalDedAcctsDataGridView
        '
        Me.SalDedAcctsDataGridView.AllowUserToAddRows = False
        Me.SalDedAcctsDataGridView.AllowUserToDeleteRows = False
        Me.SalDedAcctsDataGridView.AutoGenerateColumns = False
        Me.SalDedAcctsDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SalDedAcctsDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.SalDedAcctsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SalDedAcctsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.AccountIDDataGridViewTextBoxColumn, Me.AccountName, Me.AccountTypeDataGridViewTextBoxColumn, Me.ExcelColumnDataGridViewTextBoxColumn, Me.LoanAccountID, Me.LoanAccountName, Me.TotalPaymentAmount})
        Me.SalDedAcctsDataGridView.ContextMenuStrip = Me.SDContextMenuStrip
        Me.SalDedAcctsDataGridView.DataSource = Me.SDAccountsBindingSource
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SalDedAcctsDataGridView.DefaultCellStyle = DataGridViewCellStyle11
        Me.SalDedAcctsDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SalDedAcctsDataGridView.Location = New System.Drawing.Point(0, 34)
        Me.SalDedAcctsDataGridView.Margin = New System.Windows.Forms.Padding(0)
        Me.SalDedAcctsDataGridView.MultiSelect = False
        Me.SalDedAcctsDataGridView.Name = "SalDedAcctsDataGridView"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SalDedAcctsDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.SalDedAcctsDataGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SalDedAcctsDataGridView.Size = New System.Drawing.Size(1050, 442)
        Me.SalDedAcctsDataGridView.TabIndex = 38
        '
        'ID
        '
        Me.ID.DataPropertyName = "SDAcctID"
        Me.ID.HeaderText = "Record No."
        Me.ID.MinimumWidth = 80
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 80
        '
        'AccountIDDataGridViewTextBoxColumn
        '
        Me.AccountIDDataGridViewTextBoxColumn.DataPropertyName = "AccountID"
        Me.AccountIDDataGridViewTextBoxColumn.HeaderText = "Account ID No."
        Me.AccountIDDataGridViewTextBoxColumn.MinimumWidth = 75
        Me.AccountIDDataGridViewTextBoxColumn.Name = "AccountIDDataGridViewTextBoxColumn"
        Me.AccountIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.AccountIDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AccountIDDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AccountIDDataGridViewTextBoxColumn.Width = 75
        '
        'AccountName
        '
        Me.AccountName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AccountName.DataPropertyName = "AccountName"
        Me.AccountName.DataSource = Me.Gl4BindingSource
        Me.AccountName.DisplayMember = "display_account"
        Me.AccountName.DisplayStyleForCurrentCellOnly = True
        Me.AccountName.HeaderText = "Accounts in Citrus SL"
        Me.AccountName.MinimumWidth = 200
        Me.AccountName.Name = "AccountName"
        Me.AccountName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.AccountName.ValueMember = "display_account"
        '
        'AccountTypeDataGridViewTextBoxColumn
        '
        Me.AccountTypeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.AccountTypeDataGridViewTextBoxColumn.DataPropertyName = "AccountType"
        Me.AccountTypeDataGridViewTextBoxColumn.DisplayStyleForCurrentCellOnly = True
        Me.AccountTypeDataGridViewTextBoxColumn.HeaderText = "Account Type"
        Me.AccountTypeDataGridViewTextBoxColumn.Items.AddRange(New Object() {"LOAN", "INTEREST", "SAVINGS", "SHARECAP", "OTHERS"})
        Me.AccountTypeDataGridViewTextBoxColumn.MinimumWidth = 100
        Me.AccountTypeDataGridViewTextBoxColumn.Name = "AccountTypeDataGridViewTextBoxColumn"
        Me.AccountTypeDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AccountTypeDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.AccountTypeDataGridViewTextBoxColumn.Width = 102
        '
        'ExcelColumnDataGridViewTextBoxColumn
        '
        Me.ExcelColumnDataGridViewTextBoxColumn.DataPropertyName = "ExcelColumn"
        Me.ExcelColumnDataGridViewTextBoxColumn.DisplayStyleForCurrentCellOnly = True
        Me.ExcelColumnDataGridViewTextBoxColumn.HeaderText = "Excel Column"
        Me.ExcelColumnDataGridViewTextBoxColumn.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "AA", "AB", "AC", "AD", "AE", "AF", "AG", "AH", "AI", "AJ", "AK", "AL", "AM", "AN", "AO", "AP", "AQ", "AR", "AS", "AT", "AU", "AV", "AW", "AX", "AY", "AZ", "BA", "BB", "BC", "BD", "BE", "BF", "BG", "BH", "BI", "BJ", "BK", "BL", "BM", "BN", "BO", "BP", "BQ", "BR", "BS", "BT", "BU", "BV", "BW", "BX", "BY", "BZ", "CA", "CB", "CC", "CD", "CE", "CF", "CG", "CH", "CI", "CJ", "CK", "CL", "CM", "CN", "CO", "CP", "CQ", "CR", "CS", "CT", "CU", "CV", "CW", "CX", "CY", "CZ", "DA", "DB", "DC", "DD", "DE", "DF", "DG", "DH", "DI", "DJ", "DK", "DL", "DM", "DN", "DO", "DP", "DQ", "DR", "DS", "DT", "DU", "DV", "DW", "DX", "DY", "DZ", "EA", "EB", "EC", "ED", "EE", "EF", "EG", "EH", "EI", "EJ", "EK", "EL", "EM", "EN", "EO", "EP", "EQ", "ER", "ES", "ET", "EU", "EV", "EW", "EX", "EY", "EZ"})
        Me.ExcelColumnDataGridViewTextBoxColumn.MinimumWidth = 100
        Me.ExcelColumnDataGridViewTextBoxColumn.Name = "ExcelColumnDataGridViewTextBoxColumn"
        Me.ExcelColumnDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExcelColumnDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'LoanAccountID
        '
        Me.LoanAccountID.DataPropertyName = "LoanAccountID"
        Me.LoanAccountID.HeaderText = "Loan Account ID No."
        Me.LoanAccountID.MinimumWidth = 100
        Me.LoanAccountID.Name = "LoanAccountID"
        Me.LoanAccountID.ReadOnly = True
        Me.LoanAccountID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LoanAccountName
        '
        Me.LoanAccountName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LoanAccountName.DataPropertyName = "LoanAccountName"
        Me.LoanAccountName.DataSource = Me.Gl4BindingSource2
        Me.LoanAccountName.DisplayMember = "display_account"
        Me.LoanAccountName.DisplayStyleForCurrentCellOnly = True
        Me.LoanAccountName.HeaderText = "Loan Account Name"
        Me.LoanAccountName.MinimumWidth = 200
        Me.LoanAccountName.Name = "LoanAccountName"
        Me.LoanAccountName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LoanAccountName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.LoanAccountName.ToolTipText = "Select the Loan Account for this Interest Account"
        Me.LoanAccountName.ValueMember = "display_account"
        '
        'TotalPaymentAmount
        '
        Me.TotalPaymentAmount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "N2"
        Me.TotalPaymentAmount.DefaultCellStyle = DataGridViewCellStyle10
        Me.TotalPaymentAmount.HeaderText = "Total Payment Amount"
        Me.TotalPaymentAmount.MinimumWidth = 200
        Me.TotalPaymentAmount.Name = "TotalPaymentAmount"
        Me.TotalPaymentAmount.ReadOnly = True
        Me.TotalPaymentAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TotalPaymentAmount.Width = 200
        '
        'SDContextMenuStrip
        '
        Me.SDContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddSDAccountToolStripMenuItem, Me.SaveSDAccountsToolStripMenuItem})
        Me.SDContextMenuStrip.Name = "SDContextMenuStrip"
        Me.SDContextMenuStrip.Size = New System.Drawing.Size(172, 48)
        '
        'AddSDAccountToolStripMenuItem
        '
        Me.AddSDAccountToolStripMenuItem.Name = "AddSDAccountToolStripMenuItem"
        Me.AddSDAccountToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.AddSDAccountToolStripMenuItem.Text = "Add New Account"
        '
        'SaveSDAccountsToolStripMenuItem
        '
        Me.SaveSDAccountsToolStripMenuItem.Name = "SaveSDAccountsToolStripMenuItem"
        Me.SaveSDAccountsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SaveSDAccountsToolStripMenuItem.Text = "Save Changes"
        '
        'SDAccountsBindingSource
        '
        Me.SDAccountsBindingSource.DataMember = "SDAccounts"
        Me.SDAccountsBindingSource.DataSource = Me.SDAccountsDataSet
        '
        'SDAccountsDataSet
        '
        Me.SDAccountsDataSet.DataSetName = "SDAccountsDataSet"
        Me.SDAccountsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.PasswordColTextBox)
        Me.TabPage5.Controls.Add(Me.Label155)
        Me.TabPage5.Controls.Add(Me.Label154)
        Me.TabPage5.Controls.Add(Me.BeneRelationColTextBox)
        Me.TabPage5.Controls.Add(Me.PHILHEALTHIDNOCheckBox)
        Me.TabPage5.Controls.Add(Me.PHILHEALTHIDNOColTextBox)
        Me.TabPage5.Controls.Add(Me.SSSIDNOCheckBox)
        Me.TabPage5.Controls.Add(Me.SSSIDNOColTextBox)
        Me.TabPage5.Controls.Add(Me.BeneficiaryColTextBox)
        Me.TabPage5.Controls.Add(Me.BeneficiaryCheckBox)
        Me.TabPage5.Controls.Add(Me.DateClosedColTextBox)
        Me.TabPage5.Controls.Add(Me.Label96)
        Me.TabPage5.Controls.Add(Me.BusinessColTextBox)
        Me.TabPage5.Controls.Add(Me.BusinessCheckBox)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.ExtractNameCheckBox)
        Me.TabPage5.Controls.Add(Me.CountryDefCheckBox)
        Me.TabPage5.Controls.Add(Me.ExtractCityAlsoCheckBox)
        Me.TabPage5.Controls.Add(Me.PasswordCheckBox)
        Me.TabPage5.Controls.Add(Me.TINIDNoCheckBox)
        Me.TabPage5.Controls.Add(Me.TINIDNoColTextBox)
        Me.TabPage5.Controls.Add(Me.OccupationColTextBox)
        Me.TabPage5.Controls.Add(Me.OccupationCheckBox)
        Me.TabPage5.Controls.Add(Me.UseFullNameFindClientCheckBox)
        Me.TabPage5.Controls.Add(Me.NewAccountNosColTextBox)
        Me.TabPage5.Controls.Add(Me.NewAccountNumberCheckBox)
        Me.TabPage5.Controls.Add(Me.UpdateMemNameCheckBox)
        Me.TabPage5.Controls.Add(Me.SelectAllFieldsCheckBox)
        Me.TabPage5.Controls.Add(Me.ClientRankValuesComboBox)
        Me.TabPage5.Controls.Add(Me.ClientRankComboBox)
        Me.TabPage5.Controls.Add(Me.ClientBranchValuesComboBox)
        Me.TabPage5.Controls.Add(Me.ClientBranchComboBox)
        Me.TabPage5.Controls.Add(Me.SetupClientRankButton)
        Me.TabPage5.Controls.Add(Me.ClientRanksColTextBox)
        Me.TabPage5.Controls.Add(Me.ClientRankCheckBox)
        Me.TabPage5.Controls.Add(Me.SetupClientBranchButton)
        Me.TabPage5.Controls.Add(Me.ClientBranchColTextBox)
        Me.TabPage5.Controls.Add(Me.ClientBranchCheckBox)
        Me.TabPage5.Controls.Add(Me.DMYESValueTextBox)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.DamayanMemberColTextBox)
        Me.TabPage5.Controls.Add(Me.DamayanMemberCheckBox)
        Me.TabPage5.Controls.Add(Me.CivilStatusValuesComboBox)
        Me.TabPage5.Controls.Add(Me.CivilStatusComboBox)
        Me.TabPage5.Controls.Add(Me.GenderValuesComboBox)
        Me.TabPage5.Controls.Add(Me.GenderComboBox)
        Me.TabPage5.Controls.Add(Me.ClientClusterValuesComboBox)
        Me.TabPage5.Controls.Add(Me.ClientClusterComboBox)
        Me.TabPage5.Controls.Add(Me.ClientGroupValuesComboBox)
        Me.TabPage5.Controls.Add(Me.ClientGroupsComboBox)
        Me.TabPage5.Controls.Add(Me.ClientTypesValuesComboBox)
        Me.TabPage5.Controls.Add(Me.ClientTypesComboBox)
        Me.TabPage5.Controls.Add(Me.CategoryValuesComboBox)
        Me.TabPage5.Controls.Add(Me.CategoryComboBox)
        Me.TabPage5.Controls.Add(Me.ATMNoCheckBox)
        Me.TabPage5.Controls.Add(Me.EmailAddCheckBox)
        Me.TabPage5.Controls.Add(Me.MobileNoCheckBox)
        Me.TabPage5.Controls.Add(Me.TelNoCheckBox)
        Me.TabPage5.Controls.Add(Me.AddressCheckBox)
        Me.TabPage5.Controls.Add(Me.CloseAccountCheckBox)
        Me.TabPage5.Controls.Add(Me.CivilStatusCheckBox)
        Me.TabPage5.Controls.Add(Me.GenderCheckBox)
        Me.TabPage5.Controls.Add(Me.BirthdayCheckBox)
        Me.TabPage5.Controls.Add(Me.EmpNumberCheckBox)
        Me.TabPage5.Controls.Add(Me.DateMembershipCheckBox)
        Me.TabPage5.Controls.Add(Me.ClientClusterCheckBox)
        Me.TabPage5.Controls.Add(Me.ClientGroupCheckBox)
        Me.TabPage5.Controls.Add(Me.ClientTypeCheckBox)
        Me.TabPage5.Controls.Add(Me.ClientCategoryCheckBox)
        Me.TabPage5.Controls.Add(Me.MiddleNameCheckBox)
        Me.TabPage5.Controls.Add(Me.FirstNameCheckBox)
        Me.TabPage5.Controls.Add(Me.LastNameCheckBox)
        Me.TabPage5.Controls.Add(Me.CloseAcctValueTextBox)
        Me.TabPage5.Controls.Add(Me.Label64)
        Me.TabPage5.Controls.Add(Me.SetupCivilStatusButton)
        Me.TabPage5.Controls.Add(Me.SetupGenderButton)
        Me.TabPage5.Controls.Add(Me.SetupClusterButton)
        Me.TabPage5.Controls.Add(Me.SetupClientGroupButton)
        Me.TabPage5.Controls.Add(Me.SetupClientTypesValuesButton)
        Me.TabPage5.Controls.Add(Me.SetupCatValuesButton)
        Me.TabPage5.Controls.Add(Me.Label63)
        Me.TabPage5.Controls.Add(Me.ZipCodeColTextBox)
        Me.TabPage5.Controls.Add(Me.CountryColTextBox)
        Me.TabPage5.Controls.Add(Me.CityColTextBox)
        Me.TabPage5.Controls.Add(Me.TownColTextBox)
        Me.TabPage5.Controls.Add(Me.StreetColTextBox)
        Me.TabPage5.Controls.Add(Me.DateMemColTextBox)
        Me.TabPage5.Controls.Add(Me.ATMNumberColTextBox)
        Me.TabPage5.Controls.Add(Me.EmailAddressColTextBox)
        Me.TabPage5.Controls.Add(Me.MobileNoColTextBox)
        Me.TabPage5.Controls.Add(Me.TelNoColTextBox)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.Label50)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.Label48)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.Label46)
        Me.TabPage5.Controls.Add(Me.CivilStatusColTextBox)
        Me.TabPage5.Controls.Add(Me.GenderColTextBox)
        Me.TabPage5.Controls.Add(Me.BirthdayColTextBox)
        Me.TabPage5.Controls.Add(Me.EmpNumColTextBox)
        Me.TabPage5.Controls.Add(Me.ClientClusterColTextBox)
        Me.TabPage5.Controls.Add(Me.ClientGrpColTextBox)
        Me.TabPage5.Controls.Add(Me.ClientTypeColTextBox)
        Me.TabPage5.Controls.Add(Me.ClientCategColTextBox)
        Me.TabPage5.Controls.Add(Me.CloseAcctColTextBox)
        Me.TabPage5.Controls.Add(Me.MidNameColTextBox)
        Me.TabPage5.Controls.Add(Me.FirstNameColTextBox)
        Me.TabPage5.Controls.Add(Me.LastNameColTextBox)
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Import Clients Information"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PasswordColTextBox
        '
        Me.PasswordColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PasswordColTextBox.Location = New System.Drawing.Point(821, 430)
        Me.PasswordColTextBox.MaxLength = 2
        Me.PasswordColTextBox.Name = "PasswordColTextBox"
        Me.PasswordColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.PasswordColTextBox.TabIndex = 140
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(920, 460)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(49, 13)
        Me.Label155.TabIndex = 139
        Me.Label155.Text = "Relation:"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(820, 460)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(38, 13)
        Me.Label154.TabIndex = 138
        Me.Label154.Text = "Name:"
        '
        'BeneRelationColTextBox
        '
        Me.BeneRelationColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BeneRelationColTextBox.Location = New System.Drawing.Point(975, 457)
        Me.BeneRelationColTextBox.MaxLength = 2
        Me.BeneRelationColTextBox.Name = "BeneRelationColTextBox"
        Me.BeneRelationColTextBox.Size = New System.Drawing.Size(49, 20)
        Me.BeneRelationColTextBox.TabIndex = 137
        '
        'PHILHEALTHIDNOCheckBox
        '
        Me.PHILHEALTHIDNOCheckBox.AutoSize = True
        Me.PHILHEALTHIDNOCheckBox.Location = New System.Drawing.Point(740, 395)
        Me.PHILHEALTHIDNOCheckBox.Name = "PHILHEALTHIDNOCheckBox"
        Me.PHILHEALTHIDNOCheckBox.Size = New System.Drawing.Size(130, 17)
        Me.PHILHEALTHIDNOCheckBox.TabIndex = 136
        Me.PHILHEALTHIDNOCheckBox.Text = "PHILHEALTH ID No.:"
        Me.PHILHEALTHIDNOCheckBox.UseVisualStyleBackColor = True
        '
        'PHILHEALTHIDNOColTextBox
        '
        Me.PHILHEALTHIDNOColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PHILHEALTHIDNOColTextBox.Location = New System.Drawing.Point(875, 392)
        Me.PHILHEALTHIDNOColTextBox.MaxLength = 2
        Me.PHILHEALTHIDNOColTextBox.Name = "PHILHEALTHIDNOColTextBox"
        Me.PHILHEALTHIDNOColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.PHILHEALTHIDNOColTextBox.TabIndex = 135
        '
        'SSSIDNOCheckBox
        '
        Me.SSSIDNOCheckBox.AutoSize = True
        Me.SSSIDNOCheckBox.Location = New System.Drawing.Point(740, 365)
        Me.SSSIDNOCheckBox.Name = "SSSIDNOCheckBox"
        Me.SSSIDNOCheckBox.Size = New System.Drawing.Size(84, 17)
        Me.SSSIDNOCheckBox.TabIndex = 134
        Me.SSSIDNOCheckBox.Text = "SSS ID No.:"
        Me.SSSIDNOCheckBox.UseVisualStyleBackColor = True
        '
        'SSSIDNOColTextBox
        '
        Me.SSSIDNOColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SSSIDNOColTextBox.Location = New System.Drawing.Point(836, 362)
        Me.SSSIDNOColTextBox.MaxLength = 2
        Me.SSSIDNOColTextBox.Name = "SSSIDNOColTextBox"
        Me.SSSIDNOColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.SSSIDNOColTextBox.TabIndex = 133
        '
        'BeneficiaryColTextBox
        '
        Me.BeneficiaryColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BeneficiaryColTextBox.Location = New System.Drawing.Point(864, 457)
        Me.BeneficiaryColTextBox.MaxLength = 2
        Me.BeneficiaryColTextBox.Name = "BeneficiaryColTextBox"
        Me.BeneficiaryColTextBox.Size = New System.Drawing.Size(50, 20)
        Me.BeneficiaryColTextBox.TabIndex = 132
        '
        'BeneficiaryCheckBox
        '
        Me.BeneficiaryCheckBox.AutoSize = True
        Me.BeneficiaryCheckBox.Location = New System.Drawing.Point(740, 459)
        Me.BeneficiaryCheckBox.Name = "BeneficiaryCheckBox"
        Me.BeneficiaryCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.BeneficiaryCheckBox.TabIndex = 131
        Me.BeneficiaryCheckBox.Text = "Beneficiary:"
        Me.BeneficiaryCheckBox.UseVisualStyleBackColor = True
        '
        'DateClosedColTextBox
        '
        Me.DateClosedColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DateClosedColTextBox.Location = New System.Drawing.Point(653, 152)
        Me.DateClosedColTextBox.MaxLength = 2
        Me.DateClosedColTextBox.Name = "DateClosedColTextBox"
        Me.DateClosedColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.DateClosedColTextBox.TabIndex = 130
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(572, 155)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(68, 13)
        Me.Label96.TabIndex = 129
        Me.Label96.Text = "Date Closed:"
        '
        'BusinessColTextBox
        '
        Me.BusinessColTextBox.Location = New System.Drawing.Point(364, 362)
        Me.BusinessColTextBox.Name = "BusinessColTextBox"
        Me.BusinessColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.BusinessColTextBox.TabIndex = 28
        '
        'BusinessCheckBox
        '
        Me.BusinessCheckBox.AutoSize = True
        Me.BusinessCheckBox.Location = New System.Drawing.Point(267, 364)
        Me.BusinessCheckBox.Name = "BusinessCheckBox"
        Me.BusinessCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.BusinessCheckBox.TabIndex = 27
        Me.BusinessCheckBox.Text = "Business Type"
        Me.BusinessCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label143)
        Me.GroupBox2.Controls.Add(Me.UpdExcelClientNameColTextBox)
        Me.GroupBox2.Controls.Add(Me.Label144)
        Me.GroupBox2.Controls.Add(Me.UpdExcelClientCodeColTextBox)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(789, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(249, 88)
        Me.GroupBox2.TabIndex = 128
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Update Excel with Codes && Names:"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(31, 29)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(102, 13)
        Me.Label143.TabIndex = 125
        Me.Label143.Text = "Client Code Column:"
        '
        'UpdExcelClientNameColTextBox
        '
        Me.UpdExcelClientNameColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UpdExcelClientNameColTextBox.Location = New System.Drawing.Point(151, 52)
        Me.UpdExcelClientNameColTextBox.MaxLength = 2
        Me.UpdExcelClientNameColTextBox.Name = "UpdExcelClientNameColTextBox"
        Me.UpdExcelClientNameColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.UpdExcelClientNameColTextBox.TabIndex = 126
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(31, 55)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(105, 13)
        Me.Label144.TabIndex = 127
        Me.Label144.Text = "Client Name Column:"
        '
        'UpdExcelClientCodeColTextBox
        '
        Me.UpdExcelClientCodeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UpdExcelClientCodeColTextBox.Location = New System.Drawing.Point(151, 26)
        Me.UpdExcelClientCodeColTextBox.MaxLength = 2
        Me.UpdExcelClientCodeColTextBox.Name = "UpdExcelClientCodeColTextBox"
        Me.UpdExcelClientCodeColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.UpdExcelClientCodeColTextBox.TabIndex = 124
        '
        'ExtractNameCheckBox
        '
        Me.ExtractNameCheckBox.AutoSize = True
        Me.ExtractNameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtractNameCheckBox.Location = New System.Drawing.Point(266, 112)
        Me.ExtractNameCheckBox.Name = "ExtractNameCheckBox"
        Me.ExtractNameCheckBox.Size = New System.Drawing.Size(224, 17)
        Me.ExtractNameCheckBox.TabIndex = 123
        Me.ExtractNameCheckBox.Text = "Extract Last Name, First Name, MI."
        Me.ExtractNameCheckBox.UseVisualStyleBackColor = True
        '
        'CountryDefCheckBox
        '
        Me.CountryDefCheckBox.AutoSize = True
        Me.CountryDefCheckBox.Location = New System.Drawing.Point(815, 264)
        Me.CountryDefCheckBox.Name = "CountryDefCheckBox"
        Me.CountryDefCheckBox.Size = New System.Drawing.Size(125, 17)
        Me.CountryDefCheckBox.TabIndex = 122
        Me.CountryDefCheckBox.Text = "Set as PHILIPPINES"
        Me.CountryDefCheckBox.UseVisualStyleBackColor = True
        '
        'ExtractCityAlsoCheckBox
        '
        Me.ExtractCityAlsoCheckBox.AutoSize = True
        Me.ExtractCityAlsoCheckBox.Location = New System.Drawing.Point(815, 183)
        Me.ExtractCityAlsoCheckBox.Name = "ExtractCityAlsoCheckBox"
        Me.ExtractCityAlsoCheckBox.Size = New System.Drawing.Size(159, 17)
        Me.ExtractCityAlsoCheckBox.TabIndex = 121
        Me.ExtractCityAlsoCheckBox.Text = "Extract City from Street Data"
        Me.ExtractCityAlsoCheckBox.UseVisualStyleBackColor = True
        '
        'PasswordCheckBox
        '
        Me.PasswordCheckBox.AutoSize = True
        Me.PasswordCheckBox.Location = New System.Drawing.Point(740, 433)
        Me.PasswordCheckBox.Name = "PasswordCheckBox"
        Me.PasswordCheckBox.Size = New System.Drawing.Size(75, 17)
        Me.PasswordCheckBox.TabIndex = 118
        Me.PasswordCheckBox.Text = "Password:"
        Me.PasswordCheckBox.UseVisualStyleBackColor = True
        '
        'TINIDNoCheckBox
        '
        Me.TINIDNoCheckBox.AutoSize = True
        Me.TINIDNoCheckBox.Location = New System.Drawing.Point(740, 329)
        Me.TINIDNoCheckBox.Name = "TINIDNoCheckBox"
        Me.TINIDNoCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.TINIDNoCheckBox.TabIndex = 117
        Me.TINIDNoCheckBox.Text = "TIN ID No.:"
        Me.TINIDNoCheckBox.UseVisualStyleBackColor = True
        '
        'TINIDNoColTextBox
        '
        Me.TINIDNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TINIDNoColTextBox.Location = New System.Drawing.Point(836, 326)
        Me.TINIDNoColTextBox.MaxLength = 2
        Me.TINIDNoColTextBox.Name = "TINIDNoColTextBox"
        Me.TINIDNoColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.TINIDNoColTextBox.TabIndex = 116
        '
        'OccupationColTextBox
        '
        Me.OccupationColTextBox.Location = New System.Drawing.Point(364, 338)
        Me.OccupationColTextBox.Name = "OccupationColTextBox"
        Me.OccupationColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.OccupationColTextBox.TabIndex = 26
        '
        'OccupationCheckBox
        '
        Me.OccupationCheckBox.AutoSize = True
        Me.OccupationCheckBox.Location = New System.Drawing.Point(267, 340)
        Me.OccupationCheckBox.Name = "OccupationCheckBox"
        Me.OccupationCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.OccupationCheckBox.TabIndex = 25
        Me.OccupationCheckBox.Text = "Occupation"
        Me.OccupationCheckBox.UseVisualStyleBackColor = True
        '
        'UseFullNameFindClientCheckBox
        '
        Me.UseFullNameFindClientCheckBox.AutoSize = True
        Me.UseFullNameFindClientCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseFullNameFindClientCheckBox.Location = New System.Drawing.Point(266, 84)
        Me.UseFullNameFindClientCheckBox.Name = "UseFullNameFindClientCheckBox"
        Me.UseFullNameFindClientCheckBox.Size = New System.Drawing.Size(187, 17)
        Me.UseFullNameFindClientCheckBox.TabIndex = 115
        Me.UseFullNameFindClientCheckBox.Text = "Use Full Name to Find Client"
        Me.UseFullNameFindClientCheckBox.UseVisualStyleBackColor = True
        '
        'NewAccountNosColTextBox
        '
        Me.NewAccountNosColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.NewAccountNosColTextBox.Location = New System.Drawing.Point(653, 70)
        Me.NewAccountNosColTextBox.MaxLength = 2
        Me.NewAccountNosColTextBox.Name = "NewAccountNosColTextBox"
        Me.NewAccountNosColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.NewAccountNosColTextBox.TabIndex = 114
        '
        'NewAccountNumberCheckBox
        '
        Me.NewAccountNumberCheckBox.AutoSize = True
        Me.NewAccountNumberCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewAccountNumberCheckBox.Location = New System.Drawing.Point(474, 72)
        Me.NewAccountNumberCheckBox.Name = "NewAccountNumberCheckBox"
        Me.NewAccountNumberCheckBox.Size = New System.Drawing.Size(159, 17)
        Me.NewAccountNumberCheckBox.TabIndex = 113
        Me.NewAccountNumberCheckBox.Text = "New Account Numbers:"
        Me.NewAccountNumberCheckBox.UseVisualStyleBackColor = True
        '
        'UpdateMemNameCheckBox
        '
        Me.UpdateMemNameCheckBox.AutoSize = True
        Me.UpdateMemNameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateMemNameCheckBox.Location = New System.Drawing.Point(474, 47)
        Me.UpdateMemNameCheckBox.Name = "UpdateMemNameCheckBox"
        Me.UpdateMemNameCheckBox.Size = New System.Drawing.Size(274, 17)
        Me.UpdateMemNameCheckBox.TabIndex = 112
        Me.UpdateMemNameCheckBox.Text = "Update Member Names on Existing Records"
        Me.UpdateMemNameCheckBox.UseVisualStyleBackColor = True
        '
        'SelectAllFieldsCheckBox
        '
        Me.SelectAllFieldsCheckBox.AutoSize = True
        Me.SelectAllFieldsCheckBox.BackColor = System.Drawing.Color.AliceBlue
        Me.SelectAllFieldsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectAllFieldsCheckBox.Location = New System.Drawing.Point(769, 15)
        Me.SelectAllFieldsCheckBox.Name = "SelectAllFieldsCheckBox"
        Me.SelectAllFieldsCheckBox.Size = New System.Drawing.Size(117, 17)
        Me.SelectAllFieldsCheckBox.TabIndex = 111
        Me.SelectAllFieldsCheckBox.Text = "Select All Fields"
        Me.SelectAllFieldsCheckBox.UseVisualStyleBackColor = False
        '
        'ClientRankValuesComboBox
        '
        Me.ClientRankValuesComboBox.FormattingEnabled = True
        Me.ClientRankValuesComboBox.Location = New System.Drawing.Point(502, 258)
        Me.ClientRankValuesComboBox.Name = "ClientRankValuesComboBox"
        Me.ClientRankValuesComboBox.Size = New System.Drawing.Size(47, 21)
        Me.ClientRankValuesComboBox.TabIndex = 110
        Me.ClientRankValuesComboBox.Visible = False
        '
        'ClientRankComboBox
        '
        Me.ClientRankComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.RankBindingSource, "rank", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientRankComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RankBindingSource, "idrank", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientRankComboBox.DataSource = Me.RankBindingSource
        Me.ClientRankComboBox.DisplayMember = "rank"
        Me.ClientRankComboBox.FormattingEnabled = True
        Me.ClientRankComboBox.Location = New System.Drawing.Point(449, 258)
        Me.ClientRankComboBox.Name = "ClientRankComboBox"
        Me.ClientRankComboBox.Size = New System.Drawing.Size(47, 21)
        Me.ClientRankComboBox.TabIndex = 109
        Me.ClientRankComboBox.ValueMember = "idrank"
        Me.ClientRankComboBox.Visible = False
        '
        'RankBindingSource
        '
        Me.RankBindingSource.DataMember = "rank"
        Me.RankBindingSource.DataSource = Me.ClientRanksDataSet
        '
        'ClientRanksDataSet
        '
        Me.ClientRanksDataSet.DataSetName = "ClientRanksDataSet"
        Me.ClientRanksDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientBranchValuesComboBox
        '
        Me.ClientBranchValuesComboBox.FormattingEnabled = True
        Me.ClientBranchValuesComboBox.Location = New System.Drawing.Point(503, 226)
        Me.ClientBranchValuesComboBox.Name = "ClientBranchValuesComboBox"
        Me.ClientBranchValuesComboBox.Size = New System.Drawing.Size(47, 21)
        Me.ClientBranchValuesComboBox.TabIndex = 108
        Me.ClientBranchValuesComboBox.Visible = False
        '
        'ClientBranchComboBox
        '
        Me.ClientBranchComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.Client_branchBindingSource, "client_branch", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientBranchComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Client_branchBindingSource, "idclient_branch", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientBranchComboBox.DataSource = Me.Client_branchBindingSource
    End Sub

End Class
