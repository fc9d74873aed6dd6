''' <summary>
''' Collects a server name, login ID and password in a dialog, and closes with OK only when all
''' three are filled in and the login ID is not ROOT. On load the server box is filled from the
''' saved ServerName setting, or with "Localhost" when that setting is empty. Once the dialog is
''' shown, focus moves to the login ID box. Each text box selects all its text when it gets focus,
''' so a field refocused after a failed check can be typed over at once.
''' </summary>
Public Class LoginDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'Validate the Server entry
        If ServerTextBox.Text = "" Then
            ServerTextBox.Focus()
            Exit Sub
        End If
        'validate the LoginID entry
        If LoginIDTextBox.Text = "" Then
            LoginIDTextBox.Focus()
            Exit Sub
        End If
        'Reject ROOT LoginIDTextBox
        If Trim(UCase(LoginIDTextBox.Text)) = "ROOT" Then
            LoginIDTextBox.Text = ""
            PasswordTextBox.Text = ""
            LoginIDTextBox.Focus()
            Exit Sub
        End If
        'validate the Password entry
        If PasswordTextBox.Text = "" Then
            PasswordTextBox.Focus()
            Exit Sub
        End If
        ' Reached only after every check passes, so the dialog's result is OK only with all three
        ' entries present.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LoginDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box is filled only when it is empty, so a value already in it is kept.
        If ServerTextBox.Text = "" Then
            If My.Settings.ServerName = "" Then

                ServerTextBox.Text = "Localhost"
            Else
                ServerTextBox.Text = My.Settings.ServerName
            End If
        End If

    End Sub

    Private Sub LoginDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        LoginIDTextBox.Focus()

    End Sub

    Private Sub LoginIDTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoginIDTextBox.GotFocus
        ' Selecting from position 0 over the full length lets the next keystroke replace the old
        ' entry.
        LoginIDTextBox.SelectionStart = 0
        LoginIDTextBox.SelectionLength = Len(LoginIDTextBox.Text)
    End Sub

    Private Sub LoginIDTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginIDTextBox.TextChanged

    End Sub

    Private Sub PasswordTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasswordTextBox.GotFocus
        PasswordTextBox.SelectionStart = 0
        PasswordTextBox.SelectionLength = Len(PasswordTextBox.Text)
    End Sub

    Private Sub ServerTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServerTextBox.GotFocus
        ServerTextBox.SelectionStart = 0
        ServerTextBox.SelectionLength = Len(ServerTextBox.Text)

    End Sub
End Class
