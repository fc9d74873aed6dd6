Imports MySql.Data.MySqlClient
Imports System.Data.SqlServerCe
Imports Microsoft.Office.Interop
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each dataset, binding source, table adapter and TableAdapterManager group here is a set of
    ''' typed ADO.NET designer components. The adapter moves rows between the database and its table
    ''' in the typed dataset. The binding source exposes that table to bound controls. The manager
    ''' coordinates saving changes across that dataset's adapters.
    ''' </summary>
    Friend WithEvents ClientGroupsDataSet As ClientGroupsDataSet
    Friend WithEvents Group_areaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Group_areaTableAdapter As ClientGroupsDataSetTableAdapters.group_areaTableAdapter
    ''' <summary>
    ''' The number suffixes on the six managers (5 to 10) do not make them interchangeable. Each is
    ''' a distinct type from its own dataset's TableAdapters namespace, so a manager can only
    ''' coordinate adapters of that dataset.
    ''' </summary>
    Friend WithEvents TableAdapterManager5 As ClientGroupsDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ClientClustersDataSet As ClientClustersDataSet
    ''' <summary>
    ''' BindingSource Position and Current track the selected row. Moving the position changes what
    ''' every control bound to the same source shows.
    ''' </summary>
    Friend WithEvents ClusterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClusterTableAdapter As ClientClustersDataSetTableAdapters.clusterTableAdapter
    Friend WithEvents TableAdapterManager6 As ClientClustersDataSetTableAdapters.TableAdapterManager
    ''' <summary>
    ''' A button's Click reaches code through a Handles clause on this WithEvents field or through
    ''' AddHandler. Assigning a new instance to a WithEvents field moves its Handles hookups to the
    ''' new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents SetupClientBranchButton As System.Windows.Forms.Button
    Friend WithEvents ClientBranchColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClientBranchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClientRanksColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClientRankCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' When a ComboBox has no selection, SelectedIndex is -1 and SelectedItem is Nothing. Any code
    ''' reading these boxes has to allow for that case before using the value.
    ''' </summary>
    Friend WithEvents ClientRankValuesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientRankComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientBranchValuesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ClientBranchComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetupClientRankButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a user click does. Assigning this
    ''' box programmatically therefore runs any handler attached to it.
    ''' </summary>
    Friend WithEvents SelectAllFieldsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClientBranchesDataSet As ClientBranchesDataSet
    Friend WithEvents Client_branchBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Client_branchTableAdapter As ClientBranchesDataSetTableAdapters.client_branchTableAdapter
    Friend WithEvents TableAdapterManager7 As ClientBranchesDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ClientRanksDataSet As ClientRanksDataSet
    Friend WithEvents RankBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RankTableAdapter As ClientRanksDataSetTableAdapters.rankTableAdapter
    Friend WithEvents TableAdapterManager8 As ClientRanksDataSetTableAdapters.TableAdapterManager
    ''' <summary>
    ''' Like the other typed datasets, this one holds a local copy of its table. Edits made through
    ''' bound controls stay in memory until an adapter or manager sends them back to the database.
    ''' </summary>
    Friend WithEvents GendersDataSet As GendersDataSet
    Friend WithEvents GenderBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GenderTableAdapter As GendersDataSetTableAdapters.genderTableAdapter
    Friend WithEvents TableAdapterManager9 As GendersDataSetTableAdapters.TableAdapterManager
    Friend WithEvents CivilStatusDataSet As CivilStatusDataSet
    Friend WithEvents Civil_statusBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Civil_statusTableAdapter As CivilStatusDataSetTableAdapters.civil_statusTableAdapter
    Friend WithEvents TableAdapterManager10 As CivilStatusDataSetTableAdapters.TableAdapterManager
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents SelRVFAcctComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UpdateMemNameCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The controls placed on this page are its children, so removing or hiding the page takes them
    ''' out of view with it.
    ''' </summary>
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents SetupLoanTypesButton As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox.Text returns an empty string rather than Nothing when cleared. Values typed into
    ''' these column boxes need their own empty or format check before being converted or used.
    ''' </summary>
    Friend WithEvents LoanTypeColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LoanAmountColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TermsTypeColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SetupTermsTypeButton As System.Windows.Forms.Button
    Friend WithEvents TermsValueColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents IntRateColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SetupMOPTypesButton As System.Windows.Forms.Button
    Friend WithEvents MOPColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstPayDateColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateGrantedColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaturityDateColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceFeeAmountColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceFeeRateColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Once a ComboBox has a DataSource, its Items collection cannot be changed directly; changing
    ''' it throws ArgumentException. Items must be added either before binding or through the bound
    ''' source.
    ''' </summary>
    Friend WithEvents SetTermsTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These count labels are WinForms controls and must be updated on the UI thread. Setting Text
    ''' from a worker thread raises a cross-thread InvalidOperationException under the debugger.
    ''' </summary>
    Friend WithEvents LoanAppTotalRecsLabel As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LoanAppRecsAddedLabel As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ImportLoanDetailsButton As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' AccountLookupTableAdapter below is the adapter paired with this binding source in the
    ''' account lookup group.
    ''' </summary>
    Friend WithEvents AccountLookUpBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This is yet another gl4TableAdapter class, the one bound to AccountLookUpDataSet.
    ''' </summary>
    Friend WithEvents AccountLookupTableAdapter As AccountLookUpDataSetTableAdapters.gl4TableAdapter
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents IBLMemberNameColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IBLAccountNameColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents SJC_CheckGLAccountsButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListBox stores its Items as Objects and displays each through ToString. With no items or
    ''' no selection, SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents GLNotFoundListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents CorrectLoanRefNoColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents OrigLoanRefNoColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents SetCorrectLoanRefNoBalButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Each checkbox and column text box pair here is two independent controls. The checkbox's
    ''' Checked state does not by itself enable, clear or validate its text box.
    ''' </summary>
    Friend WithEvents PHILHEALTHIDNOCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PHILHEALTHIDNOColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SSSIDNOCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SSSIDNOColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents BeneRelationColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents SJCImportComakersButton As System.Windows.Forms.Button
    Friend WithEvents SJCImportAmortButton As System.Windows.Forms.Button
    Friend WithEvents PasswordColTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ImportBillingListCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents IBLSelectMemberButton As System.Windows.Forms.Button
    Friend WithEvents IBLDebitAccountNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents IBLDebitMemberNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IBLDebitAccountNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents IBLDebitAccountCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents IBLSelectAccountButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A Label's Text is a String, so an ID kept here has to be parsed back before it can be used
    ''' as a number. An empty label parses to nothing usable.
    ''' </summary>
    Friend WithEvents SelectedMemberIDLabel As System.Windows.Forms.Label
    Friend WithEvents SelectedAccountIDLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered DataGridViewTextBoxColumn fields are separate column objects. Several share a
    ''' numbering pattern but belong to different grids, so one cannot be moved between grids by
    ''' name alone.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' TxnDate, DocNum and RefNumber are column objects like the numbered ones. A
    ''' DataGridViewColumn can belong to only one grid at a time, so adding it to a second grid's
    ''' Columns collection throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents TxnDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RefNumber As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These flags are per form instance, not Shared. Each new MainForm starts with them False.
    ''' </summary>
    Private mbFormLoading As Boolean
    Private mbProcessing As Boolean
    Private mbCancel As Boolean
    ''' <summary>
    ''' This starts at 0. VB checks Integer overflow by default, so counting past Integer.MaxValue
    ''' (2,147,483,647) throws OverflowException instead of wrapping.
    ''' </summary>
    Private mnCntNotFound As Integer
    ''' <summary>
    ''' This starts as Nothing, so any use must come after it has been assigned. As an IDisposable
    ''' connection, it has to be closed and disposed by whatever code opens it.
    ''' </summary>
    Private SDCN As SQLiteConnection
    ''' <summary>
    ''' This Boolean starts False for each instance and is separate from mbProcessing. Setting one
    ''' does not change the other, so any code that uses both has to set and clear each itself.
    ''' </summary>
    Private mbProcessAllMode As Boolean
    ''' <summary>
    ''' Because this flag is independent of mbCancel, setting either one leaves the other unchanged.
    ''' </summary>
    Private mbStopProcessAllMode As Boolean

End Class
