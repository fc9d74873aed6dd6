' Lets the user edit one value per cluster row of MainForm.ClusterBindingSource, using lists that
' line up by position. Shown fills ListBox1 with a group-and-cluster label, ListBox3 with the bare
' cluster names and ListBox2 with the working values. ListBox2 and ListBox1 stay aligned by index,
' and ListBox2_SelectedIndexChanged relies on that. SetValueButton overwrites the selected
' ListBox2 entry, ResetValuesButton rebuilds ListBox2, and Cancel_Button copies ListBox2 into
' MainForm.ClientClusterValuesComboBox before closing.
Imports System.Text.RegularExpressions
Imports System.Data
Imports System.Data.SqlClient

Public Class SetupClustersDialog

    Private Sub SetupClustersDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub

    Private Sub SetupClustersDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        
        Dim cluster As DataRowView
        Dim i As Integer

        ListBox1.Items.Clear()
        ListBox3.Items.Clear()
        For Each cluster In MainForm.ClusterBindingSource.List
            ListBox1.Items.Add("Group # " & cluster("idgroup_area") & " - " & cluster("cluster"))
            ListBox3.Items.Add(cluster("cluster"))
        Next


        If MainForm.ClientClusterValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            ' Values pair with clusters by position: with 5 clusters and 3 stored combo items,
            ' entries 0-2 come from the combo and entries 3-4 fall back to the cluster name from
            ' ListBox3.
            For i = 0 To ListBox3.Items.Count - 1
                If i > MainForm.ClientClusterValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox3.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientClusterValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For i = 0 To ListBox3.Items.Count - 1
                ListBox2.Items.Add(ListBox3.Items(i))
            Next
        End If

        ValueTextBox.Text = ""
        ListBox2.Focus()
        If ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If

    End Sub

    Private Sub ResetValuesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetValuesButton.Click
        Dim i As Integer


        ' This is the same rebuild as on Shown, so edits not yet copied back by Cancel_Button are
        ' discarded.
        If MainForm.ClientClusterValuesComboBox.Items.Count > 0 Then
            ListBox2.Items.Clear()
            For i = 0 To ListBox3.Items.Count - 1
                If i > MainForm.ClientClusterValuesComboBox.Items.Count - 1 Then
                    ListBox2.Items.Add(ListBox3.Items(i))
                Else
                    ListBox2.Items.Add(MainForm.ClientClusterValuesComboBox.Items(i))
                End If
            Next
        Else
            ListBox2.Items.Clear()
            For i = 0 To ListBox3.Items.Count - 1
                ListBox2.Items.Add(ListBox3.Items(i))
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

        ' Blank or whitespace-only text is rejected and focus returns to the text box; otherwise
        ' the text is stored untrimmed.
        If Trim(ValueTextBox.Text) = "" Then
            ValueTextBox.Focus()
            Exit Sub
        End If

        ListBox2.Items(ListBox2.SelectedIndex) = ValueTextBox.Text
        ListBox2.Focus()


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Dim i As Integer

        ' The combo box is cleared and refilled in ListBox2 order, so the next Shown or reset
        ' reads these values back by the same index.
        MainForm.ClientClusterValuesComboBox.Items.Clear()

        For i = 0 To ListBox2.Items.Count - 1
            MainForm.ClientClusterValuesComboBox.Items.Add(ListBox2.Items(i))
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ValueTextBox.Text = ListBox2.Text
        ' The indexes match because both lists are filled from the same binding list in the same
        ' order.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub
End Class
