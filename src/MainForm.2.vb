Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Column3
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column3.HeaderText = "Amortization"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 89
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column4.HeaderText = "Principal"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 72
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.HeaderText = "Interest"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 67
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column6.HeaderText = "Balance"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 71
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column7.HeaderText = "          "
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Panel9
        '
        Me.Panel9.AutoScroll = True
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.GroupBox1)
        Me.Panel9.Controls.Add(Me.SelModePayComboBox)
        Me.Panel9.Controls.Add(Me.PayrollCheckBox)
        Me.Panel9.Controls.Add(Me.AddOnIntCheckBox)
        Me.Panel9.Controls.Add(Me.DiminishingCheckBox)
        Me.Panel9.Controls.Add(Me.InterestAmtTextBox)
        Me.Panel9.Controls.Add(Me.PrincipalAmtTextBox)
        Me.Panel9.Controls.Add(Me.AmortAmtTextBox)
        Me.Panel9.Controls.Add(Me.Label100)
        Me.Panel9.Controls.Add(Me.Label99)
        Me.Panel9.Controls.Add(Me.Label98)
        Me.Panel9.Controls.Add(Me.Label97)
        Me.Panel9.Controls.Add(Me.LoanTextBox)
        Me.Panel9.Controls.Add(Me.Label92)
        Me.Panel9.Controls.Add(Me.NameTextBox)
        Me.Panel9.Controls.Add(Me.Label91)
        Me.Panel9.Controls.Add(Me.IntRateUnitLabel)
        Me.Panel9.Controls.Add(Me.LoanTermLabel)
        Me.Panel9.Controls.Add(Me.MaturityDateTextBox)
        Me.Panel9.Controls.Add(Me.FirstPayDateTextBox)
        Me.Panel9.Controls.Add(Me.DateGrantedTextBox)
        Me.Panel9.Controls.Add(Me.Label88)
        Me.Panel9.Controls.Add(Me.Label87)
        Me.Panel9.Controls.Add(Me.Label86)
        Me.Panel9.Controls.Add(Me.InterestRateTextBox)
        Me.Panel9.Controls.Add(Me.Label85)
        Me.Panel9.Controls.Add(Me.LoanTermTextBox)
        Me.Panel9.Controls.Add(Me.Label84)
        Me.Panel9.Controls.Add(Me.LoanAmtTextBox)
        Me.Panel9.Controls.Add(Me.Label83)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1050, 182)
        Me.Panel9.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IAInterestColTextBox)
        Me.GroupBox1.Controls.Add(Me.IAPrincipalColTextBox)
        Me.GroupBox1.Controls.Add(Me.IAPayDateColTextBox)
        Me.GroupBox1.Controls.Add(Me.IADateGrantedColTextBox)
        Me.GroupBox1.Controls.Add(Me.IALoanAcctColTextBox)
        Me.GroupBox1.Controls.Add(Me.IAMemCodeColTextBox)
        Me.GroupBox1.Controls.Add(Me.Label141)
        Me.GroupBox1.Controls.Add(Me.Label140)
        Me.GroupBox1.Controls.Add(Me.Label139)
        Me.GroupBox1.Controls.Add(Me.Label138)
        Me.GroupBox1.Controls.Add(Me.Label137)
        Me.GroupBox1.Controls.Add(Me.Label136)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(759, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 160)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Import Amortization Excel Column Letters"
        '
        'IAInterestColTextBox
        '
        Me.IAInterestColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IAInterestColTextBox.Location = New System.Drawing.Point(147, 128)
        Me.IAInterestColTextBox.MaxLength = 2
        Me.IAInterestColTextBox.Name = "IAInterestColTextBox"
        Me.IAInterestColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IAInterestColTextBox.TabIndex = 11
        Me.IAInterestColTextBox.Text = "F"
        '
        'IAPrincipalColTextBox
        '
        Me.IAPrincipalColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IAPrincipalColTextBox.Location = New System.Drawing.Point(147, 85)
        Me.IAPrincipalColTextBox.MaxLength = 2
        Me.IAPrincipalColTextBox.Name = "IAPrincipalColTextBox"
        Me.IAPrincipalColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IAPrincipalColTextBox.TabIndex = 10
        Me.IAPrincipalColTextBox.Text = "E"
        '
        'IAPayDateColTextBox
        '
        Me.IAPayDateColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IAPayDateColTextBox.Location = New System.Drawing.Point(147, 44)
        Me.IAPayDateColTextBox.MaxLength = 2
        Me.IAPayDateColTextBox.Name = "IAPayDateColTextBox"
        Me.IAPayDateColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IAPayDateColTextBox.TabIndex = 9
        Me.IAPayDateColTextBox.Text = "D"
        '
        'IADateGrantedColTextBox
        '
        Me.IADateGrantedColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IADateGrantedColTextBox.Location = New System.Drawing.Point(29, 128)
        Me.IADateGrantedColTextBox.MaxLength = 2
        Me.IADateGrantedColTextBox.Name = "IADateGrantedColTextBox"
        Me.IADateGrantedColTextBox.Size = New System.Drawing.Size(74, 20)
        Me.IADateGrantedColTextBox.TabIndex = 8
        Me.IADateGrantedColTextBox.Text = "G"
        '
        'IALoanAcctColTextBox
        '
        Me.IALoanAcctColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IALoanAcctColTextBox.Location = New System.Drawing.Point(29, 85)
        Me.IALoanAcctColTextBox.MaxLength = 2
        Me.IALoanAcctColTextBox.Name = "IALoanAcctColTextBox"
        Me.IALoanAcctColTextBox.Size = New System.Drawing.Size(73, 20)
        Me.IALoanAcctColTextBox.TabIndex = 7
        Me.IALoanAcctColTextBox.Text = "C"
        '
        'IAMemCodeColTextBox
        '
        Me.IAMemCodeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IAMemCodeColTextBox.Location = New System.Drawing.Point(29, 44)
        Me.IAMemCodeColTextBox.MaxLength = 2
        Me.IAMemCodeColTextBox.Name = "IAMemCodeColTextBox"
        Me.IAMemCodeColTextBox.Size = New System.Drawing.Size(73, 20)
        Me.IAMemCodeColTextBox.TabIndex = 6
        Me.IAMemCodeColTextBox.Text = "B"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(144, 110)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(45, 13)
        Me.Label141.TabIndex = 5
        Me.Label141.Text = "Interest:"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(144, 68)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(50, 13)
        Me.Label140.TabIndex = 4
        Me.Label140.Text = "Principal:"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(144, 26)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(77, 13)
        Me.Label139.TabIndex = 3
        Me.Label139.Text = "Payment Date:"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(26, 110)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(74, 13)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "Date Granted:"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(26, 68)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(77, 13)
        Me.Label137.TabIndex = 1
        Me.Label137.Text = "Loan Account:"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(26, 26)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(76, 13)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "Member Code:"
        '
        'SelModePayComboBox
        '
        Me.SelModePayComboBox.DataSource = Me.ModepaymentBindingSource
        Me.SelModePayComboBox.DisplayMember = "modepayment"
        Me.SelModePayComboBox.FormattingEnabled = True
        Me.SelModePayComboBox.Location = New System.Drawing.Point(597, 54)
        Me.SelModePayComboBox.Name = "SelModePayComboBox"
        Me.SelModePayComboBox.Size = New System.Drawing.Size(140, 21)
        Me.SelModePayComboBox.TabIndex = 35
        Me.SelModePayComboBox.ValueMember = "idmodepayment"
        '
        'PayrollCheckBox
        '
        Me.PayrollCheckBox.AutoSize = True
        Me.PayrollCheckBox.Location = New System.Drawing.Point(680, 20)
        Me.PayrollCheckBox.Name = "PayrollCheckBox"
        Me.PayrollCheckBox.Size = New System.Drawing.Size(57, 17)
        Me.PayrollCheckBox.TabIndex = 34
        Me.PayrollCheckBox.Text = "Payroll"
        Me.PayrollCheckBox.UseVisualStyleBackColor = True
        '
        'AddOnIntCheckBox
        '
        Me.AddOnIntCheckBox.AutoSize = True
        Me.AddOnIntCheckBox.Checked = True
        Me.AddOnIntCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddOnIntCheckBox.Location = New System.Drawing.Point(564, 19)
        Me.AddOnIntCheckBox.Name = "AddOnIntCheckBox"
        Me.AddOnIntCheckBox.Size = New System.Drawing.Size(100, 17)
        Me.AddOnIntCheckBox.TabIndex = 33
        Me.AddOnIntCheckBox.Text = "Add-On Interest"
        Me.AddOnIntCheckBox.UseVisualStyleBackColor = True
        '
        'DiminishingCheckBox
        '
        Me.DiminishingCheckBox.AutoSize = True
        Me.DiminishingCheckBox.Location = New System.Drawing.Point(468, 19)
        Me.DiminishingCheckBox.Name = "DiminishingCheckBox"
        Me.DiminishingCheckBox.Size = New System.Drawing.Size(79, 17)
        Me.DiminishingCheckBox.TabIndex = 32
        Me.DiminishingCheckBox.Text = "Diminishing"
        Me.DiminishingCheckBox.UseVisualStyleBackColor = True
        '
        'InterestAmtTextBox
        '
        Me.InterestAmtTextBox.Location = New System.Drawing.Point(637, 134)
        Me.InterestAmtTextBox.Name = "InterestAmtTextBox"
        Me.InterestAmtTextBox.Size = New System.Drawing.Size(100, 20)
        Me.InterestAmtTextBox.TabIndex = 31
        Me.InterestAmtTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrincipalAmtTextBox
        '
        Me.PrincipalAmtTextBox.Location = New System.Drawing.Point(637, 108)
        Me.PrincipalAmtTextBox.Name = "PrincipalAmtTextBox"
        Me.PrincipalAmtTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PrincipalAmtTextBox.TabIndex = 30
        Me.PrincipalAmtTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmortAmtTextBox
        '
        Me.AmortAmtTextBox.Location = New System.Drawing.Point(637, 82)
        Me.AmortAmtTextBox.Name = "AmortAmtTextBox"
        Me.AmortAmtTextBox.Size = New System.Drawing.Size(100, 20)
        Me.AmortAmtTextBox.TabIndex = 29
        Me.AmortAmtTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(552, 137)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(45, 13)
        Me.Label100.TabIndex = 28
        Me.Label100.Text = "Interest:"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(552, 111)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(50, 13)
        Me.Label99.TabIndex = 27
        Me.Label99.Text = "Principal:"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(552, 85)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(67, 13)
        Me.Label98.TabIndex = 26
        Me.Label98.Text = "Amortization:"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(465, 57)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(126, 13)
        Me.Label97.TabIndex = 25
        Me.Label97.Text = "Select Mode of Payment:"
        '
        'LoanTextBox
        '
        Me.LoanTextBox.Location = New System.Drawing.Point(117, 44)
        Me.LoanTextBox.Name = "LoanTextBox"
        Me.LoanTextBox.Size = New System.Drawing.Size(318, 20)
        Me.LoanTextBox.TabIndex = 17
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(21, 47)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(61, 13)
        Me.Label92.TabIndex = 16
        Me.Label92.Text = "Loan Type:"
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(117, 17)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(318, 20)
        Me.NameTextBox.TabIndex = 15
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(21, 20)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 13)
        Me.Label91.TabIndex = 14
        Me.Label91.Text = "Name:"
        '
        'IntRateUnitLabel
        '
        Me.IntRateUnitLabel.AutoSize = True
        Me.IntRateUnitLabel.Location = New System.Drawing.Point(249, 137)
        Me.IntRateUnitLabel.Name = "IntRateUnitLabel"
        Me.IntRateUnitLabel.Size = New System.Drawing.Size(55, 13)
        Me.IntRateUnitLabel.TabIndex = 13
        Me.IntRateUnitLabel.Text = "% / YEAR"
        '
        'LoanTermLabel
        '
        Me.LoanTermLabel.AutoSize = True
        Me.LoanTermLabel.Location = New System.Drawing.Point(249, 111)
        Me.LoanTermLabel.Name = "LoanTermLabel"
        Me.LoanTermLabel.Size = New System.Drawing.Size(54, 13)
        Me.LoanTermLabel.TabIndex = 12
        Me.LoanTermLabel.Text = "MONTHS"
        '
        'MaturityDateTextBox
        '
        Me.MaturityDateTextBox.Location = New System.Drawing.Point(432, 134)
        Me.MaturityDateTextBox.Name = "MaturityDateTextBox"
        Me.MaturityDateTextBox.Size = New System.Drawing.Size(100, 20)
        Me.MaturityDateTextBox.TabIndex = 11
        '
        'FirstPayDateTextBox
        '
        Me.FirstPayDateTextBox.Location = New System.Drawing.Point(432, 108)
        Me.FirstPayDateTextBox.Name = "FirstPayDateTextBox"
        Me.FirstPayDateTextBox.Size = New System.Drawing.Size(100, 20)
        Me.FirstPayDateTextBox.TabIndex = 10
        '
        'DateGrantedTextBox
        '
        Me.DateGrantedTextBox.Location = New System.Drawing.Point(432, 82)
        Me.DateGrantedTextBox.Name = "DateGrantedTextBox"
        Me.DateGrantedTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DateGrantedTextBox.TabIndex = 9
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(328, 137)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(73, 13)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "Maturity Date:"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(328, 85)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(74, 13)
        Me.Label87.TabIndex = 7
        Me.Label87.Text = "Date Granted:"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(327, 111)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(99, 13)
        Me.Label86.TabIndex = 6
        Me.Label86.Text = "First Payment Date:"
        '
        'InterestRateTextBox
        '
        Me.InterestRateTextBox.Location = New System.Drawing.Point(117, 134)
        Me.InterestRateTextBox.Name = "InterestRateTextBox"
        Me.InterestRateTextBox.Size = New System.Drawing.Size(125, 20)
        Me.InterestRateTextBox.TabIndex = 5
        Me.InterestRateTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(21, 137)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(71, 13)
        Me.Label85.TabIndex = 4
        Me.Label85.Text = "Interest Rate:"
        '
        'LoanTermTextBox
        '
        Me.LoanTermTextBox.Location = New System.Drawing.Point(117, 108)
        Me.LoanTermTextBox.Name = "LoanTermTextBox"
        Me.LoanTermTextBox.Size = New System.Drawing.Size(125, 20)
        Me.LoanTermTextBox.TabIndex = 3
        Me.LoanTermTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(21, 111)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(61, 13)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "Loan Term:"
        '
        'LoanAmtTextBox
        '
        Me.LoanAmtTextBox.Location = New System.Drawing.Point(117, 82)
        Me.LoanAmtTextBox.Name = "LoanAmtTextBox"
        Me.LoanAmtTextBox.Size = New System.Drawing.Size(125, 20)
        Me.LoanAmtTextBox.TabIndex = 1
        Me.LoanAmtTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(21, 85)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(73, 13)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "Loan Amount:"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Control
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.ShowGridCheckBox)
        Me.Panel7.Controls.Add(Me.UpdateMaturityDateOnlyButton)
        Me.Panel7.Controls.Add(Me.ImportAmortExcelButton)
        Me.Panel7.Controls.Add(Me.ChangeDateOnlyButton)
        Me.Panel7.Controls.Add(Me.TotalRecsLabel)
        Me.Panel7.Controls.Add(Me.ProcStatusLabel)
        Me.Panel7.Controls.Add(Me.Label80)
        Me.Panel7.Controls.Add(Me.RecProcsLabel)
        Me.Panel7.Controls.Add(Me.Label82)
        Me.Panel7.Controls.Add(Me.CreateAmortizationButton)
        Me.Panel7.Controls.Add(Me.TotalAmortTextBox)
        Me.Panel7.Controls.Add(Me.TotalPrincipalTextBox)
        Me.Panel7.Controls.Add(Me.TotalInterestTextBox)
        Me.Panel7.Controls.Add(Me.Label93)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 458)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1050, 73)
        Me.Panel7.TabIndex = 134
        '
        'ShowGridCheckBox
        '
        Me.ShowGridCheckBox.AutoSize = True
        Me.ShowGridCheckBox.Checked = True
        Me.ShowGridCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowGridCheckBox.Location = New System.Drawing.Point(969, 26)
        Me.ShowGridCheckBox.Name = "ShowGridCheckBox"
        Me.ShowGridCheckBox.Size = New System.Drawing.Size(75, 17)
        Me.ShowGridCheckBox.TabIndex = 39
        Me.ShowGridCheckBox.Text = "Show Grid"
        Me.ShowGridCheckBox.UseVisualStyleBackColor = True
        '
        'UpdateMaturityDateOnlyButton
        '
        Me.UpdateMaturityDateOnlyButton.Location = New System.Drawing.Point(774, 5)
        Me.UpdateMaturityDateOnlyButton.Name = "UpdateMaturityDateOnlyButton"
        Me.UpdateMaturityDateOnlyButton.Size = New System.Drawing.Size(174, 27)
        Me.UpdateMaturityDateOnlyButton.TabIndex = 38
        Me.UpdateMaturityDateOnlyButton.Text = "Update Maturity Date Only"
        Me.UpdateMaturityDateOnlyButton.UseVisualStyleBackColor = True
        '
        'ImportAmortExcelButton
        '
        Me.ImportAmortExcelButton.Location = New System.Drawing.Point(774, 38)
        Me.ImportAmortExcelButton.Name = "ImportAmortExcelButton"
        Me.ImportAmortExcelButton.Size = New System.Drawing.Size(174, 27)
        Me.ImportAmortExcelButton.TabIndex = 37
        Me.ImportAmortExcelButton.Text = "Import Amortization Excel"
        Me.ImportAmortExcelButton.UseVisualStyleBackColor = True
        '
        'ChangeDateOnlyButton
        '
        Me.ChangeDateOnlyButton.Enabled = False
        Me.ChangeDateOnlyButton.Location = New System.Drawing.Point(619, 5)
        Me.ChangeDateOnlyButton.Name = "ChangeDateOnlyButton"
        Me.ChangeDateOnlyButton.Size = New System.Drawing.Size(123, 27)
        Me.ChangeDateOnlyButton.TabIndex = 36
        Me.ChangeDateOnlyButton.Text = "Change Date Only"
        Me.ChangeDateOnlyButton.UseVisualStyleBackColor = True
        '
        'TotalRecsLabel
        '
        Me.TotalRecsLabel.AutoSize = True
        Me.TotalRecsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecsLabel.Location = New System.Drawing.Point(91, 42)
        Me.TotalRecsLabel.Name = "TotalRecsLabel"
        Me.TotalRecsLabel.Size = New System.Drawing.Size(14, 13)
        Me.TotalRecsLabel.TabIndex = 7
        Me.TotalRecsLabel.Text = "0"
        '
        'ProcStatusLabel
        '
        Me.ProcStatusLabel.AutoSize = True
        Me.ProcStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProcStatusLabel.Location = New System.Drawing.Point(458, 40)
        Me.ProcStatusLabel.Name = "ProcStatusLabel"
        Me.ProcStatusLabel.Size = New System.Drawing.Size(102, 15)
        Me.ProcStatusLabel.TabIndex = 35
        Me.ProcStatusLabel.Text = "Processing . . ."
        Me.ProcStatusLabel.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(8, 42)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(77, 13)
        Me.Label80.TabIndex = 6
        Me.Label80.Text = "Total Records:"
        '
        'RecProcsLabel
        '
        Me.RecProcsLabel.AutoSize = True
        Me.RecProcsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecProcsLabel.Location = New System.Drawing.Point(345, 42)
        Me.RecProcsLabel.Name = "RecProcsLabel"
        Me.RecProcsLabel.Size = New System.Drawing.Size(14, 13)
        Me.RecProcsLabel.TabIndex = 5
        Me.RecProcsLabel.Text = "0"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(236, 42)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(103, 13)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "Records Processed:"
        '
        'CreateAmortizationButton
        '
        Me.CreateAmortizationButton.Image = My.Resources.Resources.document_import
        Me.CreateAmortizationButton.Location = New System.Drawing.Point(584, 38)
        Me.CreateAmortizationButton.Name = "CreateAmortizationButton"
        Me.CreateAmortizationButton.Size = New System.Drawing.Size(158, 27)
        Me.CreateAmortizationButton.TabIndex = 0
        Me.CreateAmortizationButton.Text = "  Create Amortization"
        Me.CreateAmortizationButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CreateAmortizationButton.UseVisualStyleBackColor = True
        '
        'TotalAmortTextBox
        '
        Me.TotalAmortTextBox.Location = New System.Drawing.Point(187, 5)
        Me.TotalAmortTextBox.Name = "TotalAmortTextBox"
        Me.TotalAmortTextBox.Size = New System.Drawing.Size(133, 20)
        Me.TotalAmortTextBox.TabIndex = 19
        Me.TotalAmortTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalPrincipalTextBox
        '
        Me.TotalPrincipalTextBox.Location = New System.Drawing.Point(326, 5)
        Me.TotalPrincipalTextBox.Name = "TotalPrincipalTextBox"
        Me.TotalPrincipalTextBox.Size = New System.Drawing.Size(136, 20)
        Me.TotalPrincipalTextBox.TabIndex = 20
        Me.TotalPrincipalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalInterestTextBox
        '
        Me.TotalInterestTextBox.Location = New System.Drawing.Point(468, 5)
        Me.TotalInterestTextBox.Name = "TotalInterestTextBox"
        Me.TotalInterestTextBox.Size = New System.Drawing.Size(134, 20)
        Me.TotalInterestTextBox.TabIndex = 21
        Me.TotalInterestTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(109, 8)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(52, 13)
        Me.Label93.TabIndex = 18
        Me.Label93.Text = "TOTALS:"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.PapayaWhip
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(3, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(1050, 34)
        Me.Label42.TabIndex = 38
        Me.Label42.Text = "Create Amortization Schedule"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label147)
        Me.TabPage11.Controls.Add(Me.ImportGLBEGJVButton)
        Me.TabPage11.Controls.Add(Me.GLBegCreditColTextBox)
        Me.TabPage11.Controls.Add(Me.GLBegDebitColTextBox)
        Me.TabPage11.Controls.Add(Me.Label134)
        Me.TabPage11.Controls.Add(Me.Label133)
        Me.TabPage11.Controls.Add(Me.Label132)
        Me.TabPage11.Controls.Add(Me.Label131)
        Me.TabPage11.Controls.Add(Me.Label130)
        Me.TabPage11.Controls.Add(Me.Label129)
        Me.TabPage11.Controls.Add(Me.GLBegAcctCodeColTextBox)
        Me.TabPage11.Controls.Add(Me.Label128)
        Me.TabPage11.Controls.Add(Me.ImportCHOAButton)
        Me.TabPage11.Controls.Add(Me.CHOANatureColTextBox)
        Me.TabPage11.Controls.Add(Me.Label127)
        Me.TabPage11.Controls.Add(Me.CHOAAcctTitleColTextBox)
        Me.TabPage11.Controls.Add(Me.Label126)
        Me.TabPage11.Controls.Add(Me.CHOAAcctCodeColTextBox)
        Me.TabPage11.Controls.Add(Me.Label125)
        Me.TabPage11.Controls.Add(Me.Label124)
        Me.TabPage11.Controls.Add(Me.CHOAGLIDNoColTextBox)
        Me.TabPage11.Controls.Add(Me.Label123)
        Me.TabPage11.Location = New System.Drawing.Point(4, 34)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Chart of Accounts"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(362, 307)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(52, 13)
        Me.Label147.TabIndex = 25
        Me.Label147.Text = "Debit = D"
        '
        'ImportGLBEGJVButton
        '
        Me.ImportGLBEGJVButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportGLBEGJVButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ImportGLBEGJVButton.Image = My.Resources.Resources.table_go1
        Me.ImportGLBEGJVButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportGLBEGJVButton.Location = New System.Drawing.Point(542, 387)
        Me.ImportGLBEGJVButton.Name = "ImportGLBEGJVButton"
        Me.ImportGLBEGJVButton.Size = New System.Drawing.Size(224, 27)
        Me.ImportGLBEGJVButton.TabIndex = 24
        Me.ImportGLBEGJVButton.Text = "    Import G/L Beg. Balance JV Entry"
        Me.ImportGLBEGJVButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ImportGLBEGJVButton.UseVisualStyleBackColor = True
        '
        'GLBegCreditColTextBox
        '
        Me.GLBegCreditColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GLBegCreditColTextBox.Location = New System.Drawing.Point(685, 264)
        Me.GLBegCreditColTextBox.MaxLength = 2
        Me.GLBegCreditColTextBox.Name = "GLBegCreditColTextBox"
        Me.GLBegCreditColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.GLBegCreditColTextBox.TabIndex = 23
        '
        'GLBegDebitColTextBox
        '
        Me.GLBegDebitColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GLBegDebitColTextBox.Location = New System.Drawing.Point(685, 224)
        Me.GLBegDebitColTextBox.MaxLength = 2
        Me.GLBegDebitColTextBox.Name = "GLBegDebitColTextBox"
        Me.GLBegDebitColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.GLBegDebitColTextBox.TabIndex = 22
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(539, 267)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(64, 13)
        Me.Label134.TabIndex = 21
        Me.Label134.Text = "Credit Entry:"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(539, 227)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(62, 13)
        Me.Label133.TabIndex = 20
        Me.Label133.Text = "Debit Entry:"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(682, 151)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(101, 13)
        Me.Label132.TabIndex = 19
        Me.Label132.Text = "Excel Column Letter"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(538, 100)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(181, 24)
        Me.Label131.TabIndex = 18
        Me.Label131.Text = "G/L BEG. BALANCE"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(538, 72)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(235, 24)
        Me.Label130.TabIndex = 17
        Me.Label130.Text = "JOURNAL VOUCHER (JV)"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(539, 188)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(78, 13)
        Me.Label129.TabIndex = 16
        Me.Label129.Text = "Account Code:"
        '
        'GLBegAcctCodeColTextBox
        '
        Me.GLBegAcctCodeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GLBegAcctCodeColTextBox.Location = New System.Drawing.Point(685, 185)
        Me.GLBegAcctCodeColTextBox.MaxLength = 2
        Me.GLBegAcctCodeColTextBox.Name = "GLBegAcctCodeColTextBox"
        Me.GLBegAcctCodeColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.GLBegAcctCodeColTextBox.TabIndex = 15
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(167, 72)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(217, 24)
        Me.Label128.TabIndex = 14
        Me.Label128.Text = "CHART OF ACCOUNTS"
        '
        'ImportCHOAButton
        '
        Me.ImportCHOAButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportCHOAButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ImportCHOAButton.Image = My.Resources.Resources.table_go1
        Me.ImportCHOAButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImportCHOAButton.Location = New System.Drawing.Point(171, 387)
        Me.ImportCHOAButton.Name = "ImportCHOAButton"
        Me.ImportCHOAButton.Size = New System.Drawing.Size(177, 27)
        Me.ImportCHOAButton.TabIndex = 13
        Me.ImportCHOAButton.Text = "    Import Chart of Accounts"
        Me.ImportCHOAButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ImportCHOAButton.UseVisualStyleBackColor = True
        '
        'CHOANatureColTextBox
        '
        Me.CHOANatureColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHOANatureColTextBox.Location = New System.Drawing.Point(281, 303)
        Me.CHOANatureColTextBox.MaxLength = 2
        Me.CHOANatureColTextBox.Name = "CHOANatureColTextBox"
        Me.CHOANatureColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CHOANatureColTextBox.TabIndex = 12
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(168, 306)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(42, 13)
        Me.Label127.TabIndex = 11
        Me.Label127.Text = "Nature:"
        '
        'CHOAAcctTitleColTextBox
        '
        Me.CHOAAcctTitleColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHOAAcctTitleColTextBox.Location = New System.Drawing.Point(281, 264)
        Me.CHOAAcctTitleColTextBox.MaxLength = 2
        Me.CHOAAcctTitleColTextBox.Name = "CHOAAcctTitleColTextBox"
        Me.CHOAAcctTitleColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CHOAAcctTitleColTextBox.TabIndex = 10
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(168, 267)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(73, 13)
        Me.Label126.TabIndex = 9
        Me.Label126.Text = "Account Title:"
        '
        'CHOAAcctCodeColTextBox
        '
        Me.CHOAAcctCodeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHOAAcctCodeColTextBox.Location = New System.Drawing.Point(281, 224)
        Me.CHOAAcctCodeColTextBox.MaxLength = 2
        Me.CHOAAcctCodeColTextBox.Name = "CHOAAcctCodeColTextBox"
        Me.CHOAAcctCodeColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CHOAAcctCodeColTextBox.TabIndex = 8
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(168, 227)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(78, 13)
        Me.Label125.TabIndex = 7
        Me.Label125.Text = "Account Code:"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(278, 151)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(101, 13)
        Me.Label124.TabIndex = 6
        Me.Label124.Text = "Excel Column Letter"
        '
        'CHOAGLIDNoColTextBox
        '
        Me.CHOAGLIDNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CHOAGLIDNoColTextBox.Location = New System.Drawing.Point(281, 185)
        Me.CHOAGLIDNoColTextBox.MaxLength = 2
        Me.CHOAGLIDNoColTextBox.Name = "CHOAGLIDNoColTextBox"
        Me.CHOAGLIDNoColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CHOAGLIDNoColTextBox.TabIndex = 5
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(168, 188)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(78, 13)
        Me.Label123.TabIndex = 4
        Me.Label123.Text = "GL ID Number:"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.GL3DataGridView)
        Me.TabPage12.Controls.Add(Me.Panel11)
        Me.TabPage12.Location = New System.Drawing.Point(4, 34)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "GL3"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'GL3DataGridView
        '
        Me.GL3DataGridView.AllowUserToAddRows = False
        Me.GL3DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GL3DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GL3DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GL3DataGridView.DefaultCellStyle = DataGridViewCellStyle12
        Me.GL3DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GL3DataGridView.Location = New System.Drawing.Point(3, 53)
        Me.GL3DataGridView.Name = "GL3DataGridView"
        Me.GL3DataGridView.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GL3DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GL3DataGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GL3DataGridView.Size = New System.Drawing.Size(1050, 478)
        Me.GL3DataGridView.TabIndex = 1
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label150)
        Me.Panel11.Controls.Add(Me.RefreshGL3Button)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1050, 50)
        Me.Panel11.TabIndex = 0
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(290, 13)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(334, 20)
        Me.Label150.TabIndex = 1
        Me.Label150.Text = "Chart of Accounts - 3rd Level Accounts Group"
        '
        'RefreshGL3Button
        '
        Me.RefreshGL3Button.Location = New System.Drawing.Point(901, 11)
        Me.RefreshGL3Button.Name = "RefreshGL3Button"
        Me.RefreshGL3Button.Size = New System.Drawing.Size(118, 27)
        Me.RefreshGL3Button.TabIndex = 0
        Me.RefreshGL3Button.Text = "REFRESH"
        Me.RefreshGL3Button.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.SetCorrectLoanRefNoBalButton)
        Me.TabPage9.Controls.Add(Me.Label152)
        Me.TabPage9.Controls.Add(Me.CorrectLoanRefNoColTextBox)
        Me.TabPage9.Controls.Add(Me.Label153)
        Me.TabPage9.Controls.Add(Me.OrigLoanRefNoColTextBox)
        Me.TabPage9.Controls.Add(Me.Label151)
        Me.TabPage9.Controls.Add(Me.ImportByLoanIDButton)
        Me.TabPage9.Controls.Add(Me.Label111)
        Me.TabPage9.Controls.Add(Me.InterestBalColTextBox)
        Me.TabPage9.Controls.Add(Me.Label107)
        Me.TabPage9.Controls.Add(Me.Label109)
        Me.TabPage9.Controls.Add(Me.LoanBalColTextBox)
        Me.TabPage9.Controls.Add(Me.Label108)
        Me.TabPage9.Controls.Add(Me.LoanApplicationIDTextBox)
        Me.TabPage9.Controls.Add(Me.ClearLoanIntBalsButton)
        Me.TabPage9.Controls.Add(Me.Label159)
        Me.TabPage9.Controls.Add(Me.Label158)
        Me.TabPage9.Controls.Add(Me.Label121)
        Me.TabPage9.Controls.Add(Me.Label117)
        Me.TabPage9.Controls.Add(Me.Label120)
        Me.TabPage9.Controls.Add(Me.LIBLoanAcctComboBox)
        Me.TabPage9.Controls.Add(Me.Label119)
        Me.TabPage9.Controls.Add(Me.Label118)
        Me.TabPage9.Controls.Add(Me.LIBDateGrantedDateTimePicker)
        Me.TabPage9.Controls.Add(Me.LIBImportLoanIntBalancesButton)
        Me.TabPage9.Controls.Add(Me.LIBIntRecvColTextBox)
        Me.TabPage9.Controls.Add(Me.LIBLoanAcctColTextBox)
        Me.TabPage9.Controls.Add(Me.Label116)
        Me.TabPage9.Controls.Add(Me.Label115)
        Me.TabPage9.Location = New System.Drawing.Point(4, 34)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Loan/Interest"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'SetCorrectLoanRefNoBalButton
        '
        Me.SetCorrectLoanRefNoBalButton.Image = My.Resources.Resources.document_import
        Me.SetCorrectLoanRefNoBalButton.Location = New System.Drawing.Point(775, 360)
        Me.SetCorrectLoanRefNoBalButton.Name = "SetCorrectLoanRefNoBalButton"
        Me.SetCorrectLoanRefNoBalButton.Size = New System.Drawing.Size(243, 27)
        Me.SetCorrectLoanRefNoBalButton.TabIndex = 85
        Me.SetCorrectLoanRefNoBalButton.Text = "  Set Correct Loan RefNo. with Balances"
        Me.SetCorrectLoanRefNoBalButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SetCorrectLoanRefNoBalButton.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(793, 319)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(143, 13)
        Me.Label152.TabIndex = 84
        Me.Label152.Text = "Correct Loan RefNo. Column"
        '
        'CorrectLoanRefNoColTextBox
        '
        Me.CorrectLoanRefNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CorrectLoanRefNoColTextBox.Location = New System.Drawing.Point(943, 316)
        Me.CorrectLoanRefNoColTextBox.MaxLength = 2
        Me.CorrectLoanRefNoColTextBox.Name = "CorrectLoanRefNoColTextBox"
        Me.CorrectLoanRefNoColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CorrectLoanRefNoColTextBox.TabIndex = 83
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(793, 293)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(144, 13)
        Me.Label153.TabIndex = 82
        Me.Label153.Text = "Original Loan RefNo. Column"
        '
        'OrigLoanRefNoColTextBox
        '
        Me.OrigLoanRefNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OrigLoanRefNoColTextBox.Location = New System.Drawing.Point(943, 290)
        Me.OrigLoanRefNoColTextBox.MaxLength = 2
        Me.OrigLoanRefNoColTextBox.Name = "OrigLoanRefNoColTextBox"
        Me.OrigLoanRefNoColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.OrigLoanRefNoColTextBox.TabIndex = 81
        '
        'Label151
        '
        Me.Label151.AutoSize = True

    End Sub

End Class
