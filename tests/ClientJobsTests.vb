Imports System.IO
Imports System.Reflection
Imports CitrusExcelTransactionImporter.My
Imports MySql.Data.MySqlClient
Imports NPOI.XSSF.UserModel

''' <summary>
''' The client jobs as a user runs them through MainForm: Import Clients Information, new account
''' numbers, the Setup ... Values dialogs and the Select Member / Select Account dialogs.
''' </summary>
Public Class ClientJobsTests

    ' A workbook with sheet "Clients" holding the rows from row 2, one text per column from A.
    Private Shared Function Book(ParamArray rows As String()()) As String
        ' Rows start at sheet row index 1 (Excel row 2), so the first sheet row stays empty, as a
        ' header row would.
        Dim wb As New XSSFWorkbook()
        Dim ws = wb.CreateSheet("Clients")
        For r = 0 To rows.Length - 1
            Dim row = ws.CreateRow(r + 1)
            For c = 0 To rows(r).Length - 1
                ' An empty string creates no cell at all, so the import sees a missing cell rather
                ' than blank text.
                If rows(r)(c) <> "" Then row.CreateCell(c).SetCellValue(rows(r)(c))
            Next
        Next
        ' Each call gets its own temporary file name, so tests never share a workbook; the
        ' full-name test reopens its file after the import has saved it.
        Dim p = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Using fs As New FileStream(p, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Return p
    End Function

    ''' <summary>
    ''' Find searches nested controls too and takes the first match; a name that matches nothing
    ''' throws on the (0) index.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(f As MainForm, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ' Starts the program with STEP 1 on the workbook: project 1, codes in A, names in B, n rows.
    Private Shared Function Start(sBook As String, n As Integer) As MainForm
        ' The text boxes are set inside RunUi because they belong to the form's thread.
        Dim f = StartMainForm()
        RunUi(Sub()
                  f.ExcelFileTextBox.Text = sBook
                  f.WorksheetNameTextBox.Text = "Clients"
                  f.StartDataRowTextBox.Text = "2"
                  ' The end row is 1 + n because Book writes its first row at Excel row 2; for n =
                  ' 2 the import reads rows 2 and 3.
                  f.EndDataRowTextBox.Text = CStr(1 + n)
                  f.MemberCodeTextBox.Text = "A"
                  f.MemberNameTextBox.Text = "B"
              End Sub)
        Return f
    End Function

    ' The values a query gives, row after row, joined by "|" (NULL as NULL, dates as yyyy-MM-dd).
    Private Shared Function Row(sql As String) As String
        ' Flattens every column of every row into one list, so a multi-row result becomes one
        ' string such as "a|b|c|d".
        Dim values As New List(Of String)
        Using cn As New MySqlConnection(TestDb.Login(TestDb.Name()))
            cn.Open()
            Using rd = New MySqlCommand(sql, cn).ExecuteReader()
                While rd.Read()
                    For i = 0 To rd.FieldCount - 1
                        ' A database NULL reads as the word NULL and an empty string stays empty,
                        ' so the two can be told apart; a Boolean becomes "True" or "False"
                        ' through CStr.
                        values.Add(If(rd.IsDBNull(i), "NULL", If(TypeOf rd(i) Is Date, CDate(rd(i)).ToString("yyyy-MM-dd"), CStr(rd(i)))))
                    Next
                End While
            End Using
        End Using
        Return String.Join("|", values)
    End Function

    ''' <summary>
    ''' Reads the three counters (clients read, added, updated) on the form's thread, joined as
    ''' "read/added/updated".
    ''' </summary>
    Private Shared Function Totals(f As MainForm) As String
        Dim s As String = Nothing
        RunUi(Sub() s = f.TotalRecClientsLabel.Text & "/" & f.TotalRecAddedLabel.Text & "/" & f.TotalRecUpdatedLabel.Text)
        Return s
    End Function

    ' ---- Import Clients Information

    <Fact>
    Public Sub ImportClientsAddsNewClientsAndUpdatesFoundOnes()
        ' Code 0001 belongs to a seeded client and 0009 to none, so one row updates and one adds,
        ' giving 2/1/1.
        Dim f = Start(Book({"0001", "DELA CRUZ, JUAN A.", "ASSOC", "0917-111"},
                           {"0009", "BAUTISTA, ROSA LIM", "REG", "0918-222"}), 2)
        RunUi(Sub()
                  f.ExtractNameCheckBox.Checked = True
                  f.ClientCategoryCheckBox.Checked = True : f.ClientCategColTextBox.Text = "C"
                  ' The Excel category values are listed in database order, so the value in second
                  ' place (ASSOC) maps to id 2 and the first (REG) maps to id 1.
                  f.CategoryValuesComboBox.Items.AddRange({"REG", "ASSOC"})
                  f.MobileNoCheckBox.Checked = True : f.MobileNoColTextBox.Text = "D"
              End Sub)
        Click(f.ImportClientsInfoButton)
        Assert.Equal("Import Clients completed successfully!", Messages.Last())
        Assert.Equal("2/1/1", Totals(f))
        ' Extract Name splits the account name at the comma: the part before it is the last name
        ' and the first word after it is the first name.
        Assert.Equal("DELA CRUZ|JUAN|2|0917-111", Row("SELECT lastname, firstname, idclient_category, mobilephone FROM client WHERE idclient = 1"))
        ' A new client takes project 1 and the whole cell text as its account name; the third word
        ' after the comma becomes the middle name.
        Assert.Equal("1|BAUTISTA, ROSA LIM|BAUTISTA|ROSA|LIM|1|0918-222",
                     Row("SELECT idproject, account_name, lastname, firstname, midname, idclient_category, mobilephone FROM client WHERE client_code = '0009'"))
    End Sub

    <Fact>
    Public Sub TickedFieldWithoutColumnLetterStopsTheImport()
        Dim f = Start(Book({"0009", "NEW, ONE"}), 1)
        RunUi(Sub() f.LastNameCheckBox.Checked = True)
        Click(f.ImportClientsInfoButton)
        ' The warning is the only message shown, so the import stopped before any success message.
        Assert.Equal({"Please enter Column Letter for Last Name field!"}, Messages.ToArray())
        ' Five is the seeded client count, so nothing was added.
        Assert.Equal("5", Row("SELECT COUNT(*) FROM client"))
    End Sub

    ' Select All Fields ticks the fields; the eight lookups go through their mapped values, and the
    ' city is cut from the end of the street (none from a street without a space).
    <Fact>
    Public Sub NewClientTakesAllFieldsMappedValuesAndCityFromStreet()
        ' Column A holds the code and column B the account name; from C onward, each value matches
        ' the column letter given to the fields below, in that order.
        Dim cells = {"0010", "LIM, ANA", "LIM", "ANA", "SY", "two", "two", "two", "two", "two", "two", "two", "two",
                     "TEACHER", "2020-01-15", "E-010", "1990-02-03", "YES", "2023-04-05", "12 Rizal St. Quezon City",
                     "555-1234", "0917", "a@b.c", "ATM1", "Y", "T-10"}
        ' The copy differs only in its code and in a one-word street (index 19, column T).
        Dim cells2 = DirectCast(cells.Clone(), String())
        cells2(0) = "0011" : cells2(19) = "Poblacion"
        Dim f = Start(Book(cells, cells2), 2)
        RunUi(Sub()
                  f.SelectAllFieldsCheckBox.Checked = True
                  f.TINIDNoCheckBox.Checked = True
                  Dim cols = {"LastName", "FirstName", "MidName", "ClientCateg", "ClientType", "ClientGrp", "ClientCluster", "ClientBranch",
                              "ClientRanks", "Gender", "CivilStatus", "Occupation", "DateMem", "EmpNum", "Birthday", "CloseAcct", "DateClosed",
                              "Street", "TelNo", "MobileNo", "EmailAddress", "ATMNumber", "DamayanMember", "TINIDNo"}
                  For i = 0 To cols.Length - 1
                      ' Letters run from C for i = 0 to Z for i = 23, giving the 24 field names
                      ' columns C to Z.
                      Ctl(Of TextBox)(f, cols(i) & "ColTextBox").Text = Chr(Asc("C") + i)
                  Next
                  For Each c In {f.CategoryValuesComboBox, f.ClientTypesValuesComboBox, f.ClientGroupValuesComboBox, f.ClientClusterValuesComboBox,
                                 f.ClientBranchValuesComboBox, f.ClientRankValuesComboBox, f.GenderValuesComboBox, f.CivilStatusValuesComboBox}
                      ' Every lookup combo lists "one" and then "two", so each "two" cell maps to
                      ' id 2 in the row asserted below.
                      c.Items.AddRange({"one", "two"})
                  Next
                  ' From the street cell, the last words become the city and the rest stays as the
                  ' street, as the asserted row shows.
                  f.ExtractCityAlsoCheckBox.Checked = True
                  ' The country default supplies the country value in the assert, as no column
                  ' gives one.
                  f.CountryDefCheckBox.Checked = True
              End Sub)
        Click(f.ImportClientsInfoButton)
        ' Both codes are new: two read, two added, none updated.
        Assert.Equal("2/2/0", Totals(f))
        ' The one-word street gives an empty city, not NULL, since Row would print NULL.
        Assert.Equal("Poblacion|", Row("SELECT street, city FROM client WHERE client_code = '0011'"))
        ' The "YES" and "Y" cells come back as True, and the dates come back through Row's
        ' yyyy-MM-dd formatting.
        Assert.Equal("LIM|ANA|SY|2|2|2|2|2|2|2|2|TEACHER|2020-01-15|E-010|1990-02-03|True|2023-04-05|12 Rizal St.|Quezon City|Philippines|555-1234|0917|a@b.c|ATM1|True|T-10",
                     Row("SELECT lastname, firstname, midname, idclient_category, idclient_type, idgroup_area, idcluster, idclient_branch, idrank, " &
                         "idgender, idcivil_status, occupation, membership, employee_id, birthdate, closed, date_closed, street, city, country, " &
                         "telephonehome, mobilephone, email, atm_number, damayan_member, idno_tin FROM client WHERE client_code = '0010'"))
    End Sub

    ' Found by employee number; the beneficiary is added and the client still updated, and the
    ' fields left unticked keep what was stored.
    <Fact>
    Public Sub UpdateWithBeneficiaryKeepsUntickedStoredValues()
        ' Columns A and B are left empty, so the client can only be found by the employee number
        ' in C.
        Dim f = Start(Book({"", "", "E-003", "0919", "LUZ REYES", "WIFE"}), 1)
        ' Sets stored values on fields the import does not tick, so the assert below can show they
        ' survive.
        TestDb.Exec("UPDATE client SET idno_tin = 'T-3', idno_sss = 'S-3', idno_philhealth = 'P-3', password = 'pw3', date_closed = '2023-05-06' WHERE idclient = 3")
        RunUi(Sub()
                  f.SearchByEmpNoCheckBox.Checked = True : f.EmpNoColTextBox.Text = "C"
                  f.MobileNoCheckBox.Checked = True : f.MobileNoColTextBox.Text = "D"
                  f.BeneficiaryCheckBox.Checked = True : f.BeneficiaryColTextBox.Text = "E" : f.BeneRelationColTextBox.Text = "F"
              End Sub)
        Click(f.ImportClientsInfoButton)
        Assert.Equal("1/0/1", Totals(f))
        ' The account name stays as seeded and only the ticked mobile number changes; the other
        ' stored fields are kept.
        Assert.Equal("REYES, PEDRO C.|0919|T-3|S-3|P-3|pw3|True|2023-05-06",
                     Row("SELECT account_name, mobilephone, idno_tin, idno_sss, idno_philhealth, password, closed, date_closed FROM client WHERE idclient = 3"))
        ' The beneficiary is written for the found client, in the same run that updates the
        ' client.
        Assert.Equal("LUZ REYES|WIFE", Row("SELECT name, relation FROM beneficiary WHERE idclient = 3"))
    End Sub

    ' Found by last, first and middle name; a name not found is marked yellow in the saved workbook.
    <Fact>
    Public Sub FullNameModeMarksUnfoundNamesInTheWorkbook()
        Dim sBook = Book({"", "", "SANTOS", "MARIA", "BAUTISTA", "555"}, {"", "", "NEW", "PERSON", "X", "777"})
        Dim f = Start(sBook, 2)
        RunUi(Sub()
                  f.UseFullNameFindClientCheckBox.Checked = True
                  f.LastNameColTextBox.Text = "C" : f.FirstNameColTextBox.Text = "D" : f.MidNameColTextBox.Text = "E"
                  f.TelNoCheckBox.Checked = True : f.TelNoColTextBox.Text = "F"
              End Sub)
        Click(f.ImportClientsInfoButton)
        ' Neither row is added in this mode: one is found and updated and the other is only
        ' marked.
        Assert.Equal("2/0/1", Totals(f))
        ' The count subquery still gives the seeded five.
        Assert.Equal("555|5", Row("SELECT telephonehome, (SELECT COUNT(*) FROM client) FROM client WHERE idclient = 2"))
        Using fs = File.OpenRead(sBook)
            Dim ws = New XSSFWorkbook(fs).GetSheet("Clients")
            ' GetRow(2) is Excel row 3, the unfound second data row, and cell 3 is column D; its
            ' fill colour bytes joined as hex give FFFF00.
            Assert.Equal("FFFF00", BitConverter.ToString(CType(ws.GetRow(2).GetCell(3).CellStyle, XSSFCellStyle).FillForegroundXSSFColor.RGB).Replace("-", ""))
            ' The found row's cell gets no fill colour.
            Assert.Null(CType(ws.GetRow(1).GetCell(3).CellStyle, XSSFCellStyle).FillForegroundXSSFColor)
        End Using
    End Sub

    ' ---- New Account Number: asked first; No changes nothing, Yes changes the found codes.

    <Fact>
    Public Sub NewAccountNumbersReplaceTheCodesOfFoundClients()
        ' Code 0002 belongs to a seeded client and 0099 to none; column C holds the new numbers.
        Dim f = Start(Book({"0002", "", "N-0002"}, {"0099", "", "N-0099"}), 2)
        RunUi(Sub()
                  f.NewAccountNumberCheckBox.Checked = True
                  f.NewAccountNosColTextBox.Text = "C"
              End Sub)
        ' The question comes before any change; answering No here must leave the codes alone, and
        ' Finally puts the default answer back for later tests.
        Answer = Function(t, b) DialogResult.No
        Try
            Click(f.ImportClientsInfoButton)
        Finally
            Answer = AddressOf DefaultAnswer
        End Try
        Assert.Equal("0002", Row("SELECT client_code FROM client WHERE idclient = 2"))
        ' With the default answer restored, the second click goes ahead with the update.
        Click(f.ImportClientsInfoButton)
        Assert.Equal("Update Account Numbers completed successfully!", Messages.Last())
        Assert.Equal("2/0/1", Totals(f))
        ' Only the found client is renumbered; the count of 0 shows that no code was made from the
        ' unfound row.
        Assert.Equal("N-0002|0002|0", Row("SELECT client_code, (SELECT client_code FROM client WHERE idclient = 5), (SELECT COUNT(*) FROM client WHERE client_code LIKE 'N-0099%') FROM client WHERE idclient = 2"))
    End Sub

    ' ---- Setup ... Values: the database values beside the Excel values; Set Value (a blank one is
    ' refused), Reset, and Close handing the values to the main window's list.

    <Theory>
    <InlineData("SetupCatValuesButton", "CategoryValuesComboBox", "SELECT client_category FROM client_category ORDER BY idclient_category")>
    <InlineData("SetupClientTypesValuesButton", "ClientTypesValuesComboBox", "SELECT client_type FROM client_type ORDER BY idclient_type")>
    <InlineData("SetupClientGroupButton", "ClientGroupValuesComboBox", "SELECT group_area FROM group_area ORDER BY idgroup_area")>
    <InlineData("SetupClusterButton", "ClientClusterValuesComboBox", "SELECT cluster FROM cluster ORDER BY idcluster")>
    <InlineData("SetupGenderButton", "GenderValuesComboBox", "SELECT gender FROM gender ORDER BY idgender")>
    <InlineData("SetupClientBranchButton", "ClientBranchValuesComboBox", "SELECT client_branch FROM client_branch ORDER BY idclient_branch")>
    <InlineData("SetupClientRankButton", "ClientRankValuesComboBox", "SELECT `rank` FROM `rank` ORDER BY idrank")>
    <InlineData("SetupCivilStatusButton", "CivilStatusValuesComboBox", "SELECT civil_status FROM civil_status ORDER BY idcivil_status")>
    <InlineData("SetupLoanTypesButton", "LoanTypesValuesComboBox", "SELECT CONCAT(gl4_code, ' - ', gl4_name) FROM gl4 WHERE idproject = 1 AND subsidiary = 1 AND account = 1 AND debit = 1 ORDER BY gl4_code")>
    Public Sub SetupDialogHandsTheSetValuesToTheImport(sButton As String, sCombo As String, sql As String)
        Dim f = StartMainForm()
        ' The database values in id order, joined by "|", are what the dialog's ListBox2 must
        ' show.
        Dim dbValues = Row(sql)
        Dim seen As String = Nothing, blank As String = Nothing
        OnDialog = Sub(d)
                       Dim l2 = CType(d.Controls.Find("ListBox2", True)(0), ListBox)
                       ' When ListBox2 is empty the handler does nothing and seen stays Nothing,
                       ' so the first assertion fails.
                       If l2.Items.Count = 0 Then Exit Sub
                       seen = String.Join("|", l2.Items.Cast(Of Object))
                       Dim value = CType(d.Controls.Find("ValueTextBox", True)(0), TextBox)
                       Dim setValue = CType(d.Controls.Find("SetValueButton", True)(0), Button)
                       ' Sets XX on the last row and then clicks Reset, which must undo it.
                       l2.SelectedIndex = l2.Items.Count - 1
                       value.Text = "XX"
                       setValue.PerformClick()
                       CType(d.Controls.Find("ResetValuesButton", True)(0), Button).PerformClick()
                       l2.SelectedIndex = l2.Items.Count - 1
                       ' A value of only a space is refused, so the last row keeps its database
                       ' value, which the blank assert checks.
                       value.Text = " "
                       setValue.PerformClick()
                       blank = l2.Items(l2.Items.Count - 1)
                       value.Text = "LAST"
                       setValue.PerformClick()
                       ' Closing through the dialog's CancelButton is what hands the values back
                       ' to the main window's combo.
                       CType(d.CancelButton, Button).PerformClick()
                   End Sub
        Dim b As Button = Nothing
        RunUi(Sub() b = Ctl(Of Button)(f, sButton))
        Try
            Click(b)
        Finally
            OnDialog = Nothing
        End Try
        Assert.Equal(dbValues, seen)
        Assert.Equal(dbValues.Substring(dbValues.LastIndexOf("|") + 1), blank)
        ' Drops the last database value and appends LAST; for "A|B|C" this gives "A|B|LAST".
        Dim expected = dbValues.Substring(0, dbValues.LastIndexOf("|") + 1) & "LAST"
        RunUi(Sub() Assert.Equal(expected, String.Join("|", Ctl(Of ComboBox)(f, sCombo).Items.Cast(Of Object))))
        ' A saved list longer than the database's (a value was removed since): Reset keeps one value
        ' a row, so the last row can be chosen, and Close hands back no more values than rows.
        RunUi(Sub() Ctl(Of ComboBox)(f, sCombo).Items.Add("GONE"))
        ' Any out-of-range error from Reset or from selecting the last row is caught here and
        ' asserted Nothing below.
        Dim resetError As Exception = Nothing
        OnDialog = Sub(d)
                       Dim l2 = CType(d.Controls.Find("ListBox2", True)(0), ListBox)
                       Try
                           CType(d.Controls.Find("ResetValuesButton", True)(0), Button).PerformClick()
                           l2.SelectedIndex = l2.Items.Count - 1
                       Catch ex As ArgumentOutOfRangeException
                           resetError = ex
                       End Try
                       CType(d.CancelButton, Button).PerformClick()
                   End Sub
        Try
            Click(b)
        Finally
            OnDialog = Nothing
        End Try
        Assert.Null(resetError)
        ' The extra GONE entry is gone again: the combo holds the same list as after the first
        ' round.
        RunUi(Sub() Assert.Equal(expected, String.Join("|", Ctl(Of ComboBox)(f, sCombo).Items.Cast(Of Object))))
    End Sub

    ' ---- Select Member / Select Account (IBL buttons on STEP 1): search, then Enter or a
    ' double-click picks the row; they connect with the login typed at start-up, and keep it.

    <Fact>
    Public Sub SelectMemberAndAccountFillTheIblBoxes()
        Dim f = StartMainForm()
        ' Opened first in this program run, as their Load connects only then.
        RunUi(Sub()
                  MyProject.Forms.m_SelectMemberDialog?.Dispose()
                  MyProject.Forms.m_SelectAccountDialog?.Dispose()
              End Sub)
        ' Calls a non-public DataGridView method found by name and argument type, so a key press
        ' or double-click reaches the grid the way a user's would.
        Dim raise = Sub(grid As DataGridView, name As String, arg As EventArgs)
                        GetType(DataGridView).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {arg.GetType()}, Nothing).Invoke(grid, {arg})
                    End Sub
        Dim searchError As Exception = Nothing
        OnDialog = Sub(d)
                       If TypeOf d Is SelectMemberDialog Then
                           Dim m = CType(d, SelectMemberDialog)
                           ' Characters that mean something in a filter pattern are searched for as typed.
                           Try
                               ' The error is caught so the test can assert that none was raised.
                               m.TextBoxSearchFor.Text = "[5*%"
                           Catch ex As EvaluateException
                               searchError = ex
                           End Try
                           m.TextBoxSearchFor.Text = "SANTOS"
                           ' Enter on the grid picks the current row of the filtered list, and the
                           ' dialog then closes itself.
                           raise(m.ClientDataGridView, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                       ElseIf TypeOf d Is SelectAccountDialog Then
                           Dim a = CType(d, SelectAccountDialog)
                           a.TextBoxSearchFor.Text = "1-03-002"
                           ' A double-click on cell (0, 0) picks the first row left by the filter.
                           raise(a.Gl4DataGridView, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                       End If
                   End Sub
        Try
            Click(f.IBLSelectMemberButton)
            Click(f.IBLSelectAccountButton)
        Finally
            OnDialog = Nothing
        End Try
        Assert.Null(searchError)
        RunUi(Sub()
                  Assert.Equal("0002|SANTOS, MARIA B.|2", f.IBLDebitAccountNoTextBox.Text & "|" & f.IBLDebitMemberNameTextBox.Text & "|" & f.SelectedMemberIDLabel.Text)
                  Assert.Equal("1-03-002|LOANS RECEIVABLE - EMERGENCY|4", f.IBLDebitAccountCodeTextBox.Text & "|" & f.IBLDebitAccountNameTextBox.Text & "|" & f.SelectedAccountIDLabel.Text)
              End Sub)
        ' After the dialogs have connected, both settings still carry the test login typed at
        ' start-up.
        Assert.Contains("User Id=citrustest;", MySettings.Default.citrussldbConnectionString)
        Assert.Contains("User Id=citrustest;", MySettings.Default.UserDBConnectionString)
    End Sub

End Class
