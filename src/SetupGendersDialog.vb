''' <summary>
''' Lets the user pair each gender from the main form's gender binding source (left list) with an
''' Excel value (right list), matched by row index. Showing the dialog and the reset button both
''' rebuild the right list from the main form's gender values combo box, using the gender name for
''' any row that box lacks. Picking a right-hand row selects the same row on the left and loads its
''' text for editing, and the set button writes the text back. Closing through Cancel_Button copies
''' the right list into the combo box.
''' </summary>
Public Class SetupGendersDialog

    Private Sub SetupGendersDialog_Load(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetupGendersDialog_Shown(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles MyBase.Shown

        'add genders to left-hand list

        ListBox1.Items.Clear()

        For Each rowX As System.Data.DataRowView In MainForm.GenderBindingSource.List

            ListBox1.Items.Add(rowX.Item("gender"))

        Next

        'add existing excel values to the right-hand list

        If MainForm.GenderValuesComboBox.Items.Count > 0 Then

            ListBox2.Items.Clear()

            ' Example: with three genders and two combo values, rows 0 and 1 take the combo values
            ' and row 2 takes the third gender name; combo entries past the gender count are
            ' ignored.
            For i = 0 To ListBox1.Items.Count - 1

                If i > MainForm.GenderValuesComboBox.Items.Count - 1 Then

                    ListBox2.Items.Add(ListBox1.Items(i))

                Else

                    ListBox2.Items.Add(MainForm.GenderValuesComboBox.Items(i))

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
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Repeats the Shown rebuild, discarding edits made in this dialog.
    ''' </summary>
    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click

        If MainForm.GenderValuesComboBox.Items.Count > 0 Then

            ListBox2.Items.Clear()

            For i = 0 To ListBox1.Items.Count - 1

                If i > MainForm.GenderValuesComboBox.Items.Count - 1 Then

                    ListBox2.Items.Add(ListBox1.Items(i))

                Else

                    ListBox2.Items.Add(MainForm.GenderValuesComboBox.Items(i))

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
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0

    End Sub

    Private Sub SetValueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetValueButton.Click

        If ListBox2.Items.Count = 0 Then Exit Sub

        If ListBox2.SelectedIndex = -1 Then Exit Sub

        ' Whitespace-only input is refused, but accepted text is stored untrimmed.
        If Trim(ValueTextBox.Text) = "" Then

            ValueTextBox.Focus()

            Exit Sub
        End If

        ListBox2.Items.Item(ListBox2.SelectedIndex) = ValueTextBox.Text

        ListBox2.Focus()

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        ValueTextBox.Text = ListBox2.Text

        ' Both lists hold the same number of rows after every rebuild, so the index is valid on
        ' the left too.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        'copy the excel values back to the main form's values box

        MainForm.GenderValuesComboBox.Items.Clear()

        ' The next time the dialog is shown, the rebuild reads these values back.
        For i = 0 To ListBox2.Items.Count - 1

            MainForm.GenderValuesComboBox.Items.Add(ListBox2.Items(i))

        Next

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

End Class
