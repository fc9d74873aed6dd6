Imports System.IO
Imports System.Net

Public Class EnterPasswordDialog

    ''' <summary>
    ''' Asks the licence server, at the same base address and with the installation-date key as the
    ''' activation calls, whether the typed password is right. Only the answer "Password accepted!"
    ''' closes the dialog with OK; any other answer is a refusal: it goes into the activation dialog's
    ''' status line and the dialog closes with Abort, so the licence fields stay locked.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If PasswordTextBox.Text = "" Then
            PasswordTextBox.Focus()
            Exit Sub
        End If

        Dim kword As String = Nothing
        Dim strURL As String = Nothing
        strURL = My.Settings.LicenseServerAddress & "check_password.php?key=" & My.Settings.InstallationDate
        strURL = strURL & "&password=" & Uri.EscapeDataString(PasswordTextBox.Text)

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' An unreachable server counts as a refusal, reported like the server's own.
        Try
            Dim objRequest As WebRequest = WebRequest.Create(strURL)
            Using response As WebResponse = objRequest.GetResponse()
                Using reader As New StreamReader(response.GetResponseStream())
                    kword = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As WebException
            kword = ex.Message
        End Try

        If kword = "Password accepted!" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            If TypeOf Me.Owner Is ProductActivationDialog Then
                CType(Me.Owner, ProductActivationDialog).StatusLabel.Text = "STATUS:  " & kword
            End If
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub EnterPasswordDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The default instance is reused, so a password typed before is cleared.
        PasswordTextBox.Text = ""
        PasswordTextBox.Focus()
    End Sub
End Class
