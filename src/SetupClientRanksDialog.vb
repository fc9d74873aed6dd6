''' <summary>
''' Lets the user assign a value to each rank. ListBox1 holds the rank names read from
''' MainForm.RankBindingSource, and ListBox2 holds one value per rank at the same index. On show and
''' on reset, ListBox2 is rebuilt from MainForm.ClientRankValuesComboBox, using the rank name
''' wherever the combo box has no entry. Selecting a value copies it into ValueTextBox and selects
''' the matching rank, and SetValueButton writes the edited text back. Cancel_Button copies ListBox2
''' into the combo box before closing, so the edits are kept even though the result is Cancel.
''' </summary>
Public Class SetupClientRanksDialog

    Private Sub SetupClientRanksDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub SetupClientRanksDialog_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ListBox1.Items.Clear()

        Dim drv As DataRowView
        For Each drv In MainForm.RankBindingSource.List
            ListBox1.Items.Add(drv("rank"))
        Next
        Dim i As Integer

        If MainForm.ClientRankValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            For i = 0 To ListBox1.Items.Count - 1
                ' The rank count drives the loop. With 5 ranks and 3 stored values, indices 3 and
                ' 4 take rank names, and stored values past the rank count are dropped, so both
                ' lists stay the same length.
                If i > MainForm.ClientRankValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientRankValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For i = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(i))
            Next
        End If

        ValueTextBox.Text = ""

        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ' Selecting index 0 raises ListBox2_SelectedIndexChanged, which loads that value into
            ' ValueTextBox.
            ListBox2.SelectedIndex = 0
        End If
    End Sub

    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click
        Dim i As Integer
        If MainForm.ClientRankValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            For i = 0 To ListBox1.Items.Count - 1
                If i > MainForm.ClientRankValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientRankValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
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
        If ListBox2.Items.Count = 0 Then
            Exit Sub
        End If
        If ListBox2.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' Whitespace-only input is rejected, but the untrimmed text is what gets stored.
        If Trim(ValueTextBox.Text) = "" Then
            ValueTextBox.Focus()
            Exit Sub
        End If
        ListBox2.Items(ListBox2.SelectedIndex) = ValueTextBox.Text
        ListBox2.Focus()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ValueTextBox.Text = ListBox2.Text
        ' This depends on both lists having equal counts. An index of -1 clears the rank
        ' selection.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        MainForm.ClientRankValuesComboBox.Items.Clear()
        Dim i As Integer
        For i = 0 To ListBox2.Items.Count - 1
            MainForm.ClientRankValuesComboBox.Items.Add(ListBox2.Items(i))
        Next
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
