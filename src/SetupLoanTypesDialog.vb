''' <summary>
''' Lets the user edit a list of text values that line up by position with the "display_account"
''' column of MainForm.Gl4BindingSource5. Each time the dialog is shown, and again on reset,
''' ListBox1 lists those accounts and ListBox2 gets the matching editable values. The values come
''' from MainForm.LoanTypesValuesComboBox where it has an entry at that position, and otherwise from
''' the account text. Picking a row in ListBox2 fills ValueTextBox and highlights the same row in
''' ListBox1. Closing writes ListBox2 back into the combo box.
''' </summary>
Public Class SetupLoanTypesDialog

    ''' <summary>
    ''' Rebuilds ListBox2 the same way the Shown handler does. Example: with 3 accounts and 1 combo
    ''' entry, ListBox2 becomes combo(0), ListBox1(1), ListBox1(2). Combo entries beyond the account
    ''' count are dropped.
    ''' </summary>
    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click

        Dim i, j As Integer

        If MainForm.LoanTypesValuesComboBox.Items.Count > 0 Then

            ListBox2.Items.Clear()

            For i = 0 To ListBox1.Items.Count - 1

                If i > (MainForm.LoanTypesValuesComboBox.Items.Count - 1) Then

                    ListBox2.Items.Add(ListBox1.Items(i))

                Else

                    ListBox2.Items.Add(MainForm.LoanTypesValuesComboBox.Items(i))

                End If

            Next

        Else

            ListBox2.Items.Clear()

            For j = 0 To ListBox1.Items.Count - 1

                ListBox2.Items.Add(ListBox1.Items(j))

            Next

        End If

        ValueTextBox.Text = ""

        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        Dim i As Integer

        ' The combo box is fully replaced in ListBox2's order, so the next opening pairs each
        ' value with the account at the same index.
        MainForm.LoanTypesValuesComboBox.Items.Clear()

        For i = 0 To ListBox2.Items.Count - 1

            MainForm.LoanTypesValuesComboBox.Items.Add(ListBox2.Items(i))

        Next

        ' The edits are already saved to the combo box even though the result is Cancel.
        DialogResult = DialogResult.Cancel
        Close()

    End Sub

    Private Sub SetValueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetValueButton.Click

        If ListBox2.Items.Count = 0 Then Exit Sub

        If ListBox2.SelectedIndex = -1 Then Exit Sub

        If Trim(ValueTextBox.Text) = "" Then

            ValueTextBox.Focus()
            Exit Sub

        End If

        ' Only the selected row changes, so its index still lines up with ListBox1.
        ListBox2.Items(ListBox2.SelectedIndex) = ValueTextBox.Text

        ListBox2.Focus()

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        ValueTextBox.Text = ListBox2.Text
        ' Both lists have one row per account, so the same index names the same account; -1 clears
        ' ListBox1's selection too.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex

    End Sub

    Private Sub SetupLoanTypesDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim MyDataRowView As System.Data.DataRowView
        Dim i, j As Integer

        ListBox1.Items.Clear()
        ' Each entry of the binding source's list is read as a DataRowView, so the column can be
        ' read by name.
        For Each MyDataRowView In MainForm.Gl4BindingSource5.List
            ListBox1.Items.Add(MyDataRowView.Item("display_account"))
        Next

        If MainForm.LoanTypesValuesComboBox.Items.Count > 0 Then

            ListBox2.Items.Clear()

            For i = 0 To ListBox1.Items.Count - 1

                If i > (MainForm.LoanTypesValuesComboBox.Items.Count - 1) Then

                    ListBox2.Items.Add(ListBox1.Items(i))

                Else

                    ListBox2.Items.Add(MainForm.LoanTypesValuesComboBox.Items(i))

                End If

            Next

        Else

            ListBox2.Items.Clear()

            For j = 0 To ListBox1.Items.Count - 1

                ListBox2.Items.Add(ListBox1.Items(j))

            Next

        End If

        ValueTextBox.Text = ""

        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0

    End Sub

    Private Sub ValueTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValueTextBox.GotFocus

        ' Selecting all of the text on focus lets typing replace the current value.
        ValueTextBox.SelectionStart = 0
        ValueTextBox.SelectionLength = Len(ValueTextBox.Text)

    End Sub

    Private Sub SetupLoanTypesDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetAsCodesOnlyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetAsCodesOnlyButton.Click

        Dim i As Integer
        Dim CurrentValue As String
        Dim FinalValue As String

        For i = 0 To ListBox2.Items.Count - 1

            CurrentValue = ListBox2.Items(i).ToString

            ' InStr is 1-based, so "101 - Home" finds " - " at 4 and Mid keeps the first 3
            ' characters, "101". Entries without the separator stay as they are.
            If InStr(CurrentValue, " - ") > 0 Then

                FinalValue = Mid(CurrentValue, 1, InStr(CurrentValue, " - ") - 1)

                ListBox2.Items(i) = FinalValue

            End If

        Next

    End Sub
End Class
