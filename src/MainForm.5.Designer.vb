Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'ClientBranchComboBox
        '
        Me.ClientBranchComboBox.DisplayMember = "client_branch"
        Me.ClientBranchComboBox.FormattingEnabled = True
        Me.ClientBranchComboBox.Location = New System.Drawing.Point(449, 227)
        Me.ClientBranchComboBox.Name = "ClientBranchComboBox"
        Me.ClientBranchComboBox.Size = New System.Drawing.Size(47, 21)
        Me.ClientBranchComboBox.TabIndex = 107
        Me.ClientBranchComboBox.ValueMember = "idclient_branch"
        Me.ClientBranchComboBox.Visible = False
        '
        'Client_branchBindingSource
        '
        Me.Client_branchBindingSource.DataMember = "client_branch"
        Me.Client_branchBindingSource.DataSource = Me.ClientBranchesDataSet
        '
        'ClientBranchesDataSet
        '
        Me.ClientBranchesDataSet.DataSetName = "ClientBranchesDataSet"
        Me.ClientBranchesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SetupClientRankButton
        '
        Me.SetupClientRankButton.Location = New System.Drawing.Point(266, 310)
        Me.SetupClientRankButton.Name = "SetupClientRankButton"
        Me.SetupClientRankButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupClientRankButton.TabIndex = 64
        Me.SetupClientRankButton.Text = "Setup Client Rank Values"
        Me.SetupClientRankButton.UseVisualStyleBackColor = True
        '
        'ClientRanksColTextBox
        '
        Me.ClientRanksColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClientRanksColTextBox.Location = New System.Drawing.Point(182, 308)
        Me.ClientRanksColTextBox.MaxLength = 2
        Me.ClientRanksColTextBox.Name = "ClientRanksColTextBox"
        Me.ClientRanksColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ClientRanksColTextBox.TabIndex = 23
        '
        'ClientRankCheckBox
        '
        Me.ClientRankCheckBox.AutoSize = True
        Me.ClientRankCheckBox.Location = New System.Drawing.Point(54, 309)
        Me.ClientRankCheckBox.Name = "ClientRankCheckBox"
        Me.ClientRankCheckBox.Size = New System.Drawing.Size(89, 17)
        Me.ClientRankCheckBox.TabIndex = 75
        Me.ClientRankCheckBox.Text = "Client Ranks:"
        Me.ClientRankCheckBox.UseVisualStyleBackColor = True
        '
        'SetupClientBranchButton
        '
        Me.SetupClientBranchButton.Location = New System.Drawing.Point(266, 281)
        Me.SetupClientBranchButton.Name = "SetupClientBranchButton"
        Me.SetupClientBranchButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupClientBranchButton.TabIndex = 63
        Me.SetupClientBranchButton.Text = "Setup Client Branch Values"
        Me.SetupClientBranchButton.UseVisualStyleBackColor = True
        '
        'ClientBranchColTextBox
        '
        Me.ClientBranchColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClientBranchColTextBox.Location = New System.Drawing.Point(181, 282)
        Me.ClientBranchColTextBox.MaxLength = 2
        Me.ClientBranchColTextBox.Name = "ClientBranchColTextBox"
        Me.ClientBranchColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ClientBranchColTextBox.TabIndex = 22
        '
        'ClientBranchCheckBox
        '
        Me.ClientBranchCheckBox.AutoSize = True
        Me.ClientBranchCheckBox.Location = New System.Drawing.Point(54, 283)
        Me.ClientBranchCheckBox.Name = "ClientBranchCheckBox"
        Me.ClientBranchCheckBox.Size = New System.Drawing.Size(103, 17)
        Me.ClientBranchCheckBox.TabIndex = 74
        Me.ClientBranchCheckBox.Text = "Client Branches:"
        Me.ClientBranchCheckBox.UseVisualStyleBackColor = True
        '
        'DMYESValueTextBox
        '
        Me.DMYESValueTextBox.Location = New System.Drawing.Point(648, 457)
        Me.DMYESValueTextBox.Name = "DMYESValueTextBox"
        Me.DMYESValueTextBox.Size = New System.Drawing.Size(65, 20)
        Me.DMYESValueTextBox.TabIndex = 41
        Me.DMYESValueTextBox.Text = "Y"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(567, 460)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 13)
        Me.Label32.TabIndex = 99
        Me.Label32.Text = "YES Value = "
        '
        'DamayanMemberColTextBox
        '
        Me.DamayanMemberColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DamayanMemberColTextBox.Location = New System.Drawing.Point(648, 431)
        Me.DamayanMemberColTextBox.MaxLength = 2
        Me.DamayanMemberColTextBox.Name = "DamayanMemberColTextBox"
        Me.DamayanMemberColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.DamayanMemberColTextBox.TabIndex = 40
        '
        'DamayanMemberCheckBox
        '
        Me.DamayanMemberCheckBox.AutoSize = True
        Me.DamayanMemberCheckBox.Location = New System.Drawing.Point(528, 433)
        Me.DamayanMemberCheckBox.Name = "DamayanMemberCheckBox"
        Me.DamayanMemberCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.DamayanMemberCheckBox.TabIndex = 97
        Me.DamayanMemberCheckBox.Text = "Damayan Member:"
        Me.DamayanMemberCheckBox.UseVisualStyleBackColor = True
        '
        'CivilStatusValuesComboBox
        '
        Me.CivilStatusValuesComboBox.FormattingEnabled = True
        Me.CivilStatusValuesComboBox.Location = New System.Drawing.Point(364, 392)
        Me.CivilStatusValuesComboBox.Name = "CivilStatusValuesComboBox"
        Me.CivilStatusValuesComboBox.Size = New System.Drawing.Size(80, 21)
        Me.CivilStatusValuesComboBox.TabIndex = 96
        Me.CivilStatusValuesComboBox.Visible = False
        '
        'CivilStatusComboBox
        '
        Me.CivilStatusComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.Civil_statusBindingSource, "civil_status", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.CivilStatusComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Civil_statusBindingSource, "idcivil_status", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.CivilStatusComboBox.DataSource = Me.Civil_statusBindingSource
        Me.CivilStatusComboBox.DisplayMember = "civil_status"
        Me.CivilStatusComboBox.FormattingEnabled = True
        Me.CivilStatusComboBox.Location = New System.Drawing.Point(267, 392)
        Me.CivilStatusComboBox.Name = "CivilStatusComboBox"
        Me.CivilStatusComboBox.Size = New System.Drawing.Size(81, 21)
        Me.CivilStatusComboBox.TabIndex = 95
        Me.CivilStatusComboBox.ValueMember = "idcivil_status"
        Me.CivilStatusComboBox.Visible = False
        '
        'Civil_statusBindingSource
        '
        Me.Civil_statusBindingSource.DataMember = "civil_status"
        Me.Civil_statusBindingSource.DataSource = Me.CivilStatusDataSet
        '
        'CivilStatusDataSet
        '
        Me.CivilStatusDataSet.DataSetName = "CivilStatusDataSet"
        Me.CivilStatusDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GenderValuesComboBox
        '
        Me.GenderValuesComboBox.FormattingEnabled = True
        Me.GenderValuesComboBox.Location = New System.Drawing.Point(449, 362)
        Me.GenderValuesComboBox.Name = "GenderValuesComboBox"
        Me.GenderValuesComboBox.Size = New System.Drawing.Size(65, 21)
        Me.GenderValuesComboBox.TabIndex = 94
        Me.GenderValuesComboBox.Visible = False
        '
        'GenderComboBox
        '
        Me.GenderComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.GenderBindingSource, "gender", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.GenderComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.GenderBindingSource, "idgender", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.GenderComboBox.DataSource = Me.GenderBindingSource
        Me.GenderComboBox.DisplayMember = "gender"
        Me.GenderComboBox.FormattingEnabled = True
        Me.GenderComboBox.Location = New System.Drawing.Point(449, 339)
        Me.GenderComboBox.Name = "GenderComboBox"
        Me.GenderComboBox.Size = New System.Drawing.Size(65, 21)
        Me.GenderComboBox.TabIndex = 93
        Me.GenderComboBox.ValueMember = "idgender"
        Me.GenderComboBox.Visible = False
        '
        'GenderBindingSource
        '
        Me.GenderBindingSource.DataMember = "gender"
        Me.GenderBindingSource.DataSource = Me.GendersDataSet
        '
        'GendersDataSet
        '
        Me.GendersDataSet.DataSetName = "GendersDataSet"
        Me.GendersDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientClusterValuesComboBox
        '
        Me.ClientClusterValuesComboBox.FormattingEnabled = True
        Me.ClientClusterValuesComboBox.Location = New System.Drawing.Point(502, 196)
        Me.ClientClusterValuesComboBox.Name = "ClientClusterValuesComboBox"
        Me.ClientClusterValuesComboBox.Size = New System.Drawing.Size(48, 21)
        Me.ClientClusterValuesComboBox.TabIndex = 92
        Me.ClientClusterValuesComboBox.Visible = False
        '
        'ClientClusterComboBox
        '
        Me.ClientClusterComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.ClusterBindingSource, "cluster", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientClusterComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.ClusterBindingSource, "idcluster", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientClusterComboBox.DataSource = Me.ClusterBindingSource
        Me.ClientClusterComboBox.DisplayMember = "cluster"
        Me.ClientClusterComboBox.FormattingEnabled = True
        Me.ClientClusterComboBox.Location = New System.Drawing.Point(449, 197)
        Me.ClientClusterComboBox.Name = "ClientClusterComboBox"
        Me.ClientClusterComboBox.Size = New System.Drawing.Size(47, 21)
        Me.ClientClusterComboBox.TabIndex = 91
        Me.ClientClusterComboBox.ValueMember = "idcluster"
        Me.ClientClusterComboBox.Visible = False
        '
        'ClusterBindingSource
        '
        Me.ClusterBindingSource.DataMember = "cluster"
        Me.ClusterBindingSource.DataSource = Me.ClientClustersDataSet
        '
        'ClientClustersDataSet
        '
        Me.ClientClustersDataSet.DataSetName = "ClientClustersDataSet"
        Me.ClientClustersDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientGroupValuesComboBox
        '
        Me.ClientGroupValuesComboBox.FormattingEnabled = True
        Me.ClientGroupValuesComboBox.Location = New System.Drawing.Point(390, 133)
        Me.ClientGroupValuesComboBox.Name = "ClientGroupValuesComboBox"
        Me.ClientGroupValuesComboBox.Size = New System.Drawing.Size(80, 21)
        Me.ClientGroupValuesComboBox.TabIndex = 90
        Me.ClientGroupValuesComboBox.Visible = False
        '
        'ClientGroupsComboBox
        '
        Me.ClientGroupsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.Group_areaBindingSource, "group_area", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientGroupsComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Group_areaBindingSource, "idgroup_area", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientGroupsComboBox.DataSource = Me.Group_areaBindingSource
        Me.ClientGroupsComboBox.DisplayMember = "group_area"
        Me.ClientGroupsComboBox.FormattingEnabled = True
        Me.ClientGroupsComboBox.Location = New System.Drawing.Point(294, 133)
        Me.ClientGroupsComboBox.Name = "ClientGroupsComboBox"
        Me.ClientGroupsComboBox.Size = New System.Drawing.Size(80, 21)
        Me.ClientGroupsComboBox.TabIndex = 89
        Me.ClientGroupsComboBox.ValueMember = "idgroup_area"
        Me.ClientGroupsComboBox.Visible = False
        '
        'Group_areaBindingSource
        '
        Me.Group_areaBindingSource.DataMember = "group_area"
        Me.Group_areaBindingSource.DataSource = Me.ClientGroupsDataSet
        '
        'ClientGroupsDataSet
        '
        Me.ClientGroupsDataSet.DataSetName = "ClientGroupsDataSet"
        Me.ClientGroupsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClientTypesValuesComboBox
        '
        Me.ClientTypesValuesComboBox.FormattingEnabled = True
        Me.ClientTypesValuesComboBox.Location = New System.Drawing.Point(390, 106)
        Me.ClientTypesValuesComboBox.Name = "ClientTypesValuesComboBox"
        Me.ClientTypesValuesComboBox.Size = New System.Drawing.Size(80, 21)
        Me.ClientTypesValuesComboBox.TabIndex = 88
        Me.ClientTypesValuesComboBox.Visible = False
        '
        'ClientTypesComboBox
        '
        Me.ClientTypesComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.Client_typeBindingSource, "client_type", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientTypesComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Client_typeBindingSource, "idclient_type", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.ClientTypesComboBox.DataSource = Me.Client_typeBindingSource
        Me.ClientTypesComboBox.DisplayMember = "client_type"
        Me.ClientTypesComboBox.FormattingEnabled = True
        Me.ClientTypesComboBox.Location = New System.Drawing.Point(294, 106)
        Me.ClientTypesComboBox.Name = "ClientTypesComboBox"
        Me.ClientTypesComboBox.Size = New System.Drawing.Size(80, 21)
        Me.ClientTypesComboBox.TabIndex = 87
        Me.ClientTypesComboBox.ValueMember = "idclient_type"
        Me.ClientTypesComboBox.Visible = False
        '
        'Client_typeBindingSource
        '
        Me.Client_typeBindingSource.DataMember = "client_type"
        Me.Client_typeBindingSource.DataSource = Me.ClientTypesDataSet
        '
        'ClientTypesDataSet
        '
        Me.ClientTypesDataSet.DataSetName = "ClientTypesDataSet"
        Me.ClientTypesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CategoryValuesComboBox
        '
        Me.CategoryValuesComboBox.FormattingEnabled = True
        Me.CategoryValuesComboBox.Location = New System.Drawing.Point(390, 79)
        Me.CategoryValuesComboBox.Name = "CategoryValuesComboBox"
        Me.CategoryValuesComboBox.Size = New System.Drawing.Size(80, 21)
        Me.CategoryValuesComboBox.TabIndex = 86
        Me.CategoryValuesComboBox.Visible = False
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedItem", Me.Client_categoryBindingSource, "client_category", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.CategoryComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.Client_categoryBindingSource, "idclient_category", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.CategoryComboBox.DataSource = Me.Client_categoryBindingSource
        Me.CategoryComboBox.DisplayMember = "client_category"
        Me.CategoryComboBox.FormattingEnabled = True
        Me.CategoryComboBox.Location = New System.Drawing.Point(294, 79)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Size = New System.Drawing.Size(81, 21)
        Me.CategoryComboBox.TabIndex = 85
        Me.CategoryComboBox.ValueMember = "idclient_category"
        Me.CategoryComboBox.Visible = False
        '
        'Client_categoryBindingSource
        '
        Me.Client_categoryBindingSource.DataMember = "client_category"
        Me.Client_categoryBindingSource.DataSource = Me.CategoryDataSet
        '
        'CategoryDataSet
        '
        Me.CategoryDataSet.DataSetName = "CategoryDataSet"
        Me.CategoryDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ATMNoCheckBox
        '
        Me.ATMNoCheckBox.AutoSize = True
        Me.ATMNoCheckBox.Location = New System.Drawing.Point(528, 407)
        Me.ATMNoCheckBox.Name = "ATMNoCheckBox"
        Me.ATMNoCheckBox.Size = New System.Drawing.Size(92, 17)
        Me.ATMNoCheckBox.TabIndex = 84
        Me.ATMNoCheckBox.Text = "ATM Number:"
        Me.ATMNoCheckBox.UseVisualStyleBackColor = True
        '
        'EmailAddCheckBox
        '
        Me.EmailAddCheckBox.AutoSize = True
        Me.EmailAddCheckBox.Location = New System.Drawing.Point(528, 381)
        Me.EmailAddCheckBox.Name = "EmailAddCheckBox"
        Me.EmailAddCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.EmailAddCheckBox.TabIndex = 83
        Me.EmailAddCheckBox.Text = "Email Address:"
        Me.EmailAddCheckBox.UseVisualStyleBackColor = True
        '
        'MobileNoCheckBox
        '
        Me.MobileNoCheckBox.AutoSize = True
        Me.MobileNoCheckBox.Location = New System.Drawing.Point(528, 355)
        Me.MobileNoCheckBox.Name = "MobileNoCheckBox"
        Me.MobileNoCheckBox.Size = New System.Drawing.Size(114, 17)
        Me.MobileNoCheckBox.TabIndex = 82
        Me.MobileNoCheckBox.Text = "Mobile Phone No.:"
        Me.MobileNoCheckBox.UseVisualStyleBackColor = True
        '
        'TelNoCheckBox
        '
        Me.TelNoCheckBox.AutoSize = True
        Me.TelNoCheckBox.Location = New System.Drawing.Point(527, 329)
        Me.TelNoCheckBox.Name = "TelNoCheckBox"
        Me.TelNoCheckBox.Size = New System.Drawing.Size(100, 17)
        Me.TelNoCheckBox.TabIndex = 81
        Me.TelNoCheckBox.Text = "Telephone No.:"
        Me.TelNoCheckBox.UseVisualStyleBackColor = True
        '
        'AddressCheckBox
        '
        Me.AddressCheckBox.AutoSize = True
        Me.AddressCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressCheckBox.Location = New System.Drawing.Point(570, 183)
        Me.AddressCheckBox.Name = "AddressCheckBox"
        Me.AddressCheckBox.Size = New System.Drawing.Size(75, 17)
        Me.AddressCheckBox.TabIndex = 80
        Me.AddressCheckBox.Text = "Address:"
        Me.AddressCheckBox.UseVisualStyleBackColor = True
        '
        'CloseAccountCheckBox
        '
        Me.CloseAccountCheckBox.AutoSize = True
        Me.CloseAccountCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseAccountCheckBox.Location = New System.Drawing.Point(525, 99)
        Me.CloseAccountCheckBox.Name = "CloseAccountCheckBox"
        Me.CloseAccountCheckBox.Size = New System.Drawing.Size(112, 17)
        Me.CloseAccountCheckBox.TabIndex = 79
        Me.CloseAccountCheckBox.Text = "Close Account:"
        Me.CloseAccountCheckBox.UseVisualStyleBackColor = True
        '
        'CivilStatusCheckBox
        '
        Me.CivilStatusCheckBox.AutoSize = True
        Me.CivilStatusCheckBox.Location = New System.Drawing.Point(53, 453)
        Me.CivilStatusCheckBox.Name = "CivilStatusCheckBox"
        Me.CivilStatusCheckBox.Size = New System.Drawing.Size(81, 17)
        Me.CivilStatusCheckBox.TabIndex = 80
        Me.CivilStatusCheckBox.Text = "Civil Status:"
        Me.CivilStatusCheckBox.UseVisualStyleBackColor = True
        '
        'GenderCheckBox
        '
        Me.GenderCheckBox.AutoSize = True
        Me.GenderCheckBox.Location = New System.Drawing.Point(53, 423)
        Me.GenderCheckBox.Name = "GenderCheckBox"
        Me.GenderCheckBox.Size = New System.Drawing.Size(64, 17)
        Me.GenderCheckBox.TabIndex = 79
        Me.GenderCheckBox.Text = "Gender:"
        Me.GenderCheckBox.UseVisualStyleBackColor = True
        '
        'BirthdayCheckBox
        '
        Me.BirthdayCheckBox.AutoSize = True
        Me.BirthdayCheckBox.Location = New System.Drawing.Point(53, 392)
        Me.BirthdayCheckBox.Name = "BirthdayCheckBox"
        Me.BirthdayCheckBox.Size = New System.Drawing.Size(67, 17)
        Me.BirthdayCheckBox.TabIndex = 78
        Me.BirthdayCheckBox.Text = "Birthday:"
        Me.BirthdayCheckBox.UseVisualStyleBackColor = True
        '
        'EmpNumberCheckBox
        '
        Me.EmpNumberCheckBox.AutoSize = True
        Me.EmpNumberCheckBox.Location = New System.Drawing.Point(53, 365)
        Me.EmpNumberCheckBox.Name = "EmpNumberCheckBox"
        Me.EmpNumberCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.EmpNumberCheckBox.TabIndex = 77
        Me.EmpNumberCheckBox.Text = "Employee Number:"
        Me.EmpNumberCheckBox.UseVisualStyleBackColor = True
        '
        'DateMembershipCheckBox
        '
        Me.DateMembershipCheckBox.AutoSize = True
        Me.DateMembershipCheckBox.Location = New System.Drawing.Point(53, 339)
        Me.DateMembershipCheckBox.Name = "DateMembershipCheckBox"
        Me.DateMembershipCheckBox.Size = New System.Drawing.Size(124, 17)
        Me.DateMembershipCheckBox.TabIndex = 76
        Me.DateMembershipCheckBox.Text = "Date of Membership:"
        Me.DateMembershipCheckBox.UseVisualStyleBackColor = True
        '
        'ClientClusterCheckBox
        '
        Me.ClientClusterCheckBox.AutoSize = True
        Me.ClientClusterCheckBox.Location = New System.Drawing.Point(54, 252)
        Me.ClientClusterCheckBox.Name = "ClientClusterCheckBox"
        Me.ClientClusterCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.ClientClusterCheckBox.TabIndex = 73
        Me.ClientClusterCheckBox.Text = "Client Clusters:"
        Me.ClientClusterCheckBox.UseVisualStyleBackColor = True
        '
        'ClientGroupCheckBox
        '
        Me.ClientGroupCheckBox.AutoSize = True
        Me.ClientGroupCheckBox.Location = New System.Drawing.Point(54, 224)
        Me.ClientGroupCheckBox.Name = "ClientGroupCheckBox"
        Me.ClientGroupCheckBox.Size = New System.Drawing.Size(92, 17)
        Me.ClientGroupCheckBox.TabIndex = 72
        Me.ClientGroupCheckBox.Text = "Client Groups:"
        Me.ClientGroupCheckBox.UseVisualStyleBackColor = True
        '
        'ClientTypeCheckBox
        '
        Me.ClientTypeCheckBox.AutoSize = True
        Me.ClientTypeCheckBox.Location = New System.Drawing.Point(54, 197)
        Me.ClientTypeCheckBox.Name = "ClientTypeCheckBox"
        Me.ClientTypeCheckBox.Size = New System.Drawing.Size(87, 17)
        Me.ClientTypeCheckBox.TabIndex = 71
        Me.ClientTypeCheckBox.Text = "Client Types:"
        Me.ClientTypeCheckBox.UseVisualStyleBackColor = True
        '
        'ClientCategoryCheckBox
        '
        Me.ClientCategoryCheckBox.AutoSize = True
        Me.ClientCategoryCheckBox.Location = New System.Drawing.Point(54, 168)
        Me.ClientCategoryCheckBox.Name = "ClientCategoryCheckBox"
        Me.ClientCategoryCheckBox.Size = New System.Drawing.Size(100, 17)
        Me.ClientCategoryCheckBox.TabIndex = 70
        Me.ClientCategoryCheckBox.Text = "Client Category:"
        Me.ClientCategoryCheckBox.UseVisualStyleBackColor = True
        '
        'MiddleNameCheckBox
        '
        Me.MiddleNameCheckBox.AutoSize = True
        Me.MiddleNameCheckBox.Location = New System.Drawing.Point(54, 137)
        Me.MiddleNameCheckBox.Name = "MiddleNameCheckBox"
        Me.MiddleNameCheckBox.Size = New System.Drawing.Size(91, 17)
        Me.MiddleNameCheckBox.TabIndex = 69
        Me.MiddleNameCheckBox.Text = "Middle Name:"
        Me.MiddleNameCheckBox.UseVisualStyleBackColor = True
        '
        'FirstNameCheckBox
        '
        Me.FirstNameCheckBox.AutoSize = True
        Me.FirstNameCheckBox.Location = New System.Drawing.Point(54, 111)
        Me.FirstNameCheckBox.Name = "FirstNameCheckBox"
        Me.FirstNameCheckBox.Size = New System.Drawing.Size(79, 17)
        Me.FirstNameCheckBox.TabIndex = 68
        Me.FirstNameCheckBox.Text = "First Name:"
        Me.FirstNameCheckBox.UseVisualStyleBackColor = True
        '
        'LastNameCheckBox
        '
        Me.LastNameCheckBox.AutoSize = True
        Me.LastNameCheckBox.Location = New System.Drawing.Point(55, 84)
        Me.LastNameCheckBox.Name = "LastNameCheckBox"
        Me.LastNameCheckBox.Size = New System.Drawing.Size(80, 17)
        Me.LastNameCheckBox.TabIndex = 67
        Me.LastNameCheckBox.Text = "Last Name:"
        Me.LastNameCheckBox.UseVisualStyleBackColor = True
        '
        'CloseAcctValueTextBox
        '
        Me.CloseAcctValueTextBox.Location = New System.Drawing.Point(653, 126)
        Me.CloseAcctValueTextBox.Name = "CloseAcctValueTextBox"
        Me.CloseAcctValueTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CloseAcctValueTextBox.TabIndex = 30
        Me.CloseAcctValueTextBox.Text = "YES"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(572, 129)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 13)
        Me.Label64.TabIndex = 65
        Me.Label64.Text = "Close Value = "
        '
        'SetupCivilStatusButton
        '
        Me.SetupCivilStatusButton.Location = New System.Drawing.Point(267, 450)
        Me.SetupCivilStatusButton.Name = "SetupCivilStatusButton"
        Me.SetupCivilStatusButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupCivilStatusButton.TabIndex = 66
        Me.SetupCivilStatusButton.Text = "Setup Civil Status Values"
        Me.SetupCivilStatusButton.UseVisualStyleBackColor = True
        '
        'SetupGenderButton
        '
        Me.SetupGenderButton.Location = New System.Drawing.Point(267, 421)
        Me.SetupGenderButton.Name = "SetupGenderButton"
        Me.SetupGenderButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupGenderButton.TabIndex = 65
        Me.SetupGenderButton.Text = "Setup Gender Values"
        Me.SetupGenderButton.UseVisualStyleBackColor = True
        '
        'SetupClusterButton
        '
        Me.SetupClusterButton.Location = New System.Drawing.Point(266, 252)
        Me.SetupClusterButton.Name = "SetupClusterButton"
        Me.SetupClusterButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupClusterButton.TabIndex = 62
        Me.SetupClusterButton.Text = "Setup Client Cluster Values"
        Me.SetupClusterButton.UseVisualStyleBackColor = True
        '
        'SetupClientGroupButton
        '
        Me.SetupClientGroupButton.Location = New System.Drawing.Point(266, 223)
        Me.SetupClientGroupButton.Name = "SetupClientGroupButton"
        Me.SetupClientGroupButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupClientGroupButton.TabIndex = 61
        Me.SetupClientGroupButton.Text = "Setup Client Group Values"
        Me.SetupClientGroupButton.UseVisualStyleBackColor = True
        '
        'SetupClientTypesValuesButton
        '
        Me.SetupClientTypesValuesButton.Location = New System.Drawing.Point(266, 194)
        Me.SetupClientTypesValuesButton.Name = "SetupClientTypesValuesButton"
        Me.SetupClientTypesValuesButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupClientTypesValuesButton.TabIndex = 60
        Me.SetupClientTypesValuesButton.Text = "Setup Client Type Values"
        Me.SetupClientTypesValuesButton.UseVisualStyleBackColor = True
        '
        'SetupCatValuesButton
        '
        Me.SetupCatValuesButton.Location = New System.Drawing.Point(266, 165)
        Me.SetupCatValuesButton.Name = "SetupCatValuesButton"
        Me.SetupCatValuesButton.Size = New System.Drawing.Size(177, 23)
        Me.SetupCatValuesButton.TabIndex = 59
        Me.SetupCatValuesButton.Text = "Setup Category Values"
        Me.SetupCatValuesButton.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(525, 301)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(85, 13)
        Me.Label63.TabIndex = 48
        Me.Label63.Text = "Other Details:"
        '
        'ZipCodeColTextBox
        '
        Me.ZipCodeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ZipCodeColTextBox.Location = New System.Drawing.Point(730, 285)
        Me.ZipCodeColTextBox.MaxLength = 2
        Me.ZipCodeColTextBox.Name = "ZipCodeColTextBox"
        Me.ZipCodeColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ZipCodeColTextBox.TabIndex = 35
        '
        'CountryColTextBox
        '
        Me.CountryColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CountryColTextBox.Location = New System.Drawing.Point(730, 259)
        Me.CountryColTextBox.MaxLength = 2
        Me.CountryColTextBox.Name = "CountryColTextBox"
        Me.CountryColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CountryColTextBox.TabIndex = 34
        '
        'CityColTextBox
        '
        Me.CityColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CityColTextBox.Location = New System.Drawing.Point(730, 233)
        Me.CityColTextBox.MaxLength = 2
        Me.CityColTextBox.Name = "CityColTextBox"
        Me.CityColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CityColTextBox.TabIndex = 33
        '
        'TownColTextBox
        '
        Me.TownColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TownColTextBox.Location = New System.Drawing.Point(730, 207)
        Me.TownColTextBox.MaxLength = 2
        Me.TownColTextBox.Name = "TownColTextBox"
        Me.TownColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.TownColTextBox.TabIndex = 32
        '
        'StreetColTextBox
        '
        Me.StreetColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.StreetColTextBox.Location = New System.Drawing.Point(730, 181)
        Me.StreetColTextBox.MaxLength = 2
        Me.StreetColTextBox.Name = "StreetColTextBox"
        Me.StreetColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.StreetColTextBox.TabIndex = 31
        '
        'DateMemColTextBox
        '
        Me.DateMemColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DateMemColTextBox.Location = New System.Drawing.Point(181, 337)
        Me.DateMemColTextBox.MaxLength = 2
        Me.DateMemColTextBox.Name = "DateMemColTextBox"
        Me.DateMemColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.DateMemColTextBox.TabIndex = 24
        '
        'ATMNumberColTextBox
        '
        Me.ATMNumberColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ATMNumberColTextBox.Location = New System.Drawing.Point(648, 405)
        Me.ATMNumberColTextBox.MaxLength = 2
        Me.ATMNumberColTextBox.Name = "ATMNumberColTextBox"
        Me.ATMNumberColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ATMNumberColTextBox.TabIndex = 39
        '
        'EmailAddressColTextBox
        '
        Me.EmailAddressColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EmailAddressColTextBox.Location = New System.Drawing.Point(648, 379)
        Me.EmailAddressColTextBox.MaxLength = 2
        Me.EmailAddressColTextBox.Name = "EmailAddressColTextBox"
        Me.EmailAddressColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.EmailAddressColTextBox.TabIndex = 38
        '
        'MobileNoColTextBox
        '
        Me.MobileNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MobileNoColTextBox.Location = New System.Drawing.Point(648, 353)
        Me.MobileNoColTextBox.MaxLength = 2
        Me.MobileNoColTextBox.Name = "MobileNoColTextBox"
        Me.MobileNoColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.MobileNoColTextBox.TabIndex = 37
        '
        'TelNoColTextBox
        '
        Me.TelNoColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TelNoColTextBox.Location = New System.Drawing.Point(648, 327)
        Me.TelNoColTextBox.MaxLength = 2
        Me.TelNoColTextBox.Name = "TelNoColTextBox"
        Me.TelNoColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.TelNoColTextBox.TabIndex = 36
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(22, 48)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(352, 13)
        Me.Label56.TabIndex = 37
        Me.Label56.Text = "Check to Select Data Fields and Enter Excel Column Letters:"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.AliceBlue
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(3, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(1050, 34)
        Me.Label55.TabIndex = 36
        Me.Label55.Text = "Clients Information Import Options"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(654, 288)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(53, 13)
        Me.Label50.TabIndex = 31
        Me.Label50.Text = "Zip Code:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(654, 262)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(46, 13)
        Me.Label49.TabIndex = 30
        Me.Label49.Text = "Country:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(654, 236)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(27, 13)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "City:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(653, 210)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 13)
        Me.Label47.TabIndex = 28
        Me.Label47.Text = "Town:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(653, 184)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 13)
        Me.Label46.TabIndex = 27
        Me.Label46.Text = "Street:"
        '
        'CivilStatusColTextBox
        '
        Me.CivilStatusColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CivilStatusColTextBox.Location = New System.Drawing.Point(179, 452)
        Me.CivilStatusColTextBox.MaxLength = 2
        Me.CivilStatusColTextBox.Name = "CivilStatusColTextBox"
        Me.CivilStatusColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CivilStatusColTextBox.TabIndex = 30
        '
        'GenderColTextBox
        '
        Me.GenderColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GenderColTextBox.Location = New System.Drawing.Point(179, 423)
        Me.GenderColTextBox.MaxLength = 2
        Me.GenderColTextBox.Name = "GenderColTextBox"
        Me.GenderColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.GenderColTextBox.TabIndex = 29
        '
        'BirthdayColTextBox
        '
        Me.BirthdayColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.BirthdayColTextBox.Location = New System.Drawing.Point(181, 389)
        Me.BirthdayColTextBox.MaxLength = 2
        Me.BirthdayColTextBox.Name = "BirthdayColTextBox"
        Me.BirthdayColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.BirthdayColTextBox.TabIndex = 28
        '
        'EmpNumColTextBox
        '
        Me.EmpNumColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EmpNumColTextBox.Location = New System.Drawing.Point(181, 363)
        Me.EmpNumColTextBox.MaxLength = 2
        Me.EmpNumColTextBox.Name = "EmpNumColTextBox"
        Me.EmpNumColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.EmpNumColTextBox.TabIndex = 27
        '
        'ClientClusterColTextBox
        '
        Me.ClientClusterColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClientClusterColTextBox.Location = New System.Drawing.Point(181, 252)
        Me.ClientClusterColTextBox.MaxLength = 2
        Me.ClientClusterColTextBox.Name = "ClientClusterColTextBox"
        Me.ClientClusterColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ClientClusterColTextBox.TabIndex = 21
        '
        'ClientGrpColTextBox
        '
        Me.ClientGrpColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClientGrpColTextBox.Location = New System.Drawing.Point(181, 226)
        Me.ClientGrpColTextBox.MaxLength = 2
        Me.ClientGrpColTextBox.Name = "ClientGrpColTextBox"
        Me.ClientGrpColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ClientGrpColTextBox.TabIndex = 20
        '
        'ClientTypeColTextBox
        '
        Me.ClientTypeColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClientTypeColTextBox.Location = New System.Drawing.Point(182, 195)
        Me.ClientTypeColTextBox.MaxLength = 2
        Me.ClientTypeColTextBox.Name = "ClientTypeColTextBox"
        Me.ClientTypeColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ClientTypeColTextBox.TabIndex = 19
        '
        'ClientCategColTextBox
        '
        Me.ClientCategColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClientCategColTextBox.Location = New System.Drawing.Point(182, 169)
        Me.ClientCategColTextBox.MaxLength = 2
        Me.ClientCategColTextBox.Name = "ClientCategColTextBox"
        Me.ClientCategColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.ClientCategColTextBox.TabIndex = 18
        '
        'CloseAcctColTextBox
        '
        Me.CloseAcctColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CloseAcctColTextBox.Location = New System.Drawing.Point(653, 100)
        Me.CloseAcctColTextBox.MaxLength = 2
        Me.CloseAcctColTextBox.Name = "CloseAcctColTextBox"
        Me.CloseAcctColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.CloseAcctColTextBox.TabIndex = 29
        '
        'MidNameColTextBox
        '
        Me.MidNameColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MidNameColTextBox.Location = New System.Drawing.Point(182, 136)
        Me.MidNameColTextBox.MaxLength = 2
        Me.MidNameColTextBox.Name = "MidNameColTextBox"
        Me.MidNameColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.MidNameColTextBox.TabIndex = 17
        '
        'FirstNameColTextBox
        '
        Me.FirstNameColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FirstNameColTextBox.Location = New System.Drawing.Point(182, 110)
        Me.FirstNameColTextBox.MaxLength = 2
        Me.FirstNameColTextBox.Name = "FirstNameColTextBox"
        Me.FirstNameColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.FirstNameColTextBox.TabIndex = 16
        '
        'LastNameColTextBox
        '
        Me.LastNameColTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LastNameColTextBox.Location = New System.Drawing.Point(182, 84)
        Me.LastNameColTextBox.MaxLength = 2
        Me.LastNameColTextBox.Name = "LastNameColTextBox"
        Me.LastNameColTextBox.Size = New System.Drawing.Size(65, 20)
        Me.LastNameColTextBox.TabIndex = 15
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.UpdateExcelWCodesButton)
        Me.Panel5.Controls.Add(Me.TotalRecClientsLabel)
        Me.Panel5.Controls.Add(Me.Label61)
        Me.Panel5.Controls.Add(Me.TotalRecAddedLabel)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Controls.Add(Me.TotalRecUpdatedLabel)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.ImportClientsInfoButton)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 487)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1050, 44)
        Me.Panel5.TabIndex = 0
        '
        'UpdateExcelWCodesButton
        '
        Me.UpdateExcelWCodesButton.Location = New System.Drawing.Point(820, 8)
        Me.UpdateExcelWCodesButton.Name = "UpdateExcelWCodesButton"
        Me.UpdateExcelWCodesButton.Size = New System.Drawing.Size(165, 27)
        Me.UpdateExcelWCodesButton.TabIndex = 8
        Me.UpdateExcelWCodesButton.Text = "Update Excel with Codes"
        Me.UpdateExcelWCodesButton.UseVisualStyleBackColor = True
        '
        'TotalRecClientsLabel
        '
        Me.TotalRecClientsLabel.AutoSize = True
        Me.TotalRecClientsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecClientsLabel.Location = New System.Drawing.Point(92, 15)
        Me.TotalRecClientsLabel.Name = "TotalRecClientsLabel"
        Me.TotalRecClientsLabel.Size = New System.Drawing.Size(14, 13)
        Me.TotalRecClientsLabel.TabIndex = 7
        Me.TotalRecClientsLabel.Text = "0"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(9, 15)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 13)
        Me.Label61.TabIndex = 6
        Me.Label61.Text = "Total Records:"
        '
        'TotalRecAddedLabel
        '
        Me.TotalRecAddedLabel.AutoSize = True
        Me.TotalRecAddedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecAddedLabel.Location = New System.Drawing.Point(459, 15)
        Me.TotalRecAddedLabel.Name = "TotalRecAddedLabel"
        Me.TotalRecAddedLabel.Size = New System.Drawing.Size(14, 13)
        Me.TotalRecAddedLabel.TabIndex = 5
        Me.TotalRecAddedLabel.Text = "0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(369, 15)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(84, 13)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "Records Added:"
        '
        'TotalRecUpdatedLabel
        '
        Me.TotalRecUpdatedLabel.AutoSize = True
        Me.TotalRecUpdatedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecUpdatedLabel.Location = New System.Drawing.Point(274, 15)
        Me.TotalRecUpdatedLabel.Name = "TotalRecUpdatedLabel"
        Me.TotalRecUpdatedLabel.Size = New System.Drawing.Size(14, 13)
        Me.TotalRecUpdatedLabel.TabIndex = 3
        Me.TotalRecUpdatedLabel.Text = "0"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(174, 15)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(94, 13)
        Me.Label57.TabIndex = 2
        Me.Label57.Text = "Records Updated:"
        '
        'ImportClientsInfoButton
        '
        Me.ImportClientsInfoButton.Image = Global.CitrusExcelTransactionImporter.My.Resources.Resources.group_add
        Me.ImportClientsInfoButton.Location = New System.Drawing.Point(570, 8)
        Me.ImportClientsInfoButton.Name = "ImportClientsInfoButton"
        Me.ImportClientsInfoButton.Size = New System.Drawing.Size(174, 27)
        Me.ImportClientsInfoButton.TabIndex = 0
        Me.ImportClientsInfoButton.Text = "  Import Clients Information"
        Me.ImportClientsInfoButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ImportClientsInfoButton.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.SJCImportComakersButton)
        Me.TabPage6.Controls.Add(Me.SJCImportAmortButton)
        Me.TabPage6.Controls.Add(Me.txtColValueRestLoan)
        Me.TabPage6.Controls.Add(Me.Label166)
        Me.TabPage6.Controls.Add(Me.txtColRestLoan)
        Me.TabPage6.Controls.Add(Me.Label162)
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Controls.Add(Me.Label135)
        Me.TabPage6.Controls.Add(Me.IntAmountColTextBox)
        Me.TabPage6.Controls.Add(Me.LoanRefDocNoColTextBox)
        Me.TabPage6.Controls.Add(Me.Label95)
        Me.TabPage6.Controls.Add(Me.TotalLoanAmtColTextBox)
        Me.TabPage6.Controls.Add(Me.Label94)
        Me.TabPage6.Controls.Add(Me.Label90)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.Label81)
        Me.TabPage6.Controls.Add(Me.ValueDimNoTextBox)
        Me.TabPage6.Controls.Add(Me.Label77)
        Me.TabPage6.Controls.Add(Me.ValueDimYesTextBox)
        Me.TabPage6.Controls.Add(Me.LoanTypesValuesComboBox)
        Me.TabPage6.Controls.Add(Me.LoanTypesComboBox)
        Me.TabPage6.Controls.Add(Me.Label41)
        Me.TabPage6.Controls.Add(Me.LoanDocTypeComboBox)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Controls.Add(Me.InterestBalanceColTextBox)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.PrincipalBalanceColTextBox)
        Me.TabPage6.Controls.Add(Me.Label78)
        Me.TabPage6.Controls.Add(Me.SetInterestTypeComboBox)
        Me.TabPage6.Controls.Add(Me.Label75)
        Me.TabPage6.Controls.Add(Me.Label76)
        Me.TabPage6.Controls.Add(Me.SetCompMethodComboBox)
        Me.TabPage6.Controls.Add(Me.CompMethodColTextBox)
        Me.TabPage6.Controls.Add(Me.Label74)
        Me.TabPage6.Controls.Add(Me.SetupIntTermsButton)
        Me.TabPage6.Controls.Add(Me.IntTermColTextBox)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.SetIntTermComboBox)
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Controls.Add(Me.ServiceFeeAmortColTextBox)
        Me.TabPage6.Controls.Add(Me.Label72)
        Me.TabPage6.Controls.Add(Me.IntAmortAmtColTextBox)
        Me.TabPage6.Controls.Add(Me.Label71)
        Me.TabPage6.Controls.Add(Me.PrincipalAmortAmtColTextBox)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.Label66)
        Me.TabPage6.Controls.Add(Me.SetMOPComboBox)
        Me.TabPage6.Controls.Add(Me.Label65)
        Me.TabPage6.Controls.Add(Me.Label62)
        Me.TabPage6.Controls.Add(Me.Label60)
        Me.TabPage6.Controls.Add(Me.Label53)
        Me.TabPage6.Controls.Add(Me.Label58)
        Me.TabPage6.Controls.Add(Me.Label54)
        Me.TabPage6.Controls.Add(Me.Label52)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.UseTransDateColCheckBox)
        Me.TabPage6.Controls.Add(Me.TransDateColTextBox)
        Me.TabPage6.Controls.Add(Me.StartingLoanAppDocNoComboBox)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.TransDateTimePicker)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Controls.Add(Me.SetLoanTypeComboBox)
        Me.TabPage6.Controls.Add(Me.Panel6)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.SetTermsTypeComboBox)
        Me.TabPage6.Controls.Add(Me.ServiceFeeAmountColTextBox)
        Me.TabPage6.Controls.Add(Me.ServiceFeeRateColTextBox)
        Me.TabPage6.Controls.Add(Me.MaturityDateColTextBox)
        Me.TabPage6.Controls.Add(Me.FirstPayDateColTextBox)
        Me.TabPage6.Controls.Add(Me.DateGrantedColTextBox)
        Me.TabPage6.Controls.Add(Me.SetupMOPTypesButton)
        Me.TabPage6.Controls.Add(Me.MOPColTextBox)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.IntRateColTextBox)
        Me.TabPage6.Controls.Add(Me.SetupTermsTypeButton)
        Me.TabPage6.Controls.Add(Me.TermsValueColTextBox)
        Me.TabPage6.Controls.Add(Me.TermsTypeColTextBox)
        Me.TabPage6.Controls.Add(Me.SetupLoanTypesButton)
        Me.TabPage6.Controls.Add(Me.LoanTypeColTextBox)
        Me.TabPage6.Controls.Add(Me.LoanAmountColTextBox)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1056, 534)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Import Loan Details"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'SELVAFENImportComakersButton
        '
        Me.SJCImportComakersButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SJCImportComakersButton.Location = New System.Drawing.Point(790, 434)
        Me.SJCImportComakersButton.Name = "SELVAFENImportComakersButton"
        Me.SJCImportComakersButton.Size = New System.Drawing.Size(236, 36)
        Me.SJCImportComakersButton.TabIndex = 215
        Me.SJCImportComakersButton.Text = "LANNELIO Import Loan Co-Makers"
        Me.SJCImportComakersButton.UseVisualStyleBackColor = True
        '
        'SELVAFENImportAmortButton
        '
        Me.SJCImportAmortButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SJCImportAmortButton.Location = New System.Drawing.Point(790, 387)
        Me.SJCImportAmortButton.Name = "SELVAFENImportAmortButton"
        Me.SJCImportAmortButton.Size = New System.Drawing.Size(236, 36)
        Me.SJCImportAmortButton.TabIndex = 214
        Me.SJCImportAmortButton.Text = "LANNELIO Import Loan Amortizations"
        Me.SJCImportAmortButton.UseVisualStyleBackColor = True
        '
        'txtColValueRestLoan
        '
        Me.txtColValueRestLoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColValueRestLoan.Location = New System.Drawing.Point(932, 81)
    End Sub

End Class
