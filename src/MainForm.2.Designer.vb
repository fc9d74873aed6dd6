Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'CopyrightToolStripStatusLabel
        '
        Me.CopyrightToolStripStatusLabel.Name = "CopyrightToolStripStatusLabel"
        Me.CopyrightToolStripStatusLabel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.CopyrightToolStripStatusLabel.Size = New System.Drawing.Size(195, 19)
        Me.CopyrightToolStripStatusLabel.Text = "© 2013-2023 Solmelin Software"
        '
        'AppActivationToolStripStatusLabel
        '
        Me.AppActivationToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.AppActivationToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.AppActivationToolStripStatusLabel.IsLink = True
        Me.AppActivationToolStripStatusLabel.Name = "AppActivationToolStripStatusLabel"
        Me.AppActivationToolStripStatusLabel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.AppActivationToolStripStatusLabel.Size = New System.Drawing.Size(120, 19)
        Me.AppActivationToolStripStatusLabel.Text = "Product Activation"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(30, 30)
        Me.TabControl1.Location = New System.Drawing.Point(0, 43)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(10, 5)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1064, 572)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.SelectedAccountIDLabel)
        Me.TabPage1.Controls.Add(Me.SelectedMemberIDLabel)
        Me.TabPage1.Controls.Add(Me.IBLSelectAccountButton)
        Me.TabPage1.Controls.Add(Me.IBLSelectMemberButton)
        Me.TabPage1.Controls.Add(Me.IBLDebitAccountNameTextBox)
        Me.TabPage1.Controls.Add(Me.Label149)
        Me.TabPage1.Controls.Add(Me.Label156)
        Me.TabPage1.Controls.Add(Me.IBLDebitMemberNameTextBox)
        Me.TabPage1.Controls.Add(Me.IBLDebitAccountNoTextBox)
        Me.TabPage1.Controls.Add(Me.Label157)
        Me.TabPage1.Controls.Add(Me.IBLDebitAccountCodeTextBox)
        Me.TabPage1.Controls.Add(Me.Label167)
        Me.TabPage1.Controls.Add(Me.Label148)
        Me.TabPage1.Controls.Add(Me.Label142)
        Me.TabPage1.Controls.Add(Me.Label114)
        Me.TabPage1.Controls.Add(Me.ImportBillingListCheckBox)
        Me.TabPage1.Controls.Add(Me.IBLAccountNameColTextBox)
        Me.TabPage1.Controls.Add(Me.Label113)
        Me.TabPage1.Controls.Add(Me.Label105)
        Me.TabPage1.Controls.Add(Me.IBLMemberNameColTextBox)
        Me.TabPage1.Controls.Add(Me.IBLAccountNoColTextBox)
        Me.TabPage1.Controls.Add(Me.Label112)
        Me.TabPage1.Controls.Add(Me.IBLBillingAmtColTextBox)
        Me.TabPage1.Controls.Add(Me.Label106)
        Me.TabPage1.Controls.Add(Me.IBLAccountCodeColTextBox)
        Me.TabPage1.Controls.Add(Me.Label104)
        Me.TabPage1.Controls.Add(Me.IBLRefNoColTextBox)
        Me.TabPage1.Controls.Add(Me.Label103)
        Me.TabPage1.Controls.Add(Me.SearchByMemNameCheckBox)
        Me.TabPage1.Controls.Add(Me.SearchByEmpNoCheckBox)
        Me.TabPage1.Controls.Add(Me.EmpNoColTextBox)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.BankAcctsComboBox)
        Me.TabPage1.Controls.Add(Me.LoanAcctsComboBox)
        Me.TabPage1.Controls.Add(Me.SavingsAcctsComboBox)
        Me.TabPage1.Controls.Add(Me.IsGLCredit5CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLCredit4CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLCredit3CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLCredit2CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLCredit1CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLDebit5CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLDebit4CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLDebit3CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLDebit2CheckBox)
        Me.TabPage1.Controls.Add(Me.IsGLDebit1CheckBox)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.SelProjectComboBox)
        Me.TabPage1.Controls.Add(Me.CreditEntriesTotalsCheckBox)
        Me.TabPage1.Controls.Add(Me.DebitEntriesTotalsCheckBox)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.SelDebitAcct1ComboBox)
        Me.TabPage1.Controls.Add(Me.SelCreditAcct5ComboBox)
        Me.TabPage1.Controls.Add(Me.SelCreditAcct4ComboBox)
        Me.TabPage1.Controls.Add(Me.SelCreditAcct3ComboBox)
        Me.TabPage1.Controls.Add(Me.SelCreditAcct2ComboBox)
        Me.TabPage1.Controls.Add(Me.SelCreditAcct1ComboBox)
        Me.TabPage1.Controls.Add(Me.SelDebitAcct5ComboBox)
        Me.TabPage1.Controls.Add(Me.SelDebitAcct4ComboBox)
        Me.TabPage1.Controls.Add(Me.SelDebitAcct3ComboBox)
        Me.TabPage1.Controls.Add(Me.SelDebitAcct2ComboBox)
        Me.TabPage1.Controls.Add(Me.AccountsComboBox)
        Me.TabPage1.Controls.Add(Me.OpenExcelFileButton)
        Me.TabPage1.Controls.Add(Me.EndDataRowTextBox)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.StartDataRowTextBox)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.CreditAcctCol5TextBox)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.CreditAcctCol4TextBox)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.CreditAcctCol3TextBox)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.CreditAcctCol2TextBox)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.CreditAcctCol1TextBox)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.WorksheetNameTextBox)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.DebitAcctCol5TextBox)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.DebitAcctCol4TextBox)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.DebitAcctCol3TextBox)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.DebitAcctCol2TextBox)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.DebitAcctCol1TextBox)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.MemberNameTextBox)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.MemberCodeTextBox)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.BrowseButton)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.ExcelFileTextBox)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "STEP 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SelectedAccountIDLabel
        '
        Me.SelectedAccountIDLabel.Location = New System.Drawing.Point(780, 491)
        Me.SelectedAccountIDLabel.Name = "SelectedAccountIDLabel"
        Me.SelectedAccountIDLabel.Size = New System.Drawing.Size(119, 20)
        Me.SelectedAccountIDLabel.TabIndex = 147
        Me.SelectedAccountIDLabel.Text = "123"
        Me.SelectedAccountIDLabel.Visible = False
        '
        'SelectedMemberIDLabel
        '
        Me.SelectedMemberIDLabel.Location = New System.Drawing.Point(780, 400)
        Me.SelectedMemberIDLabel.Name = "SelectedMemberIDLabel"
        Me.SelectedMemberIDLabel.Size = New System.Drawing.Size(119, 19)
        Me.SelectedMemberIDLabel.TabIndex = 146
        Me.SelectedMemberIDLabel.Text = "123"
        Me.SelectedMemberIDLabel.Visible = False
        '
        'IBLSelectAccountButton
        '
        Me.IBLSelectAccountButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IBLSelectAccountButton.Location = New System.Drawing.Point(922, 486)
        Me.IBLSelectAccountButton.Name = "IBLSelectAccountButton"
        Me.IBLSelectAccountButton.Size = New System.Drawing.Size(107, 25)
        Me.IBLSelectAccountButton.TabIndex = 140
        Me.IBLSelectAccountButton.Text = "Select Account"
        Me.IBLSelectAccountButton.UseVisualStyleBackColor = True
        '
        'IBLSelectMemberButton
        '
        Me.IBLSelectMemberButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IBLSelectMemberButton.Location = New System.Drawing.Point(922, 397)
        Me.IBLSelectMemberButton.Name = "IBLSelectMemberButton"
        Me.IBLSelectMemberButton.Size = New System.Drawing.Size(107, 25)
        Me.IBLSelectMemberButton.TabIndex = 129
        Me.IBLSelectMemberButton.Text = "Select Member"
        Me.IBLSelectMemberButton.UseVisualStyleBackColor = True
        '
        'IBLDebitAccountNameTextBox
        '
        Me.IBLDebitAccountNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLDebitAccountNameTextBox.Location = New System.Drawing.Point(861, 460)
        Me.IBLDebitAccountNameTextBox.MaxLength = 100
        Me.IBLDebitAccountNameTextBox.Name = "IBLDebitAccountNameTextBox"
        Me.IBLDebitAccountNameTextBox.Size = New System.Drawing.Size(168, 20)
        Me.IBLDebitAccountNameTextBox.TabIndex = 145
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(777, 463)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(81, 13)
        Me.Label149.TabIndex = 127
        Me.Label149.Text = "Account Name:"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(777, 374)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(79, 13)
        Me.Label156.TabIndex = 126
        Me.Label156.Text = "Member Name:"
        '
        'IBLDebitMemberNameTextBox
        '
        Me.IBLDebitMemberNameTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLDebitMemberNameTextBox.Location = New System.Drawing.Point(861, 371)
        Me.IBLDebitMemberNameTextBox.MaxLength = 100
        Me.IBLDebitMemberNameTextBox.Name = "IBLDebitMemberNameTextBox"
        Me.IBLDebitMemberNameTextBox.Size = New System.Drawing.Size(168, 20)
        Me.IBLDebitMemberNameTextBox.TabIndex = 130
        '
        'IBLDebitAccountNoTextBox
        '
        Me.IBLDebitAccountNoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLDebitAccountNoTextBox.Location = New System.Drawing.Point(861, 345)
        Me.IBLDebitAccountNoTextBox.MaxLength = 20
        Me.IBLDebitAccountNoTextBox.Name = "IBLDebitAccountNoTextBox"
        Me.IBLDebitAccountNoTextBox.Size = New System.Drawing.Size(168, 20)
        Me.IBLDebitAccountNoTextBox.TabIndex = 124
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(777, 348)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(70, 13)
        Me.Label157.TabIndex = 123
        Me.Label157.Text = "Account No.:"
        '
        'IBLDebitAccountCodeTextBox
        '
        Me.IBLDebitAccountCodeTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLDebitAccountCodeTextBox.Location = New System.Drawing.Point(861, 434)
        Me.IBLDebitAccountCodeTextBox.MaxLength = 20
        Me.IBLDebitAccountCodeTextBox.Name = "IBLDebitAccountCodeTextBox"
        Me.IBLDebitAccountCodeTextBox.Size = New System.Drawing.Size(168, 20)
        Me.IBLDebitAccountCodeTextBox.TabIndex = 135
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(777, 437)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(78, 13)
        Me.Label167.TabIndex = 121
        Me.Label167.Text = "Account Code:"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(777, 68)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(259, 13)
        Me.Label148.TabIndex = 118
        Me.Label148.Text = "CREDIT ENTRY:   ------------------------------------"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(777, 311)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(258, 13)
        Me.Label142.TabIndex = 117
        Me.Label142.Text = "DEBIT ENTRY:   --------------------------------------"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(919, 91)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(48, 13)
        Me.Label114.TabIndex = 116
        Me.Label114.Text = "Column"
        '
        'ImportBillingListCheckBox
        '
        Me.ImportBillingListCheckBox.AutoSize = True
        Me.ImportBillingListCheckBox.Location = New System.Drawing.Point(759, 32)
        Me.ImportBillingListCheckBox.Name = "ImportBillingListCheckBox"
        Me.ImportBillingListCheckBox.Size = New System.Drawing.Size(240, 17)
        Me.ImportBillingListCheckBox.TabIndex = 115
        Me.ImportBillingListCheckBox.Text = "IMPORT BILLING LIST WORKSHEET"
        Me.ImportBillingListCheckBox.UseVisualStyleBackColor = True
        '
        'IBLAccountNameColTextBox
        '
        Me.IBLAccountNameColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLAccountNameColTextBox.Location = New System.Drawing.Point(922, 240)
        Me.IBLAccountNameColTextBox.MaxLength = 2
        Me.IBLAccountNameColTextBox.Name = "IBLAccountNameColTextBox"
        Me.IBLAccountNameColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IBLAccountNameColTextBox.TabIndex = 110
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(777, 243)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(81, 13)
        Me.Label113.TabIndex = 109
        Me.Label113.Text = "Account Name:"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(777, 150)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(79, 13)
        Me.Label105.TabIndex = 108
        Me.Label105.Text = "Member Name:"
        '
        'IBLMemberNameColTextBox
        '
        Me.IBLMemberNameColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLMemberNameColTextBox.Location = New System.Drawing.Point(922, 147)
        Me.IBLMemberNameColTextBox.MaxLength = 2
        Me.IBLMemberNameColTextBox.Name = "IBLMemberNameColTextBox"
        Me.IBLMemberNameColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IBLMemberNameColTextBox.TabIndex = 107
        '
        'IBLAccountNoColTextBox
        '
        Me.IBLAccountNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLAccountNoColTextBox.Location = New System.Drawing.Point(922, 117)
        Me.IBLAccountNoColTextBox.MaxLength = 2
        Me.IBLAccountNoColTextBox.Name = "IBLAccountNoColTextBox"
        Me.IBLAccountNoColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IBLAccountNoColTextBox.TabIndex = 106
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(777, 120)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(90, 13)
        Me.Label112.TabIndex = 105
        Me.Label112.Text = "Account Number:"
        '
        'IBLBillingAmtColTextBox
        '
        Me.IBLBillingAmtColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLBillingAmtColTextBox.Location = New System.Drawing.Point(922, 270)
        Me.IBLBillingAmtColTextBox.MaxLength = 2
        Me.IBLBillingAmtColTextBox.Name = "IBLBillingAmtColTextBox"
        Me.IBLBillingAmtColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IBLBillingAmtColTextBox.TabIndex = 111
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(777, 273)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(76, 13)
        Me.Label106.TabIndex = 103
        Me.Label106.Text = "Billing Amount:"
        '
        'IBLAccountCodeColTextBox
        '
        Me.IBLAccountCodeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLAccountCodeColTextBox.Location = New System.Drawing.Point(922, 210)
        Me.IBLAccountCodeColTextBox.MaxLength = 2
        Me.IBLAccountCodeColTextBox.Name = "IBLAccountCodeColTextBox"
        Me.IBLAccountCodeColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IBLAccountCodeColTextBox.TabIndex = 109
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(777, 213)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(78, 13)
        Me.Label104.TabIndex = 99
        Me.Label104.Text = "Account Code:"
        '
        'IBLRefNoColTextBox
        '
        Me.IBLRefNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IBLRefNoColTextBox.Location = New System.Drawing.Point(922, 178)
        Me.IBLRefNoColTextBox.MaxLength = 2
        Me.IBLRefNoColTextBox.Name = "IBLRefNoColTextBox"
        Me.IBLRefNoColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IBLRefNoColTextBox.TabIndex = 108
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(777, 181)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(100, 13)
        Me.Label103.TabIndex = 96
        Me.Label103.Text = "Reference Number:"
        '
        'SearchByMemNameCheckBox
        '
        Me.SearchByMemNameCheckBox.AutoSize = True
        Me.SearchByMemNameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchByMemNameCheckBox.Location = New System.Drawing.Point(276, 96)
        Me.SearchByMemNameCheckBox.Name = "SearchByMemNameCheckBox"
        Me.SearchByMemNameCheckBox.Size = New System.Drawing.Size(146, 17)
        Me.SearchByMemNameCheckBox.TabIndex = 72
        Me.SearchByMemNameCheckBox.Text = "Search by Member Name"
        Me.SearchByMemNameCheckBox.UseVisualStyleBackColor = True
        '
        'SearchByEmpNoCheckBox
        '
        Me.SearchByEmpNoCheckBox.AutoSize = True
        Me.SearchByEmpNoCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchByEmpNoCheckBox.Location = New System.Drawing.Point(276, 122)
        Me.SearchByEmpNoCheckBox.Name = "SearchByEmpNoCheckBox"
        Me.SearchByEmpNoCheckBox.Size = New System.Drawing.Size(143, 17)
        Me.SearchByEmpNoCheckBox.TabIndex = 71
        Me.SearchByEmpNoCheckBox.Text = "Search by Employee No."
        Me.SearchByEmpNoCheckBox.UseVisualStyleBackColor = True
        '
        'EmpNoColTextBox
        '
        Me.EmpNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EmpNoColTextBox.Location = New System.Drawing.Point(171, 120)
        Me.EmpNoColTextBox.MaxLength = 2
        Me.EmpNoColTextBox.Name = "EmpNoColTextBox"
        Me.EmpNoColTextBox.Size = New System.Drawing.Size(88, 20)
        Me.EmpNoColTextBox.TabIndex = 8
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(35, 123)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(114, 13)
        Me.Label79.TabIndex = 70
        Me.Label79.Text = "Employee No. Column:"
        '
        'BankAcctsComboBox
        '
        Me.BankAcctsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Gl4BindingSource3, "idgl4", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.BankAcctsComboBox.DataSource = Me.Gl4BindingSource3
        Me.BankAcctsComboBox.DisplayMember = "display_account"
        Me.BankAcctsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BankAcctsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankAcctsComboBox.FormattingEnabled = True
        Me.BankAcctsComboBox.Location = New System.Drawing.Point(265, 505)
        Me.BankAcctsComboBox.Name = "BankAcctsComboBox"
        Me.BankAcctsComboBox.Size = New System.Drawing.Size(133, 21)
        Me.BankAcctsComboBox.TabIndex = 69
        Me.BankAcctsComboBox.ValueMember = "idgl4"
        Me.BankAcctsComboBox.Visible = False
        '
        'Gl4BindingSource3
        '
        Me.Gl4BindingSource3.DataMember = "gl4"
        Me.Gl4BindingSource3.DataSource = Me.BankAccountsDataSet
        '
        'BankAccountsDataSet
        '
        Me.BankAccountsDataSet.DataSetName = "BankAccountsDataSet"
        Me.BankAccountsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LoanAcctsComboBox
        '
        Me.LoanAcctsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Gl4BindingSource2, "idgl4", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.LoanAcctsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Gl4BindingSource2, "gl4_name", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.LoanAcctsComboBox.DataSource = Me.Gl4BindingSource2
        Me.LoanAcctsComboBox.DisplayMember = "display_account"
        Me.LoanAcctsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LoanAcctsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoanAcctsComboBox.FormattingEnabled = True
        Me.LoanAcctsComboBox.Location = New System.Drawing.Point(136, 505)
        Me.LoanAcctsComboBox.Name = "LoanAcctsComboBox"
        Me.LoanAcctsComboBox.Size = New System.Drawing.Size(123, 21)
        Me.LoanAcctsComboBox.TabIndex = 68
        Me.LoanAcctsComboBox.ValueMember = "idgl4"
        Me.LoanAcctsComboBox.Visible = False
        '
        'Gl4BindingSource2
        '
        Me.Gl4BindingSource2.DataMember = "gl4"
        Me.Gl4BindingSource2.DataSource = Me.LoanAccountsDataSet
        '
        'LoanAccountsDataSet
        '
        Me.LoanAccountsDataSet.DataSetName = "LoanAccountsDataSet"
        Me.LoanAccountsDataSet.EnforceConstraints = False
        Me.LoanAccountsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SavingsAcctsComboBox
        '
        Me.SavingsAcctsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Gl4BindingSource1, "idgl4", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SavingsAcctsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Gl4BindingSource1, "gl4_name", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SavingsAcctsComboBox.DataSource = Me.Gl4BindingSource1
        Me.SavingsAcctsComboBox.DisplayMember = "display_account"
        Me.SavingsAcctsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SavingsAcctsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavingsAcctsComboBox.FormattingEnabled = True
        Me.SavingsAcctsComboBox.Location = New System.Drawing.Point(13, 505)
        Me.SavingsAcctsComboBox.Name = "SavingsAcctsComboBox"
        Me.SavingsAcctsComboBox.Size = New System.Drawing.Size(117, 21)
        Me.SavingsAcctsComboBox.TabIndex = 67
        Me.SavingsAcctsComboBox.ValueMember = "idgl4"
        Me.SavingsAcctsComboBox.Visible = False
        '
        'Gl4BindingSource1
        '
        Me.Gl4BindingSource1.DataMember = "gl4"
        Me.Gl4BindingSource1.DataSource = Me.SavingsAccountsDataSet
        '
        'SavingsAccountsDataSet
        '
        Me.SavingsAccountsDataSet.DataSetName = "SavingsAccountsDataSet"
        Me.SavingsAccountsDataSet.EnforceConstraints = False
        Me.SavingsAccountsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IsGLCredit5CheckBox
        '
        Me.IsGLCredit5CheckBox.AutoSize = True
        Me.IsGLCredit5CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLCredit5CheckBox.Location = New System.Drawing.Point(660, 473)
        Me.IsGLCredit5CheckBox.Name = "IsGLCredit5CheckBox"
        Me.IsGLCredit5CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLCredit5CheckBox.TabIndex = 66
        Me.IsGLCredit5CheckBox.Text = "G/L Entry"
        Me.IsGLCredit5CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLCredit4CheckBox
        '
        Me.IsGLCredit4CheckBox.AutoSize = True
        Me.IsGLCredit4CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLCredit4CheckBox.Location = New System.Drawing.Point(660, 446)
        Me.IsGLCredit4CheckBox.Name = "IsGLCredit4CheckBox"
        Me.IsGLCredit4CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLCredit4CheckBox.TabIndex = 65
        Me.IsGLCredit4CheckBox.Text = "G/L Entry"
        Me.IsGLCredit4CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLCredit3CheckBox
        '
        Me.IsGLCredit3CheckBox.AutoSize = True
        Me.IsGLCredit3CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLCredit3CheckBox.Location = New System.Drawing.Point(660, 419)
        Me.IsGLCredit3CheckBox.Name = "IsGLCredit3CheckBox"
        Me.IsGLCredit3CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLCredit3CheckBox.TabIndex = 64
        Me.IsGLCredit3CheckBox.Text = "G/L Entry"
        Me.IsGLCredit3CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLCredit2CheckBox
        '
        Me.IsGLCredit2CheckBox.AutoSize = True
        Me.IsGLCredit2CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLCredit2CheckBox.Location = New System.Drawing.Point(660, 392)
        Me.IsGLCredit2CheckBox.Name = "IsGLCredit2CheckBox"
        Me.IsGLCredit2CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLCredit2CheckBox.TabIndex = 63
        Me.IsGLCredit2CheckBox.Text = "G/L Entry"
        Me.IsGLCredit2CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLCredit1CheckBox
        '
        Me.IsGLCredit1CheckBox.AutoSize = True
        Me.IsGLCredit1CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLCredit1CheckBox.Location = New System.Drawing.Point(660, 364)
        Me.IsGLCredit1CheckBox.Name = "IsGLCredit1CheckBox"
        Me.IsGLCredit1CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLCredit1CheckBox.TabIndex = 62
        Me.IsGLCredit1CheckBox.Text = "G/L Entry"
        Me.IsGLCredit1CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLDebit5CheckBox
        '
        Me.IsGLDebit5CheckBox.AutoSize = True
        Me.IsGLDebit5CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLDebit5CheckBox.Location = New System.Drawing.Point(660, 297)
        Me.IsGLDebit5CheckBox.Name = "IsGLDebit5CheckBox"
        Me.IsGLDebit5CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLDebit5CheckBox.TabIndex = 61
        Me.IsGLDebit5CheckBox.Text = "G/L Entry"
        Me.IsGLDebit5CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLDebit4CheckBox
        '
        Me.IsGLDebit4CheckBox.AutoSize = True
        Me.IsGLDebit4CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLDebit4CheckBox.Location = New System.Drawing.Point(660, 271)
        Me.IsGLDebit4CheckBox.Name = "IsGLDebit4CheckBox"
        Me.IsGLDebit4CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLDebit4CheckBox.TabIndex = 60
        Me.IsGLDebit4CheckBox.Text = "G/L Entry"
        Me.IsGLDebit4CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLDebit3CheckBox
        '
        Me.IsGLDebit3CheckBox.AutoSize = True
        Me.IsGLDebit3CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLDebit3CheckBox.Location = New System.Drawing.Point(660, 244)
        Me.IsGLDebit3CheckBox.Name = "IsGLDebit3CheckBox"
        Me.IsGLDebit3CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLDebit3CheckBox.TabIndex = 59
        Me.IsGLDebit3CheckBox.Text = "G/L Entry"
        Me.IsGLDebit3CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLDebit2CheckBox
        '
        Me.IsGLDebit2CheckBox.AutoSize = True
        Me.IsGLDebit2CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLDebit2CheckBox.Location = New System.Drawing.Point(660, 217)
        Me.IsGLDebit2CheckBox.Name = "IsGLDebit2CheckBox"
        Me.IsGLDebit2CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLDebit2CheckBox.TabIndex = 58
        Me.IsGLDebit2CheckBox.Text = "G/L Entry"
        Me.IsGLDebit2CheckBox.UseVisualStyleBackColor = True
        '
        'IsGLDebit1CheckBox
        '
        Me.IsGLDebit1CheckBox.AutoSize = True
        Me.IsGLDebit1CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsGLDebit1CheckBox.Location = New System.Drawing.Point(660, 190)
        Me.IsGLDebit1CheckBox.Name = "IsGLDebit1CheckBox"
        Me.IsGLDebit1CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.IsGLDebit1CheckBox.TabIndex = 57
        Me.IsGLDebit1CheckBox.Text = "G/L Entry"
        Me.IsGLDebit1CheckBox.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(477, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 13)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "Project:"
        '
        'SelProjectComboBox
        '
        Me.SelProjectComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ProjectBindingSource, "idproject", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelProjectComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ProjectBindingSource, "project_name", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.SelProjectComboBox.DataSource = Me.ProjectBindingSource
        Me.SelProjectComboBox.DisplayMember = "project_name"
        Me.SelProjectComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelProjectComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelProjectComboBox.FormattingEnabled = True
        Me.SelProjectComboBox.Location = New System.Drawing.Point(534, 159)
        Me.SelProjectComboBox.Name = "SelProjectComboBox"
        Me.SelProjectComboBox.Size = New System.Drawing.Size(198, 21)
        Me.SelProjectComboBox.TabIndex = 55
        Me.SelProjectComboBox.ValueMember = "idproject"
        '
        'ProjectBindingSource
        '
        Me.ProjectBindingSource.DataMember = "project"
        Me.ProjectBindingSource.DataSource = Me.ProjectsDataSet
        '
        'ProjectsDataSet
        '
        Me.ProjectsDataSet.DataSetName = "ProjectsDataSet"
        Me.ProjectsDataSet.EnforceConstraints = False
        Me.ProjectsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CreditEntriesTotalsCheckBox
        '
        Me.CreditEntriesTotalsCheckBox.AutoSize = True
        Me.CreditEntriesTotalsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditEntriesTotalsCheckBox.Location = New System.Drawing.Point(453, 498)
        Me.CreditEntriesTotalsCheckBox.Name = "CreditEntriesTotalsCheckBox"
        Me.CreditEntriesTotalsCheckBox.Size = New System.Drawing.Size(195, 17)
        Me.CreditEntriesTotalsCheckBox.TabIndex = 54
        Me.CreditEntriesTotalsCheckBox.Text = "CREDIT Entries as TOTAL DEBITS"
        Me.CreditEntriesTotalsCheckBox.UseVisualStyleBackColor = True
        '
        'DebitEntriesTotalsCheckBox
        '
        Me.DebitEntriesTotalsCheckBox.AutoSize = True
        Me.DebitEntriesTotalsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DebitEntriesTotalsCheckBox.Location = New System.Drawing.Point(453, 324)
        Me.DebitEntriesTotalsCheckBox.Name = "DebitEntriesTotalsCheckBox"
        Me.DebitEntriesTotalsCheckBox.Size = New System.Drawing.Size(195, 17)
        Me.DebitEntriesTotalsCheckBox.TabIndex = 53
        Me.DebitEntriesTotalsCheckBox.Text = "DEBIT Entries as TOTAL CREDITS"
        Me.DebitEntriesTotalsCheckBox.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(273, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(176, 13)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Citrus Accounting - Accounts:"
        '
        'SelDebitAcct1ComboBox
        '
        Me.SelDebitAcct1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDebitAcct1ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelDebitAcct1ComboBox.FormattingEnabled = True
        Me.SelDebitAcct1ComboBox.Location = New System.Drawing.Point(276, 188)
        Me.SelDebitAcct1ComboBox.Name = "SelDebitAcct1ComboBox"
        Me.SelDebitAcct1ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelDebitAcct1ComboBox.TabIndex = 51
        '
        'SelCreditAcct5ComboBox
        '
        Me.SelCreditAcct5ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCreditAcct5ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCreditAcct5ComboBox.FormattingEnabled = True
        Me.SelCreditAcct5ComboBox.Location = New System.Drawing.Point(276, 471)
        Me.SelCreditAcct5ComboBox.Name = "SelCreditAcct5ComboBox"
        Me.SelCreditAcct5ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelCreditAcct5ComboBox.TabIndex = 50
        '
        'SelCreditAcct4ComboBox
        '
        Me.SelCreditAcct4ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCreditAcct4ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCreditAcct4ComboBox.FormattingEnabled = True
        Me.SelCreditAcct4ComboBox.Location = New System.Drawing.Point(276, 444)
        Me.SelCreditAcct4ComboBox.Name = "SelCreditAcct4ComboBox"
        Me.SelCreditAcct4ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelCreditAcct4ComboBox.TabIndex = 49
        '
        'SelCreditAcct3ComboBox
        '
        Me.SelCreditAcct3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCreditAcct3ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCreditAcct3ComboBox.FormattingEnabled = True
        Me.SelCreditAcct3ComboBox.Location = New System.Drawing.Point(276, 417)
        Me.SelCreditAcct3ComboBox.Name = "SelCreditAcct3ComboBox"
        Me.SelCreditAcct3ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelCreditAcct3ComboBox.TabIndex = 48
        '
        'SelCreditAcct2ComboBox
        '
        Me.SelCreditAcct2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCreditAcct2ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCreditAcct2ComboBox.FormattingEnabled = True
        Me.SelCreditAcct2ComboBox.Location = New System.Drawing.Point(276, 390)
        Me.SelCreditAcct2ComboBox.Name = "SelCreditAcct2ComboBox"
        Me.SelCreditAcct2ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelCreditAcct2ComboBox.TabIndex = 47
        '
        'SelCreditAcct1ComboBox
        '
        Me.SelCreditAcct1ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelCreditAcct1ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCreditAcct1ComboBox.FormattingEnabled = True
        Me.SelCreditAcct1ComboBox.Location = New System.Drawing.Point(276, 362)
        Me.SelCreditAcct1ComboBox.Name = "SelCreditAcct1ComboBox"
        Me.SelCreditAcct1ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelCreditAcct1ComboBox.TabIndex = 46
        '
        'SelDebitAcct5ComboBox
        '
        Me.SelDebitAcct5ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDebitAcct5ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelDebitAcct5ComboBox.FormattingEnabled = True
        Me.SelDebitAcct5ComboBox.Location = New System.Drawing.Point(276, 296)
        Me.SelDebitAcct5ComboBox.Name = "SelDebitAcct5ComboBox"
        Me.SelDebitAcct5ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelDebitAcct5ComboBox.TabIndex = 45
        '
        'SelDebitAcct4ComboBox
        '
        Me.SelDebitAcct4ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDebitAcct4ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelDebitAcct4ComboBox.FormattingEnabled = True
        Me.SelDebitAcct4ComboBox.Location = New System.Drawing.Point(276, 269)
        Me.SelDebitAcct4ComboBox.Name = "SelDebitAcct4ComboBox"
        Me.SelDebitAcct4ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelDebitAcct4ComboBox.TabIndex = 44
        '
        'SelDebitAcct3ComboBox
        '
        Me.SelDebitAcct3ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDebitAcct3ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelDebitAcct3ComboBox.FormattingEnabled = True
        Me.SelDebitAcct3ComboBox.Location = New System.Drawing.Point(276, 242)
        Me.SelDebitAcct3ComboBox.Name = "SelDebitAcct3ComboBox"
        Me.SelDebitAcct3ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelDebitAcct3ComboBox.TabIndex = 43
        '
        'SelDebitAcct2ComboBox
        '
        Me.SelDebitAcct2ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelDebitAcct2ComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelDebitAcct2ComboBox.FormattingEnabled = True
        Me.SelDebitAcct2ComboBox.Location = New System.Drawing.Point(276, 215)
        Me.SelDebitAcct2ComboBox.Name = "SelDebitAcct2ComboBox"
        Me.SelDebitAcct2ComboBox.Size = New System.Drawing.Size(372, 21)
        Me.SelDebitAcct2ComboBox.TabIndex = 42
        '
        'AccountsComboBox
        '
        Me.AccountsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Gl4BindingSource, "idgl4", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.AccountsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Gl4BindingSource, "display_account", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.AccountsComboBox.DataSource = Me.Gl4BindingSource
        Me.AccountsComboBox.DisplayMember = "display_account"
        Me.AccountsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AccountsComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountsComboBox.FormattingEnabled = True
        Me.AccountsComboBox.Location = New System.Drawing.Point(286, 47)
        Me.AccountsComboBox.Name = "AccountsComboBox"
        Me.AccountsComboBox.Size = New System.Drawing.Size(189, 21)
        Me.AccountsComboBox.TabIndex = 41
        Me.AccountsComboBox.ValueMember = "idgl4"
        Me.AccountsComboBox.Visible = False
        '
        'Gl4BindingSource
        '
        Me.Gl4BindingSource.DataMember = "gl4"
        Me.Gl4BindingSource.DataSource = Me.AccountsDataSet
        '
        'AccountsDataSet
        '
        Me.AccountsDataSet.DataSetName = "AccountsDataSet"
        Me.AccountsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OpenExcelFileButton
        '
        Me.OpenExcelFileButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenExcelFileButton.Location = New System.Drawing.Point(627, 24)
        Me.OpenExcelFileButton.Name = "OpenExcelFileButton"
        Me.OpenExcelFileButton.Size = New System.Drawing.Size(105, 25)
        Me.OpenExcelFileButton.TabIndex = 2
        Me.OpenExcelFileButton.Text = "Open Excel File"
        Me.OpenExcelFileButton.UseVisualStyleBackColor = True
        '
        'EndDataRowTextBox
        '
        Me.EndDataRowTextBox.Location = New System.Drawing.Point(613, 120)
        Me.EndDataRowTextBox.Name = "EndDataRowTextBox"
        Me.EndDataRowTextBox.Size = New System.Drawing.Size(119, 20)
        Me.EndDataRowTextBox.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(461, 123)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Ending Data Row Number:"
        '
        'StartDataRowTextBox
        '
        Me.StartDataRowTextBox.Location = New System.Drawing.Point(613, 94)
        Me.StartDataRowTextBox.Name = "StartDataRowTextBox"
        Me.StartDataRowTextBox.Size = New System.Drawing.Size(119, 20)
        Me.StartDataRowTextBox.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(461, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Starting Data Row Number:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(35, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "CREDIT Accounts Entries:"
        '
        'CreditAcctCol5TextBox
        '
        Me.CreditAcctCol5TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CreditAcctCol5TextBox.Location = New System.Drawing.Point(171, 469)
        Me.CreditAcctCol5TextBox.Name = "CreditAcctCol5TextBox"
        Me.CreditAcctCol5TextBox.Size = New System.Drawing.Size(88, 20)
        Me.CreditAcctCol5TextBox.TabIndex = 36
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(55, 473)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Account Column 5:"
        '
        'CreditAcctCol4TextBox
        '
        Me.CreditAcctCol4TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CreditAcctCol4TextBox.Location = New System.Drawing.Point(171, 443)
        Me.CreditAcctCol4TextBox.Name = "CreditAcctCol4TextBox"
        Me.CreditAcctCol4TextBox.Size = New System.Drawing.Size(88, 20)
        Me.CreditAcctCol4TextBox.TabIndex = 34
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(55, 447)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "Account Column 4:"
        '
        'CreditAcctCol3TextBox
        '
        Me.CreditAcctCol3TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CreditAcctCol3TextBox.Location = New System.Drawing.Point(171, 417)
        Me.CreditAcctCol3TextBox.Name = "CreditAcctCol3TextBox"
        Me.CreditAcctCol3TextBox.Size = New System.Drawing.Size(88, 20)
        Me.CreditAcctCol3TextBox.TabIndex = 32
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(55, 421)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Account Column 3:"
        '
        'CreditAcctCol2TextBox
        '
        Me.CreditAcctCol2TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CreditAcctCol2TextBox.Location = New System.Drawing.Point(171, 391)
        Me.CreditAcctCol2TextBox.Name = "CreditAcctCol2TextBox"
        Me.CreditAcctCol2TextBox.Size = New System.Drawing.Size(88, 20)
        Me.CreditAcctCol2TextBox.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(55, 395)
        Me.Label17.Name = "Label17"
    End Sub

End Class
