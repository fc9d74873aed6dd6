''' <summary>The small MainForm handlers (joins, loan document numbers, the Set ... combos).</summary>
Public Class HandlersTests

    <Fact>
    Public Sub LoanDocumentTypeListsItsUnusedNumbersAndSetupLoanTypesOpens()
        ' The dialog handler records the item count and closes the dialog, so Press returns.
        Dim f = StartMainForm()
        Dim listed As New List(Of String)
        ' Starting at -1 makes a dialog that never opened fail the count check.
        Dim dialogItems As Integer = -1
        OnDialog = Sub(d)
                       If TypeOf d Is SetupLoanTypesDialog Then
                           dialogItems = DirectCast(d, SetupLoanTypesDialog).ListBox1.Items.Count
                           DirectCast(d, SetupLoanTypesDialog).CloseButton.PerformClick()
                       End If
                   End Sub
        Try
            RunUi(Sub()
                      ' No numbers are listed until a document type is chosen.
                      Assert.Equal(0, f.StartingLoanAppDocNoComboBox.Items.Count)
                      ' Choosing the type fills the combo with its unused document numbers, in
                      ' order.
                      f.LoanDocTypeComboBox.SelectedIndex = f.LoanDocTypeComboBox.FindStringExact("LOAN APPLICATION")
                      For Each o In f.StartingLoanAppDocNoComboBox.Items
                          listed.Add(f.StartingLoanAppDocNoComboBox.GetItemText(o))
                      Next
                      Press(f.SetupLoanTypesButton)
                  End Sub)
        Finally
            OnDialog = Nothing
        End Try
        Assert.Equal({"LA-0002", "LA-0003", "LA-0004"}, listed.ToArray())
        ' The dialog lists one item for each debit subsidiary account of project 1.
        Assert.Equal(CInt(TestDb.Scalar("SELECT COUNT(*) FROM gl4 WHERE idproject = 1 AND subsidiary = 1 AND account = 1 AND debit = 1")), dialogItems)
    End Sub

    <Fact>
    Public Sub SetCombosGridAndNameBoxesFollowTheirControls()
        Dim f = StartMainForm()
        RunUi(Sub()
                  ' Start-up leaves no loan type chosen: its Setup button serves, Update Loan Acct No. not.
                  Assert.True(f.SetupLoanTypesButton.Enabled)
                  Assert.False(f.UpdateLoanAcctNoButton.Enabled)
                  ' Choosing a loan type swaps the two buttons' enabled states.
                  f.SetLoanTypeComboBox.SelectedIndex = 0
                  Assert.False(f.SetupLoanTypesButton.Enabled)
                  Assert.True(f.UpdateLoanAcctNoButton.Enabled)
                  Assert.False(f.SetupMOPTypesButton.Enabled)

                  f.AmortDataGridView.Visible = True
                  ' Ticking and then unticking Show Grid hides the grid, even though it was made
                  ' visible directly.
                  f.ShowGridCheckBox.Checked = True
                  f.ShowGridCheckBox.Checked = False
                  Assert.False(f.AmortDataGridView.Visible)

                  f.FirstNameCheckBox.Checked = False
                  ' Full-name mode ticks all three name boxes, including the first-name box
                  ' unticked just before.
                  f.UseFullNameFindClientCheckBox.Checked = True
                  Assert.True(f.LastNameCheckBox.Checked And f.FirstNameCheckBox.Checked And f.MiddleNameCheckBox.Checked)
              End Sub)
    End Sub

End Class
