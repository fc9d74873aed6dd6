''' <summary>
''' Lets the user assign a display value to each civil status found in the main form's binding
''' source, and writes the edited list back into the main form's combo box. ListBox1 holds the
''' source statuses and ListBox2 the editable values at the same indexes. Selecting in ListBox2
''' loads the text box and highlights the matching source row. The set button replaces the selected
''' value, and closing through the cancel button copies ListBox2 back before returning Cancel.
''' </summary>
Public Class SetupCivilStatusDialog

  Private Sub SetupCivilStatusDialog_Load (ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load


  End Sub

  Private Sub SetupCivilStatusDialog_Shown (ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

    ListBox1.Items.Clear()
    ' Each entry of the binding source list is a DataRowView, and only its civil_status column is
    ' listed.
    For Each RecordRow As DataRowView In MainForm.Civil_statusBindingSource.List
      ListBox1.Items.Add(RecordRow.Item("civil_status"))
    Next

    If MainForm.CivilStatusValuesComboBox.Items.Count > 0 Then
      ListBox2.Items.Clear()
      ' With 4 statuses and 2 saved combo values, ListBox2 gets both saved values, then source
      ' statuses 3 and 4, so both lists keep equal counts. Combo values beyond ListBox1's count
      ' are dropped.
      For I As Integer = 0 To ListBox1.Items.Count - 1
        If I < MainForm.CivilStatusValuesComboBox.Items.Count Then
          ListBox2.Items.Add(MainForm.CivilStatusValuesComboBox.Items(I))
        Else
          ListBox2.Items.Add(ListBox1.Items(I))
        End If
			Next
    Else
      ListBox2.Items.Clear()
      For I As Integer = 0 To ListBox1.Items.Count - 1
        ListBox2.Items.Add(ListBox1.Items(I))
      Next
    End If

    ValueTextBox.Text = ""
    ListBox2.Focus()
    If ListBox2.Items.Count > 0 Then
      ListBox2.SelectedIndex = 0
    End If

  End Sub 'SetupCivilStatusDialog_Shown

  ''' <summary>
  ''' Rebuilds ListBox2 as on Shown, discarding edits made in the dialog.
  ''' </summary>
  Private Sub ResetValuesButton_Click (ByVal sender As Object, ByVal e As EventArgs) Handles ResetValuesButton.Click

    If MainForm.CivilStatusValuesComboBox.Items.Count > 0 Then
      ListBox2.Items.Clear()
      For I As Integer = 0 To ListBox1.Items.Count - 1
        If I < MainForm.CivilStatusValuesComboBox.Items.Count Then
          ListBox2.Items.Add(MainForm.CivilStatusValuesComboBox.Items(I))
        Else
          ListBox2.Items.Add(ListBox1.Items(I))
        End If
			Next
    Else
      ListBox2.Items.Clear()
      For I As Integer = 0 To ListBox1.Items.Count - 1
        ListBox2.Items.Add(ListBox1.Items(I))
      Next
    End If

    ValueTextBox.Text = ""
    ListBox2.Focus()
    If ListBox2.Items.Count > 0 Then
      ListBox2.SelectedIndex = 0
    End If

  End Sub 'ResetValuesButton_Click

  Private Sub SetValueButton_Click (ByVal sender As Object, ByVal e As EventArgs) Handles SetValueButton.Click

    If ListBox2.Items.Count = 0 Then
      Exit Sub
    End If

    If ListBox2.SelectedIndex = -1 Then
      Exit Sub
    End If

    ' Whitespace-only input is refused, so no status gets an empty value.
    If Trim (ValueTextBox.Text) = "" Then
      ValueTextBox.Focus()
      Exit Sub
    End If

    ListBox2.Items (ListBox2.SelectedIndex) = ValueTextBox.Text
    ListBox2.Focus()

  End Sub 'SetValueButton_Click

  Private Sub ListBox2_SelectedIndexChanged (ByVal sender As Object, ByVal e As EventArgs) Handles ListBox2.SelectedIndexChanged

    ValueTextBox.Text = ListBox2.Text
    ' This relies on both lists having equal counts.
    ListBox1.SelectedIndex = ListBox2.SelectedIndex

  End Sub 'ListBox2_SelectedIndexChanged

  Private Sub Cancel_Button_Click (ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click

    MainForm.CivilStatusValuesComboBox.Items.Clear()
    For I As Integer = 0 To ListBox2.Items.Count - 1
			MainForm.CivilStatusValuesComboBox.Items.Add(ListBox2.Items(I))
    Next
    DialogResult = System.Windows.Forms.DialogResult.Cancel
    Close()

  End Sub 'Cancel_Button_Click

End Class
