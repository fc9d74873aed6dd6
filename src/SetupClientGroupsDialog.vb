''' <summary>
''' Lets the user assign a value to each client group. ListBox1 holds the group names from
''' MainForm's group binding source, and ListBox2 holds the value for the group at the same index.
''' The committed values live in MainForm.ClientGroupValuesComboBox: Shown and Reset read them into
''' ListBox2, and the Cancel button writes ListBox2 back into it. Both lists must stay the same
''' length so that positions pair up.
''' </summary>
Public Class SetupClientGroupsDialog

    Private Sub SetupClientGroupsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetupClientGroupsDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Me.ListBox1.Items.Clear()

        ' The order of rows in the binding source fixes each group's index, and the values are
        ' matched to groups by that index.
        For Each currRowView As Data.DataRowView In MainForm.Group_areaBindingSource.List
            Me.ListBox1.Items.Add(currRowView("group_area"))
        Next

        If MainForm.ClientGroupValuesComboBox.Items.Count > 0 Then

            Me.ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To Me.ListBox1.Items.Count - 1
                ' With fewer stored values than groups, the name fills the gap. For example, 3
                ' groups and 2 values give [v0, v1, name2], and values beyond the group count are
                ' dropped.
                If i > MainForm.ClientGroupValuesComboBox.Items.Count - 1 Then
                    Me.ListBox2.Items.Add(Me.ListBox1.Items.Item(i))
                Else
                    Me.ListBox2.Items.Add(MainForm.ClientGroupValuesComboBox.Items.Item(i))
                End If
            Next

        Else

            Me.ListBox2.Items.Clear()
            Dim i As Integer
            For i = 0 To Me.ListBox1.Items.Count - 1
                Me.ListBox2.Items.Add(Me.ListBox1.Items.Item(i))
            Next

        End If

        Me.ValueTextBox.Text = ""

        Me.ListBox2.Focus()
        ' After the items are cleared, selecting index 0 raises SelectedIndexChanged, which loads
        ' the first value into ValueTextBox.
        If Me.ListBox2.Items.Count > 0 Then Me.ListBox2.SelectedIndex = 0
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' The stored values are fully replaced by ListBox2's contents before the dialog closes
        ' with a Cancel result.
        MainForm.ClientGroupValuesComboBox.Items.Clear()

        Dim i As Integer
        For i = 0 To Me.ListBox2.Items.Count - 1
            MainForm.ClientGroupValuesComboBox.Items.Add(Me.ListBox2.Items.Item(i))
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        Me.ValueTextBox.Text = Me.ListBox2.Text
        ' This works only because both lists have the same count, so the matching group stays
        ' highlighted.
        Me.ListBox1.SelectedIndex = Me.ListBox2.SelectedIndex

    End Sub

    Private Sub SetValueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetValueButton.Click

        If Me.ListBox2.Items.Count = 0 Then Exit Sub
        If Me.ListBox2.SelectedIndex = -1 Then Exit Sub
        ' Blank or whitespace-only input is refused, but accepted text is stored untrimmed.
        If Trim(Me.ValueTextBox.Text) = "" Then Me.ValueTextBox.Focus() : Exit Sub

        Me.ListBox2.Items.Item(Me.ListBox2.SelectedIndex) = Me.ValueTextBox.Text

        Me.ListBox2.Focus()

    End Sub

    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click

        Dim i As Integer
        ' Reset restores the last committed values paired with groups by position, and uses
        ' group names where no value is stored.
        If MainForm.ClientGroupValuesComboBox.Items.Count > 0 Then

            Me.ListBox2.Items.Clear()
            For i = 0 To Me.ListBox1.Items.Count - 1
                If i > MainForm.ClientGroupValuesComboBox.Items.Count - 1 Then
                    Me.ListBox2.Items.Add(Me.ListBox1.Items.Item(i))
                Else
                    Me.ListBox2.Items.Add(MainForm.ClientGroupValuesComboBox.Items.Item(i))
                End If
            Next

        Else

            Me.ListBox2.Items.Clear()
            For i = 0 To Me.ListBox1.Items.Count - 1
                Me.ListBox2.Items.Add(Me.ListBox1.Items.Item(i))
            Next

        End If

        Me.ValueTextBox.Text = ""

        Me.ListBox2.Focus()
        If Me.ListBox2.Items.Count > 0 Then Me.ListBox2.SelectedIndex = 0

    End Sub

End Class
