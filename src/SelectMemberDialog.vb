' Shows client rows loaded from a MySQL database in a grid, narrows them as the user types, and
' copies the chosen client's account number, name and id into MainForm's controls. Load fills the
' typed dataset and closes the dialog with Cancel if loading fails. OK, a double-click on a cell
' or Enter in the grid all run the same selection code.
Imports MySql.Data.MySqlClient

Public Class SelectMemberDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With no current cell, for example when a filter leaves no rows, the dialog stays open.
        If ClientDataGridView.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Dim Row As DataGridViewRow = ClientDataGridView.Rows(ClientDataGridView.CurrentCell.RowIndex)
        MainForm.IBLDebitAccountNoTextBox.Text = Row.Cells(0).Value.ToString
        MainForm.IBLDebitMemberNameTextBox.Text = Row.Cells(1).Value.ToString
        ' The id comes from the binding source's current typed row rather than from a grid cell.
        Dim RC As ClientLookupDataSet.clientRow = CType(CType(ClientBindingSource.Current, DataRowView).Row, ClientLookupDataSet.clientRow)
        MainForm.SelectedMemberIDLabel.Text = RC.idclient.ToString
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TextBoxSearchFor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchFor.TextChanged
        If TextBoxSearchFor.Text.Length = 0 Then
            ClientBindingSource.RemoveFilter()
        Else
            ' Wildcards are bracketed first and single quotes are then doubled, so "O'B%" becomes
            ' "O''B[%]" inside the quoted filter literal.
            Dim SearchString As String = EscapeLikeBrackets(TextBoxSearchFor.Text).Replace("'", "''")
            ClientBindingSource.Filter = "client_code like '" & SearchString & "%'"
            ' Client codes are tried first, and account names only when no code starts with the
            ' text, so typing "Smi" with no matching code falls back to names starting with "Smi".
            If ClientBindingSource.Count = 0 Then
                ClientBindingSource.Filter = "account_name like '" & SearchString & "%'"
            End If
        End If
    End Sub

    Private Function EscapeLikeBrackets(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In value
            ' These characters are taken literally only inside brackets in a filter LIKE pattern,
            ' so "50*" becomes "50[*]".
            If c = "["c OrElse c = "]"c OrElse c = "*"c OrElse c = "%"c Then
                sb.Append("[").Append(c).Append("]")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Kept at class level, so the state checks below see the same connection on every retry.
    ''' </summary>
    Dim CN As New MySqlConnection

    Private Sub SelectMemberDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
Tryagain:
        If CN.State = ConnectionState.Closed Then
            ' The dialog connects with the login typed at start-up.
            CN.ConnectionString = My.Settings.citrussldbConnectionString
        End If

        Try
            If CN.State = ConnectionState.Closed Then
                CN.Open()
            End If
            If CN.State = ConnectionState.Open Then
                Me.ClientTableAdapter.Fill(Me.ClientLookupDataSet.client)
            End If

        Catch ex As Exception

            ' Only connection failures loop back, and only when the user chooses to retry.
            If InStr(ex.Message, "Unable to connect") > 0 Then

                ' try again while the user asks for it

                If MsgBox(ex.Message, MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                    ' Jumping out of the Catch runs Finally first, so CN is closed again before
                    ' the next attempt.
                    GoTo Tryagain
                End If
                Me.Cancel_Button_Click(sender, e)
                Exit Sub
            End If

            ' Any other error is shown once, and the dialog then closes as cancelled.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Me.Cancel_Button_Click(sender, e)
        Finally
            CN.Close()
        End Try

    End Sub

    Private Sub ClientBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ClientDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ClientDataGridView.CellDoubleClick
        OK_Button_Click(sender, e)
    End Sub

    Private Sub ClientDataGridView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ClientDataGridView.KeyDown
        ' Enter in the grid accepts the selection, the same as the OK button.
        If e.KeyCode = Keys.Enter Then
            OK_Button_Click(sender, e)
        End If
    End Sub
End Class
