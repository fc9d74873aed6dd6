''' <summary>
''' Lets the user assign a value to each client type, listing the type names from MainForm's binding
''' source in ListBox1 beside matching values in ListBox2. ListBox2 takes values from
''' MainForm.ClientTypesValuesComboBox by position and falls back to the type name. Selecting a row
''' shows its value in ValueTextBox, and SetValueButton replaces it. The cancel button copies
''' ListBox2 back into the combo box before closing.
''' </summary>
Public Class SetupClientTypesDialog

    Private Sub SetupClientTypesDialog_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load


    End Sub

    Private Sub SetupClientTypesDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ListBox1.Items.Clear()
        ' Each entry of the binding source's List is read as a DataRowView, so its "client_type"
        ' column can be looked up by name.
        For Each RowView As System.Data.DataRowView In MainForm.Client_typeBindingSource.List
            ListBox1.Items.Add(RowView.Item("client_type"))
        Next

        If MainForm.ClientTypesValuesComboBox.Items.Count > 0 Then
            ' copy the tools combo box to be the listbox
            ListBox2.Items.Clear()
            ' Values pair with type names by index; with 3 types and 2 combo items, rows 0 and 1
            ' take the combo values and row 2 takes the type name itself.
            For i As Integer = 0 To ListBox1.Items.Count - 1
                If i > MainForm.ClientTypesValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientTypesValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For i As Integer = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(i))
            Next
        End If
        ValueTextBox.Text = ""
        ListBox2.Focus()
        ' Setting SelectedIndex raises SelectedIndexChanged, which refills ValueTextBox that was
        ' just cleared.
        If ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If

    End Sub

    Private Sub ResetValuesButton_Click(sender As Object, e As EventArgs) Handles ResetValuesButton.Click

        ' Rebuilds ListBox2 the same way as on Shown, discarding any values set since.
        If MainForm.ClientTypesValuesComboBox.Items.Count > 0 Then
            ' copy the tools combo box to be the listbox
            ListBox2.Items.Clear()
            For i As Integer = 0 To ListBox1.Items.Count - 1
                If i > MainForm.ClientTypesValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox1.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientTypesValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For i As Integer = 0 To ListBox1.Items.Count - 1
                ListBox2.Items.Add(ListBox1.Items(i))
            Next
        End If
        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If

    End Sub

    Private Sub SetValueButton_Click(sender As Object, e As EventArgs) Handles SetValueButton.Click

        If (ListBox2.Items.Count = 0) Then
            Return
        End If
        If ListBox2.SelectedIndex = -1 Then
            Return
        End If
        ' Whitespace-only input is refused, but accepted text is stored untrimmed.
        If Trim(ValueTextBox.Text) = "" Then
            ValueTextBox.Focus()
            Return
        End If
        ListBox2.Items.Item(ListBox2.SelectedIndex) = ValueTextBox.Text
        ListBox2.Focus()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ValueTextBox.Text = ListBox2.Text
        ' Both lists hold one row per type, so the same index selects the matching type name.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub


    Private Sub Cancel_Button_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' The combo box is rebuilt from ListBox2 before the dialog closes with a Cancel result.
        MainForm.ClientTypesValuesComboBox.Items.Clear()
        For i As Integer = 0 To ListBox2.Items.Count - 1
            MainForm.ClientTypesValuesComboBox.Items.Add(ListBox2.Items(i))
        Next

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
