Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.AppStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.AppProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.CopyrightToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.AppActivationToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SelectedAccountIDLabel = New System.Windows.Forms.Label
        Me.SelectedMemberIDLabel = New System.Windows.Forms.Label
        Me.IBLSelectAccountButton = New System.Windows.Forms.Button
        Me.IBLSelectMemberButton = New System.Windows.Forms.Button
        Me.IBLDebitAccountNameTextBox = New System.Windows.Forms.TextBox
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.IBLDebitMemberNameTextBox = New System.Windows.Forms.TextBox
        Me.IBLDebitAccountNoTextBox = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.IBLDebitAccountCodeTextBox = New System.Windows.Forms.TextBox
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.ImportBillingListCheckBox = New System.Windows.Forms.CheckBox
        Me.IBLAccountNameColTextBox = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.IBLMemberNameColTextBox = New System.Windows.Forms.TextBox
        Me.IBLAccountNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.IBLBillingAmtColTextBox = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.IBLAccountCodeColTextBox = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.IBLRefNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.SearchByMemNameCheckBox = New System.Windows.Forms.CheckBox
        Me.SearchByEmpNoCheckBox = New System.Windows.Forms.CheckBox
        Me.EmpNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.BankAcctsComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource3 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BankAccountsDataSet = New BankAccountsDataSet
        Me.LoanAcctsComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.LoanAccountsDataSet = New LoanAccountsDataSet
        Me.SavingsAcctsComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SavingsAccountsDataSet = New SavingsAccountsDataSet
        Me.IsGLCredit5CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLCredit4CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLCredit3CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLCredit2CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLCredit1CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLDebit5CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLDebit4CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLDebit3CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLDebit2CheckBox = New System.Windows.Forms.CheckBox
        Me.IsGLDebit1CheckBox = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.SelProjectComboBox = New System.Windows.Forms.ComboBox
        Me.ProjectBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectsDataSet = New ProjectsDataSet
        Me.CreditEntriesTotalsCheckBox = New System.Windows.Forms.CheckBox
        Me.DebitEntriesTotalsCheckBox = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.SelDebitAcct1ComboBox = New System.Windows.Forms.ComboBox
        Me.SelCreditAcct5ComboBox = New System.Windows.Forms.ComboBox
        Me.SelCreditAcct4ComboBox = New System.Windows.Forms.ComboBox
        Me.SelCreditAcct3ComboBox = New System.Windows.Forms.ComboBox
        Me.SelCreditAcct2ComboBox = New System.Windows.Forms.ComboBox
        Me.SelCreditAcct1ComboBox = New System.Windows.Forms.ComboBox
        Me.SelDebitAcct5ComboBox = New System.Windows.Forms.ComboBox
        Me.SelDebitAcct4ComboBox = New System.Windows.Forms.ComboBox
        Me.SelDebitAcct3ComboBox = New System.Windows.Forms.ComboBox
        Me.SelDebitAcct2ComboBox = New System.Windows.Forms.ComboBox
        Me.AccountsComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccountsDataSet = New AccountsDataSet
        Me.OpenExcelFileButton = New System.Windows.Forms.Button
        Me.EndDataRowTextBox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.StartDataRowTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.CreditAcctCol5TextBox = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CreditAcctCol4TextBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CreditAcctCol3TextBox = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.CreditAcctCol2TextBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CreditAcctCol1TextBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.WorksheetNameTextBox = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.DebitAcctCol5TextBox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.DebitAcctCol4TextBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.DebitAcctCol3TextBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.DebitAcctCol2TextBox = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.DebitAcctCol1TextBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.MemberNameTextBox = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.MemberCodeTextBox = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ExcelFileTextBox = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GLNotFoundListBox = New System.Windows.Forms.ListBox
        Me.SJC_CheckGLAccountsButton = New System.Windows.Forms.Button
        Me.UpdateCorrectCOHPostingButton = New System.Windows.Forms.Button
        Me.ProcAllAcctsPostBegBalsButton = New System.Windows.Forms.Button
        Me.UpdateALLDOCSASUSEDButton = New System.Windows.Forms.Button
        Me.Label146 = New System.Windows.Forms.Label
        Me.TxnExpColTextBox = New System.Windows.Forms.TextBox
        Me.UseTxnExpColCheckBox = New System.Windows.Forms.CheckBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.TxnDateColTextBox = New System.Windows.Forms.TextBox
        Me.UseTxnDateColCheckBox = New System.Windows.Forms.CheckBox
        Me.UpdateARSchedAmtCheckBox = New System.Windows.Forms.CheckBox
        Me.TimeDepositBegBalTxnCheckBox = New System.Windows.Forms.CheckBox
        Me.SelRVFAcctComboBox = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.SelCIBAcctComboBox = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.SelCOHAcctComboBox = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.OneDocPerMemberCheckBox = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.ExplanationTextBox = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.SelCollectorComboBox = New System.Windows.Forms.ComboBox
        Me.CollectorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CollectorsDataSet = New CollectorsDataSet
        Me.SelDocNumComboBox = New System.Windows.Forms.ComboBox
        Me.Doc_numBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocNumDataSet = New DocNumDataSet
        Me.Label27 = New System.Windows.Forms.Label
        Me.SelDocTypeComboBox = New System.Windows.Forms.ComboBox
        Me.Doc_typeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocTypesDataSet = New DocTypesDataSet
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.DocDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ImportDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxnDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RefNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExcelDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataImportsDataSet = New DataImportsDataSet
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ExportDataErrorsButton = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TotalCreditTextBox = New System.Windows.Forms.TextBox
        Me.TotalDebitTextBox = New System.Windows.Forms.TextBox
        Me.DiffTextBox = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.MembersCountLabel = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.MembersDataGridView = New System.Windows.Forms.DataGridView
        Me.RowNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MemCodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MemNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExcelPostedBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ExcelPostedDataSet = New ExcelPostedDataSet
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TransDataGridView = New System.Windows.Forms.DataGridView
        Me.DocdateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DoctypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocnumDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PostedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TranBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransDataSet = New TransDataSet
        Me.TransDetDataGridView = New System.Windows.Forms.DataGridView
        Me.ClientcodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gl4codeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gl4nameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DebitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CreditDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrandetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransDetDataSet = New TransDetDataSet
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label122 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.ImportSDExcelButton = New System.Windows.Forms.Button
        Me.DeleteSDAccountButton = New System.Windows.Forms.Button
        Me.SaveSDAccountButton = New System.Windows.Forms.Button
        Me.AddSDAccountButton = New System.Windows.Forms.Button
        Me.SalDedAcctsDataGridView = New System.Windows.Forms.DataGridView
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccountName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.AccountTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ExcelColumnDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.LoanAccountID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LoanAccountName = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.TotalPaymentAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SDContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddSDAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSDAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SDAccountsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SDAccountsDataSet = New SDAccountsDataSet
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.PasswordColTextBox = New System.Windows.Forms.TextBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.BeneRelationColTextBox = New System.Windows.Forms.TextBox
        Me.PHILHEALTHIDNOCheckBox = New System.Windows.Forms.CheckBox
        Me.PHILHEALTHIDNOColTextBox = New System.Windows.Forms.TextBox
        Me.SSSIDNOCheckBox = New System.Windows.Forms.CheckBox
        Me.SSSIDNOColTextBox = New System.Windows.Forms.TextBox
        Me.BeneficiaryColTextBox = New System.Windows.Forms.TextBox
        Me.BeneficiaryCheckBox = New System.Windows.Forms.CheckBox
        Me.DateClosedColTextBox = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.BusinessColTextBox = New System.Windows.Forms.TextBox
        Me.BusinessCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label143 = New System.Windows.Forms.Label
        Me.UpdExcelClientNameColTextBox = New System.Windows.Forms.TextBox
        Me.Label144 = New System.Windows.Forms.Label
        Me.UpdExcelClientCodeColTextBox = New System.Windows.Forms.TextBox
        Me.ExtractNameCheckBox = New System.Windows.Forms.CheckBox
        Me.CountryDefCheckBox = New System.Windows.Forms.CheckBox
        Me.ExtractCityAlsoCheckBox = New System.Windows.Forms.CheckBox
        Me.PasswordCheckBox = New System.Windows.Forms.CheckBox
        Me.TINIDNoCheckBox = New System.Windows.Forms.CheckBox
        Me.TINIDNoColTextBox = New System.Windows.Forms.TextBox
        Me.OccupationColTextBox = New System.Windows.Forms.TextBox
        Me.OccupationCheckBox = New System.Windows.Forms.CheckBox
        Me.UseFullNameFindClientCheckBox = New System.Windows.Forms.CheckBox
        Me.NewAccountNosColTextBox = New System.Windows.Forms.TextBox
        Me.NewAccountNumberCheckBox = New System.Windows.Forms.CheckBox
        Me.UpdateMemNameCheckBox = New System.Windows.Forms.CheckBox
        Me.SelectAllFieldsCheckBox = New System.Windows.Forms.CheckBox
        Me.ClientRankValuesComboBox = New System.Windows.Forms.ComboBox
        Me.ClientRankComboBox = New System.Windows.Forms.ComboBox
        Me.RankBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientRanksDataSet = New ClientRanksDataSet
        Me.ClientBranchValuesComboBox = New System.Windows.Forms.ComboBox
        Me.ClientBranchComboBox = New System.Windows.Forms.ComboBox
        Me.Client_branchBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientBranchesDataSet = New ClientBranchesDataSet
        Me.SetupClientRankButton = New System.Windows.Forms.Button
        Me.ClientRanksColTextBox = New System.Windows.Forms.TextBox
        Me.ClientRankCheckBox = New System.Windows.Forms.CheckBox
        Me.SetupClientBranchButton = New System.Windows.Forms.Button
        Me.ClientBranchColTextBox = New System.Windows.Forms.TextBox
        Me.ClientBranchCheckBox = New System.Windows.Forms.CheckBox
        Me.DMYESValueTextBox = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.DamayanMemberColTextBox = New System.Windows.Forms.TextBox
        Me.DamayanMemberCheckBox = New System.Windows.Forms.CheckBox
        Me.CivilStatusValuesComboBox = New System.Windows.Forms.ComboBox
        Me.CivilStatusComboBox = New System.Windows.Forms.ComboBox
        Me.Civil_statusBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CivilStatusDataSet = New CivilStatusDataSet
        Me.GenderValuesComboBox = New System.Windows.Forms.ComboBox
        Me.GenderComboBox = New System.Windows.Forms.ComboBox
        Me.GenderBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GendersDataSet = New GendersDataSet
        Me.ClientClusterValuesComboBox = New System.Windows.Forms.ComboBox
        Me.ClientClusterComboBox = New System.Windows.Forms.ComboBox
        Me.ClusterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientClustersDataSet = New ClientClustersDataSet
        Me.ClientGroupValuesComboBox = New System.Windows.Forms.ComboBox
        Me.ClientGroupsComboBox = New System.Windows.Forms.ComboBox
        Me.Group_areaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientGroupsDataSet = New ClientGroupsDataSet
        Me.ClientTypesValuesComboBox = New System.Windows.Forms.ComboBox
        Me.ClientTypesComboBox = New System.Windows.Forms.ComboBox
        Me.Client_typeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientTypesDataSet = New ClientTypesDataSet
        Me.CategoryValuesComboBox = New System.Windows.Forms.ComboBox
        Me.CategoryComboBox = New System.Windows.Forms.ComboBox
        Me.Client_categoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CategoryDataSet = New CategoryDataSet
        Me.ATMNoCheckBox = New System.Windows.Forms.CheckBox
        Me.EmailAddCheckBox = New System.Windows.Forms.CheckBox
        Me.MobileNoCheckBox = New System.Windows.Forms.CheckBox
        Me.TelNoCheckBox = New System.Windows.Forms.CheckBox
        Me.AddressCheckBox = New System.Windows.Forms.CheckBox
        Me.CloseAccountCheckBox = New System.Windows.Forms.CheckBox
        Me.CivilStatusCheckBox = New System.Windows.Forms.CheckBox
        Me.GenderCheckBox = New System.Windows.Forms.CheckBox
        Me.BirthdayCheckBox = New System.Windows.Forms.CheckBox
        Me.EmpNumberCheckBox = New System.Windows.Forms.CheckBox
        Me.DateMembershipCheckBox = New System.Windows.Forms.CheckBox
        Me.ClientClusterCheckBox = New System.Windows.Forms.CheckBox
        Me.ClientGroupCheckBox = New System.Windows.Forms.CheckBox
        Me.ClientTypeCheckBox = New System.Windows.Forms.CheckBox
        Me.ClientCategoryCheckBox = New System.Windows.Forms.CheckBox
        Me.MiddleNameCheckBox = New System.Windows.Forms.CheckBox
        Me.FirstNameCheckBox = New System.Windows.Forms.CheckBox
        Me.LastNameCheckBox = New System.Windows.Forms.CheckBox
        Me.CloseAcctValueTextBox = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.SetupCivilStatusButton = New System.Windows.Forms.Button
        Me.SetupGenderButton = New System.Windows.Forms.Button
        Me.SetupClusterButton = New System.Windows.Forms.Button
        Me.SetupClientGroupButton = New System.Windows.Forms.Button
        Me.SetupClientTypesValuesButton = New System.Windows.Forms.Button
        Me.SetupCatValuesButton = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.ZipCodeColTextBox = New System.Windows.Forms.TextBox
        Me.CountryColTextBox = New System.Windows.Forms.TextBox
        Me.CityColTextBox = New System.Windows.Forms.TextBox
        Me.TownColTextBox = New System.Windows.Forms.TextBox
        Me.StreetColTextBox = New System.Windows.Forms.TextBox
        Me.DateMemColTextBox = New System.Windows.Forms.TextBox
        Me.ATMNumberColTextBox = New System.Windows.Forms.TextBox
        Me.EmailAddressColTextBox = New System.Windows.Forms.TextBox
        Me.MobileNoColTextBox = New System.Windows.Forms.TextBox
        Me.TelNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.CivilStatusColTextBox = New System.Windows.Forms.TextBox
        Me.GenderColTextBox = New System.Windows.Forms.TextBox
        Me.BirthdayColTextBox = New System.Windows.Forms.TextBox
        Me.EmpNumColTextBox = New System.Windows.Forms.TextBox
        Me.ClientClusterColTextBox = New System.Windows.Forms.TextBox
        Me.ClientGrpColTextBox = New System.Windows.Forms.TextBox
        Me.ClientTypeColTextBox = New System.Windows.Forms.TextBox
        Me.ClientCategColTextBox = New System.Windows.Forms.TextBox
        Me.CloseAcctColTextBox = New System.Windows.Forms.TextBox
        Me.MidNameColTextBox = New System.Windows.Forms.TextBox
        Me.FirstNameColTextBox = New System.Windows.Forms.TextBox
        Me.LastNameColTextBox = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UpdateExcelWCodesButton = New System.Windows.Forms.Button
        Me.TotalRecClientsLabel = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.TotalRecAddedLabel = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.TotalRecUpdatedLabel = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.ImportClientsInfoButton = New System.Windows.Forms.Button
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.SJCImportComakersButton = New System.Windows.Forms.Button
        Me.SJCImportAmortButton = New System.Windows.Forms.Button
        Me.txtColValueRestLoan = New System.Windows.Forms.TextBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.txtColRestLoan = New System.Windows.Forms.TextBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.UpdateRetructuredLoansButton = New System.Windows.Forms.Button
        Me.txtColRLUpdDateGranted = New System.Windows.Forms.TextBox
        Me.txtColRLUpdLoanAcct = New System.Windows.Forms.TextBox
        Me.txtColRLUpdMemCode = New System.Windows.Forms.TextBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.IntAmountColTextBox = New System.Windows.Forms.TextBox
        Me.LoanRefDocNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.TotalLoanAmtColTextBox = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.ValueDimNoTextBox = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.ValueDimYesTextBox = New System.Windows.Forms.TextBox
        Me.LoanTypesValuesComboBox = New System.Windows.Forms.ComboBox
        Me.LoanTypesComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource5 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label41 = New System.Windows.Forms.Label
        Me.LoanDocTypeComboBox = New System.Windows.Forms.ComboBox
        Me.Doc_typeBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.LoanDocTypeDataSet = New LoanDocTypeDataSet
        Me.Label39 = New System.Windows.Forms.Label
        Me.InterestBalanceColTextBox = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.PrincipalBalanceColTextBox = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.SetInterestTypeComboBox = New System.Windows.Forms.ComboBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.SetCompMethodComboBox = New System.Windows.Forms.ComboBox
        Me.CompMethodColTextBox = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.SetupIntTermsButton = New System.Windows.Forms.Button
        Me.IntTermColTextBox = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.SetIntTermComboBox = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.ServiceFeeAmortColTextBox = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.IntAmortAmtColTextBox = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.PrincipalAmortAmtColTextBox = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.SetMOPComboBox = New System.Windows.Forms.ComboBox
        Me.ModepaymentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ModePaymentDataSet = New ModePaymentDataSet
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.UseTransDateColCheckBox = New System.Windows.Forms.CheckBox
        Me.TransDateColTextBox = New System.Windows.Forms.TextBox
        Me.StartingLoanAppDocNoComboBox = New System.Windows.Forms.ComboBox
        Me.Doc_numBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.LoanDocNumDataSet = New LoanDocNumDataSet
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.TransDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label43 = New System.Windows.Forms.Label
        Me.SetLoanTypeComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.SetLoanChargesTypeOnlyButton = New System.Windows.Forms.Button
        Me.UpdateLoanAcctNoButton = New System.Windows.Forms.Button
        Me.LoanAppTotalRecsLabel = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.LoanAppRecsAddedLabel = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.ImportLoanDetailsButton = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.SetTermsTypeComboBox = New System.Windows.Forms.ComboBox
        Me.ServiceFeeAmountColTextBox = New System.Windows.Forms.TextBox
        Me.ServiceFeeRateColTextBox = New System.Windows.Forms.TextBox
        Me.MaturityDateColTextBox = New System.Windows.Forms.TextBox
        Me.FirstPayDateColTextBox = New System.Windows.Forms.TextBox
        Me.DateGrantedColTextBox = New System.Windows.Forms.TextBox
        Me.SetupMOPTypesButton = New System.Windows.Forms.Button
        Me.MOPColTextBox = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.IntRateColTextBox = New System.Windows.Forms.TextBox
        Me.SetupTermsTypeButton = New System.Windows.Forms.Button
        Me.TermsValueColTextBox = New System.Windows.Forms.TextBox
        Me.TermsTypeColTextBox = New System.Windows.Forms.TextBox
        Me.SetupLoanTypesButton = New System.Windows.Forms.Button
        Me.LoanTypeColTextBox = New System.Windows.Forms.TextBox
        Me.LoanAmountColTextBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.AmortDataGridView = New System.Windows.Forms.DataGridView
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.IAInterestColTextBox = New System.Windows.Forms.TextBox
        Me.IAPrincipalColTextBox = New System.Windows.Forms.TextBox
        Me.IAPayDateColTextBox = New System.Windows.Forms.TextBox
        Me.IADateGrantedColTextBox = New System.Windows.Forms.TextBox
        Me.IALoanAcctColTextBox = New System.Windows.Forms.TextBox
        Me.IAMemCodeColTextBox = New System.Windows.Forms.TextBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.SelModePayComboBox = New System.Windows.Forms.ComboBox
        Me.PayrollCheckBox = New System.Windows.Forms.CheckBox
        Me.AddOnIntCheckBox = New System.Windows.Forms.CheckBox
        Me.DiminishingCheckBox = New System.Windows.Forms.CheckBox
        Me.InterestAmtTextBox = New System.Windows.Forms.TextBox
        Me.PrincipalAmtTextBox = New System.Windows.Forms.TextBox
        Me.AmortAmtTextBox = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.LoanTextBox = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.IntRateUnitLabel = New System.Windows.Forms.Label
        Me.LoanTermLabel = New System.Windows.Forms.Label
        Me.MaturityDateTextBox = New System.Windows.Forms.TextBox
        Me.FirstPayDateTextBox = New System.Windows.Forms.TextBox
        Me.DateGrantedTextBox = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.InterestRateTextBox = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.LoanTermTextBox = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.LoanAmtTextBox = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ShowGridCheckBox = New System.Windows.Forms.CheckBox
        Me.UpdateMaturityDateOnlyButton = New System.Windows.Forms.Button
        Me.ImportAmortExcelButton = New System.Windows.Forms.Button
        Me.ChangeDateOnlyButton = New System.Windows.Forms.Button
        Me.TotalRecsLabel = New System.Windows.Forms.Label
        Me.ProcStatusLabel = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.RecProcsLabel = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.CreateAmortizationButton = New System.Windows.Forms.Button
        Me.TotalAmortTextBox = New System.Windows.Forms.TextBox
        Me.TotalPrincipalTextBox = New System.Windows.Forms.TextBox
        Me.TotalInterestTextBox = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Label147 = New System.Windows.Forms.Label
        Me.ImportGLBEGJVButton = New System.Windows.Forms.Button
        Me.GLBegCreditColTextBox = New System.Windows.Forms.TextBox
        Me.GLBegDebitColTextBox = New System.Windows.Forms.TextBox
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.GLBegAcctCodeColTextBox = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.ImportCHOAButton = New System.Windows.Forms.Button
        Me.CHOANatureColTextBox = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.CHOAAcctTitleColTextBox = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.CHOAAcctCodeColTextBox = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.CHOAGLIDNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GL3DataGridView = New System.Windows.Forms.DataGridView
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label150 = New System.Windows.Forms.Label
        Me.RefreshGL3Button = New System.Windows.Forms.Button
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.SetCorrectLoanRefNoBalButton = New System.Windows.Forms.Button
        Me.Label152 = New System.Windows.Forms.Label
        Me.CorrectLoanRefNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.OrigLoanRefNoColTextBox = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.ImportByLoanIDButton = New System.Windows.Forms.Button
        Me.Label111 = New System.Windows.Forms.Label
        Me.InterestBalColTextBox = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.LoanBalColTextBox = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.LoanApplicationIDTextBox = New System.Windows.Forms.TextBox
        Me.ClearLoanIntBalsButton = New System.Windows.Forms.Button
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.LIBLoanAcctComboBox = New System.Windows.Forms.ComboBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.LIBDateGrantedDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.LIBImportLoanIntBalancesButton = New System.Windows.Forms.Button
        Me.LIBIntRecvColTextBox = New System.Windows.Forms.TextBox
        Me.LIBLoanAcctColTextBox = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TrandetDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idclient = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idgl4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.idtrandet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrandetBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransNoAcctRefsDataSet = New TransNoAcctRefsDataSet
        Me.SelSLAcctComboBox = New System.Windows.Forms.ComboBox
        Me.Gl4BindingSource7 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SLAccountsDataSet = New SLAccountsDataSet
        Me.TotRecLabel = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.CreateAccRefsButton = New System.Windows.Forms.Button
        Me.ReadTxnNoAccRefsButton = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.Gl4BindingSource6 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProcAllStatusLabel = New System.Windows.Forms.Label
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Gl4TableAdapter = New CitrusExcelTransactionImporter.AccountsDataSetTableAdapters.gl4TableAdapter
        Me.MemberLookupDataSet = New MemberLookupDataSet
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientTableAdapter = New CitrusExcelTransactionImporter.MemberLookupDataSetTableAdapters.clientTableAdapter
        Me.ProjectTableAdapter = New CitrusExcelTransactionImporter.ProjectsDataSetTableAdapters.projectTableAdapter
        Me.UserLookupDataSet = New UserLookupDataSet
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UsersTableAdapter = New CitrusExcelTransactionImporter.UserLookupDataSetTableAdapters.usersTableAdapter
        Me.Doc_typeTableAdapter = New CitrusExcelTransactionImporter.DocTypesDataSetTableAdapters.doc_typeTableAdapter
        Me.Doc_numTableAdapter = New CitrusExcelTransactionImporter.DocNumDataSetTableAdapters.doc_numTableAdapter
        Me.CollectorTableAdapter = New CitrusExcelTransactionImporter.CollectorsDataSetTableAdapters.collectorTableAdapter
        Me.TranTableAdapter = New CitrusExcelTransactionImporter.TransDataSetTableAdapters.tranTableAdapter
        Me.TrandetTableAdapter = New CitrusExcelTransactionImporter.TransDetDataSetTableAdapters.trandetTableAdapter
        Me.Gl4TableAdapter1 = New CitrusExcelTransactionImporter.SavingsAccountsDataSetTableAdapters.gl4TableAdapter
        Me.Gl4TableAdapter2 = New CitrusExcelTransactionImporter.LoanAccountsDataSetTableAdapters.gl4TableAdapter
        Me.AcctRegsDataSet = New AcctRegsDataSet
        Me.Account_registerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Account_registerTableAdapter = New CitrusExcelTransactionImporter.AcctRegsDataSetTableAdapters.account_registerTableAdapter
        Me.TableAdapterManager2 = New CitrusExcelTransactionImporter.AcctRegsDataSetTableAdapters.TableAdapterManager
        Me.LoanRefNoDataSet = New LoanRefNoDataSet
        Me.LoanBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LoanTableAdapter = New CitrusExcelTransactionImporter.LoanRefNoDataSetTableAdapters.loanTableAdapter
        Me.TableAdapterManager3 = New CitrusExcelTransactionImporter.LoanRefNoDataSetTableAdapters.TableAdapterManager
        Me.ExcelDataTableAdapter = New CitrusExcelTransactionImporter.DataImportsDataSetTableAdapters.ExcelDataTableAdapter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckSLAccountsButton = New System.Windows.Forms.Button
        Me.AddNewMembersButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.ProcessSaveCitrusButton = New System.Windows.Forms.Button
        Me.SaveSettingsButton = New System.Windows.Forms.Button
        Me.ImportExcelButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ExcelPostedTableAdapter = New CitrusExcelTransactionImporter.ExcelPostedDataSetTableAdapters.ExcelPostedTableAdapter
        Me.Gl4TableAdapter3 = New CitrusExcelTransactionImporter.BankAccountsDataSetTableAdapters.gl4TableAdapter
        Me.TableAdapterManager4 = New CitrusExcelTransactionImporter.BankAccountsDataSetTableAdapters.TableAdapterManager
        Me.Client_categoryTableAdapter = New CitrusExcelTransactionImporter.CategoryDataSetTableAdapters.client_categoryTableAdapter
        Me.TableAdapterManager = New CitrusExcelTransactionImporter.CategoryDataSetTableAdapters.TableAdapterManager
        Me.Client_typeTableAdapter = New CitrusExcelTransactionImporter.ClientTypesDataSetTableAdapters.client_typeTableAdapter
        Me.TableAdapterManager1 = New CitrusExcelTransactionImporter.ClientTypesDataSetTableAdapters.TableAdapterManager
        Me.Group_areaTableAdapter = New CitrusExcelTransactionImporter.ClientGroupsDataSetTableAdapters.group_areaTableAdapter
        Me.TableAdapterManager5 = New CitrusExcelTransactionImporter.ClientGroupsDataSetTableAdapters.TableAdapterManager
        Me.ClusterTableAdapter = New CitrusExcelTransactionImporter.ClientClustersDataSetTableAdapters.clusterTableAdapter
        Me.TableAdapterManager6 = New CitrusExcelTransactionImporter.ClientClustersDataSetTableAdapters.TableAdapterManager
        Me.Client_branchTableAdapter = New CitrusExcelTransactionImporter.ClientBranchesDataSetTableAdapters.client_branchTableAdapter
        Me.TableAdapterManager7 = New CitrusExcelTransactionImporter.ClientBranchesDataSetTableAdapters.TableAdapterManager
        Me.RankTableAdapter = New CitrusExcelTransactionImporter.ClientRanksDataSetTableAdapters.rankTableAdapter
        Me.TableAdapterManager8 = New CitrusExcelTransactionImporter.ClientRanksDataSetTableAdapters.TableAdapterManager
        Me.GenderTableAdapter = New CitrusExcelTransactionImporter.GendersDataSetTableAdapters.genderTableAdapter
        Me.TableAdapterManager9 = New CitrusExcelTransactionImporter.GendersDataSetTableAdapters.TableAdapterManager
        Me.Civil_statusTableAdapter = New CitrusExcelTransactionImporter.CivilStatusDataSetTableAdapters.civil_statusTableAdapter
        Me.TableAdapterManager10 = New CitrusExcelTransactionImporter.CivilStatusDataSetTableAdapters.TableAdapterManager
        Me.Doc_typeTableAdapter1 = New CitrusExcelTransactionImporter.LoanDocTypeDataSetTableAdapters.doc_typeTableAdapter
        Me.TableAdapterManager11 = New CitrusExcelTransactionImporter.LoanDocTypeDataSetTableAdapters.TableAdapterManager
        Me.Doc_numTableAdapter1 = New CitrusExcelTransactionImporter.LoanDocNumDataSetTableAdapters.doc_numTableAdapter1
        Me.TableAdapterManager12 = New CitrusExcelTransactionImporter.LoanDocNumDataSetTableAdapters.TableAdapterManager
        Me.ModepaymentTableAdapter = New CitrusExcelTransactionImporter.ModePaymentDataSetTableAdapters.modepaymentTableAdapter
        Me.TableAdapterManager13 = New CitrusExcelTransactionImporter.ModePaymentDataSetTableAdapters.TableAdapterManager
        Me.LoansDataSet = New LoansDataSet
        Me.LoanBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.LoanTableAdapter1 = New CitrusExcelTransactionImporter.LoansDataSetTableAdapters.loanTableAdapter
        Me.TableAdapterManager14 = New CitrusExcelTransactionImporter.LoansDataSetTableAdapters.TableAdapterManager
        Me.AmortDataSet = New AmortDataSet
        Me.AmortBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AmortTableAdapter = New CitrusExcelTransactionImporter.AmortDataSetTableAdapters.amortTableAdapter
        Me.LoanAccountsTableAdapter = New CitrusExcelTransactionImporter.LoansDataSetTableAdapters.loanTableAdapter
        Me.SDAccountsTableAdapter = New CitrusExcelTransactionImporter.SDAccountsDataSetTableAdapters.SDAccountsTableAdapter
        Me.TableAdapterManager15 = New CitrusExcelTransactionImporter.SDAccountsDataSetTableAdapters.TableAdapterManager
        Me.LoanAppDataSet = New LoanAppDataSet
        Me.LoanAppBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LoanAppTableAdapter = New CitrusExcelTransactionImporter.LoanAppDataSetTableAdapters.loanTableAdapter
        Me.TableAdapterManager16 = New CitrusExcelTransactionImporter.LoanAppDataSetTableAdapters.TableAdapterManager
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TableAdapterManager17 = New CitrusExcelTransactionImporter.SavingsAccountsDataSetTableAdapters.TableAdapterManager
        Me.TableAdapterManager18 = New CitrusExcelTransactionImporter.LoanAccountsDataSetTableAdapters.TableAdapterManager
        Me.TrandetTableAdapter1 = New CitrusExcelTransactionImporter.TransNoAcctRefsDataSetTableAdapters.trandetTableAdapter
        Me.TableAdapterManager19 = New CitrusExcelTransactionImporter.TransNoAcctRefsDataSetTableAdapters.TableAdapterManager
        Me.TranDetAccountDataSet = New TranDetAccountDataSet
        Me.Trandet_accountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Trandet_accountTableAdapter = New CitrusExcelTransactionImporter.TranDetAccountDataSetTableAdapters.trandet_accountTableAdapter
        Me.TableAdapterManager20 = New CitrusExcelTransactionImporter.TranDetAccountDataSetTableAdapters.TableAdapterManager
        Me.Gl4TableAdapter4 = New CitrusExcelTransactionImporter.SLAccountsDataSetTableAdapters.gl4TableAdapter
        Me.AccountLookUpDataSet = New AccountLookUpDataSet
        Me.AccountLookUpBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AccountLookupTableAdapter = New CitrusExcelTransactionImporter.AccountLookUpDataSetTableAdapters.gl4TableAdapter
        Me.StatusStrip.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Gl4BindingSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankAccountsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gl4BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanAccountsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gl4BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SavingsAccountsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gl4BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.CollectorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CollectorsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Doc_numBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocNumDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Doc_typeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocTypesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.ImportDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExcelDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataImportsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.MembersDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExcelPostedBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExcelPostedDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.TransDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TranBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransDetDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrandetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransDetDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.SalDedAcctsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SDContextMenuStrip.SuspendLayout()
        CType(Me.SDAccountsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SDAccountsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.RankBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientRanksDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Client_branchBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBranchesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Civil_statusBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CivilStatusDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GendersDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClusterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientClustersDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group_areaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientGroupsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Client_typeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientTypesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Client_categoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Gl4BindingSource5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Doc_typeBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanDocTypeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModepaymentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModePaymentDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Doc_numBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanDocNumDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gl4BindingSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.AmortDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.GL3DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.TrandetDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrandetBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransNoAcctRefsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gl4BindingSource7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLAccountsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gl4BindingSource6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemberLookupDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserLookupDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcctRegsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Account_registerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanRefNoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoansDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmortDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmortBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanAppDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanAppBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TranDetAccountDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trandet_accountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookUpDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountLookUpBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AppStatusLabel, Me.AppProgressBar, Me.CopyrightToolStripStatusLabel, Me.AppActivationToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 659)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1064, 24)
        Me.StatusStrip.TabIndex = 2
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'AppStatusLabel
        '
        Me.AppStatusLabel.Name = "AppStatusLabel"
        Me.AppStatusLabel.Size = New System.Drawing.Size(734, 19)
        Me.AppStatusLabel.Spring = True
        Me.AppStatusLabel.Text = "Ready"
        Me.AppStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AppProgressBar
        '
        Me.AppProgressBar.Name = "AppProgressBar"
        Me.AppProgressBar.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.AppProgressBar.Size = New System.Drawing.Size(160, 18)
        Me.AppProgressBar.Visible = False
        '
        'CopyrightToolStripStatusLabel
        '
        Me.CopyrightToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.CopyrightToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.CopyrightToolStripStatusLabel.IsLink = True
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
        Call Me.InitializeComponentPart7()
        Call Me.InitializeComponentPart8()
    End Sub

End Class
