Imports CitrusExcelTransactionImporter.My

''' <summary>MainForm_Shown as the program runs it, behind the licence gate.</summary>
Public Class StartupTests

    <Fact>
    Public Sub LoginFillsTheListsFromTheDatabase()
        Dim f = StartMainForm()
        RunUi(Sub()
                  ' giUserID must hold the idusers of the users row that matches the login the
                  ' harness typed.
                  Assert.Equal(CInt(TestDb.Scalar("SELECT idusers FROM users WHERE login_id = 'citrustest'")), giUserID)
                  Assert.Equal("Ready", f.AppStatusLabel.Text)
                  Assert.Equal(2, f.ProjectBindingSource.Count)
                  ' The account list starts with a blank entry, so more than one item means at
                  ' least one account was loaded.
                  Assert.True(f.SelDebitAcct1ComboBox.Items.Count > 1)
                  Assert.True(f.SelDocTypeComboBox.Items.Count > 0)
                  Assert.Contains("JV - JOURNAL VOUCHER", f.SelDocTypeComboBox.Items.Cast(Of Object).Select(Function(o) f.SelDocTypeComboBox.GetItemText(o)))
                  Assert.True(f.Client_categoryBindingSource.Count > 0)
                  Assert.Equal(0, f.SDAccountsBindingSource.Count)
              End Sub)
        ' A valid login and a full startup must raise no message box at all.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub StartsOnADatabaseWithoutProjectsWhenNoneWasSaved()
        Dim nSavedID = MySettings.Default.ProjectID
        ' 0 means no project was saved; the real value is put back in Finally so that later starts
        ' keep it.
        MySettings.Default.ProjectID = 0
        Try
            Dim f = StartMainForm(Sub() TestDb.Exec("DELETE FROM project"))
            RunUi(Sub()
                      Assert.Equal("Ready", f.AppStatusLabel.Text)
                      Assert.Equal(0, f.ProjectBindingSource.Count)
                  End Sub)
        Finally
            MySettings.Default.ProjectID = nSavedID
        End Try
    End Sub

    <Fact>
    Public Sub ClosedBlockedAndNonAdminLoginsAreRefused()
        Logins.Enqueue("citrusclosed")
        Logins.Enqueue("citrusblocked")
        Logins.Enqueue("citrusclerk")
        StartMainForm()
        ' The first status is noted before any login has been tried, so it is skipped; each later
        ' one is the refusal of the queued login just typed, and the fourth showing takes the
        ' tests' own login.
        Assert.Equal({"Login ID status is closed!", "Login ID status is blocked!", "Login ID has no ADMIN access right!"},
                     LoginStatuses.Skip(1).ToArray())
    End Sub

    <Fact>
    Public Sub RootIsRefusedByTheLoginDialog()
        RunUi(Sub()
                  Dim d As New LoginDialog
                  ' Show makes it modeless, so the harness ticker, which answers only modal forms,
                  ' leaves it alone, and the click's effect can be checked at once.
                  d.Show()
                  d.ServerTextBox.Text = "localhost"
                  d.LoginIDTextBox.Text = "root"
                  d.PasswordTextBox.Text = "x"
                  d.OK_Button.PerformClick()
                  ' A DialogResult of None keeps the dialog open, and the login box is emptied for
                  ' a new entry.
                  Assert.Equal(DialogResult.None, d.DialogResult)
                  Assert.Equal("", d.LoginIDTextBox.Text)
                  d.Dispose()
              End Sub)
    End Sub

End Class
