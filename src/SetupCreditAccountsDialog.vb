''' <summary>
''' Lets the user assign a value to each account. ListBox1 holds account names taken from the main
''' form's binding source. ListBox2 holds an editable copy of those names in the same order. Picking
''' an entry in ListBox2 loads its text into ValueTextBox and selects the same index in ListBox1.
''' SetValueButton writes the text back over that ListBox2 entry. The two lists must stay the same
''' length and order for their indexes to line up.
''' </summary>
Public Class SetupCreditAccountsDialog

    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click
        ListBox2.Items.Clear()
        Dim i As Integer
        ' Copying item by item in order discards every edited value and restores index alignment
        ' with ListBox1.
        For i = 0 To (ListBox1.Items.Count - 1)
            ListBox2.Items.Add(ListBox1.Items(i))
        Next
        ValueTextBox.Text = ""
        ListBox2.Focus()
        ' Setting the index raises SelectedIndexChanged, which refills ValueTextBox and syncs
        ' ListBox1.
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SetValueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetValueButton.Click
        If ListBox2.Items.Count = 0 Then Exit Sub
        If ListBox2.SelectedIndex = -1 Then Exit Sub
        ' A blank or whitespace-only value is rejected and focus goes back to the box.
        If Trim(ValueTextBox.Text) = "" Then
            ValueTextBox.Focus()
            Exit Sub
        End If
        ' The entry is replaced in place, so ListBox1 at the same index still shows the original
        ' account.
        ListBox2.Items(ListBox2.SelectedIndex) = ValueTextBox.Text
        ListBox2.Focus()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ValueTextBox.Text = ListBox2.Text
        ' This index copy is valid only while both lists have equal counts.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub

    Private Sub SetupCreditAccountsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetupCreditAccountsDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ListBox1.Items.Clear()
        Dim rowView As DataRowView
        ' Each list entry is cast to DataRowView, so any other row type would throw here.
        For Each rowView In My.Forms.MainForm.Gl4BindingSource1.List
            ListBox1.Items.Add(rowView("display_account"))
        Next

        ListBox2.Items.Clear()
        Dim i As Integer
        For i = 0 To (ListBox1.Items.Count - 1)
            ListBox2.Items.Add(ListBox1.Items(i))
        Next
        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
    End Sub

    Private Sub ValueTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueTextBox.GotFocus
        ' Selecting all the text lets typing replace the old value outright.
        ValueTextBox.SelectionStart = 0
        ValueTextBox.SelectionLength = Len(ValueTextBox.Text)
    End Sub

    Private Sub ValueTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueTextBox.TextChanged

    End Sub
End Class
