' Lets the user pick an account from a grid filled from a MySQL table and writes the chosen
' account's code, name and id into controls on MainForm. On load the dialog opens a connection,
' fills the dataset's gl4 table through the table adapter, then closes the connection again.
' Typing in the search box narrows the binding source by code prefix, or by name prefix when no
' code matches. The OK button, a double-click and the Enter key all run the same confirm handler,
' and a failed load falls back to the cancel handler.
Imports System
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.IO.File
Imports System.Text.ASCIIEncoding

Public Class SelectAccountDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With no current cell, as in a grid emptied by a filter, nothing is written and the
        ' dialog stays open.
        If Gl4DataGridView.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Dim selectRow As DataGridViewRow = Gl4DataGridView.Rows(Gl4DataGridView.CurrentCell.RowIndex)

        MainForm.IBLDebitAccountCodeTextBox.Text = selectRow.Cells(0).Value.ToString

        ' The third column's text is preferred as the name; the second column is used only when
        ' the third is empty.
        If (selectRow.Cells(2).Value.ToString <> "") Then
            MainForm.IBLDebitAccountNameTextBox.Text = selectRow.Cells(2).Value.ToString
        Else
            MainForm.IBLDebitAccountNameTextBox.Text = selectRow.Cells(1).Value.ToString
        End If

        ' The id is read from the binding source's current item, not from the grid cells, so both
        ' must point at the same row.
        Dim selectedDataRowView As DataRowView = Gl4BindingSource.Current
        Dim selectedDataRow As AccountLookUpDataSet.gl4Row = selectedDataRowView.Row
        MainForm.SelectedAccountIDLabel.Text = selectedDataRow.idgl4.ToString

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TextBoxSearchFor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchFor.TextChanged
        ' Empty search text clears the filter, so every loaded row shows again.
        If TextBoxSearchFor.Text.Length = 0 Then
            Gl4BindingSource.RemoveFilter()
            Exit Sub
        End If

        Dim SearchString As String = TextBoxSearchFor.Text

        'escape characters that have a meaning in a filter expression
        Dim escapedSearch As New System.Text.StringBuilder()
        For Each ch As Char In SearchString
            ' A quote is doubled to stay inside the filter's string literal, and brackets,
            ' asterisks and percent signs are bracketed so LIKE treats them literally: "a%b"
            ' becomes "a[%]b".
            If ch = "'"c Then
                escapedSearch.Append("''")
            ElseIf ch = "["c OrElse ch = "]"c OrElse ch = "*"c OrElse ch = "%"c Then
                escapedSearch.Append("[").Append(ch).Append("]")
            Else
                escapedSearch.Append(ch)
            End If
        Next
        ' If the code-prefix filter matches any row, it is kept and names are never searched;
        ' otherwise the name-prefix filter replaces it.
        SearchString = escapedSearch.ToString

        'attempt to search for the account first based on the account code
        Gl4BindingSource.Filter = "gl4_code like '" & SearchString & "%'"

        'if search is successful then exit sub
        If Gl4BindingSource.Count <> 0 Then
            Exit Sub
        End If

        'if nothing is found using account code, we search using the account name
        Gl4BindingSource.Filter = "gl4_name like '" & SearchString & "%'"
    End Sub

    Private Sub Gl4BindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The connection is held open only during the load attempt.
    ''' </summary>
    Private CN As New MySqlConnection

    Private Sub SelectAccountDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only an error containing "Unable to connect" offers a retry; any other error is shown and the
        ' dialog closes as cancelled.
        Do
            Select Case CN.State
                Case ConnectionState.Closed
                    ' The dialog connects with the login typed at start-up.
                    CN.ConnectionString = My.Settings.citrussldbConnectionString
            End Select
            Try
                ' On a retry, Finally has already closed the connection, so this check reopens it.
                If CN.State = ConnectionState.Closed Then
                    CN.Open()
                End If
                If (CN.State = ConnectionState.Open) Then
                    Gl4TableAdapter.Fill(AccountLookUpDataSet.gl4)
                End If

            Catch ex As Exception
                If InStr(ex.Message, "Unable to connect") > 0 Then
                    If MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                        Continue Do
                    End If
                    Cancel_Button_Click(sender, e)
                    Exit Sub
                Else
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    Cancel_Button_Click(sender, e)
                    Exit Sub
                End If
            Finally
                ' This runs on success, on Continue Do and on Exit Sub, so no path leaves the
                ' connection open.
                CN.Close()
            End Try
            ' After one successful pass the loop ends; it repeats only through a retry.
            Exit Do
        Loop

    End Sub

    Private Sub Gl4DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gl4DataGridView.CellDoubleClick
        OK_Button_Click(sender, e)
    End Sub

    Private Sub Gl4DataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Gl4DataGridView.KeyDown
        ' Other keys keep their normal grid behaviour.
        If e.KeyCode = Keys.Enter Then
            OK_Button_Click(sender, e)
        End If
    End Sub

End Class
