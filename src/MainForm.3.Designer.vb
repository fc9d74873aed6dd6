Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Account Column 2:"
        '
        'CreditAcctCol1TextBox
        '
        Me.CreditAcctCol1TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CreditAcctCol1TextBox.Location = New System.Drawing.Point(171, 365)
        Me.CreditAcctCol1TextBox.Name = "CreditAcctCol1TextBox"
        Me.CreditAcctCol1TextBox.Size = New System.Drawing.Size(88, 20)
        Me.CreditAcctCol1TextBox.TabIndex = 28
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(55, 368)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "Account Column 1:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(35, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "DEBIT Accounts Entries :"
        '
        'WorksheetNameTextBox
        '
        Me.WorksheetNameTextBox.Location = New System.Drawing.Point(546, 68)
        Me.WorksheetNameTextBox.Name = "WorksheetNameTextBox"
        Me.WorksheetNameTextBox.Size = New System.Drawing.Size(186, 20)
        Me.WorksheetNameTextBox.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(435, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Worksheet Name:"
        '
        'DebitAcctCol5TextBox
        '
        Me.DebitAcctCol5TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DebitAcctCol5TextBox.Location = New System.Drawing.Point(171, 295)
        Me.DebitAcctCol5TextBox.Name = "DebitAcctCol5TextBox"
        Me.DebitAcctCol5TextBox.Size = New System.Drawing.Size(88, 20)
        Me.DebitAcctCol5TextBox.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(55, 299)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Account Column 5:"
        '
        'DebitAcctCol4TextBox
        '
        Me.DebitAcctCol4TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DebitAcctCol4TextBox.Location = New System.Drawing.Point(171, 269)
        Me.DebitAcctCol4TextBox.Name = "DebitAcctCol4TextBox"
        Me.DebitAcctCol4TextBox.Size = New System.Drawing.Size(88, 20)
        Me.DebitAcctCol4TextBox.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(55, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Account Column 4:"
        '
        'DebitAcctCol3TextBox
        '
        Me.DebitAcctCol3TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DebitAcctCol3TextBox.Location = New System.Drawing.Point(171, 243)
        Me.DebitAcctCol3TextBox.Name = "DebitAcctCol3TextBox"
        Me.DebitAcctCol3TextBox.Size = New System.Drawing.Size(88, 20)
        Me.DebitAcctCol3TextBox.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(55, 247)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Account Column 3:"
        '
        'DebitAcctCol2TextBox
        '
        Me.DebitAcctCol2TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DebitAcctCol2TextBox.Location = New System.Drawing.Point(171, 217)
        Me.DebitAcctCol2TextBox.Name = "DebitAcctCol2TextBox"
        Me.DebitAcctCol2TextBox.Size = New System.Drawing.Size(88, 20)
        Me.DebitAcctCol2TextBox.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(55, 221)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Account Column 2:"
        '
        'DebitAcctCol1TextBox
        '
        Me.DebitAcctCol1TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DebitAcctCol1TextBox.Location = New System.Drawing.Point(171, 191)
        Me.DebitAcctCol1TextBox.Name = "DebitAcctCol1TextBox"
        Me.DebitAcctCol1TextBox.Size = New System.Drawing.Size(88, 20)
        Me.DebitAcctCol1TextBox.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(55, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Account Column 1:"
        '
        'MemberNameTextBox
        '
        Me.MemberNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MemberNameTextBox.Location = New System.Drawing.Point(171, 94)
        Me.MemberNameTextBox.MaxLength = 2
        Me.MemberNameTextBox.Name = "MemberNameTextBox"
        Me.MemberNameTextBox.Size = New System.Drawing.Size(88, 20)
        Me.MemberNameTextBox.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Member Name Column:"
        '
        'MemberCodeTextBox
        '
        Me.MemberCodeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MemberCodeTextBox.Location = New System.Drawing.Point(171, 68)
        Me.MemberCodeTextBox.MaxLength = 2
        Me.MemberCodeTextBox.Name = "MemberCodeTextBox"
        Me.MemberCodeTextBox.Size = New System.Drawing.Size(88, 20)
        Me.MemberCodeTextBox.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(35, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Member Code Column:"
        '
        'BrowseButton
        '
        Me.BrowseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseButton.Location = New System.Drawing.Point(546, 24)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(75, 25)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Browse"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Excel File:"
        '
        'ExcelFileTextBox
        '
        Me.ExcelFileTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcelFileTextBox.Location = New System.Drawing.Point(107, 27)
        Me.ExcelFileTextBox.Name = "ExcelFileTextBox"
        Me.ExcelFileTextBox.ReadOnly = True
        Me.ExcelFileTextBox.Size = New System.Drawing.Size(433, 20)
        Me.ExcelFileTextBox.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GLNotFoundListBox)
        Me.TabPage3.Controls.Add(Me.SJC_CheckGLAccountsButton)
        Me.TabPage3.Controls.Add(Me.UpdateCorrectCOHPostingButton)
        Me.TabPage3.Controls.Add(Me.ProcAllAcctsPostBegBalsButton)
        Me.TabPage3.Controls.Add(Me.UpdateALLDOCSASUSEDButton)
        Me.TabPage3.Controls.Add(Me.Label146)
        Me.TabPage3.Controls.Add(Me.TxnExpColTextBox)
        Me.TabPage3.Controls.Add(Me.UseTxnExpColCheckBox)
        Me.TabPage3.Controls.Add(Me.Label145)
        Me.TabPage3.Controls.Add(Me.TxnDateColTextBox)
        Me.TabPage3.Controls.Add(Me.UseTxnDateColCheckBox)
        Me.TabPage3.Controls.Add(Me.UpdateARSchedAmtCheckBox)
        Me.TabPage3.Controls.Add(Me.TimeDepositBegBalTxnCheckBox)
        Me.TabPage3.Controls.Add(Me.SelRVFAcctComboBox)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.SelCIBAcctComboBox)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.SelCOHAcctComboBox)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.OneDocPerMemberCheckBox)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.ExplanationTextBox)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.SelCollectorComboBox)
        Me.TabPage3.Controls.Add(Me.SelDocNumComboBox)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.SelDocTypeComboBox)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.DocDateTimePicker)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "STEP 2"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GLNotFoundListBox
        '
        Me.GLNotFoundListBox.FormattingEnabled = True
        Me.GLNotFoundListBox.Location = New System.Drawing.Point(788, 234)
        Me.GLNotFoundListBox.Name = "GLNotFoundListBox"
        Me.GLNotFoundListBox.Size = New System.Drawing.Size(237, 147)
        Me.GLNotFoundListBox.TabIndex = 71
        '
        'SJC_CheckGLAccountsButton
        '
        Me.SJC_CheckGLAccountsButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SJC_CheckGLAccountsButton.Location = New System.Drawing.Point(788, 396)
        Me.SJC_CheckGLAccountsButton.Name = "SJC_CheckGLAccountsButton"
        Me.SJC_CheckGLAccountsButton.Size = New System.Drawing.Size(237, 38)
        Me.SJC_CheckGLAccountsButton.TabIndex = 70
        Me.SJC_CheckGLAccountsButton.Text = "LANNELIO Check GL Accounts"
        Me.SJC_CheckGLAccountsButton.UseVisualStyleBackColor = True
        '
        'UpdateCorrectCOHPostingButton
        '
        Me.UpdateCorrectCOHPostingButton.Location = New System.Drawing.Point(788, 192)
        Me.UpdateCorrectCOHPostingButton.Name = "UpdateCorrectCOHPostingButton"
        Me.UpdateCorrectCOHPostingButton.Size = New System.Drawing.Size(237, 31)
        Me.UpdateCorrectCOHPostingButton.TabIndex = 69
        Me.UpdateCorrectCOHPostingButton.Text = "Update to Correct Cash On Hand Posting"
        Me.UpdateCorrectCOHPostingButton.UseVisualStyleBackColor = True
        Me.UpdateCorrectCOHPostingButton.Visible = False
        '
        'ProcAllAcctsPostBegBalsButton
        '
        Me.ProcAllAcctsPostBegBalsButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProcAllAcctsPostBegBalsButton.Location = New System.Drawing.Point(707, 474)
        Me.ProcAllAcctsPostBegBalsButton.Name = "ProcAllAcctsPostBegBalsButton"
        Me.ProcAllAcctsPostBegBalsButton.Size = New System.Drawing.Size(318, 38)
        Me.ProcAllAcctsPostBegBalsButton.TabIndex = 68
        Me.ProcAllAcctsPostBegBalsButton.Text = "Process All Accounts for Posting Beg. Balances"
        Me.ProcAllAcctsPostBegBalsButton.UseVisualStyleBackColor = True
        '
        'UpdateALLDOCSASUSEDButton
        '
        Me.UpdateALLDOCSASUSEDButton.Location = New System.Drawing.Point(788, 134)
        Me.UpdateALLDOCSASUSEDButton.Name = "UpdateALLDOCSASUSEDButton"
        Me.UpdateALLDOCSASUSEDButton.Size = New System.Drawing.Size(237, 31)
        Me.UpdateALLDOCSASUSEDButton.TabIndex = 67
        Me.UpdateALLDOCSASUSEDButton.Text = "Update ALL Doc. Nos. with Txn = USED"
        Me.UpdateALLDOCSASUSEDButton.UseVisualStyleBackColor = True
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(616, 387)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(75, 13)
        Me.Label146.TabIndex = 66
        Me.Label146.Text = "Column Letter:"
        '
        'TxnExpColTextBox
        '
        Me.TxnExpColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxnExpColTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxnExpColTextBox.Location = New System.Drawing.Point(700, 384)
        Me.TxnExpColTextBox.MaxLength = 2
        Me.TxnExpColTextBox.Name = "TxnExpColTextBox"
        Me.TxnExpColTextBox.Size = New System.Drawing.Size(60, 20)
        Me.TxnExpColTextBox.TabIndex = 65
        '
        'UseTxnExpColCheckBox
        '
        Me.UseTxnExpColCheckBox.AutoSize = True
        Me.UseTxnExpColCheckBox.Location = New System.Drawing.Point(619, 354)
        Me.UseTxnExpColCheckBox.Name = "UseTxnExpColCheckBox"
        Me.UseTxnExpColCheckBox.Size = New System.Drawing.Size(141, 17)
        Me.UseTxnExpColCheckBox.TabIndex = 64
        Me.UseTxnExpColCheckBox.Text = "Use Explanation Column"
        Me.UseTxnExpColCheckBox.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(785, 70)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(75, 13)
        Me.Label145.TabIndex = 63
        Me.Label145.Text = "Column Letter:"
        '
        'TxnDateColTextBox
        '
        Me.TxnDateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxnDateColTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxnDateColTextBox.Location = New System.Drawing.Point(866, 67)
        Me.TxnDateColTextBox.MaxLength = 2
        Me.TxnDateColTextBox.Name = "TxnDateColTextBox"
        Me.TxnDateColTextBox.Size = New System.Drawing.Size(60, 20)
        Me.TxnDateColTextBox.TabIndex = 62
        '
        'UseTxnDateColCheckBox
        '
        Me.UseTxnDateColCheckBox.AutoSize = True
        Me.UseTxnDateColCheckBox.Location = New System.Drawing.Point(788, 37)
        Me.UseTxnDateColCheckBox.Name = "UseTxnDateColCheckBox"
        Me.UseTxnDateColCheckBox.Size = New System.Drawing.Size(168, 17)
        Me.UseTxnDateColCheckBox.TabIndex = 61
        Me.UseTxnDateColCheckBox.Text = "Use Transaction Date Column"
        Me.UseTxnDateColCheckBox.UseVisualStyleBackColor = True
        '
        'UpdateARSchedAmtCheckBox
        '
        Me.UpdateARSchedAmtCheckBox.AutoSize = True
        Me.UpdateARSchedAmtCheckBox.Location = New System.Drawing.Point(181, 495)
        Me.UpdateARSchedAmtCheckBox.Name = "UpdateARSchedAmtCheckBox"
        Me.UpdateARSchedAmtCheckBox.Size = New System.Drawing.Size(442, 17)
        Me.UpdateARSchedAmtCheckBox.TabIndex = 60
        Me.UpdateARSchedAmtCheckBox.Text = "Update Account Register Schedule Amount Only of SUBSCRIPTION ACCOUNT DEBIT"
        Me.UpdateARSchedAmtCheckBox.UseVisualStyleBackColor = True
        '
        'TimeDepositBegBalTxnCheckBox
        '
        Me.TimeDepositBegBalTxnCheckBox.AutoSize = True
        Me.TimeDepositBegBalTxnCheckBox.Location = New System.Drawing.Point(181, 464)
        Me.TimeDepositBegBalTxnCheckBox.Name = "TimeDepositBegBalTxnCheckBox"
        Me.TimeDepositBegBalTxnCheckBox.Size = New System.Drawing.Size(280, 17)
        Me.TimeDepositBegBalTxnCheckBox.TabIndex = 59
        Me.TimeDepositBegBalTxnCheckBox.Text = "Time Deposit Beginning Balance Forward Transaction"
        Me.TimeDepositBegBalTxnCheckBox.UseVisualStyleBackColor = True
        '
        'SelRVFAcctComboBox
        '
        Me.SelRVFAcctComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelRVFAcctComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelRVFAcctComboBox.FormattingEnabled = True
        Me.SelRVFAcctComboBox.Location = New System.Drawing.Point(181, 308)
        Me.SelRVFAcctComboBox.Name = "SelRVFAcctComboBox"
        Me.SelRVFAcctComboBox.Size = New System.Drawing.Size(396, 21)
        Me.SelRVFAcctComboBox.TabIndex = 56
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(41, 311)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 13)
        Me.Label33.TabIndex = 55
        Me.Label33.Text = "Revolving Fund Account:"
        '
        'SelCIBAcctComboBox
        '
        Me.SelCIBAcctComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCIBAcctComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCIBAcctComboBox.FormattingEnabled = True
        Me.SelCIBAcctComboBox.Location = New System.Drawing.Point(181, 266)
        Me.SelCIBAcctComboBox.Name = "SelCIBAcctComboBox"
        Me.SelCIBAcctComboBox.Size = New System.Drawing.Size(396, 21)
        Me.SelCIBAcctComboBox.TabIndex = 54
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(41, 269)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(116, 13)
        Me.Label31.TabIndex = 53
        Me.Label31.Text = "Cash in Bank Account:"
        '
        'SelCOHAcctComboBox
        '
        Me.SelCOHAcctComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCOHAcctComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCOHAcctComboBox.FormattingEnabled = True
        Me.SelCOHAcctComboBox.Location = New System.Drawing.Point(181, 192)
        Me.SelCOHAcctComboBox.Name = "SelCOHAcctComboBox"
        Me.SelCOHAcctComboBox.Size = New System.Drawing.Size(396, 21)
        Me.SelCOHAcctComboBox.TabIndex = 52
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(41, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(123, 13)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "Cash On Hand Account:"
        '
        'OneDocPerMemberCheckBox
        '
        Me.OneDocPerMemberCheckBox.AutoSize = True
        Me.OneDocPerMemberCheckBox.Location = New System.Drawing.Point(498, 142)
        Me.OneDocPerMemberCheckBox.Name = "OneDocPerMemberCheckBox"
        Me.OneDocPerMemberCheckBox.Size = New System.Drawing.Size(152, 17)
        Me.OneDocPerMemberCheckBox.TabIndex = 10
        Me.OneDocPerMemberCheckBox.Text = "One Doc. No. Per Member"
        Me.OneDocPerMemberCheckBox.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(41, 355)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 13)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Explanation:"
        '
        'ExplanationTextBox
        '
        Me.ExplanationTextBox.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplanationTextBox.Location = New System.Drawing.Point(181, 351)
        Me.ExplanationTextBox.MaxLength = 300
        Me.ExplanationTextBox.Multiline = True
        Me.ExplanationTextBox.Name = "ExplanationTextBox"
        Me.ExplanationTextBox.Size = New System.Drawing.Size(396, 94)
        Me.ExplanationTextBox.TabIndex = 58
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(41, 227)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(51, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Collector:"
        '
        'SelCollectorComboBox
        '
        Me.SelCollectorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.CollectorBindingSource, "idcollector", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelCollectorComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CollectorBindingSource, "collector_display", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelCollectorComboBox.DataSource = Me.CollectorBindingSource
        Me.SelCollectorComboBox.DisplayMember = "collector_display"
        Me.SelCollectorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCollectorComboBox.FormattingEnabled = True
        Me.SelCollectorComboBox.Location = New System.Drawing.Point(181, 224)
        Me.SelCollectorComboBox.Name = "SelCollectorComboBox"
        Me.SelCollectorComboBox.Size = New System.Drawing.Size(396, 21)
        Me.SelCollectorComboBox.TabIndex = 53
        Me.SelCollectorComboBox.ValueMember = "idcollector"
        '
        'CollectorBindingSource
        '
        Me.CollectorBindingSource.DataMember = "collector"
        Me.CollectorBindingSource.DataSource = Me.CollectorsDataSet
        '
        'CollectorsDataSet
        '
        Me.CollectorsDataSet.DataSetName = "CollectorsDataSet"
        Me.CollectorsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SelDocNumComboBox
        '
        Me.SelDocNumComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Doc_numBindingSource, "iddoc_num", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelDocNumComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Doc_numBindingSource, "doc_num", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelDocNumComboBox.DataSource = Me.Doc_numBindingSource
        Me.SelDocNumComboBox.DisplayMember = "doc_num"
        Me.SelDocNumComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDocNumComboBox.FormattingEnabled = True
        Me.SelDocNumComboBox.Location = New System.Drawing.Point(498, 104)
        Me.SelDocNumComboBox.Name = "SelDocNumComboBox"
        Me.SelDocNumComboBox.Size = New System.Drawing.Size(163, 21)
        Me.SelDocNumComboBox.TabIndex = 5
        Me.SelDocNumComboBox.ValueMember = "iddoc_num"
        '
        'Doc_numBindingSource
        '
        Me.Doc_numBindingSource.DataMember = "doc_num"
        Me.Doc_numBindingSource.DataSource = Me.DocNumDataSet
        '
        'DocNumDataSet
        '
        Me.DocNumDataSet.DataSetName = "DocNumDataSet"
        Me.DocNumDataSet.EnforceConstraints = False
        Me.DocNumDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(388, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Document No.:"
        '
        'SelDocTypeComboBox
        '
        Me.SelDocTypeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Doc_typeBindingSource, "iddoc_type", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelDocTypeComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Doc_typeBindingSource, "doc_display", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelDocTypeComboBox.DataSource = Me.Doc_typeBindingSource
        Me.SelDocTypeComboBox.DisplayMember = "doc_display"
        Me.SelDocTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDocTypeComboBox.FormattingEnabled = True
        Me.SelDocTypeComboBox.Location = New System.Drawing.Point(498, 67)
        Me.SelDocTypeComboBox.Name = "SelDocTypeComboBox"
        Me.SelDocTypeComboBox.Size = New System.Drawing.Size(232, 21)
        Me.SelDocTypeComboBox.TabIndex = 3
        Me.SelDocTypeComboBox.ValueMember = "iddoc_type"
        '
        'Doc_typeBindingSource
        '
        Me.Doc_typeBindingSource.DataMember = "doc_type"
        Me.Doc_typeBindingSource.DataSource = Me.DocTypesDataSet
        '
        'DocTypesDataSet
        '
        Me.DocTypesDataSet.DataSetName = "DocTypesDataSet"
        Me.DocTypesDataSet.EnforceConstraints = False
        Me.DocTypesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(388, 70)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(86, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Document Type:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(388, 35)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Transaction Date:"
        '
        'DocDateTimePicker
        '
        Me.DocDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DocDateTimePicker.Location = New System.Drawing.Point(498, 32)
        Me.DocDateTimePicker.Name = "DocDateTimePicker"
        Me.DocDateTimePicker.Size = New System.Drawing.Size(163, 20)
        Me.DocDateTimePicker.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.TabPage2.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "STEP 3"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ImportDataGridView)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(5, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1046, 488)
        Me.Panel4.TabIndex = 2
        '
        'ImportDataGridView
        '
        Me.ImportDataGridView.AllowUserToAddRows = False
        Me.ImportDataGridView.AllowUserToDeleteRows = False
        Me.ImportDataGridView.AllowUserToResizeRows = False
        Me.ImportDataGridView.AutoGenerateColumns = False
        Me.ImportDataGridView.BackgroundColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImportDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.ImportDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ImportDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.TxnDate, Me.DocNum, Me.RefNumber})
        Me.ImportDataGridView.DataSource = Me.ExcelDataBindingSource
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ImportDataGridView.DefaultCellStyle = DataGridViewCellStyle17
        Me.ImportDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ImportDataGridView.MultiSelect = False
        Me.ImportDataGridView.Name = "ImportDataGridView"
        Me.ImportDataGridView.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImportDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.ImportDataGridView.RowHeadersVisible = False
        Me.ImportDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ImportDataGridView.Size = New System.Drawing.Size(1046, 488)
        Me.ImportDataGridView.StandardTab = True
        Me.ImportDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "RowNo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Row No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 69
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "MemCode"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Member Code"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "MemName"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Member Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "AccountCode"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Account Code"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 92
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "AccountName"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Account Title"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Debit"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 57
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Credit"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 59
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'TxnDate
        '
        Me.TxnDate.DataPropertyName = "TxnDate"
        Me.TxnDate.HeaderText = "TxnDate"
        Me.TxnDate.Name = "TxnDate"
        Me.TxnDate.ReadOnly = True
        '
        'DocNum
        '
        Me.DocNum.DataPropertyName = "DocNum"
        Me.DocNum.HeaderText = "DocNum"
        Me.DocNum.Name = "DocNum"
        Me.DocNum.ReadOnly = True
        '
        'RefNumber
        '
        Me.RefNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RefNumber.DataPropertyName = "RefNumber"
        Me.RefNumber.HeaderText = "Account Ref. No."
        Me.RefNumber.Name = "RefNumber"
        Me.RefNumber.ReadOnly = True
        '
        'ExcelDataBindingSource
        '
        Me.ExcelDataBindingSource.DataMember = "ExcelData"
        Me.ExcelDataBindingSource.DataSource = Me.DataImportsDataSet
        '
        'DataImportsDataSet
        '
        Me.DataImportsDataSet.DataSetName = "DataImportsDataSet"
        Me.DataImportsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ExportDataErrorsButton)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.TotalCreditTextBox)
        Me.Panel3.Controls.Add(Me.TotalDebitTextBox)
        Me.Panel3.Controls.Add(Me.DiffTextBox)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.MembersCountLabel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(5, 491)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1046, 40)
        Me.Panel3.TabIndex = 1
        '
        'ExportDataErrorsButton
        '
        Me.ExportDataErrorsButton.Location = New System.Drawing.Point(766, 5)
        Me.ExportDataErrorsButton.Name = "ExportDataErrorsButton"
        Me.ExportDataErrorsButton.Size = New System.Drawing.Size(119, 27)
        Me.ExportDataErrorsButton.TabIndex = 9
        Me.ExportDataErrorsButton.Text = "Export Data Errors"
        Me.ExportDataErrorsButton.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(181, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 13)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "DIFFERENCE:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(429, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "TOTALS:"
        '
        'TotalCreditTextBox
        '
        Me.TotalCreditTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalCreditTextBox.Location = New System.Drawing.Point(622, 9)
        Me.TotalCreditTextBox.Name = "TotalCreditTextBox"
        Me.TotalCreditTextBox.ReadOnly = True
        Me.TotalCreditTextBox.Size = New System.Drawing.Size(120, 20)
        Me.TotalCreditTextBox.TabIndex = 6
        Me.TotalCreditTextBox.TabStop = False
        Me.TotalCreditTextBox.Text = "0.00"
        Me.TotalCreditTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalDebitTextBox
        '
        Me.TotalDebitTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalDebitTextBox.Location = New System.Drawing.Point(496, 9)
        Me.TotalDebitTextBox.Name = "TotalDebitTextBox"
        Me.TotalDebitTextBox.ReadOnly = True
        Me.TotalDebitTextBox.Size = New System.Drawing.Size(120, 20)
        Me.TotalDebitTextBox.TabIndex = 5
        Me.TotalDebitTextBox.TabStop = False
        Me.TotalDebitTextBox.Text = "0.00"
        Me.TotalDebitTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DiffTextBox
        '
        Me.DiffTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiffTextBox.Location = New System.Drawing.Point(267, 9)
        Me.DiffTextBox.Name = "DiffTextBox"
        Me.DiffTextBox.ReadOnly = True
        Me.DiffTextBox.Size = New System.Drawing.Size(120, 20)
        Me.DiffTextBox.TabIndex = 4
        Me.DiffTextBox.TabStop = False
        Me.DiffTextBox.Text = "0.00"
        Me.DiffTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "MEMBERS:"
        '
        'MembersCountLabel
        '
        Me.MembersCountLabel.AutoSize = True
        Me.MembersCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MembersCountLabel.Location = New System.Drawing.Point(82, 11)
        Me.MembersCountLabel.Name = "MembersCountLabel"
        Me.MembersCountLabel.Size = New System.Drawing.Size(13, 13)
        Me.MembersCountLabel.TabIndex = 0
        Me.MembersCountLabel.Text = "0"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "STEP 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.MembersDataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1050, 528)
        Me.SplitContainer1.SplitterDistance = 417
        Me.SplitContainer1.TabIndex = 0
        '
        'MembersDataGridView
        '
        Me.MembersDataGridView.AllowUserToAddRows = False
        Me.MembersDataGridView.AllowUserToDeleteRows = False
        Me.MembersDataGridView.AllowUserToResizeRows = False
        Me.MembersDataGridView.AutoGenerateColumns = False
        Me.MembersDataGridView.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.MembersDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MembersDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.MembersDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MembersDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RowNoDataGridViewTextBoxColumn, Me.MemCodeDataGridViewTextBoxColumn, Me.MemNameDataGridViewTextBoxColumn})
        Me.MembersDataGridView.DataSource = Me.ExcelPostedBindingSource
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MembersDataGridView.DefaultCellStyle = DataGridViewCellStyle22
        Me.MembersDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MembersDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.MembersDataGridView.MultiSelect = False
        Me.MembersDataGridView.Name = "MembersDataGridView"
        Me.MembersDataGridView.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MembersDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.MembersDataGridView.RowHeadersVisible = False
        Me.MembersDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MembersDataGridView.Size = New System.Drawing.Size(415, 526)
        Me.MembersDataGridView.StandardTab = True
        Me.MembersDataGridView.TabIndex = 0
        '
        'RowNoDataGridViewTextBoxColumn
        '
        Me.RowNoDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RowNoDataGridViewTextBoxColumn.DataPropertyName = "RowNo"
        Me.RowNoDataGridViewTextBoxColumn.HeaderText = "Row No."
        Me.RowNoDataGridViewTextBoxColumn.Name = "RowNoDataGridViewTextBoxColumn"
        Me.RowNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.RowNoDataGridViewTextBoxColumn.Width = 74
        '
        'MemCodeDataGridViewTextBoxColumn
        '
        Me.MemCodeDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.MemCodeDataGridViewTextBoxColumn.DataPropertyName = "MemCode"
        Me.MemCodeDataGridViewTextBoxColumn.HeaderText = "Member Code"
        Me.MemCodeDataGridViewTextBoxColumn.Name = "MemCodeDataGridViewTextBoxColumn"
        Me.MemCodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.MemCodeDataGridViewTextBoxColumn.Width = 98
        '
        'MemNameDataGridViewTextBoxColumn
        '
        Me.MemNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MemNameDataGridViewTextBoxColumn.DataPropertyName = "MemName"
        Me.MemNameDataGridViewTextBoxColumn.HeaderText = "Member Name"
        Me.MemNameDataGridViewTextBoxColumn.Name = "MemNameDataGridViewTextBoxColumn"
        Me.MemNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ExcelPostedBindingSource
        '
        Me.ExcelPostedBindingSource.DataMember = "ExcelPosted"
        Me.ExcelPostedBindingSource.DataSource = Me.ExcelPostedDataSet
        '
        'ExcelPostedDataSet
        '
        Me.ExcelPostedDataSet.DataSetName = "ExcelPostedDataSet"
        Me.ExcelPostedDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TransDataGridView)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TransDetDataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(629, 528)
        Me.SplitContainer2.SplitterDistance = 111
        Me.SplitContainer2.TabIndex = 0
        '
        'TransDataGridView
        '
        Me.TransDataGridView.AllowUserToAddRows = False
        Me.TransDataGridView.AllowUserToDeleteRows = False
        Me.TransDataGridView.AllowUserToResizeRows = False
        Me.TransDataGridView.AutoGenerateColumns = False
        Me.TransDataGridView.BackgroundColor = System.Drawing.Color.LightGray
        Me.TransDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.TransDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TransDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DocdateDataGridViewTextBoxColumn, Me.DoctypeDataGridViewTextBoxColumn, Me.DocnumDataGridViewTextBoxColumn, Me.PostedDataGridViewCheckBoxColumn})
        Me.TransDataGridView.DataSource = Me.TranBindingSource
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TransDataGridView.DefaultCellStyle = DataGridViewCellStyle25
        Me.TransDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.TransDataGridView.MultiSelect = False
        Me.TransDataGridView.Name = "TransDataGridView"
        Me.TransDataGridView.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.TransDataGridView.RowHeadersVisible = False
    End Sub
End Class
