Partial Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        txtColValueRestLoan.MaxLength = 20
        txtColValueRestLoan.Name = "txtColValueRestLoan"
        txtColValueRestLoan.Size = New System.Drawing.Size(94, 20)
        txtColValueRestLoan.TabIndex = 213
        txtColValueRestLoan.Text = "True"
        '
        'Label166
        '
        Label166.AutoSize = True
        Label166.Location = New System.Drawing.Point(771, 84)
        Label166.Name = "Label166"
        Label166.Size = New System.Drawing.Size(155, 13)
        Label166.TabIndex = 212
        Label166.Text = "Value for Restructured:  YES = "
        '
        'txtColRestLoan
        '
        txtColRestLoan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtColRestLoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtColRestLoan.Location = New System.Drawing.Point(932, 53)
        txtColRestLoan.MaxLength = 2
        txtColRestLoan.Name = "txtColRestLoan"
        txtColRestLoan.Size = New System.Drawing.Size(94, 20)
        txtColRestLoan.TabIndex = 211
        '
        'Label162
        '
        Label162.AutoSize = True
        Label162.Location = New System.Drawing.Point(771, 56)
        Label162.Name = "Label162"
        Label162.Size = New System.Drawing.Size(142, 13)
        Label162.TabIndex = 210
        Label162.Text = "Restructured Loan (Column):"
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Label161)
        GroupBox3.Controls.Add(Label160)
        GroupBox3.Controls.Add(UpdateRetructuredLoansButton)
        GroupBox3.Controls.Add(txtColRLUpdDateGranted)
        GroupBox3.Controls.Add(txtColRLUpdLoanAcct)
        GroupBox3.Controls.Add(txtColRLUpdMemCode)
        GroupBox3.Controls.Add(Label163)
        GroupBox3.Controls.Add(Label164)
        GroupBox3.Controls.Add(Label165)
        GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox3.Location = New System.Drawing.Point(760, 124)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(270, 243)
        GroupBox3.TabIndex = 209
        GroupBox3.TabStop = False
        GroupBox3.Text = "Update Loan Records"
        '
        'Label161
        '
        Label161.AutoSize = True
        Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label161.Location = New System.Drawing.Point(59, 163)
        Label161.Name = "Label161"
        Label161.Size = New System.Drawing.Size(170, 13)
        Label161.TabIndex = 11
        Label161.Text = "will be SET as Restructured Loans"
        '
        'Label160
        '
        Label160.AutoSize = True
        Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label160.Location = New System.Drawing.Point(27, 147)
        Label160.Name = "Label160"
        Label160.Size = New System.Drawing.Size(198, 13)
        Label160.TabIndex = 10
        Label160.Text = "Note:  All Rows in your Excel Worksheet"
        '
        'UpdateRetructuredLoansButton
        '
        UpdateRetructuredLoansButton.Location = New System.Drawing.Point(30, 186)
        UpdateRetructuredLoansButton.Name = "UpdateRetructuredLoansButton"
        UpdateRetructuredLoansButton.Size = New System.Drawing.Size(212, 36)
        UpdateRetructuredLoansButton.TabIndex = 9
        UpdateRetructuredLoansButton.Text = "Update Restructured Loans"
        UpdateRetructuredLoansButton.UseVisualStyleBackColor = True
        '
        'txtColRLUpdDateGranted
        '
        txtColRLUpdDateGranted.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtColRLUpdDateGranted.Location = New System.Drawing.Point(132, 108)
        txtColRLUpdDateGranted.MaxLength = 2
        txtColRLUpdDateGranted.Name = "txtColRLUpdDateGranted"
        txtColRLUpdDateGranted.Size = New System.Drawing.Size(74, 20)
        txtColRLUpdDateGranted.TabIndex = 8
        txtColRLUpdDateGranted.Text = "C"
        '
        'txtColRLUpdLoanAcct
        '
        txtColRLUpdLoanAcct.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtColRLUpdLoanAcct.Location = New System.Drawing.Point(133, 54)
        txtColRLUpdLoanAcct.MaxLength = 2
        txtColRLUpdLoanAcct.Name = "txtColRLUpdLoanAcct"
        txtColRLUpdLoanAcct.Size = New System.Drawing.Size(73, 20)
        txtColRLUpdLoanAcct.TabIndex = 7
        txtColRLUpdLoanAcct.Text = "B"
        '
        'txtColRLUpdMemCode
        '
        txtColRLUpdMemCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtColRLUpdMemCode.Location = New System.Drawing.Point(30, 54)
        txtColRLUpdMemCode.MaxLength = 2
        txtColRLUpdMemCode.Name = "txtColRLUpdMemCode"
        txtColRLUpdMemCode.Size = New System.Drawing.Size(73, 20)
        txtColRLUpdMemCode.TabIndex = 6
        txtColRLUpdMemCode.Text = "A"
        '
        'Label163
        '
        Label163.AutoSize = True
        Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label163.Location = New System.Drawing.Point(130, 87)
        Label163.Name = "Label163"
        Label163.Size = New System.Drawing.Size(74, 13)
        Label163.TabIndex = 2
        Label163.Text = "Date Granted:"
        '
        'Label164
        '
        Label164.AutoSize = True
        Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label164.Location = New System.Drawing.Point(130, 33)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(77, 13)
        Label164.TabIndex = 1
        Label164.Text = "Loan Account:"
        '
        'Label165
        '
        Label165.AutoSize = True
        Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label165.Location = New System.Drawing.Point(26, 33)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(76, 13)
        Label165.TabIndex = 0
        Label165.Text = "Member Code:"
        '
        'Label135
        '
        Label135.AutoSize = True
        Label135.Location = New System.Drawing.Point(265, 341)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(83, 13)
        Label135.TabIndex = 208
        Label135.Text = "Interest Column:"
        '
        'IntAmountColTextBox
        '
        IntAmountColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        IntAmountColTextBox.Location = New System.Drawing.Point(354, 338)
        IntAmountColTextBox.MaxLength = 2
        IntAmountColTextBox.Name = "IntAmountColTextBox"
        IntAmountColTextBox.Size = New System.Drawing.Size(65, 20)
        IntAmountColTextBox.TabIndex = 95
        '
        'LoanRefDocNoColTextBox
        '
        LoanRefDocNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LoanRefDocNoColTextBox.Location = New System.Drawing.Point(348, 456)
        LoanRefDocNoColTextBox.MaxLength = 2
        LoanRefDocNoColTextBox.Name = "LoanRefDocNoColTextBox"
        LoanRefDocNoColTextBox.Size = New System.Drawing.Size(67, 20)
        LoanRefDocNoColTextBox.TabIndex = 206
        '
        'Label95
        '
        Label95.AutoSize = True
        Label95.Location = New System.Drawing.Point(294, 434)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(125, 13)
        Label95.TabIndex = 205
        Label95.Text = "SELVAFEN Loan Ref. Doc. No.:"
        '
        'TotalLoanAmtColTextBox
        '
        TotalLoanAmtColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TotalLoanAmtColTextBox.Location = New System.Drawing.Point(421, 66)
        TotalLoanAmtColTextBox.MaxLength = 2
        TotalLoanAmtColTextBox.Name = "TotalLoanAmtColTextBox"
        TotalLoanAmtColTextBox.Size = New System.Drawing.Size(65, 20)
        TotalLoanAmtColTextBox.TabIndex = 69
        '
        'Label94
        '
        Label94.AutoSize = True
        Label94.Location = New System.Drawing.Point(280, 72)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(138, 13)
        Label94.TabIndex = 204
        Label94.Text = "Total Loan Amount Column:"
        '
        'Label90
        '
        Label90.AutoSize = True
        Label90.Location = New System.Drawing.Point(466, 425)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(103, 13)
        Label90.TabIndex = 203
        Label90.Text = "Straight Method   >>"
        '
        'Label89
        '
        Label89.AutoSize = True
        Label89.Location = New System.Drawing.Point(580, 425)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(38, 13)
        Label89.TabIndex = 202
        Label89.Text = "NO  = "
        '
        'Label81
        '
        Label81.AutoSize = True
        Label81.Location = New System.Drawing.Point(580, 399)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(40, 13)
        Label81.TabIndex = 201
        Label81.Text = "YES = "
        '
        'ValueDimNoTextBox
        '
        ValueDimNoTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueDimNoTextBox.Location = New System.Drawing.Point(623, 419)
        ValueDimNoTextBox.MaxLength = 20
        ValueDimNoTextBox.Name = "ValueDimNoTextBox"
        ValueDimNoTextBox.Size = New System.Drawing.Size(122, 20)
        ValueDimNoTextBox.TabIndex = 124
        ValueDimNoTextBox.Text = "NO"
        '
        'Label77
        '
        Label77.AutoSize = True
        Label77.Location = New System.Drawing.Point(466, 399)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(108, 13)
        Label77.TabIndex = 199
        Label77.Text = "Value for Diminishing:"
        '
        'ValueDimYesTextBox
        '
        ValueDimYesTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueDimYesTextBox.Location = New System.Drawing.Point(623, 393)
        ValueDimYesTextBox.MaxLength = 20
        ValueDimYesTextBox.Name = "ValueDimYesTextBox"
        ValueDimYesTextBox.Size = New System.Drawing.Size(121, 20)
        ValueDimYesTextBox.TabIndex = 123
        ValueDimYesTextBox.Text = "YES"
        '
        'LoanTypesValuesComboBox
        '
        LoanTypesValuesComboBox.FormattingEnabled = True
        LoanTypesValuesComboBox.Location = New System.Drawing.Point(352, 181)
        LoanTypesValuesComboBox.Name = "LoanTypesValuesComboBox"
        LoanTypesValuesComboBox.Size = New System.Drawing.Size(83, 21)
        LoanTypesValuesComboBox.TabIndex = 190
        LoanTypesValuesComboBox.Visible = False
        '
        'LoanTypesComboBox
        '
        LoanTypesComboBox.DataSource = Gl4BindingSource5
        LoanTypesComboBox.DisplayMember = "display_account"
        LoanTypesComboBox.FormattingEnabled = True
        LoanTypesComboBox.Location = New System.Drawing.Point(261, 181)
        LoanTypesComboBox.Name = "LoanTypesComboBox"
        LoanTypesComboBox.Size = New System.Drawing.Size(85, 21)
        LoanTypesComboBox.TabIndex = 189
        LoanTypesComboBox.ValueMember = "idgl4"
        LoanTypesComboBox.Visible = False
        '
        'Gl4BindingSource5
        '
        Gl4BindingSource5.DataMember = "gl4"
        Gl4BindingSource5.DataSource = Me.LoanAccountsDataSet
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(495, 112)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(93, 13)
        Label41.TabIndex = 188
        Label41.Text = "Trans. Doc. Type:"
        '
        'LoanDocTypeComboBox
        '
        LoanDocTypeComboBox.DataSource = Doc_typeBindingSource1
        LoanDocTypeComboBox.DisplayMember = "description"
        LoanDocTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        LoanDocTypeComboBox.FormattingEnabled = True
        LoanDocTypeComboBox.Location = New System.Drawing.Point(595, 106)
        LoanDocTypeComboBox.Name = "LoanDocTypeComboBox"
        LoanDocTypeComboBox.Size = New System.Drawing.Size(149, 21)
        LoanDocTypeComboBox.TabIndex = 65
        LoanDocTypeComboBox.ValueMember = "iddoc_type"
        '
        'Doc_typeBindingSource1
        '
        Doc_typeBindingSource1.DataMember = "doc_type"
        Doc_typeBindingSource1.DataSource = Me.LoanDocTypeDataSet
        '
        'LoanDocTypeDataSet
        '
        Me.LoanDocTypeDataSet.DataSetName = "LoanDocTypeDataSet"
        Me.LoanDocTypeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Location = New System.Drawing.Point(267, 156)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(125, 13)
        Label39.TabIndex = 186
        Label39.Text = "Interest Balance Column:"
        '
        'InterestBalanceColTextBox
        '
        InterestBalanceColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        InterestBalanceColTextBox.Location = New System.Drawing.Point(395, 150)
        InterestBalanceColTextBox.MaxLength = 2
        InterestBalanceColTextBox.Name = "InterestBalanceColTextBox"
        InterestBalanceColTextBox.Size = New System.Drawing.Size(54, 20)
        InterestBalanceColTextBox.TabIndex = 78
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Location = New System.Drawing.Point(35, 153)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(130, 13)
        Label37.TabIndex = 184
        Label37.Text = "Principal Balance Column:"
        '
        'PrincipalBalanceColTextBox
        '
        PrincipalBalanceColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        PrincipalBalanceColTextBox.Location = New System.Drawing.Point(181, 150)
        PrincipalBalanceColTextBox.MaxLength = 2
        PrincipalBalanceColTextBox.Name = "PrincipalBalanceColTextBox"
        PrincipalBalanceColTextBox.Size = New System.Drawing.Size(65, 20)
        PrincipalBalanceColTextBox.TabIndex = 76
        '
        'Label78
        '
        Label78.AutoSize = True
        Label78.Location = New System.Drawing.Point(466, 457)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(108, 13)
        Label78.TabIndex = 181
        Label78.Text = "Set Interest Type as :"
        '
        'SetInterestTypeComboBox
        '
        SetInterestTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SetInterestTypeComboBox.FormattingEnabled = True
        SetInterestTypeComboBox.Items.AddRange(New Object() {"ADD-ON", "DEDUCTED"})
        SetInterestTypeComboBox.Location = New System.Drawing.Point(574, 451)
        SetInterestTypeComboBox.Name = "SetInterestTypeComboBox"
        SetInterestTypeComboBox.Size = New System.Drawing.Size(170, 21)
        SetInterestTypeComboBox.TabIndex = 126
        '
        'Label75
        '
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(466, 374)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(131, 13)
        Label75.TabIndex = 177
        Label75.Text = "Diminishing Column Letter:"
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.Location = New System.Drawing.Point(466, 347)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(105, 13)
        Label76.TabIndex = 176
        Label76.Text = "Set Computation as :"
        '
        'SetCompMethodComboBox
        '
        SetCompMethodComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SetCompMethodComboBox.FormattingEnabled = True
        SetCompMethodComboBox.Items.AddRange(New Object() {"STRAIGHT", "DIMINISHING"})
        SetCompMethodComboBox.Location = New System.Drawing.Point(574, 341)
        SetCompMethodComboBox.Name = "SetCompMethodComboBox"
        SetCompMethodComboBox.Size = New System.Drawing.Size(170, 21)
        SetCompMethodComboBox.TabIndex = 120
        '
        'CompMethodColTextBox
        '
        CompMethodColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        CompMethodColTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CompMethodColTextBox.Location = New System.Drawing.Point(623, 367)
        CompMethodColTextBox.MaxLength = 2
        CompMethodColTextBox.Name = "CompMethodColTextBox"
        CompMethodColTextBox.Size = New System.Drawing.Size(121, 20)
        CompMethodColTextBox.TabIndex = 122
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Location = New System.Drawing.Point(34, 399)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(110, 13)
        Label74.TabIndex = 172
        Label74.Text = "Interest Term Column:"
        '
        'SetupIntTermsButton
        '
        SetupIntTermsButton.Enabled = False
        SetupIntTermsButton.Location = New System.Drawing.Point(261, 391)
        SetupIntTermsButton.Name = "SetupIntTermsButton"
        SetupIntTermsButton.Size = New System.Drawing.Size(158, 23)
        SetupIntTermsButton.TabIndex = 100
        SetupIntTermsButton.Text = "Setup Interest Terms"
        SetupIntTermsButton.UseVisualStyleBackColor = True
        '
        'IntTermColTextBox
        '
        IntTermColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        IntTermColTextBox.Enabled = False
        IntTermColTextBox.Location = New System.Drawing.Point(181, 393)
        IntTermColTextBox.MaxLength = 2
        IntTermColTextBox.Name = "IntTermColTextBox"
        IntTermColTextBox.Size = New System.Drawing.Size(65, 20)
        IntTermColTextBox.TabIndex = 98
        '
        'Label70
        '
        Label70.AutoSize = True
        Label70.Location = New System.Drawing.Point(34, 370)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(108, 13)
        Label70.TabIndex = 169
        Label70.Text = "Set Interest Term as :"
        '
        'SetIntTermComboBox
        '
        SetIntTermComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SetIntTermComboBox.FormattingEnabled = True
        SetIntTermComboBox.Items.AddRange(New Object() {"YEAR", "MONTH"})
        SetIntTermComboBox.Location = New System.Drawing.Point(181, 364)
        SetIntTermComboBox.Name = "SetIntTermComboBox"
        SetIntTermComboBox.Size = New System.Drawing.Size(238, 21)
        SetIntTermComboBox.TabIndex = 96
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Location = New System.Drawing.Point(466, 316)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(105, 13)
        Label73.TabIndex = 167
        Label73.Text = "Service Fee Column:"
        '
        'ServiceFeeAmortColTextBox
        '
        ServiceFeeAmortColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ServiceFeeAmortColTextBox.Location = New System.Drawing.Point(615, 310)
        ServiceFeeAmortColTextBox.MaxLength = 2
        ServiceFeeAmortColTextBox.Name = "ServiceFeeAmortColTextBox"
        ServiceFeeAmortColTextBox.Size = New System.Drawing.Size(65, 20)
        ServiceFeeAmortColTextBox.TabIndex = 116
        '
        'Label72
        '
        Label72.AutoSize = True
        Label72.Location = New System.Drawing.Point(466, 290)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(122, 13)
        Label72.TabIndex = 165
        Label72.Text = "Interest Amount Column:"
        '
        'IntAmortAmtColTextBox
        '
        IntAmortAmtColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        IntAmortAmtColTextBox.Location = New System.Drawing.Point(615, 284)
        IntAmortAmtColTextBox.MaxLength = 2
        IntAmortAmtColTextBox.Name = "IntAmortAmtColTextBox"
        IntAmortAmtColTextBox.Size = New System.Drawing.Size(65, 20)
        IntAmortAmtColTextBox.TabIndex = 114
        '
        'Label71
        '
        Label71.AutoSize = True
        Label71.Location = New System.Drawing.Point(466, 264)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(127, 13)
        Label71.TabIndex = 163
        Label71.Text = "Principal Amount Column:"
        '
        'PrincipalAmortAmtColTextBox
        '
        PrincipalAmortAmtColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        PrincipalAmortAmtColTextBox.Location = New System.Drawing.Point(615, 258)
        PrincipalAmortAmtColTextBox.MaxLength = 2
        PrincipalAmortAmtColTextBox.Name = "PrincipalAmortAmtColTextBox"
        PrincipalAmortAmtColTextBox.Size = New System.Drawing.Size(65, 20)
        PrincipalAmortAmtColTextBox.TabIndex = 112
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Location = New System.Drawing.Point(466, 233)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(111, 13)
        Label69.TabIndex = 160
        Label69.Text = "Maturity Date Column:"
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.Location = New System.Drawing.Point(466, 207)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(137, 13)
        Label68.TabIndex = 159
        Label68.Text = "First Payment Date Column:"
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.Location = New System.Drawing.Point(466, 181)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(112, 13)
        Label67.TabIndex = 158
        Label67.Text = "Date Granted Column:"
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.Location = New System.Drawing.Point(34, 278)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(129, 13)
        Label66.TabIndex = 157
        Label66.Text = "Set Mode of Payment as :"
        '
        'SetMOPComboBox
        '
        SetMOPComboBox.DataSource = ModepaymentBindingSource
        SetMOPComboBox.DisplayMember = "modepayment"
        SetMOPComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SetMOPComboBox.FormattingEnabled = True
        SetMOPComboBox.Location = New System.Drawing.Point(181, 272)
        SetMOPComboBox.Name = "SetMOPComboBox"
        SetMOPComboBox.Size = New System.Drawing.Size(238, 21)
        SetMOPComboBox.TabIndex = 88
        SetMOPComboBox.ValueMember = "idmodepayment"
        '
        'ModepaymentBindingSource
        '
        ModepaymentBindingSource.DataMember = "modepayment"
        ModepaymentBindingSource.DataSource = Me.ModePaymentDataSet
        '
        'ModePaymentDataSet
        '
        Me.ModePaymentDataSet.DataSetName = "ModePaymentDataSet"
        Me.ModePaymentDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.Location = New System.Drawing.Point(34, 308)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(131, 13)
        Label65.TabIndex = 155
        Label65.Text = "Mode of Payment Column:"
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.Location = New System.Drawing.Point(34, 462)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(144, 13)
        Label62.TabIndex = 154
        Label62.Text = "Service Fee Amount Column:"
        '
        'Label60
        '
        Label60.AutoSize = True
        Label60.Location = New System.Drawing.Point(34, 436)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(142, 13)
        Label60.TabIndex = 153
        Label60.Text = "Service Fee Rate % Column:"
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.Location = New System.Drawing.Point(34, 344)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(120, 13)
        Label53.TabIndex = 152
        Label53.Text = "Interest Rate % Column:"
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.Location = New System.Drawing.Point(34, 243)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(104, 13)
        Label58.TabIndex = 151
        Label58.Text = "Terms Type Column:"
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.Location = New System.Drawing.Point(34, 188)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(107, 13)
        Label54.TabIndex = 150
        Label54.Text = "Terms Value Column:"
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.Location = New System.Drawing.Point(34, 124)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(104, 13)
        Label52.TabIndex = 148
        Label52.Text = "Loan Types Column:"
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Location = New System.Drawing.Point(34, 72)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(139, 13)
        Label45.TabIndex = 147
        Label45.Text = "Loan Principal Amt. Column:"
        '
        'UseTransDateColCheckBox
        '
        UseTransDateColCheckBox.AutoSize = True
        UseTransDateColCheckBox.Location = New System.Drawing.Point(503, 81)
        UseTransDateColCheckBox.Name = "UseTransDateColCheckBox"
        UseTransDateColCheckBox.Size = New System.Drawing.Size(171, 17)
        UseTransDateColCheckBox.TabIndex = 62
        UseTransDateColCheckBox.Text = "Use Transaction Date Column:"
        UseTransDateColCheckBox.UseVisualStyleBackColor = True
        '
        'TransDateColTextBox
        '
        TransDateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TransDateColTextBox.Location = New System.Drawing.Point(680, 76)
        TransDateColTextBox.MaxLength = 2
        TransDateColTextBox.Name = "TransDateColTextBox"
        TransDateColTextBox.Size = New System.Drawing.Size(65, 20)
        TransDateColTextBox.TabIndex = 64
        '
        'StartingLoanAppDocNoComboBox
        '
        StartingLoanAppDocNoComboBox.DataSource = Doc_numBindingSource1
        StartingLoanAppDocNoComboBox.DisplayMember = "doc_num"
        StartingLoanAppDocNoComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        StartingLoanAppDocNoComboBox.FormattingEnabled = True
        StartingLoanAppDocNoComboBox.Location = New System.Drawing.Point(595, 133)
        StartingLoanAppDocNoComboBox.Name = "StartingLoanAppDocNoComboBox"
        StartingLoanAppDocNoComboBox.Size = New System.Drawing.Size(149, 21)
        StartingLoanAppDocNoComboBox.TabIndex = 66
        StartingLoanAppDocNoComboBox.ValueMember = "iddoc_num"
        '
        'Doc_numBindingSource1
        '
        Doc_numBindingSource1.DataMember = "doc_num"
        Doc_numBindingSource1.DataSource = Me.LoanDocNumDataSet
        '
        'LoanDocNumDataSet
        '
        Me.LoanDocNumDataSet.DataSetName = "LoanDocNumDataSet"
        Me.LoanDocNumDataSet.EnforceConstraints = False
        Me.LoanDocNumDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Location = New System.Drawing.Point(495, 139)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(92, 13)
        Label44.TabIndex = 142
        Label44.Text = "Starting Doc. No.:"
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Location = New System.Drawing.Point(500, 56)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(92, 13)
        Label51.TabIndex = 139
        Label51.Text = "Transaction Date:"
        '
        'TransDateTimePicker
        '
        TransDateTimePicker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TransDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TransDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        TransDateTimePicker.Location = New System.Drawing.Point(619, 50)
        TransDateTimePicker.Name = "TransDateTimePicker"
        TransDateTimePicker.Size = New System.Drawing.Size(126, 20)
        TransDateTimePicker.TabIndex = 60
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(34, 98)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(97, 13)
        Label43.TabIndex = 136
        Label43.Text = "Set Loan Type as :"
        '
        'SetLoanTypeComboBox
        '
        SetLoanTypeComboBox.DataSource = Gl4BindingSource4
        SetLoanTypeComboBox.DisplayMember = "display_account"
        SetLoanTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SetLoanTypeComboBox.FormattingEnabled = True
        SetLoanTypeComboBox.Location = New System.Drawing.Point(181, 92)
        SetLoanTypeComboBox.Name = "SetLoanTypeComboBox"
        SetLoanTypeComboBox.Size = New System.Drawing.Size(305, 21)
        SetLoanTypeComboBox.TabIndex = 70
        SetLoanTypeComboBox.ValueMember = "idgl4"
        '
        'Gl4BindingSource4
        '
        Gl4BindingSource4.DataMember = "gl4"
        Gl4BindingSource4.DataSource = Me.LoanAccountsDataSet
        '
        'Panel6
        '
        Panel6.BackColor = System.Drawing.SystemColors.Control
        Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel6.Controls.Add(SetLoanChargesTypeOnlyButton)
        Panel6.Controls.Add(UpdateLoanAcctNoButton)
        Panel6.Controls.Add(LoanAppTotalRecsLabel)
        Panel6.Controls.Add(Label38)
        Panel6.Controls.Add(LoanAppRecsAddedLabel)
        Panel6.Controls.Add(Label40)
        Panel6.Controls.Add(ImportLoanDetailsButton)
        Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel6.Location = New System.Drawing.Point(3, 487)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(1050, 44)
        Panel6.TabIndex = 133
        '
        'SetLoanChargesTypeOnlyButton
        '
        SetLoanChargesTypeOnlyButton.Location = New System.Drawing.Point(851, 8)
        SetLoanChargesTypeOnlyButton.Name = "SetLoanChargesTypeOnlyButton"
        SetLoanChargesTypeOnlyButton.Size = New System.Drawing.Size(175, 27)
        SetLoanChargesTypeOnlyButton.TabIndex = 9
        SetLoanChargesTypeOnlyButton.Text = "Set Loan Charges Type Only"
        SetLoanChargesTypeOnlyButton.UseVisualStyleBackColor = True
        '
        'UpdateLoanAcctNoButton
        '
        UpdateLoanAcctNoButton.Enabled = False
        UpdateLoanAcctNoButton.Location = New System.Drawing.Point(420, 8)
        UpdateLoanAcctNoButton.Name = "UpdateLoanAcctNoButton"
        UpdateLoanAcctNoButton.Size = New System.Drawing.Size(147, 27)
        UpdateLoanAcctNoButton.TabIndex = 8
        UpdateLoanAcctNoButton.Text = "Update Loan Acct No."
        UpdateLoanAcctNoButton.UseVisualStyleBackColor = True
        '
        'LoanAppTotalRecsLabel
        '
        LoanAppTotalRecsLabel.AutoSize = True
        LoanAppTotalRecsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LoanAppTotalRecsLabel.Location = New System.Drawing.Point(92, 15)
        LoanAppTotalRecsLabel.Name = "LoanAppTotalRecsLabel"
        LoanAppTotalRecsLabel.Size = New System.Drawing.Size(14, 13)
        LoanAppTotalRecsLabel.TabIndex = 7
        LoanAppTotalRecsLabel.Text = "0"
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Location = New System.Drawing.Point(9, 15)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(77, 13)
        Label38.TabIndex = 6
        Label38.Text = "Total Records:"
        '
        'LoanAppRecsAddedLabel
        '
        LoanAppRecsAddedLabel.AutoSize = True
        LoanAppRecsAddedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LoanAppRecsAddedLabel.Location = New System.Drawing.Point(327, 15)
        LoanAppRecsAddedLabel.Name = "LoanAppRecsAddedLabel"
        LoanAppRecsAddedLabel.Size = New System.Drawing.Size(14, 13)
        LoanAppRecsAddedLabel.TabIndex = 5
        LoanAppRecsAddedLabel.Text = "0"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(237, 15)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(84, 13)
        Label40.TabIndex = 4
        Label40.Text = "Records Added:"
        '
        'ImportLoanDetailsButton
        '
        ImportLoanDetailsButton.Image = My.Resources.Resources.document_import
        ImportLoanDetailsButton.Location = New System.Drawing.Point(573, 8)
        ImportLoanDetailsButton.Name = "ImportLoanDetailsButton"
        ImportLoanDetailsButton.Size = New System.Drawing.Size(170, 27)
        ImportLoanDetailsButton.TabIndex = 0
        ImportLoanDetailsButton.Text = "  Import Loan Details"
        ImportLoanDetailsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        ImportLoanDetailsButton.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(34, 214)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(102, 13)
        Label36.TabIndex = 132
        Label36.Text = "Set Terms Type as :"
        '
        'SetTermsTypeComboBox
        '
        SetTermsTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        SetTermsTypeComboBox.FormattingEnabled = True
        SetTermsTypeComboBox.Items.AddRange(New Object() {"MONTH", "YEAR", "DAY"})
        SetTermsTypeComboBox.Location = New System.Drawing.Point(181, 208)
        SetTermsTypeComboBox.Name = "SetTermsTypeComboBox"
        SetTermsTypeComboBox.Size = New System.Drawing.Size(238, 21)
        SetTermsTypeComboBox.TabIndex = 82
        '
        'ServiceFeeAmountColTextBox
        '
        ServiceFeeAmountColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ServiceFeeAmountColTextBox.Location = New System.Drawing.Point(181, 456)
        ServiceFeeAmountColTextBox.MaxLength = 2
        ServiceFeeAmountColTextBox.Name = "ServiceFeeAmountColTextBox"
        ServiceFeeAmountColTextBox.Size = New System.Drawing.Size(65, 20)
        ServiceFeeAmountColTextBox.TabIndex = 104
        '
        'ServiceFeeRateColTextBox
        '
        ServiceFeeRateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ServiceFeeRateColTextBox.Location = New System.Drawing.Point(181, 430)
        ServiceFeeRateColTextBox.MaxLength = 2
        ServiceFeeRateColTextBox.Name = "ServiceFeeRateColTextBox"
        ServiceFeeRateColTextBox.Size = New System.Drawing.Size(65, 20)
        ServiceFeeRateColTextBox.TabIndex = 102
        '
        'MaturityDateColTextBox
        '
        MaturityDateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        MaturityDateColTextBox.Location = New System.Drawing.Point(615, 227)
        MaturityDateColTextBox.MaxLength = 2
        MaturityDateColTextBox.Name = "MaturityDateColTextBox"
        MaturityDateColTextBox.Size = New System.Drawing.Size(65, 20)
        MaturityDateColTextBox.TabIndex = 110
        '
        'FirstPayDateColTextBox
        '
        FirstPayDateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        FirstPayDateColTextBox.Location = New System.Drawing.Point(615, 201)
        FirstPayDateColTextBox.MaxLength = 2
        FirstPayDateColTextBox.Name = "FirstPayDateColTextBox"
        FirstPayDateColTextBox.Size = New System.Drawing.Size(65, 20)
        FirstPayDateColTextBox.TabIndex = 108
        '
        'DateGrantedColTextBox
        '
        DateGrantedColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        DateGrantedColTextBox.Location = New System.Drawing.Point(615, 175)
        DateGrantedColTextBox.MaxLength = 2
        DateGrantedColTextBox.Name = "DateGrantedColTextBox"
        DateGrantedColTextBox.Size = New System.Drawing.Size(65, 20)
        DateGrantedColTextBox.TabIndex = 106
        '
        'SetupMOPTypesButton
        '
        SetupMOPTypesButton.Enabled = False
        SetupMOPTypesButton.Location = New System.Drawing.Point(261, 299)
        SetupMOPTypesButton.Name = "SetupMOPTypesButton"
        SetupMOPTypesButton.Size = New System.Drawing.Size(158, 23)
        SetupMOPTypesButton.TabIndex = 92
        SetupMOPTypesButton.Text = "Setup MOP Types"
        SetupMOPTypesButton.UseVisualStyleBackColor = True
        '
        'MOPColTextBox
        '
        MOPColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        MOPColTextBox.Location = New System.Drawing.Point(181, 301)
        MOPColTextBox.MaxLength = 2
        MOPColTextBox.Name = "MOPColTextBox"
        MOPColTextBox.Size = New System.Drawing.Size(65, 20)
        MOPColTextBox.TabIndex = 90
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.Location = New System.Drawing.Point(34, 43)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(299, 13)
        Label35.TabIndex = 115
        Label35.Text = "Enter Excel Column Letters and Set Default Values:"
        '
        'IntRateColTextBox
        '
        IntRateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        IntRateColTextBox.Location = New System.Drawing.Point(181, 338)
        IntRateColTextBox.MaxLength = 2
        IntRateColTextBox.Name = "IntRateColTextBox"
        IntRateColTextBox.Size = New System.Drawing.Size(65, 20)
        IntRateColTextBox.TabIndex = 94
        '
        'SetupTermsTypeButton
        '
        SetupTermsTypeButton.Enabled = False
        SetupTermsTypeButton.Location = New System.Drawing.Point(261, 235)
        SetupTermsTypeButton.Name = "SetupTermsTypeButton"
        SetupTermsTypeButton.Size = New System.Drawing.Size(158, 23)
        SetupTermsTypeButton.TabIndex = 86
        SetupTermsTypeButton.Text = "Setup Terms Types"
        SetupTermsTypeButton.UseVisualStyleBackColor = True
        '
        'TermsValueColTextBox
        '
        TermsValueColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TermsValueColTextBox.Location = New System.Drawing.Point(181, 182)
        TermsValueColTextBox.MaxLength = 2
        TermsValueColTextBox.Name = "TermsValueColTextBox"
        TermsValueColTextBox.Size = New System.Drawing.Size(65, 20)
        TermsValueColTextBox.TabIndex = 80
        '
        'TermsTypeColTextBox
        '
        TermsTypeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TermsTypeColTextBox.Location = New System.Drawing.Point(181, 237)
        TermsTypeColTextBox.MaxLength = 2
        TermsTypeColTextBox.Name = "TermsTypeColTextBox"
        TermsTypeColTextBox.Size = New System.Drawing.Size(65, 20)
        TermsTypeColTextBox.TabIndex = 84
        '
        'SetupLoanTypesButton
        '
        SetupLoanTypesButton.Location = New System.Drawing.Point(261, 117)
        SetupLoanTypesButton.Name = "SetupLoanTypesButton"
        SetupLoanTypesButton.Size = New System.Drawing.Size(158, 23)
        SetupLoanTypesButton.TabIndex = 74
        SetupLoanTypesButton.Text = "Setup Loan Types"
        SetupLoanTypesButton.UseVisualStyleBackColor = True
        '
        'LoanTypeColTextBox
        '
        LoanTypeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LoanTypeColTextBox.Location = New System.Drawing.Point(181, 119)
        LoanTypeColTextBox.MaxLength = 2
        LoanTypeColTextBox.Name = "LoanTypeColTextBox"
        LoanTypeColTextBox.Size = New System.Drawing.Size(65, 20)
        LoanTypeColTextBox.TabIndex = 72
        '
        'LoanAmountColTextBox
        '
        LoanAmountColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        LoanAmountColTextBox.Location = New System.Drawing.Point(181, 66)
        LoanAmountColTextBox.MaxLength = 2
        LoanAmountColTextBox.Name = "LoanAmountColTextBox"
        LoanAmountColTextBox.Size = New System.Drawing.Size(65, 20)
        LoanAmountColTextBox.TabIndex = 68
        '
        'Label34
        '
        Label34.BackColor = System.Drawing.Color.LemonChiffon
        Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label34.Dock = System.Windows.Forms.DockStyle.Top
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(3, 3)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(1050, 34)
        Label34.TabIndex = 37
        Label34.Text = "Loan Details Import Options"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage7
        '
        TabPage7.Controls.Add(Panel8)
        TabPage7.Controls.Add(Panel7)
        TabPage7.Controls.Add(Label42)
        TabPage7.Location = New System.Drawing.Point(4, 34)
        TabPage7.Name = "TabPage7"
        TabPage7.Padding = New System.Windows.Forms.Padding(3)
        TabPage7.Size = New System.Drawing.Size(1056, 534)
        TabPage7.TabIndex = 6
        TabPage7.Text = "Create Amortization"
        TabPage7.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Panel8.Controls.Add(AmortDataGridView)
        Panel8.Controls.Add(Panel9)
        Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Panel8.Location = New System.Drawing.Point(3, 37)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(1050, 421)
        Panel8.TabIndex = 136
        '
        'AmortDataGridView
        '
        AmortDataGridView.AllowUserToAddRows = False
        AmortDataGridView.AllowUserToDeleteRows = False
        AmortDataGridView.AllowUserToResizeColumns = False
        AmortDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        AmortDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        AmortDataGridView.BackgroundColor = System.Drawing.SystemColors.Control
        AmortDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AmortDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        AmortDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        AmortDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column8, Column1, Column2, Column3, Column4, Column5, Column6, Column7})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AmortDataGridView.DefaultCellStyle = DataGridViewCellStyle11
        AmortDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        AmortDataGridView.Enabled = False
        AmortDataGridView.Location = New System.Drawing.Point(0, 182)
        AmortDataGridView.MultiSelect = False
        AmortDataGridView.Name = "AmortDataGridView"
        AmortDataGridView.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AmortDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        AmortDataGridView.RowHeadersVisible = False
        AmortDataGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        AmortDataGridView.Size = New System.Drawing.Size(1050, 239)
        AmortDataGridView.StandardTab = True
        AmortDataGridView.TabIndex = 136
        '
        'Column8
        '
        Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Column8.HeaderText = "          "
        Column8.Name = "Column8"
        Column8.ReadOnly = True
        '
        'Column1
        '
        Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle1.Format = "N0"
        Column1.DefaultCellStyle = DataGridViewCellStyle1
        Column1.HeaderText = "No."
        Column1.Name = "Column1"
        Column1.ReadOnly = True
        Column1.Width = 49
        '
        'Column2
        '
        Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle2.Format = "MM/dd/yyyy"
        DataGridViewCellStyle2.NullValue = Nothing
        Column2.DefaultCellStyle = DataGridViewCellStyle2
        Column2.HeaderText = "Date"
        Column2.Name = "Column2"
        Column2.ReadOnly = True
        Column2.Width = 55
        '
        'Column3
        '
        Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    End Sub

End Class
