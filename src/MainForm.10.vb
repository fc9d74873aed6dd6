Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel      ' add .net (Microsoft Excel 14.0 Object Library) reference in project references
Imports System.ComponentModel
Imports CitrusExcelTransactionImporter.MainModule
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    Private Sub ImportClientsInfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportClientsInfoButton.Click
        Dim lsSQL As String
        Dim conn As MySqlConnection
        Dim cmdFindClient As MySqlCommand
        Dim cmdInsert As MySqlCommand
        Dim cmdUpdate As MySqlCommand
        Dim cmdInsertBene As MySqlCommand
        Dim liSearchPos As Integer
        Dim lsCityPos As String

        Dim lsLastName As String
        Dim lsFirstName As String
        Dim lsMidName As String
        Dim lsTempName As String
        Dim lsCompleteName As String


        Dim temp As String
        Dim temprow As Integer
        Dim totrows As Integer
        Dim ExcelApp As excel.Application
        Dim ExcelWB As excel.Workbook
        Dim ExcelWS As excel.Worksheet
        Dim lsClientCode As String
        Dim lsClientName As String
        Dim lddate As Date

        Dim lsEmpNo As String
        Dim lbMarkRed As Boolean
        Dim liTotalRecs As Integer
        Dim liTotalAdded As Integer
        Dim liTotalUpdatedCtr As Integer

        Dim liProject As Integer
        Dim iComboPosition As Integer
        Dim iExcelValues As Integer
        Dim liClientId As Integer
        Dim liIdClient As Integer
        Dim lsClientGroup As String
        Dim myWtClientRow As MemberLookupDataSet.clientRow

        Dim lsBeneficiaries As String
        Dim liCtr As Integer
        Dim lsBeneficiaryName As String
        Dim lsBeneficiaryRelation As String

        If NewAccountNumberCheckBox.Checked Then
            liCtr = MsgBox("This will change the Account Numbers of Clients!" & vbCrLf & "Are you sure you want to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
            If liCtr <> MsgBoxResult.Yes Then Exit Sub
            If Trim(NewAccountNosColTextBox.Text) = "" Then
                MsgBox("Please enter New Account Numbers column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            sbUpdateAccountNumbers()
            Exit Sub
        End If

        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(MemberCodeTextBox.Text) = "" Then
            MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberCodeTextBox.Focus()
            Exit Sub
        End If

        If Trim(MemberNameTextBox.Text) = "" Then
            MsgBox("Please enter Member Name column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberNameTextBox.Focus()
            Exit Sub
        End If

        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If

        If Trim(StartDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Starting Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(StartDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Trim(EndDataRowTextBox.Text) = "" Then
            MsgBox("Please enter Ending Data Row Number from your Excel Sheet!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Ending Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If LastNameCheckBox.Checked Then
            If Trim(LastNameColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Last Name field!", MsgBoxStyle.Exclamation)
                LastNameColTextBox.Focus()
                Exit Sub
            End If
        End If

        If FirstNameCheckBox.Checked Then
            If Trim(FirstNameColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for First Name field!", MsgBoxStyle.Exclamation)
                FirstNameColTextBox.Focus()
                Exit Sub
            End If
        End If

        If MiddleNameCheckBox.Checked Then
            If Trim(MidNameColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Middle Name field!", MsgBoxStyle.Exclamation)
                MidNameColTextBox.Focus()
                Exit Sub
            End If
        End If

        If ClientCategoryCheckBox.Checked Then
            If Trim(ClientCategColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Client Category field!", MsgBoxStyle.Exclamation)
                ClientCategColTextBox.Focus()
                Exit Sub
            End If
            If CategoryValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Client Category field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If ClientTypeCheckBox.Checked Then
            If Trim(ClientTypeColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Client Types field!", MsgBoxStyle.Exclamation)
                ClientTypeColTextBox.Focus()
                Exit Sub
            End If
            If ClientTypesValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Client Types field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If ClientGroupCheckBox.Checked Then
            If Trim(ClientGrpColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Client Groups field!", MsgBoxStyle.Exclamation)
                ClientGrpColTextBox.Focus()
                Exit Sub
            End If
            If ClientGroupValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Client Groups field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If ClientClusterCheckBox.Checked Then
            If Trim(ClientClusterColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Client Clusters field!", MsgBoxStyle.Exclamation)
                ClientClusterColTextBox.Focus()
                Exit Sub
            End If
            If ClientClusterValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Client Clusters field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If ClientBranchCheckBox.Checked Then
            If Trim(ClientBranchColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Client Branches field!", MsgBoxStyle.Exclamation)
                ClientBranchColTextBox.Focus()
                Exit Sub
            End If
            If ClientBranchValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Client Branches field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If ClientRankCheckBox.Checked Then
            If Trim(ClientRanksColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Client Ranks field!", MsgBoxStyle.Exclamation)
                ClientRanksColTextBox.Focus()
                Exit Sub
            End If
            If ClientRankValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Client Ranks field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If OccupationCheckBox.Checked Then
            If Trim(OccupationColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Occupation field!", MsgBoxStyle.Exclamation)
                OccupationColTextBox.Focus()
                Exit Sub
            End If
        End If

        If BusinessCheckBox.Checked Then
            If Trim(BusinessColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Business Type field!", MsgBoxStyle.Exclamation)
                BusinessColTextBox.Focus()
                Exit Sub
            End If
        End If

        If DateMembershipCheckBox.Checked Then
            If Trim(DateMemColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Date of Membership field!", MsgBoxStyle.Exclamation)
                DateMemColTextBox.Focus()
                Exit Sub
            End If
        End If

        If EmpNumberCheckBox.Checked Then
            If Trim(EmpNumColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Employee Number field!", MsgBoxStyle.Exclamation)
                EmpNumColTextBox.Focus()
                Exit Sub
            End If
        End If

        If BirthdayCheckBox.Checked Then
            If Trim(BirthdayColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Birthday field!", MsgBoxStyle.Exclamation)
                BirthdayColTextBox.Focus()
                Exit Sub
            End If
        End If

        If GenderCheckBox.Checked Then
            If Trim(GenderColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Gender field!", MsgBoxStyle.Exclamation)
                GenderColTextBox.Focus()
                Exit Sub
            End If
            If GenderValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Gender field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If CivilStatusCheckBox.Checked Then
            If Trim(CivilStatusColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Civil Status field!", MsgBoxStyle.Exclamation)
                CivilStatusColTextBox.Focus()
                Exit Sub
            End If
            If CivilStatusValuesComboBox.Items.Count = 0 Then
                MsgBox("Please Setup Excel Values for Civil Status field!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If CloseAccountCheckBox.Checked Then
            If Trim(CloseAcctColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Closed Account field!", MsgBoxStyle.Exclamation)
                CloseAcctColTextBox.Focus()
                Exit Sub
            End If
            If Trim(CloseAcctValueTextBox.Text) = "" Then
                MsgBox("Please enter Excel Value as Closed Account!", MsgBoxStyle.Exclamation)
                CloseAcctValueTextBox.Focus()
                Exit Sub
            End If

            If Trim(DateClosedColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Date Closed field!", MsgBoxStyle.Exclamation)
                DateClosedColTextBox.Focus()
                Exit Sub
            End If

        End If

        If AddressCheckBox.Checked Then
            If Trim(StreetColTextBox.Text) = "" And Trim(TownColTextBox.Text) = "" And Trim(CityColTextBox.Text) = "" And Trim(CountryColTextBox.Text) = "" And Trim(ZipCodeColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Any Address fields!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If TelNoCheckBox.Checked Then
            If Trim(TelNoColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Telephone Number fields!", MsgBoxStyle.Exclamation)
                TelNoColTextBox.Focus()
                Exit Sub
            End If
        End If

        If MobileNoCheckBox.Checked Then
            If Trim(MobileNoColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Mobile Phone Number fields!", MsgBoxStyle.Exclamation)
                MobileNoColTextBox.Focus()
                Exit Sub
            End If
        End If

        If EmailAddCheckBox.Checked Then
            If Trim(EmailAddressColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Email Address fields!", MsgBoxStyle.Exclamation)
                EmailAddressColTextBox.Focus()
                Exit Sub
            End If
        End If

        If ATMNoCheckBox.Checked Then
            If Trim(ATMNumberColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for ATM Number fields!", MsgBoxStyle.Exclamation)
                ATMNumberColTextBox.Focus()
                Exit Sub
            End If
        End If

        If SSSIDNOCheckBox.Checked Then
            If Trim(SSSIDNOColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for SSS ID NO. fields!", MsgBoxStyle.Exclamation)
                SSSIDNOColTextBox.Focus()
                Exit Sub
            End If
        End If

        If PHILHEALTHIDNOCheckBox.Checked Then
            If Trim(PHILHEALTHIDNOColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for PHILHEALTH ID NO. fields!", MsgBoxStyle.Exclamation)
                PHILHEALTHIDNOColTextBox.Focus()
                Exit Sub
            End If
        End If

        If PasswordCheckBox.Checked Then
            If Trim(PasswordColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Password field!", MsgBoxStyle.Exclamation)
                PasswordColTextBox.Focus()
                Exit Sub
            End If
        End If

        If DamayanMemberCheckBox.Checked Then
            If Trim(DamayanMemberColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Damayan Member fields!", MsgBoxStyle.Exclamation)
                DamayanMemberColTextBox.Focus()
                Exit Sub
            End If
            If Trim(DMYESValueTextBox.Text) = "" Then
                MsgBox("Please enter Excel Value as Damayan Member!", MsgBoxStyle.Exclamation)
                DMYESValueTextBox.Focus()
                Exit Sub
            End If
        End If

        If BeneficiaryCheckBox.Checked Then
            If Trim(BeneficiaryColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Beneficiary Name fields!", MsgBoxStyle.Exclamation)
                BeneficiaryColTextBox.Focus()
                Exit Sub
            End If
            If Trim(BeneRelationColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Beneficiary Relation fields!", MsgBoxStyle.Exclamation)
                BeneRelationColTextBox.Focus()
                Exit Sub
            End If
        End If


        liCtr = MsgBox("You are now ready to Import your Excel Clients Data." & vbCrLf & "For best performance, please close Excel Application running." & _
                       vbCrLf & vbCrLf & "Continue Importing Excel Clients Data now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If liCtr = MsgBoxResult.No Then Exit Sub

        AppStatusLabel.Text = "Importing Clients..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True    ' Flag that we are Processing
        mbCancel = False       ' Flag that we are NOT cancelling
        CancelButton.Visible = True
        SaveSettingsButton.Enabled = False
        ImportExcelButton.Enabled = False
        AddNewMembersButton.Enabled = False
        ProcessSaveCitrusButton.Enabled = False
        CloseButton.Enabled = False
        ImportClientsInfoButton.Enabled = False
        My.Application.DoEvents()

        ExcelApp = New excel.ApplicationClass

        lsEmpNo = ""
        lsClientGroup = ""
        liSearchPos = 0
        lsBeneficiaries = ""
        lsBeneficiaryName = ""
        lsBeneficiaryRelation = ""
        lbMarkRed = False
        liProject = SelProjectComboBox.SelectedValue

        Try
            ExcelWB = ExcelApp.Workbooks.Open(ExcelFileTextBox.Text)
            ExcelWS = ExcelWB.Worksheets(WorksheetNameTextBox.Text)
            ExcelWS.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            If ExcelWB IsNot Nothing Then ExcelApp.Application.ActiveWorkbook.Close(False)
            ExcelApp.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            SaveSettingsButton.Enabled = True
            ImportExcelButton.Enabled = True
            AddNewMembersButton.Enabled = True
            ProcessSaveCitrusButton.Enabled = True
            CloseButton.Enabled = True
            ImportClientsInfoButton.Enabled = True
            AppStatusLabel.Text = "Ready"
            Exit Sub
        End Try

        temprow = StartDataRowTextBox.Text
        totrows = EndDataRowTextBox.Text

        liTotalRecs = 0
        liTotalAdded = 0
        liTotalUpdatedCtr = 0

        My.Application.DoEvents()
        conn = New MySqlConnection
        conn.ConnectionString = My.Settings.citrussldbConnectionString
        conn.Open()

        ' Prepare SQL statement for Finding the Client if we are Updating
        lsSQL = "SELECT account_name, lastname, firstname, midname, idclient_category, idclient_type, " & _
                "idgroup_area, idcluster, idclient_branch, idrank, membership, occupation, " & _
                "employee_id, birthdate, idgender, idcivil_status, closed, street, " & _
                "town, city, country, zipcode, telephonehome, mobilephone, email, " & _
                "atm_number, damayan_member, businesstype, idno_tin, password, idno_sss, idno_philhealth, " & _
                "date_closed FROM client " & _
                "WHERE idclient = @idclient"
        cmdFindClient = New MySqlCommand(lsSQL, conn)
        cmdFindClient.Parameters.Add("@idclient", MySqlDbType.Int32)
        ' Prepare SQL INSERT statement
        ' NOTE: (idclient, date_modified, time_modified, idusers_add, idusers_last) are Auto-inserted in the Database
        lsSQL = "INSERT INTO client (idproject, client_code, account_name, lastname, firstname, midname, " & _
                "idclient_category, idclient_type, idgroup_area, idcluster, idclient_branch, idrank, " & _
                "membership, occupation, employee_id, birthdate, idgender, idcivil_status, closed, date_created, " & _
                "street, town, city, country, zipcode, telephonehome, mobilephone, email, " & _
                "atm_number, damayan_member, idno_tin, idusers, businesstype, idno_sss, idno_philhealth, date_closed) " & _
                "VALUES (@idproject, @client_code, @account_name, @lastname, @firstname, @midname, " & _
                "@idclient_category, @idclient_type, @idgroup_area, @idcluster, @idclient_branch, @idrank, " & _
                "@membership, @occupation, @employee_id, @birthdate, @idgender, @idcivil_status, @closed, @date_created, " & _
                "@street, @town, @city, @country, @zipcode, @telephonehome, @mobilephone, @email, " & _
                "@atm_number, @damayan_member, @idno_tin, @idusers, @businesstype, @idno_sss, @idno_philhealth, @date_closed)"

        ' Add Parameters for preparation of our Command Object
        cmdInsert = New MySqlCommand(lsSQL, conn)
        cmdInsert.Parameters.Add("@idproject", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@client_code", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@account_name", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@lastname", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@firstname", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@midname", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@idclient_category", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@idclient_type", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@idgroup_area", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@idcluster", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@idclient_branch", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@idrank", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@membership", MySqlDbType.Date)
        cmdInsert.Parameters.Add("@occupation", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@employee_id", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@birthdate", MySqlDbType.Date)
        cmdInsert.Parameters.Add("@idgender", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@idcivil_status", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@closed", MySqlDbType.Byte)
        cmdInsert.Parameters.Add("@date_created", MySqlDbType.DateTime)
        cmdInsert.Parameters.Add("@street", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@town", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@city", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@country", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@zipcode", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@telephonehome", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@mobilephone", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@email", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@atm_number", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@damayan_member", MySqlDbType.Byte)
        cmdInsert.Parameters.Add("@idno_tin", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@idusers", MySqlDbType.Int32)
        cmdInsert.Parameters.Add("@businesstype", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@idno_sss", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@idno_philhealth", MySqlDbType.VarChar)
        cmdInsert.Parameters.Add("@date_closed", MySqlDbType.Date)
        ' Prepare SQL UPDATE statement
        ' NOTE: (date_modified, time_modified, idusers_last) are Auto-updated in the Database
        lsSQL = "UPDATE client SET account_name = @account_name, lastname = @lastname, " & _
                "firstname = @firstname, midname = @midname, idclient_category = @idclient_category, " & _
                "idclient_type = @idclient_type, idgroup_area = @idgroup_area, idcluster = @idcluster, " & _
                "idclient_branch = @idclient_branch, idrank = @idrank, membership = @membership, " & _
                "occupation = @occupation, employee_id = @employee_id, birthdate = @birthdate, " & _
                "idgender = @idgender, idcivil_status = @idcivil_status, closed = @closed, " & _
                "street = @street, town = @town, city = @city, " & _
                "country = @country, zipcode = @zipcode, telephonehome = @telephonehome, " & _
                "mobilephone = @mobilephone, email = @email, atm_number = @atm_number, " & _
                "damayan_member = @damayan_member, idno_tin = @idno_tin, idusers = @idusers, " & _
                "password = @password, businesstype = @businesstype, idno_sss = @idno_sss, " & _
                "idno_philhealth = @idno_philhealth, date_closed = @date_closed " & _
                "WHERE idclient = @idclient"
        ' Add Parameters for preparation of our Command Object
        cmdUpdate = New MySqlCommand(lsSQL, conn)
        cmdUpdate.Parameters.Add("@idclient", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@account_name", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@lastname", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@firstname", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@midname", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@idclient_category", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idclient_type", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idgroup_area", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idcluster", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idclient_branch", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idrank", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@membership", MySqlDbType.Date)
        cmdUpdate.Parameters.Add("@occupation", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@employee_id", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@birthdate", MySqlDbType.Date)
        cmdUpdate.Parameters.Add("@idgender", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idcivil_status", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@closed", MySqlDbType.Byte)
        cmdUpdate.Parameters.Add("@street", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@town", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@city", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@country", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@zipcode", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@telephonehome", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@mobilephone", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@email", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@atm_number", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@damayan_member", MySqlDbType.Byte)
        cmdUpdate.Parameters.Add("@idno_tin", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@idusers", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@password", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@businesstype", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@idno_sss", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@idno_philhealth", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@date_closed", MySqlDbType.Date)
        ' Prepare SQL Statement for Adding Beneficiary in citrus database
        lsSQL = "INSERT INTO beneficiary (idclient, name, relation, idusers) " & _
                "VALUES (@idclient, @name, @relation, @idusers)"
        ' Add Parameters for preparation of our Command Object
        cmdInsertBene = New MySqlCommand(lsSQL, conn)
        cmdInsertBene.Parameters.Add("@idclient", MySqlDbType.Int32)
        cmdInsertBene.Parameters.Add("@name", MySqlDbType.VarChar)
        cmdInsertBene.Parameters.Add("@relation", MySqlDbType.VarChar)
        cmdInsertBene.Parameters.Add("@idusers", MySqlDbType.Int32)

        For i As Integer = temprow To totrows
            liTotalRecs = liTotalRecs + 1
            TotalRecClientsLabel.Text = Format(liTotalRecs, "N0")
            ' Show our processing status progress
            iExcelValues = Int(i / totrows * 100)
            AppStatusLabel.Text = "Importing Clients...  " & iExcelValues & "%"
            AppProgressBar.Step = iExcelValues - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()
            If mbCancel = True Then    ' Was Cancel button clicked?
                Exit For
            End If
            ' Use the info in our Excel Member Code field to find your existing Client Record in our Citrus Database
            If UseFullNameFindClientCheckBox.Checked Then
                lsClientCode = ""
                ' Get Our Excel Member's LastName
                temp = LastNameColTextBox.Text
                temp = temp & i
                lsTempName = ExcelWS.Range(temp).Text
                If Len(lsTempName) > 30 Then
                    lsTempName = Mid(lsTempName, 1, 30)
                End If
                lsLastName = lsTempName
                ' Get Our Excel Member's FirstName
                temp = FirstNameColTextBox.Text
                temp = temp & i
                lsTempName = ExcelWS.Range(temp).Text
                If Len(lsTempName) > 30 Then
                    lsTempName = Mid(lsTempName, 1, 30)
                End If
                lsFirstName = lsTempName
                ' Get Our Excel Member's MiddleName
                temp = MidNameColTextBox.Text
                temp = temp & i
                lsTempName = ExcelWS.Range(temp).Text
                If Len(lsTempName) > 30 Then
                    lsTempName = Mid(lsTempName, 1, 30)
                End If
                lsMidName = lsTempName
                ' Execute our SQL to FIND member info in Client Table
                ClientTableAdapter.FillByFullName(Me.MemberLookupDataSet.client, liProject, lsLastName, lsFirstName, lsMidName)
            Else
                lsClientCode = ""
                ' Get the Member Code from Excel
                temp = MemberCodeTextBox.Text
                temp = temp & i
                lsClientCode = ExcelWS.Range(temp).Text
                If Len(lsClientCode) > 20 Then    ' cut lsClientCode so that it fits our database field capacity
                    lsClientCode = Mid(lsClientCode, 1, 20)
                End If
                lsClientCode = Trim(lsClientCode)
                If SearchByEmpNoCheckBox.Checked = True Then
                    ' Get our Excel Employee Number from Excel
                    temp = EmpNoColTextBox.Text
                    temp = temp & i
                    lsEmpNo = ExcelWS.Range(temp).Text()
                    lsEmpNo = Trim(lsEmpNo)
                    ' Execute our SQL to FIND the Employee Number in Client Table
                    ClientTableAdapter.FillByEmpNo(Me.MemberLookupDataSet.client, liProject, lsEmpNo)
                Else
                    ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, lsClientCode, liProject)
                End If
            End If


            ' If recordcount of FillByMemCode is zero
            ' then INSERT a NEW WtClient to our Citrus Database
            If ClientBindingSource.Count = 0 Then

                If UseFullNameFindClientCheckBox.Checked Then
                    ' Add to Excel Member's First Name Cell a Yellow Background to tell user it is a New Client
                    temp = FirstNameColTextBox.Text
                    temp = temp & i
                    ExcelWS.Range(temp).Interior.Color = ColorTranslator.ToOle(Color.Yellow)
                    lbMarkRed = True
                Else
                    ' Get our Excel Member's name in Full Name (Complete Name)
                    temp = MemberNameTextBox.Text
                    temp = temp & i
                    lsClientName = ExcelWS.Range(temp).Text
                    lsCompleteName = lsClientName
                    ' Cut lsClientName into 60 characters max.
                    If Len(lsClientName) > 60 Then
                        lsClientName = Mid(lsClientName, 1, 60)
                    End If
                    ' Start Inserting a NEW WtClient in our citrus db
                    cmdInsert.Parameters("@idproject").Value = liProject
                    cmdInsert.Parameters("@client_code").Value = lsClientCode
                    cmdInsert.Parameters("@account_name").Value = lsClientName
                    ' Set as Unclosed Account
                    cmdInsert.Parameters("@closed").Value = 0
                    cmdInsert.Parameters("@date_created").Value = Now()

                    ' Extract Name if ExtractNameCheckBox is ticked or checked
                    ' where full name is separated by a COMMA (,)
                    ' Extract lastname, firstname, midname
                    If ExtractNameCheckBox.Checked Then
                        If InStr(lsCompleteName, ",") = 0 Then
                            ' Find Middle Name
                            If InStr(lsCompleteName, ".") > 0 Then
                                lsTempName = Mid(lsCompleteName, 1, InStr(lsCompleteName, ".") - 1)
                                If Len(lsTempName) > 30 Then
                                    lsTempName = Mid(lsTempName, 1, 30)
                                End If
                                cmdInsert.Parameters("@lastname").Value = lsTempName
                                lsCompleteName = Trim(Mid(lsCompleteName, InStr(lsCompleteName, ".") + 1))
                            Else
                                If Len(lsCompleteName) > 30 Then
                                    lsCompleteName = Mid(lsCompleteName, 1, 30)
                                End If
                                cmdInsert.Parameters("@lastname").Value = lsCompleteName
                            End If
                        Else
                            ' Extract Last Name
                            lsTempName = Mid(lsCompleteName, 1, InStr(lsCompleteName, ",") - 1)
                            If Len(lsTempName) > 30 Then
                                lsTempName = Mid(lsTempName, 1, 30)
                            End If
                            cmdInsert.Parameters("@lastname").Value = lsTempName
                            lsCompleteName = Trim(Mid(lsCompleteName, InStr(lsCompleteName, ",") + 1))
                        End If
                        ' Extract First Name
                        If InStrRev(lsCompleteName, " ") = 0 Then
                            lsTempName = " "
                        Else
                            lsTempName = Trim(Mid(lsCompleteName, InStrRev(lsCompleteName, " ")))
                            lsCompleteName = Trim(Mid(lsCompleteName, 1, InStrRev(lsCompleteName, " ")))
                        End If
                        If Len(lsCompleteName) > 30 Then
                            lsCompleteName = Mid(lsCompleteName, 1, 30)
                        End If
                        If Len(lsTempName) > 30 Then
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@firstname").Value = lsCompleteName
                        cmdInsert.Parameters("@midname").Value = lsTempName
                        ' Put back our Full Name Value to lsTempName variable
                        lsTempName = lsClientName
                    End If

                    If LastNameCheckBox.Checked Then
                        ' Get the Member's lastname from Excel
                        temp = LastNameColTextBox.Text
                        temp = temp & i
                        lsTempName = ExcelWS.Range(temp).Text
                        If Len(lsTempName) > 30 Then
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@lastname").Value = lsTempName
                    Else
                        If ExtractNameCheckBox.Checked = False Then
                            cmdInsert.Parameters("@lastname").Value = ""
                        End If
                    End If

                    If FirstNameCheckBox.Checked Then
                        ' Get the Member's firstname from Excel
                        temp = FirstNameColTextBox.Text
                        temp = temp & i
                        lsTempName = ExcelWS.Range(temp).Text
                        If Len(lsTempName) > 30 Then
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@firstname").Value = lsTempName
                    Else
                        If ExtractNameCheckBox.Checked = False Then
                            cmdInsert.Parameters("@firstname").Value = ""
                        End If
                    End If

                    If MiddleNameCheckBox.Checked Then
                        ' Get the Member's midname from Excel
                        temp = MidNameColTextBox.Text
                        temp = temp & i
                        lsTempName = ExcelWS.Range(temp).Text
                        If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db midname field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@midname").Value = lsTempName
                    Else
                        If ExtractNameCheckBox.Checked = False Then
                            cmdInsert.Parameters("@midname").Value = ""
                        End If
                    End If

                    If ClientCategoryCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Category Value found
                        temp = ClientCategColTextBox.Text    ' column
                        temp = temp & i                      ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idclient_category").Value = System.DBNull.Value
                        For iComboPosition = 0 To CategoryValuesComboBox.Items.Count - 1
                            If lsTempName = CategoryValuesComboBox.Items(iComboPosition).ToString Then
                                CategoryComboBox.SelectedIndex = iComboPosition
                                liClientId = CategoryComboBox.Items(iComboPosition)(CategoryComboBox.ValueMember)
                                cmdInsert.Parameters("@idclient_category").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idclient_category").Value = System.DBNull.Value
                    End If

                    If ClientTypeCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Client Type Value found
                        temp = ClientTypeColTextBox.Text    ' column
                        temp = temp & i                     ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idclient_type").Value = System.DBNull.Value
                        For iComboPosition = 0 To ClientTypesValuesComboBox.Items.Count - 1
                            If lsTempName.Trim = ClientTypesValuesComboBox.Items(iComboPosition).ToString Then
                                ClientTypesComboBox.SelectedIndex = iComboPosition
                                liClientId = ClientTypesComboBox.Items(iComboPosition)(ClientTypesComboBox.ValueMember)
                                cmdInsert.Parameters("@idclient_type").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idclient_type").Value = System.DBNull.Value
                    End If

                    If ClientGroupCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Client Group Value found
                        temp = ClientGrpColTextBox.Text    ' column
                        temp = temp & i                    ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idgroup_area").Value = System.DBNull.Value
                        For iComboPosition = 0 To ClientGroupValuesComboBox.Items.Count - 1
                            If lsTempName = ClientGroupValuesComboBox.Items(iComboPosition).ToString Then
                                ClientGroupsComboBox.SelectedIndex = iComboPosition
                                liClientId = ClientGroupsComboBox.Items(iComboPosition)(ClientGroupsComboBox.ValueMember)
                                cmdInsert.Parameters("@idgroup_area").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idgroup_area").Value = System.DBNull.Value
                    End If

                    If ClientClusterCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Client Cluster Value found
                        temp = ClientClusterColTextBox.Text    ' column
                        temp = temp & i                        ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idcluster").Value = System.DBNull.Value
                        For iComboPosition = 0 To ClientClusterValuesComboBox.Items.Count - 1
                            If lsTempName = ClientClusterValuesComboBox.Items(iComboPosition).ToString Then
                                ClientClusterComboBox.SelectedIndex = iComboPosition
                                liClientId = ClientClusterComboBox.Items(iComboPosition)(ClientClusterComboBox.ValueMember)
                                cmdInsert.Parameters("@idcluster").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idcluster").Value = System.DBNull.Value
                    End If

                    If ClientBranchCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Client Branch Value found
                        temp = ClientBranchColTextBox.Text    ' column
                        temp = temp & i                       ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idclient_branch").Value = System.DBNull.Value
                        For iComboPosition = 0 To ClientBranchValuesComboBox.Items.Count - 1
                            If lsTempName = ClientBranchValuesComboBox.Items(iComboPosition).ToString Then
                                ClientBranchComboBox.SelectedIndex = iComboPosition
                                liClientId = ClientBranchComboBox.Items(iComboPosition)(ClientBranchComboBox.ValueMember)
                                cmdInsert.Parameters("@idclient_branch").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idclient_branch").Value = System.DBNull.Value
                    End If

                    If ClientRankCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Client Rank Value found
                        temp = ClientRanksColTextBox.Text    ' column
                        temp = temp & i                      ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idrank").Value = System.DBNull.Value
                        For iComboPosition = 0 To ClientRankValuesComboBox.Items.Count - 1
                            If lsTempName = ClientRankValuesComboBox.Items(iComboPosition).ToString Then
                                ClientRankComboBox.SelectedIndex = iComboPosition
                                liClientId = ClientRankComboBox.Items(iComboPosition)(ClientRankComboBox.ValueMember)
                                cmdInsert.Parameters("@idrank").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idrank").Value = System.DBNull.Value
                    End If

                    If DateMembershipCheckBox.Checked Then
                        ' Get Member's Membership date from Excel
                        temp = DateMemColTextBox.Text    ' column
                        temp = temp & i                  ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If IsDate(lsTempName) Then
                            lddate = lsTempName
                            cmdInsert.Parameters("@membership").Value = lddate
                        Else
                            cmdInsert.Parameters("@membership").Value = System.DBNull.Value
                        End If
                    Else
                        cmdInsert.Parameters("@membership").Value = System.DBNull.Value
                    End If

                    If OccupationCheckBox.Checked Then
                        ' Get Member's Occupation from Excel
                        temp = OccupationColTextBox.Text    ' column
                        temp = temp & i                     ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@occupation").Value = lsTempName
                    Else
                        cmdInsert.Parameters("@occupation").Value = ""
                    End If

                    If BusinessCheckBox.Checked Then
                        ' Get Member's Business Type from Excel
                        temp = BusinessColTextBox.Text    ' column
                        temp = temp & i                   ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@businesstype").Value = lsTempName
                    Else
                        cmdInsert.Parameters("@businesstype").Value = ""
                    End If

                    If EmpNumberCheckBox.Checked Then
                        'Get Employee No. from Excel
                        temp = EmpNumColTextBox.Text
                        temp = temp & i
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 20 Then
                            lsTempName = Mid(lsTempName, 1, 20)
                        End If
                        cmdInsert.Parameters("@employee_id").Value = lsTempName
                    Else
                        cmdInsert.Parameters("@employee_id").Value = ""
                    End If

                    If BirthdayCheckBox.Checked Then
                        ' Get Member's Birthdate from Excel
                        temp = BirthdayColTextBox.Text    ' column
                        temp = temp & i                   ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If IsDate(lsTempName) Then
                            lddate = lsTempName
                            cmdInsert.Parameters("@birthdate").Value = lddate
                        Else
                            cmdInsert.Parameters("@birthdate").Value = System.DBNull.Value
                        End If
                    Else
                        cmdInsert.Parameters("@birthdate").Value = System.DBNull.Value
                    End If

                    If GenderCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Gender Value found
                        temp = GenderColTextBox.Text    ' column
                        temp = temp & i                 ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idgender").Value = System.DBNull.Value
                        For iComboPosition = 0 To GenderValuesComboBox.Items.Count - 1
                            If lsTempName = GenderValuesComboBox.Items(iComboPosition).ToString Then
                                GenderComboBox.SelectedIndex = iComboPosition
                                liClientId = GenderComboBox.Items(iComboPosition)(GenderComboBox.ValueMember)
                                cmdInsert.Parameters("@idgender").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idgender").Value = System.DBNull.Value
                    End If

                    If CivilStatusCheckBox.Checked Then
                        'Get the corresponding ComboBox Index position of the Excel Civil Status Value found
                        temp = CivilStatusColTextBox.Text    ' column
                        temp = temp & i                      ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        cmdInsert.Parameters("@idcivil_status").Value = System.DBNull.Value
                        For iComboPosition = 0 To CivilStatusValuesComboBox.Items.Count - 1
                            If lsTempName = CivilStatusValuesComboBox.Items(iComboPosition).ToString Then
                                CivilStatusComboBox.SelectedIndex = iComboPosition
                                liClientId = CivilStatusComboBox.Items(iComboPosition)(CivilStatusComboBox.ValueMember)
                                cmdInsert.Parameters("@idcivil_status").Value = liClientId
                                Exit For
                            End If
                        Next
                    Else
                        cmdInsert.Parameters("@idcivil_status").Value = System.DBNull.Value
                    End If

                    If CloseAccountCheckBox.Checked Then
                        ' Get Member's Acct Close status from Excel
                        temp = CloseAcctColTextBox.Text    ' column
                        temp = temp & i                    ' row
                        lsTempName = ExcelWS.Range(temp).Text
                        If lsTempName.Contains(CloseAcctValueTextBox.Text.Trim) Then        'Acct Closed
                            cmdInsert.Parameters("@closed").Value = 1
                            If DateClosedColTextBox.Text <> "" Then
                                ' Get Member's Date Closed from Excel
                                temp = DateClosedColTextBox.Text    ' column
                                temp = temp & i                     ' row
                                lsTempName = ExcelWS.Range(temp).Text()
                                If IsDate(lsTempName) Then
                                    lddate = lsTempName
                                    cmdInsert.Parameters("@date_closed").Value = lddate
                                Else
                                    cmdInsert.Parameters("@date_closed").Value = System.DBNull.Value
                                End If
                            End If
                        Else
                            cmdInsert.Parameters("@closed").Value = 0        'Acct Not Closed
                            cmdInsert.Parameters("@date_closed").Value = System.DBNull.Value
                        End If
                    End If

                    If AddressCheckBox.Checked Then
                        ' Get Member's Street from Excel
                        If Trim(StreetColTextBox.Text) = "" Then
                            cmdInsert.Parameters("@street").Value = ""
                        Else
                            temp = StreetColTextBox.Text    ' column
                            temp = temp & i                 ' row
                            lsTempName = ExcelWS.Range(temp).Text()
                            ' Extract City also
                            If ExtractCityAlsoCheckBox.Checked Then
                                If InStrRev(lsTempName, " ") > 0 Then
                                    liSearchPos = InStrRev(lsTempName, " ")
                                    lsCityPos = Mid(lsTempName, 1, liSearchPos - 1)
                                    liSearchPos = InStrRev(lsCityPos, " ")
                                    liSearchPos = liSearchPos + 1
                                    lsCityPos = Mid(lsTempName, liSearchPos)
                                    cmdInsert.Parameters("@city").Value = lsCityPos
                                    If liSearchPos < 3 Then
                                        lsTempName = lsTempName
                                    Else
                                        liSearchPos = liSearchPos - 2
                                        lsTempName = Mid(lsTempName, 1, liSearchPos)
                                    End If
                                Else
                                    ' No space to cut at: this row has no city (not the row before's)
                                    cmdInsert.Parameters("@city").Value = ""
                                End If
                            End If
                            If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db street field
                                lsTempName = Mid(lsTempName, 1, 30)
                            End If
                            cmdInsert.Parameters("@street").Value = lsTempName
                        End If
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@street").Value = ""
                    End If

                    If AddressCheckBox.Checked Then
                        ' Get Member's Town from Excel
                        If Trim(TownColTextBox.Text) = "" Then
                            cmdInsert.Parameters("@town").Value = ""
                        Else
                            temp = TownColTextBox.Text    ' column
                            temp = temp & i               ' row
                            lsTempName = ExcelWS.Range(temp).Text()
                            If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db town field
                                lsTempName = Mid(lsTempName, 1, 30)
                            End If
                            cmdInsert.Parameters("@town").Value = lsTempName
                        End If
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@town").Value = ""
                    End If

                    If AddressCheckBox.Checked Then
                        ' Get the Member's City from Excel
                        If Trim(CityColTextBox.Text) = "" Then
                            If ExtractCityAlsoCheckBox.Checked = False Then cmdInsert.Parameters("@city").Value = ""
                        Else
                            temp = CityColTextBox.Text    ' column
                            temp = temp & i               ' row
                            lsTempName = ExcelWS.Range(temp).Text()
                            If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db city field
                                lsTempName = Mid(lsTempName, 1, 30)
                            End If
                            cmdInsert.Parameters("@city").Value = lsTempName
                        End If
                    Else
                        If ExtractCityAlsoCheckBox.Checked = False Then
                            ' Default value is blank if column letter is not specified
                            cmdInsert.Parameters("@city").Value = ""
                        End If
                    End If

                    If AddressCheckBox.Checked Then
                        ' Use PHILIPPINES as Default Country, else get the Member's Country from Excel
                        If CountryDefCheckBox.Checked Then
                            cmdInsert.Parameters("@country").Value = "Philippines"
                        Else
                            If Trim(CountryColTextBox.Text) = "" Then
                                cmdInsert.Parameters("@country").Value = ""
                            Else
                                temp = CountryColTextBox.Text    ' column
                                temp = temp & i                  ' row
                                lsTempName = ExcelWS.Range(temp).Text()
                                If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db country field
                                    lsTempName = Mid(lsTempName, 1, 30)
                                End If
                                cmdInsert.Parameters("@country").Value = lsTempName
                            End If
                        End If
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@country").Value = ""
                    End If

                    If AddressCheckBox.Checked Then
                        ' Get the Member's Zip Code from Excel
                        If Trim(ZipCodeColTextBox.Text) = "" Then
                            cmdInsert.Parameters("@zipcode").Value = ""
                        Else
                            temp = ZipCodeColTextBox.Text    ' column
                            temp = temp & i                  ' row
                            lsTempName = ExcelWS.Range(temp).Text()
                            If Len(lsTempName) > 10 Then    ' make sure we cut it to fit our citrus db zipcode field
                                lsTempName = Mid(lsTempName, 1, 10)
                            End If
                            cmdInsert.Parameters("@zipcode").Value = lsTempName
                        End If
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@zipcode").Value = ""
                    End If

                    If TelNoCheckBox.Checked Then
                        ' Get the Member's Home Phone No. from Excel
                        temp = TelNoColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db telephonehome field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@telephonehome").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@telephonehome").Value = ""
                    End If

                    If MobileNoCheckBox.Checked Then
                        ' Get the Member's Mobile Phone No. from Excel
                        temp = MobileNoColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db mobilephone field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@mobilephone").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@mobilephone").Value = ""
                    End If

                    If EmailAddCheckBox.Checked Then
                        ' Get the Member's Email Address from Excel
                        temp = EmailAddressColTextBox.Text
                        ' column
                        temp = temp & i                           ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db email field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdInsert.Parameters("@email").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@email").Value = ""
                    End If

                    If ATMNoCheckBox.Checked Then
                        ' Get the Member's ATM Number from Excel
                        temp = ATMNumberColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 16 Then        ' make sure we cut it to fit our citrus db atm_number field
                            lsTempName = Mid(lsTempName, 1, 16)
                        End If
                        cmdInsert.Parameters("@atm_number").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@atm_number").Value = ""
                    End If

                    If DamayanMemberCheckBox.Checked Then
                        'Get the corresponding Excel Damayan Member Value found
                        temp = DamayanMemberColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If lsTempName = DMYESValueTextBox.Text Then
                            cmdInsert.Parameters("@damayan_member").Value = 1
                        Else
                            cmdInsert.Parameters("@damayan_member").Value = 0
                        End If
                    Else
                        cmdInsert.Parameters("@damayan_member").Value = 0       ' default value is NO
                    End If

                    If TINIDNoCheckBox.Checked Then
                        ' Get the Member's ID (TIN) No from Excel
                        temp = TINIDNoColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 45 Then        ' make sure we cut it to fit our citrus db idno_tin field
                            lsTempName = Mid(lsTempName, 1, 45)
                        End If
                        cmdInsert.Parameters("@idno_tin").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@idno_tin").Value = ""
                    End If

                    If SSSIDNOCheckBox.Checked Then
                        ' Get the Member's SSS ID Number from Excel
                        temp = SSSIDNOColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 45 Then        ' make sure we cut it to fit our citrus db idno_sss field
                            lsTempName = Mid(lsTempName, 1, 45)
                        End If
                        cmdInsert.Parameters("@idno_sss").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@idno_sss").Value = ""
                    End If

                    If PHILHEALTHIDNOCheckBox.Checked Then
                        ' Get the Member's PHILHEALTH ID No from Excel
                        temp = PHILHEALTHIDNOColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 45 Then        ' make sure we cut it to fit our citrus db idno_philhealth field
                            lsTempName = Mid(lsTempName, 1, 45)
                        End If
                        cmdInsert.Parameters("@idno_philhealth").Value = lsTempName
                    Else
                        ' Default value is blank if column letter is not specified
                        cmdInsert.Parameters("@idno_philhealth").Value = ""
                    End If

                    ' Insert WtClient Record
                    cmdInsert.Parameters("@idusers").Value = giUserID
                    Try
                        cmdInsert.ExecuteScalar()
                        liTotalAdded = liTotalAdded + 1
                        TotalRecAddedLabel.Text = Format(liTotalAdded, "N0")
                        ' Insert beneficiary if checked
                        If BeneficiaryCheckBox.Checked Then
                            temp = BeneficiaryColTextBox.Text
                            temp = temp & i
                            lsTempName = ExcelWS.Range(temp).Text()
                            If Len(lsTempName) > 50 Then        ' make sure we cut it to fit our citrus db beneficiary name field
                                lsTempName = Mid(lsTempName, 1, 50)
                            End If
                            If lsTempName.Trim <> "" Then
                                lsBeneficiaryName = lsTempName.Trim
                                ' Get the Member's Beneficiary Relation from Excel
                                temp = BeneRelationColTextBox.Text
                                ' column
                                temp = temp & i
                                ' row
                                lsTempName = ExcelWS.Range(temp).Text()
                                If Len(lsTempName) > 25 Then        ' make sure we cut it to fit our citrus db beneficiary relation field
                                    lsTempName = Mid(lsTempName, 1, 25)
                                End If
                                lsBeneficiaryRelation = lsTempName.Trim
                                ' Get the last inserted idclient
                                Dim cmdGetCId As New MySqlCommand
                                cmdGetCId.CommandText = "SELECT last_insert_id()"
                                cmdGetCId.Connection = conn
                                Dim myval As Integer
                                myval = cmdGetCId.ExecuteScalar()
                                cmdInsertBene.Parameters("@idclient").Value = myval
                                cmdInsertBene.Parameters("@name").Value = lsBeneficiaryName
                                cmdInsertBene.Parameters("@relation").Value = lsBeneficiaryRelation
                                cmdInsertBene.Parameters("@idusers").Value = giUserID
                                Try
                                    cmdInsertBene.ExecuteScalar()
                                Catch exA As MySqlException
                                    MsgBox(exA.Message)
                                End Try
                            End If
                        End If
                    Catch ex As MySqlException
                        MsgBox(ex.Message)
                    End Try

                End If

            Else

                ' GET EXISTING WtClient IN CITRUS DB TO UPDATE THEM
                myWtClientRow = CType(ClientBindingSource.Current, DataRowView).Row
                liIdClient = myWtClientRow.idclient
                lsClientName = myWtClientRow.account_name
                ' Start Updating WtClient in our Citrus Database
                ' for every (existing) Client found
                cmdFindClient.Parameters("@idclient").Value = liIdClient
                Dim reader As MySqlDataReader = cmdFindClient.ExecuteReader()
                reader.Read()
                cmdUpdate.Parameters("@idclient").Value = liIdClient
                If UpdateMemNameCheckBox.Checked Then
                    ' Get our Excel Member's name in Full Name (Complete Name)
                    ' Validate: if Excel Cell is BLANK, Grab it from Citrus DB
                    If Trim(MemberNameTextBox.Text) = "" Then
                        lsClientName = reader("account_name").ToString
                        cmdUpdate.Parameters("@account_name").Value = lsClientName
                    Else
                        temp = MemberNameTextBox.Text
                        temp = temp & i
                        lsClientName = ExcelWS.Range(temp).Text()
                        If Trim(lsClientName) = "" Then
                            lsClientName = reader("account_name").ToString
                        End If
                        If Len(lsClientName) > 60 Then
                            lsClientName = Mid(lsClientName, 1, 60)
                        End If
                        ' Update the account_name field even if idclient is not empty on our Excel Sheet
                        cmdUpdate.Parameters("@account_name").Value = lsClientName
                    End If
                Else
                    lsClientName = reader("account_name").ToString
                    cmdUpdate.Parameters("@account_name").Value = lsClientName
                End If
                If LastNameCheckBox.Checked Then
                    ' Get the Member's Last Name from Excel
                    temp = LastNameColTextBox.Text
                    temp = temp & i
                    lsTempName = ExcelWS.Range(temp).Text
                    If Len(lsTempName) > 30 Then
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@lastname").Value = lsTempName
                Else
                    lsTempName = reader("lastname").ToString
                    cmdUpdate.Parameters("@lastname").Value = lsTempName
                End If
                If FirstNameCheckBox.Checked Then
                    ' Get the Member's First Name from Excel
                    temp = FirstNameColTextBox.Text
                    temp = temp & i
                    lsTempName = ExcelWS.Range(temp).Text
                    If Len(lsTempName) > 30 Then
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@firstname").Value = lsTempName
                Else
                    lsTempName = reader("firstname").ToString
                    cmdUpdate.Parameters("@firstname").Value = lsTempName
                End If
                If MiddleNameCheckBox.Checked Then
                    ' Get the Member's Middle Name from Excel
                    temp = MidNameColTextBox.Text
                    temp = temp & i
                    lsTempName = ExcelWS.Range(temp).Text
                    If Len(lsTempName) > 30 Then
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@midname").Value = lsTempName
                Else
                    lsTempName = reader("midname").ToString
                    cmdUpdate.Parameters("@midname").Value = lsTempName
                End If

                If ClientCategoryCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Category Value found
                    temp = ClientCategColTextBox.Text    ' column
                    temp = temp & i                      ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idclient_category").Value = reader("idclient_category")
                    For iComboPosition = 0 To CategoryValuesComboBox.Items.Count - 1
                        If lsTempName = CategoryValuesComboBox.Items(iComboPosition).ToString Then
                            CategoryComboBox.SelectedIndex = iComboPosition
                            liClientId = CategoryComboBox.Items(iComboPosition)(CategoryComboBox.ValueMember)
                            cmdUpdate.Parameters("@idclient_category").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idclient_category").Value = reader("idclient_category")
                End If

                If ClientTypeCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Client Type Value found
                    temp = ClientTypeColTextBox.Text    ' column
                    temp = temp & i                     ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idclient_type").Value = reader("idclient_type")
                    For iComboPosition = 0 To ClientTypesValuesComboBox.Items.Count - 1
                        If lsTempName.Trim = ClientTypesValuesComboBox.Items(iComboPosition).ToString Then
                            ClientTypesComboBox.SelectedIndex = iComboPosition
                            liClientId = ClientTypesComboBox.Items(iComboPosition)(ClientTypesComboBox.ValueMember)
                            cmdUpdate.Parameters("@idclient_type").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idclient_type").Value = reader("idclient_type")
                End If

                If ClientGroupCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Client Group Value found
                    temp = ClientGrpColTextBox.Text    ' column
                    temp = temp & i                    ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idgroup_area").Value = reader("idgroup_area")
                    For iComboPosition = 0 To ClientGroupValuesComboBox.Items.Count - 1
                        If lsTempName = ClientGroupValuesComboBox.Items(iComboPosition).ToString Then
                            ClientGroupsComboBox.SelectedIndex = iComboPosition
                            liClientId = ClientGroupsComboBox.Items(iComboPosition)(ClientGroupsComboBox.ValueMember)
                            cmdUpdate.Parameters("@idgroup_area").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idgroup_area").Value = reader("idgroup_area")
                End If

                If ClientClusterCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Client Cluster Value found
                    temp = ClientClusterColTextBox.Text    ' column
                    temp = temp & i                        ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idcluster").Value = reader("idcluster")
                    For iComboPosition = 0 To ClientClusterValuesComboBox.Items.Count - 1
                        If lsTempName = ClientClusterValuesComboBox.Items(iComboPosition).ToString Then
                            ClientClusterComboBox.SelectedIndex = iComboPosition
                            liClientId = ClientClusterComboBox.Items(iComboPosition)(ClientClusterComboBox.ValueMember)
                            cmdUpdate.Parameters("@idcluster").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idcluster").Value = reader("idcluster")
                End If

                If ClientBranchCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Client Branch Value found
                    temp = ClientBranchColTextBox.Text    ' column
                    temp = temp & i                       ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idclient_branch").Value = reader("idclient_branch")
                    For iComboPosition = 0 To ClientBranchValuesComboBox.Items.Count - 1
                        If lsTempName = ClientBranchValuesComboBox.Items(iComboPosition).ToString Then
                            ClientBranchComboBox.SelectedIndex = iComboPosition
                            liClientId = ClientBranchComboBox.Items(iComboPosition)(ClientBranchComboBox.ValueMember)
                            cmdUpdate.Parameters("@idclient_branch").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idclient_branch").Value = reader("idclient_branch")
                End If

                If ClientRankCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Client Rank Value found
                    temp = ClientRanksColTextBox.Text    ' column
                    temp = temp & i                      ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idrank").Value = reader("idrank")
                    For iComboPosition = 0 To ClientRankValuesComboBox.Items.Count - 1
                        If lsTempName = ClientRankValuesComboBox.Items(iComboPosition).ToString Then
                            ClientRankComboBox.SelectedIndex = iComboPosition
                            liClientId = ClientRankComboBox.Items(iComboPosition)(ClientRankComboBox.ValueMember)
                            cmdUpdate.Parameters("@idrank").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idrank").Value = reader("idrank")
                End If

                If DateMembershipCheckBox.Checked Then
                    ' Get Member's Membership from Excel
                    temp = DateMemColTextBox.Text    ' column
                    temp = temp & i                  ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If IsDate(lsTempName) Then
                        lddate = lsTempName
                        cmdUpdate.Parameters("@membership").Value = lddate
                    Else
                        ' Update the row even if idclient is not empty on our Excel Sheet
                        cmdUpdate.Parameters("@membership").Value = reader("membership")
                    End If
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@membership").Value = reader("membership")
                End If

                If OccupationCheckBox.Checked Then
                    ' Get Member's Occupation from Excel
                    temp = OccupationColTextBox.Text    ' column
                    temp = temp & i                     ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 30 Then
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@occupation").Value = lsTempName
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@occupation").Value = reader("occupation").ToString
                End If

                If BusinessCheckBox.Checked Then
                    ' Get Member's Business Type from Excel
                    temp = BusinessColTextBox.Text    ' column
                    temp = temp & i                   ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 30 Then
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@businesstype").Value = lsTempName
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@businesstype").Value = reader("businesstype").ToString
                End If

                If EmpNumberCheckBox.Checked Then
                    ' Get Member's Employee No. from Excel
                    temp = EmpNumColTextBox.Text    ' column
                    temp = temp & i                 ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 20 Then
                        lsTempName = Mid(lsTempName, 1, 20)
                    End If
                    cmdUpdate.Parameters("@employee_id").Value = lsTempName
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@employee_id").Value = reader("employee_id").ToString
                End If

                If BirthdayCheckBox.Checked Then
                    ' Get Member's Birthdate from Excel
                    temp = BirthdayColTextBox.Text    ' column
                    temp = temp & i                   ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If IsDate(lsTempName) Then
                        lddate = lsTempName
                        cmdUpdate.Parameters("@birthdate").Value = lddate
                    Else
                        ' Update the row even if idclient is not empty on our Excel Sheet
                        cmdUpdate.Parameters("@birthdate").Value = reader("birthdate")
                    End If
                Else
                    ' Update the row even if idclient is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@birthdate").Value = reader("birthdate")
                End If

                If GenderCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Gender Value found
                    temp = GenderColTextBox.Text    ' column
                    temp = temp & i                 ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idgender is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idgender").Value = reader("idgender")
                    For iComboPosition = 0 To GenderValuesComboBox.Items.Count - 1
                        If lsTempName = GenderValuesComboBox.Items(iComboPosition).ToString Then
                            GenderComboBox.SelectedIndex = iComboPosition
                            liClientId = GenderComboBox.Items(iComboPosition)(GenderComboBox.ValueMember)
                            cmdUpdate.Parameters("@idgender").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idgender is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idgender").Value = reader("idgender")
                End If

                If CivilStatusCheckBox.Checked Then
                    'Get the corresponding ComboBox Index position of the Excel Civil Status Value found
                    temp = CivilStatusColTextBox.Text    ' column
                    temp = temp & i                      ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    ' Update the row even if idcivil_status is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idcivil_status").Value = reader("idcivil_status")
                    For iComboPosition = 0 To CivilStatusValuesComboBox.Items.Count - 1
                        If lsTempName = CivilStatusValuesComboBox.Items(iComboPosition).ToString Then
                            CivilStatusComboBox.SelectedIndex = iComboPosition
                            liClientId = CivilStatusComboBox.Items(iComboPosition)(CivilStatusComboBox.ValueMember)
                            cmdUpdate.Parameters("@idcivil_status").Value = liClientId
                            Exit For
                        End If
                    Next
                Else
                    ' Update the row even if idcivil_status is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@idcivil_status").Value = reader("idcivil_status")
                End If

                If CloseAccountCheckBox.Checked Then
                    ' Get Member's Acct Close status from Excel
                    temp = CloseAcctColTextBox.Text    ' column
                    temp = temp & i                    ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    If lsTempName = CloseAcctValueTextBox.Text Then     'Acct Closed
                        cmdUpdate.Parameters("@closed").Value = 1
                        If DateClosedColTextBox.Text <> "" Then
                            ' Get Member's Date Closed from Excel
                            temp = DateClosedColTextBox.Text    ' column
                            temp = temp & i                     ' row
                            lsTempName = ExcelWS.Range(temp).Text()
                            If IsDate(lsTempName) Then
                                lddate = lsTempName
                                cmdUpdate.Parameters("@date_closed").Value = lddate
                            Else
                                cmdUpdate.Parameters("@date_closed").Value = System.DBNull.Value
                            End If
                        End If
                    Else        ' Acct Not Closed
                        cmdUpdate.Parameters("@closed").Value = 0
                        cmdUpdate.Parameters("@date_closed").Value = System.DBNull.Value
                    End If
                Else
                    ' Update the row even if closed is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@closed").Value = reader("closed")
                    cmdUpdate.Parameters("@date_closed").Value = reader("date_closed")
                End If

                If AddressCheckBox.Checked Then
                    ' Get Member's Street from Excel
                    If Trim(StreetColTextBox.Text) = "" Then
                        cmdUpdate.Parameters("@street").Value = reader("street").ToString
                    Else
                        temp = StreetColTextBox.Text    ' column
                        temp = temp & i                 ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db street field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdUpdate.Parameters("@street").Value = lsTempName
                    End If
                Else
                    ' Update the row even if the street value is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@street").Value = reader("street").ToString
                End If

                If AddressCheckBox.Checked Then
                    ' Get Member's Town from Excel
                    If Trim(TownColTextBox.Text) = "" Then
                        cmdUpdate.Parameters("@town").Value = reader("town").ToString
                    Else
                        temp = TownColTextBox.Text    ' column
                        temp = temp & i               ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db town field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdUpdate.Parameters("@town").Value = lsTempName
                    End If
                Else
                    ' Update the row even if the town value is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@town").Value = reader("town").ToString
                End If

                If AddressCheckBox.Checked Then
                    ' Get the Member's City from Excel
                    If Trim(CityColTextBox.Text) = "" Then
                        cmdUpdate.Parameters("@city").Value = reader("city").ToString
                    Else
                        temp = CityColTextBox.Text    ' column
                        temp = temp & i               ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db city field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdUpdate.Parameters("@city").Value = lsTempName
                    End If
                Else
                    ' Update the row even if the city value is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@city").Value = reader("city").ToString
                End If

                If AddressCheckBox.Checked Then
                    ' Get the Member's Country from Excel
                    If Trim(CountryColTextBox.Text) = "" Then
                        cmdUpdate.Parameters("@country").Value = reader("country").ToString
                    Else
                        temp = CountryColTextBox.Text    ' column
                        temp = temp & i                  ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 30 Then    ' make sure we cut it to fit our citrus db country field
                            lsTempName = Mid(lsTempName, 1, 30)
                        End If
                        cmdUpdate.Parameters("@country").Value = lsTempName
                    End If
                Else
                    ' Update the row even if the country value is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@country").Value = reader("country").ToString
                End If

                If AddressCheckBox.Checked Then
                    ' Get the Member's Zip Code from Excel
                    If Trim(ZipCodeColTextBox.Text) = "" Then
                        cmdUpdate.Parameters("@zipcode").Value = reader("zipcode").ToString
                    Else
                        temp = ZipCodeColTextBox.Text    ' column
                        temp = temp & i                  ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 10 Then    ' make sure we cut it to fit our citrus db zipcode field
                            lsTempName = Mid(lsTempName, 1, 10)
                        End If
                        cmdUpdate.Parameters("@zipcode").Value = lsTempName
                    End If
                Else
                    ' Update the row even if the zipcode value is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@zipcode").Value = reader("zipcode").ToString
                End If

                If TelNoCheckBox.Checked Then
                    ' Get the Member's Home Phone No. from Excel
                    temp = TelNoColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db telephonehome field
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@telephonehome").Value = lsTempName
                Else
                    ' Update the row even if telephonehome is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@telephonehome").Value = reader("telephonehome").ToString
                End If

                If MobileNoCheckBox.Checked Then
                    ' Get the Member's Mobile Phone No. from Excel
                    temp = MobileNoColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db mobilephone field
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@mobilephone").Value = lsTempName
                Else
                    ' Update the row even if mobilephone is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@mobilephone").Value = reader("mobilephone").ToString
                End If

                If EmailAddCheckBox.Checked Then
                    ' Get the Member's Email Address from Excel
                    temp = EmailAddressColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 30 Then        ' make sure we cut it to fit our citrus db email field
                        lsTempName = Mid(lsTempName, 1, 30)
                    End If
                    cmdUpdate.Parameters("@email").Value = lsTempName
                Else
                    ' Update the row even if email is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@email").Value = reader("email").ToString
                End If

                If ATMNoCheckBox.Checked Then
                    ' Get the Member's ATM Number from Excel
                    temp = ATMNumberColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 16 Then        ' make sure we cut it to fit our citrus db atm_number field
                        lsTempName = Mid(lsTempName, 1, 16)
                    End If
                    cmdUpdate.Parameters("@atm_number").Value = lsTempName
                Else
                    ' Update the row even if atm_number is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@atm_number").Value = reader("atm_number").ToString
                End If

                If DamayanMemberCheckBox.Checked Then
                    'Get the corresponding Excel Damayan Member Value found
                    temp = DamayanMemberColTextBox.Text
                    ' column
                    temp = temp & i                ' row
                    lsTempName = ExcelWS.Range(temp).Text
                    If lsTempName = DMYESValueTextBox.Text Then
                        cmdUpdate.Parameters("@damayan_member").Value = 1
                    Else
                        cmdUpdate.Parameters("@damayan_member").Value = 0
                    End If
                Else
                    ' Update the row even if damayan_member is not empty on our Excel Sheet
                    cmdUpdate.Parameters("@damayan_member").Value = reader("damayan_member")
                End If

                If TINIDNoCheckBox.Checked Then
                    ' Get the Member's ID (TIN) No from Excel
                    temp = TINIDNoColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 45 Then        ' make sure we cut it to fit our citrus db idno_tin field
                        lsTempName = Mid(lsTempName, 1, 45)
                    End If
                    cmdUpdate.Parameters("@idno_tin").Value = lsTempName
                Else
                    cmdUpdate.Parameters("@idno_tin").Value = reader("idno_tin")
                End If

                If PasswordCheckBox.Checked Then
                    ' Get the Member's Password from Excel
                    temp = PasswordColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 20 Then        ' make sure we cut it to fit our citrus db password field
                        lsTempName = Mid(lsTempName, 1, 20)
                    End If
                    cmdUpdate.Parameters("@password").Value = lsTempName
                Else
                    cmdUpdate.Parameters("@password").Value = reader("password")
                End If

                If SSSIDNOCheckBox.Checked Then
                    ' Get the Member's SSS ID Number from Excel
                    temp = SSSIDNOColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 45 Then        ' make sure we cut it to fit our citrus db idno_sss field
                        lsTempName = Mid(lsTempName, 1, 45)
                    End If
                    cmdUpdate.Parameters("@idno_sss").Value = lsTempName
                Else
                    cmdUpdate.Parameters("@idno_sss").Value = reader("idno_sss")
                End If

                If PHILHEALTHIDNOCheckBox.Checked Then
                    ' Get the Member's PHILHEALTH ID No from Excel
                    temp = PHILHEALTHIDNOColTextBox.Text
                    ' column
                    temp = temp & i                           ' row
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 45 Then        ' make sure we cut it to fit our citrus db idno_philhealth field
                        lsTempName = Mid(lsTempName, 1, 45)
                    End If
                    cmdUpdate.Parameters("@idno_philhealth").Value = lsTempName
                Else
                    cmdUpdate.Parameters("@idno_philhealth").Value = reader("idno_philhealth")
                End If

                If BeneficiaryCheckBox.Checked Then
                    ' Insert beneficiary if checked
                    ' close reader object
                    reader.Close()
                    temp = BeneficiaryColTextBox.Text
                    temp = temp & i
                    lsTempName = ExcelWS.Range(temp).Text()
                    If Len(lsTempName) > 50 Then        ' make sure we cut it to fit our citrus db beneficiary name field
                        lsTempName = Mid(lsTempName, 1, 50)
                    End If
                    If lsTempName.Trim <> "" Then
                        lsBeneficiaryName = lsTempName.Trim
                        ' Get the Member's Beneficiary Relation from Excel
                        temp = BeneRelationColTextBox.Text
                        ' column
                        temp = temp & i
                        ' row
                        lsTempName = ExcelWS.Range(temp).Text()
                        If Len(lsTempName) > 25 Then        ' make sure we cut it to fit our citrus db beneficiary relation field
                            lsTempName = Mid(lsTempName, 1, 25)
                        End If
                        lsBeneficiaryRelation = lsTempName.Trim
                        ' Proceed to INSERT Beneficiaries to citrus db
                        ' Set parameters before inserting Beneficiaries
                        cmdInsertBene.Parameters("@idclient").Value = liIdClient
                        cmdInsertBene.Parameters("@name").Value = lsBeneficiaryName
                        cmdInsertBene.Parameters("@relation").Value = lsBeneficiaryRelation
                        cmdInsertBene.Parameters("@idusers").Value = giUserID
                        Try
                            cmdInsertBene.ExecuteScalar()
                        Catch exA As MySqlException
                            MsgBox(exA.Message)
                        End Try
                    End If

                End If

                    reader.Close()  ' close reader object to prevent Fatal Error (Error Severity 101)

                    ' Set the @idusers value here
                    ' and Update Existing WtClient in Citrus database
                    cmdUpdate.Parameters("@idusers").Value = giUserID
                    Try
                        cmdUpdate.ExecuteNonQuery()
                        liTotalUpdatedCtr = liTotalUpdatedCtr + 1
                        TotalRecUpdatedLabel.Text = Format(liTotalUpdatedCtr, "N0")
                    Catch exU As MySqlException
                        MsgBox(exU.Message)
                    End Try

            End If

            My.Application.DoEvents()

        Next

        If lbMarkRed Then
            ' System was NOT able to find some clients based on Names found
            ' This is in case they enter minimal excel columns for importing new
            ExcelApp.Application.ActiveWorkbook.Close(True)
        Else
            ExcelApp.Application.ActiveWorkbook.Close(False)
        End If

        ExcelApp.Quit()
        ExcelApp = Nothing
        My.Application.DoEvents()

        If mbCancel = False Then
            AppStatusLabel.Text = "Importing Clients completed!"
            MsgBox("Import Clients completed successfully!", MsgBoxStyle.Information)
            AppStatusLabel.Text = "Ready"
        End If
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False    ' We are not processing anything
        mbCancel = False        ' We are NOT cancelling
        CancelButton.Visible = False
        SaveSettingsButton.Enabled = True
        ImportExcelButton.Enabled = True
        AddNewMembersButton.Enabled = True
        ProcessSaveCitrusButton.Enabled = True
        CloseButton.Enabled = True
        ImportClientsInfoButton.Enabled = True
        My.Application.DoEvents()


    End Sub

    ' Changes each found client's account number (client_code) to the one in the
    ' New Account Nos. column, finding the client by the Member Code column.
    Private Sub sbUpdateAccountNumbers()
        Dim conn As MySqlConnection
        Dim cmdUpdate As MySqlCommand
        Dim ExcelApp As excel.Application
        Dim ExcelWB As excel.Workbook
        Dim ExcelWS As excel.Worksheet
        Dim myWtClientRow As MemberLookupDataSet.clientRow
        Dim lsClientCode As String
        Dim lsNewCode As String
        Dim liProject As Integer
        Dim liTotalRecs As Integer
        Dim liTotalUpdatedCtr As Integer
        Dim iExcelValues As Integer

        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(MemberCodeTextBox.Text) = "" Then
            MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            MemberCodeTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(StartDataRowTextBox.Text) Or Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting and Ending Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        AppStatusLabel.Text = "Updating Account Numbers..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True
        CloseButton.Enabled = False
        ImportClientsInfoButton.Enabled = False
        My.Application.DoEvents()

        ExcelApp = New excel.ApplicationClass
        Try
            ExcelWB = ExcelApp.Workbooks.Open(ExcelFileTextBox.Text)
            ExcelWS = ExcelWB.Worksheets(WorksheetNameTextBox.Text)
            ExcelWS.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            If ExcelWB IsNot Nothing Then ExcelApp.Application.ActiveWorkbook.Close(False)
            ExcelApp.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            CloseButton.Enabled = True
            ImportClientsInfoButton.Enabled = True
            AppStatusLabel.Text = "Ready"
            Exit Sub
        End Try

        liProject = SelProjectComboBox.SelectedValue
        conn = New MySqlConnection
        conn.ConnectionString = My.Settings.citrussldbConnectionString
        conn.Open()
        cmdUpdate = New MySqlCommand("UPDATE client SET client_code = @client_code, idusers = @idusers WHERE idclient = @idclient", conn)
        cmdUpdate.Parameters.Add("@client_code", MySqlDbType.VarChar)
        cmdUpdate.Parameters.Add("@idusers", MySqlDbType.Int32)
        cmdUpdate.Parameters.Add("@idclient", MySqlDbType.Int32)

        For i As Integer = Val(StartDataRowTextBox.Text) To Val(EndDataRowTextBox.Text)
            liTotalRecs = liTotalRecs + 1
            TotalRecClientsLabel.Text = Format(liTotalRecs, "N0")
            iExcelValues = Int(i / Val(EndDataRowTextBox.Text) * 100)
            AppStatusLabel.Text = "Updating Account Numbers...  " & iExcelValues & "%"
            AppProgressBar.Step = iExcelValues - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()
            If mbCancel = True Then Exit For

            lsClientCode = Trim(ExcelWS.Range(MemberCodeTextBox.Text & i).Text)
            lsNewCode = Trim(ExcelWS.Range(NewAccountNosColTextBox.Text & i).Text)
            If lsClientCode <> "" And lsNewCode <> "" Then
                ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, lsClientCode, liProject)
                If ClientBindingSource.Count > 0 Then
                    myWtClientRow = CType(ClientBindingSource.Current, DataRowView).Row
                    cmdUpdate.Parameters("@client_code").Value = Mid(lsNewCode, 1, 20)
                    cmdUpdate.Parameters("@idusers").Value = giUserID
                    cmdUpdate.Parameters("@idclient").Value = myWtClientRow.idclient
                    Try
                        cmdUpdate.ExecuteNonQuery()
                        liTotalUpdatedCtr = liTotalUpdatedCtr + 1
                        TotalRecUpdatedLabel.Text = Format(liTotalUpdatedCtr, "N0")
                    Catch exU As MySqlException
                        MsgBox(exU.Message)
                    End Try
                End If
            End If
        Next

        conn.Close()
        ExcelApp.Application.ActiveWorkbook.Close(False)
        ExcelApp.Quit()
        ExcelApp = Nothing

        If mbCancel = False Then
            MsgBox("Update Account Numbers completed successfully!", MsgBoxStyle.Information)
        End If
        AppStatusLabel.Text = "Ready"
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False
        CloseButton.Enabled = True
        ImportClientsInfoButton.Enabled = True
        My.Application.DoEvents()
    End Sub

    ' Finds each sheet row's client as the client import does (full name, employee number or
    ' member code) and writes the client's code and name into the Client Code and Client Name
    ' columns, then saves the workbook.
    Private Sub UpdateExcelWCodesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateExcelWCodesButton.Click
        Dim ExcelApp As excel.Application
        Dim ExcelWB As excel.Workbook
        Dim ExcelWS As excel.Worksheet
        Dim myWtClientRow As MemberLookupDataSet.clientRow
        Dim temp As String
        Dim lsClientCode As String
        Dim lsEmpNo As String
        Dim liProject As Integer
        Dim liTotalRecs As Integer
        Dim liTotalUpdatedCtr As Integer
        Dim iExcelValues As Integer
        Dim liCtr As Integer

        If Trim(ExcelFileTextBox.Text) = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            BrowseButton.Focus()
            Exit Sub
        End If

        If Trim(WorksheetNameTextBox.Text) = "" Then
            MsgBox("Please enter Worksheet Name from your Excel File!", MsgBoxStyle.Exclamation)
            WorksheetNameTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(StartDataRowTextBox.Text) Or Not IsNumeric(EndDataRowTextBox.Text) Then
            MsgBox("Please enter a valid Number as Starting and Ending Data Row!", MsgBoxStyle.Exclamation)
            StartDataRowTextBox.Focus()
            Exit Sub
        End If

        If Val(EndDataRowTextBox.Text) < Val(StartDataRowTextBox.Text) Then
            MsgBox("Ending Data Row must be >= Starting Data Row!", MsgBoxStyle.Exclamation)
            EndDataRowTextBox.Focus()
            Exit Sub
        End If

        If UseFullNameFindClientCheckBox.Checked Then
            If Trim(LastNameColTextBox.Text) = "" Or Trim(FirstNameColTextBox.Text) = "" Or Trim(MidNameColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letters for Last, First and Middle Name fields!", MsgBoxStyle.Exclamation)
                LastNameColTextBox.Focus()
                Exit Sub
            End If
        ElseIf SearchByEmpNoCheckBox.Checked Then
            If Trim(EmpNoColTextBox.Text) = "" Then
                MsgBox("Please enter Column Letter for Employee Number field!", MsgBoxStyle.Exclamation)
                EmpNoColTextBox.Focus()
                Exit Sub
            End If
        Else
            If Trim(MemberCodeTextBox.Text) = "" Then
                MsgBox("Please enter Member Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
                MemberCodeTextBox.Focus()
                Exit Sub
            End If
        End If

        If Trim(UpdExcelClientCodeColTextBox.Text) = "" Then
            MsgBox("Please enter Client Code column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            UpdExcelClientCodeColTextBox.Focus()
            Exit Sub
        End If

        If Trim(UpdExcelClientNameColTextBox.Text) = "" Then
            MsgBox("Please enter Client Name column letter from your Excel Sheet!", MsgBoxStyle.Exclamation)
            UpdExcelClientNameColTextBox.Focus()
            Exit Sub
        End If

        liCtr = MsgBox("This will write the Client Codes and Names found into your Excel File." & vbCrLf & "Please close the Excel File if it is open." & _
                       vbCrLf & vbCrLf & "Update Excel with Codes & Names now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If liCtr = MsgBoxResult.No Then Exit Sub

        AppStatusLabel.Text = "Updating Excel..."
        AppProgressBar.Visible = True
        AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        CancelButton.Visible = True
        CloseButton.Enabled = False
        ImportClientsInfoButton.Enabled = False
        UpdateExcelWCodesButton.Enabled = False
        My.Application.DoEvents()

        ExcelApp = New excel.ApplicationClass
        Try
            ExcelWB = ExcelApp.Workbooks.Open(ExcelFileTextBox.Text)
            ExcelWS = ExcelWB.Worksheets(WorksheetNameTextBox.Text)
            ExcelWS.Activate()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "Please check the Worksheet Name you entered.", MsgBoxStyle.Exclamation)
            If ExcelWB IsNot Nothing Then ExcelApp.Application.ActiveWorkbook.Close(False)
            ExcelApp.Quit()
            AppProgressBar.Visible = False
            mbProcessing = False
            CancelButton.Visible = False
            CloseButton.Enabled = True
            ImportClientsInfoButton.Enabled = True
            UpdateExcelWCodesButton.Enabled = True
            AppStatusLabel.Text = "Ready"
            Exit Sub
        End Try

        liProject = SelProjectComboBox.SelectedValue

        For i As Integer = Val(StartDataRowTextBox.Text) To Val(EndDataRowTextBox.Text)
            liTotalRecs = liTotalRecs + 1
            TotalRecClientsLabel.Text = Format(liTotalRecs, "N0")
            iExcelValues = Int(i / Val(EndDataRowTextBox.Text) * 100)
            AppStatusLabel.Text = "Updating Excel...  " & iExcelValues & "%"
            AppProgressBar.Step = iExcelValues - AppProgressBar.Value
            AppProgressBar.PerformStep()
            My.Application.DoEvents()
            If mbCancel = True Then Exit For

            ' Find the client as ImportClientsInfoButton_Click does
            If UseFullNameFindClientCheckBox.Checked Then
                ClientTableAdapter.FillByFullName(Me.MemberLookupDataSet.client, liProject, _
                                                  Mid(ExcelWS.Range(LastNameColTextBox.Text & i).Text, 1, 30), _
                                                  Mid(ExcelWS.Range(FirstNameColTextBox.Text & i).Text, 1, 30), _
                                                  Mid(ExcelWS.Range(MidNameColTextBox.Text & i).Text, 1, 30))
            ElseIf SearchByEmpNoCheckBox.Checked = True Then
                temp = EmpNoColTextBox.Text
                temp = temp & i
                lsEmpNo = Trim(ExcelWS.Range(temp).Text())
                ClientTableAdapter.FillByEmpNo(Me.MemberLookupDataSet.client, liProject, lsEmpNo)
            Else
                temp = MemberCodeTextBox.Text
                temp = temp & i
                lsClientCode = Trim(Mid(ExcelWS.Range(temp).Text, 1, 20))
                ClientTableAdapter.FillByMemCode(Me.MemberLookupDataSet.client, lsClientCode, liProject)
            End If

            ' A row whose client is not found keeps its cells as they are
            If ClientBindingSource.Count > 0 Then
                myWtClientRow = CType(ClientBindingSource.Current, DataRowView).Row
                ExcelWS.Range(UpdExcelClientCodeColTextBox.Text & i).Value = myWtClientRow.client_code
                ExcelWS.Range(UpdExcelClientNameColTextBox.Text & i).Value = myWtClientRow.account_name
                liTotalUpdatedCtr = liTotalUpdatedCtr + 1
                TotalRecUpdatedLabel.Text = Format(liTotalUpdatedCtr, "N0")
            End If
        Next

        ' The workbook is saved only when a cell was written, as the client import saves only
        ' when it marked cells.
        If liTotalUpdatedCtr > 0 Then
            ExcelApp.Application.ActiveWorkbook.Close(True)
        Else
            ExcelApp.Application.ActiveWorkbook.Close(False)
        End If
        ExcelApp.Quit()
        ExcelApp = Nothing

        If mbCancel = False Then
            MsgBox("Update Excel with Codes & Names completed successfully!" & vbCrLf & vbCrLf & _
                   "Clients Found: " & Format(liTotalUpdatedCtr, "N0") & " of " & Format(liTotalRecs, "N0"), MsgBoxStyle.Information)
        End If
        AppStatusLabel.Text = "Ready"
        AppProgressBar.Value = 0
        AppProgressBar.Visible = False
        mbProcessing = False
        mbCancel = False
        CancelButton.Visible = False
        CloseButton.Enabled = True
        ImportClientsInfoButton.Enabled = True
        UpdateExcelWCodesButton.Enabled = True
        My.Application.DoEvents()
    End Sub

End Class
