''' <summary>
''' Lets the user edit a list of values that runs parallel to the client categories shown on
''' MainForm. On Shown, ListBox1 gets each client_category from MainForm's binding source. ListBox2
''' gets one value per row, taken by position from MainForm.CategoryValuesComboBox where that item
''' exists and from ListBox1 otherwise. Selecting a row in ListBox2 loads it into ValueTextBox and
''' selects the same row in ListBox1, and SetValueButton writes the edited text back to that row.
''' Cancel copies ListBox2 into the combo box.
''' </summary>
Public Class SetupCategoriesDialog

    ''' <summary>
    ''' Replaces the combo box items with ListBox2's entries in order, so edits made here stay on
    ''' MainForm even though the dialog result is Cancel.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        MainForm.CategoryValuesComboBox.Items.Clear()
        For I = 0 To ListBox2.Items.Count - 1
            MainForm.CategoryValuesComboBox.Items.Add(ListBox2.Items(I))
        Next
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ValueTextBox.Text = ListBox2.Text
        ' Keeps both lists on the same row; this works because both lists are filled with one
        ' entry per category and have equal counts.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub

    Private Sub SetValueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetValueButton.Click
        If ListBox2.Items.Count = 0 Then
            Exit Sub
        End If
        If ListBox2.SelectedIndex = -1 Then
            Exit Sub
        End If
        ' Blank or whitespace-only text is rejected and focus returns to the box, so an entry is
        ' never set to an empty value.
        If Trim(ValueTextBox.Text) = "" Then
            ValueTextBox.Focus()
            Exit Sub
        End If
        ListBox2.Items.Item(ListBox2.SelectedIndex) = ValueTextBox.Text
        ListBox2.Focus()
    End Sub

    Private Sub SetupCategoriesDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub SetupCategoriesDialog_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'erst mal Client Categories abfüllen
        ListBox1.Items.Clear()
        For Each row As DataRowView In MainForm.Client_categoryBindingSource.List
            ListBox1.Items.Add(row("client_category"))
        Next
        If MainForm.CategoryValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            For I = 0 To ListBox1.Items.Count - 1
                ' Example: with 5 categories and 3 combo items, rows 0 to 2 take the combo values
                ' and rows 3 and 4 fall back to the category names.
                If I > MainForm.CategoryValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(I))
                Else
                    ListBox2.Items.Add(MainForm.CategoryValuesComboBox.Items(I))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For I = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(I))
            Next
        End If
        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Discards unsaved edits by rebuilding ListBox2 the same way the Shown handler does.
    ''' </summary>
    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click
        If MainForm.CategoryValuesComboBox.Items.Count > 0 Then
            ' erst die Current Values abfüllen
            ListBox2.Items.Clear()
            For I = 0 To ListBox1.Items.Count - 1
                If I > MainForm.CategoryValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(I))
                Else
                    ListBox2.Items.Add(MainForm.CategoryValuesComboBox.Items(I))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For I = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(I))
            Next
        End If
        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If
    End Sub
End Class
