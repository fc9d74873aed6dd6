''' <summary>
''' Pairs each client branch with an editable value, matched by position: ListBox1 lists the
''' branches and ListBox2 holds the value at the same index. ListBox2 is seeded from
''' MainForm.ClientBranchValuesComboBox, with a branch's own name filling any slot that has no saved
''' value. ValueTextBox and SetValueButton edit the selected value, and selecting a value also
''' selects its branch. Cancel_Button writes ListBox2 back into the combo box before closing with a
''' Cancel result.
''' </summary>
Public Class SetupClientBranchDialog

    Private Sub SetupClientBranchDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub SetupClientBranchDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim rowView As DataRowView

        ListBox1.Items.Clear()

        ' Each row's "client_branch" column becomes one ListBox1 entry, in binding source order.
        For Each rowView In MainForm.Client_branchBindingSource.List
            ListBox1.Items.Add(rowView("client_branch"))
        Next

        ' Worked example: with 4 branches and 2 saved values, ListBox2 gets value0, value1,
        ' branch2, branch3. With 3 branches and 5 saved values, the last two values are dropped,
        ' because the loop runs over the branch count.
        If MainForm.ClientBranchValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                If i > MainForm.ClientBranchValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientBranchValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(i))
            Next
        End If

        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ' Setting index 0 raises SelectedIndexChanged, which refills ValueTextBox from the
            ' first value.
            ListBox2.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Edits only reach the combo box in Cancel_Button, so this discards every change made since
    ''' then.
    ''' </summary>
    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click

        ' Like Shown, this pads or cuts the saved values to the branch count.
        If MainForm.ClientBranchValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                If i > MainForm.ClientBranchValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientBranchValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(i))
            Next
        End If

        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If

    End Sub

    Private Sub SetValueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetValueButton.Click

        If ListBox2.Items.Count = 0 Then Exit Sub
        If ListBox2.SelectedIndex = -1 Then Exit Sub

        ' Empty or whitespace-only input is refused, but accepted text is stored untrimmed.
        If Trim(ValueTextBox.Text) = "" Then
            ValueTextBox.Focus()
            Exit Sub
        End If

        ListBox2.Items(ListBox2.SelectedIndex) = ValueTextBox.Text
        ListBox2.Focus()

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        ValueTextBox.Text = ListBox2.Text
        ' Safe indexing relies on ListBox2 always being built with exactly one entry per ListBox1
        ' entry.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Saving here keeps the edited values for the next Shown, even though the dialog reports
        ' Cancel.
        MainForm.ClientBranchValuesComboBox.Items.Clear()

        Dim i As Integer

        For i = 0 To ListBox2.Items.Count - 1
            MainForm.ClientBranchValuesComboBox.Items.Add(ListBox2.Items(i))
        Next

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
End Class
