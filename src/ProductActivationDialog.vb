Imports System.IO
Imports System.Net

''' <summary>
''' The dialog keeps its text boxes and My.Settings in step: Shown loads settings into the boxes,
''' while the activate, register and offline-save paths write server replies or box contents back
''' into settings and call Save so they persist.
''' </summary>
Public Class ProductActivationDialog

    ''' <summary>
    ''' Makes up to five GET requests in a fixed order, each keyed by the installation date text:
    ''' coop name, user name, account number, activation result, then a status-setting call. Later
    ''' steps read boxes the earlier steps filled, so the order matters.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        StatusLabel.Text = "STATUS:  "

        '----------------------------------------------------------------------------------
        Dim coopname As String = Nothing
        Dim strURL As String = Nothing
        ' The script name is joined straight onto the server address, so the address must already
        ' end with a path separator.
        strURL = My.Settings.LicenseServerAddress & "activate_coopname.php?key=" & InstallationDateTextBox.Text

        ' Assigning SecurityProtocol replaces the process-wide set of enabled protocols rather
        ' than adding TLS 1.2 to it; it is repeated before every request in this class.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        Dim objRequest As WebRequest = WebRequest.Create(strURL)
        ' GetResponse blocks the UI thread until the server answers, and a non-success HTTP status
        ' surfaces as a WebException from this call.
        Dim response As WebResponse = objRequest.GetResponse()
        Dim datastream As Stream = response.GetResponseStream()
        Dim reader As New StreamReader(datastream)

        ' Read the content.
        coopname = reader.ReadToEnd()

        ' Cleanup the streams and the response.
        reader.Close()
        ' Closing the reader also closes the response stream, and closing the response releases
        ' the connection before the next request below.
        response.Close()

        ' Display the content.
        If coopname = "Registration not found!" Then
            StatusLabel.Text = "STATUS:  " & coopname
        Else
            CoopNameTextBox.Text = coopname
            ' Saving right away means the coop name persists even if a later request in this
            ' handler throws.
            My.Settings.CoopName = CoopNameTextBox.Text
            My.Settings.Save()
            StatusLabel.Text = "STATUS:  Coop Name updated!"
        End If

        ' Resets the status before the next lookup, replacing the message set just above before
        ' the form repaints.
        StatusLabel.Text = "STATUS:  "

        '----------------------------------------------------------------------------------
        Dim username As String = Nothing
        strURL = Nothing
        strURL = My.Settings.LicenseServerAddress & "activate_username.php?key=" & InstallationDateTextBox.Text

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        objRequest = WebRequest.Create(strURL)
        response = objRequest.GetResponse()
        datastream = response.GetResponseStream()
        reader = New StreamReader(datastream)

        ' Read the content.
        username = reader.ReadToEnd()

        ' Cleanup the streams and the response.
        reader.Close()
        response.Close()

        ' Display the content.
        If username = "Registration not found!" Then
            StatusLabel.Text = "STATUS:  " & username
        Else
            UserNameTextBox.Text = username
            My.Settings.UserName = UserNameTextBox.Text
            My.Settings.Save()
            StatusLabel.Text = "STATUS:  User Name updated!"
        End If

        StatusLabel.Text = "STATUS:  "

        '----------------------------------------------------------------------------------
        Dim acctno As String = Nothing
        strURL = Nothing
        strURL = My.Settings.LicenseServerAddress & "activate_acctno.php?key=" & InstallationDateTextBox.Text

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        objRequest = WebRequest.Create(strURL)
        response = objRequest.GetResponse()
        datastream = response.GetResponseStream()
        reader = New StreamReader(datastream)

        ' Read the content.
        acctno = reader.ReadToEnd()

        ' Cleanup the streams and the response.
        reader.Close()
        response.Close()

        ' Display the content.
        If acctno = "Registration not found!" Then
            StatusLabel.Text = "STATUS:  " & acctno
        Else
            ' The account number box gates the activation step below, so a "Registration not
            ' found!" reply leaves the number loaded from settings in place.
            ClientAccountNumberTextBox.Text = acctno
            My.Settings.AccountNumber = ClientAccountNumberTextBox.Text
            My.Settings.Save()
            StatusLabel.Text = "STATUS:  Account Number issued!"
        End If

        '----------------------------------------------------------------------------------
        If ClientAccountNumberTextBox.Text.Trim = "" Then
            StatusLabel.Text = "STATUS:  No Account Number!"
            '----------------------------------------------------------------------------------
        Else
            StatusLabel.Text = "STATUS:  "
            Dim kword As String = Nothing
            strURL = Nothing
            strURL = My.Settings.LicenseServerAddress & "activate_app.php?key=" & InstallationDateTextBox.Text

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            objRequest = WebRequest.Create(strURL)
            response = objRequest.GetResponse()
            datastream = response.GetResponseStream()
            reader = New StreamReader(datastream)

            ' Read the content.
            kword = reader.ReadToEnd()

            ' Cleanup the streams and the response.
            reader.Close()
            response.Close()

            ' Display the content.
            If kword.ToString = "Registration not found!" Then
                StatusLabel.Text = "STATUS:  " & kword.ToString
            ElseIf kword.ToString = "" Then
                StatusLabel.Text = "STATUS:  Activation not issued!"
            ElseIf ExpirationDateTextBox.Text = kword.ToString Then
                StatusLabel.Text = "STATUS:  Activation not updated!"

                ' Only when the expiration is unchanged and the status box reads exactly "EXPIRED"
                ' is the server told to mark the key expired, and its reply replaces the status
                ' text.
                If LicenseStatusTextBox.Text = "EXPIRED" Then
                    Dim appstring As String = Nothing
                    strURL = Nothing
                    strURL = My.Settings.LicenseServerAddress & "app_setexpired.php?key=" & InstallationDateTextBox.Text

                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

                    objRequest = WebRequest.Create(strURL)
                    response = objRequest.GetResponse()
                    datastream = response.GetResponseStream()
                    reader = New StreamReader(datastream)

                    ' Read the content.
                    appstring = reader.ReadToEnd()

                    ' Cleanup the streams and the response.
                    reader.Close()
                    response.Close()

                    StatusLabel.Text = "STATUS:  " & appstring
                End If

            Else
                ' The reply is stored verbatim as the expiration date; no date parsing happens
                ' here.
                ExpirationDateTextBox.Text = kword.ToString
                LicenseStatusTextBox.Text = "ACTIVATED"
                My.Settings.ExpirationDate = ExpirationDateTextBox.Text
                My.Settings.LicenseStatus = "ACTIVATED"
                My.Settings.Save()
                StatusLabel.Text = "STATUS:  Activation done!"

                Dim appstring As String = Nothing
                strURL = Nothing
                ' After the local settings are saved, the server is notified that the key is
                ' activated; its reply is read but not shown, so the status stays "Activation
                ' done!".
                strURL = My.Settings.LicenseServerAddress & "app_setactivated.php?key=" & InstallationDateTextBox.Text

                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

                objRequest = WebRequest.Create(strURL)
                response = objRequest.GetResponse()
                datastream = response.GetResponseStream()
                reader = New StreamReader(datastream)

                ' Read the content.
                appstring = reader.ReadToEnd()

                ' Cleanup the streams and the response.
                reader.Close()
                response.Close()

            End If
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Setting DialogResult before Close lets the caller of ShowDialog see Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ProductActivationDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' DoEvents lets pending paint messages run so the dialog draws before the boxes are
        ' filled.
        Windows.Forms.Application.DoEvents()

        ' The boxes are reloaded from My.Settings on every show, so edits not saved through one of
        ' the handlers do not survive reopening.
        ClientAccountNumberTextBox.Text = My.Settings.AccountNumber
        CoopNameTextBox.Text = My.Settings.CoopName
        UserNameTextBox.Text = My.Settings.UserName
        ComputerNameTextBox.Text = My.Settings.ComputerName
        ApplicationCodeTextBox.Text = My.Settings.AppCode
        InstallationDateTextBox.Text = My.Settings.InstallationDate
        ExpirationDateTextBox.Text = My.Settings.ExpirationDate
        LicenseStatusTextBox.Text = My.Settings.LicenseStatus

    End Sub

    ''' <summary>
    ''' Validates the coop and user names, then sends all registration fields in one request;
    ''' settings are written only when the reply is exactly "Registration done!".
    ''' </summary>
    Private Sub RegisterButton_Click(sender As Object, e As EventArgs) Handles RegisterButton.Click

        StatusLabel.Text = "STATUS:  "

        If CoopNameTextBox.Text.Trim() = "" Then
            MsgBox("Please enter your Cooperative Name!", MsgBoxStyle.Exclamation)
            CoopNameTextBox.Focus()
        ElseIf CoopNameTextBox.TextLength < 10 Then
            MsgBox("Please enter longer Coop Name!", MsgBoxStyle.Exclamation)
            CoopNameTextBox.Focus()
        ElseIf UserNameTextBox.Text.Trim() = "" Then
            MsgBox("Please enter your User Name!", MsgBoxStyle.Exclamation)
            UserNameTextBox.Focus()
        ElseIf UserNameTextBox.TextLength < 3 Then
            MsgBox("Please enter longer User Name!", MsgBoxStyle.Exclamation)
            UserNameTextBox.Focus()
        Else

            Dim kword As String = Nothing
            Dim strURL As String = Nothing
            ' The other four values go through Uri.EscapeDataString so spaces or ampersands in
            ' names cannot split the query string.
            strURL = My.Settings.LicenseServerAddress & "register.php?key=" & InstallationDateTextBox.Text
            strURL = strURL & "&coopname=" & Uri.EscapeDataString(CoopNameTextBox.Text)
            strURL = strURL & "&username=" & Uri.EscapeDataString(UserNameTextBox.Text)
            strURL = strURL & "&pcname=" & Uri.EscapeDataString(ComputerNameTextBox.Text)
            strURL = strURL & "&appcode=" & Uri.EscapeDataString(ApplicationCodeTextBox.Text)

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            Dim objRequest As WebRequest = WebRequest.Create(strURL)
            Dim response As WebResponse = objRequest.GetResponse()
            Dim datastream As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(datastream)

            ' Read the content.
            kword = reader.ReadToEnd()

            ' Cleanup the streams and the response.
            reader.Close()
            response.Close()

            ' Display the content.
            StatusLabel.Text = "STATUS:  " & kword.ToString

            If kword = "Registration done!" Then
                ' Clearing the account number makes the activate path skip its final step until
                ' the account-number lookup returns one.
                My.Settings.AccountNumber = ""
                My.Settings.CoopName = CoopNameTextBox.Text
                My.Settings.UserName = UserNameTextBox.Text
                My.Settings.ComputerName = ComputerNameTextBox.Text
                My.Settings.AppCode = ApplicationCodeTextBox.Text
                My.Settings.InstallationDate = InstallationDateTextBox.Text
                ' Expiration date and license status are copied from the boxes unchanged, so
                ' registering does not alter them.
                My.Settings.ExpirationDate = ExpirationDateTextBox.Text
                My.Settings.LicenseStatus = LicenseStatusTextBox.Text
                My.Settings.Save()
            End If

        End If

    End Sub

    Private Sub ActivateOfflineButton_Click(sender As Object, e As EventArgs) Handles ActivateOfflineButton.Click

        ' The button caption doubles as the mode flag: "  Activate Offline", with two leading
        ' spaces, means locked and "  Save Activation" means editing, so changing either caption
        ' elsewhere breaks this comparison.
        If ActivateOfflineButton.Text = "  Activate Offline" Then
            EnterPasswordDialog.ShowDialog(Me)

            ' The result is read from EnterPasswordDialog's default instance after ShowDialog
            ' returns; only OK unlocks the eight boxes for editing.
            If EnterPasswordDialog.DialogResult = Windows.Forms.DialogResult.OK Then
                ActivateOfflineButton.Text = "  Save Activation"

                ClientAccountNumberTextBox.ReadOnly = False
                CoopNameTextBox.ReadOnly = False
                UserNameTextBox.ReadOnly = False
                ComputerNameTextBox.ReadOnly = False
                ApplicationCodeTextBox.ReadOnly = False
                InstallationDateTextBox.ReadOnly = False
                ExpirationDateTextBox.ReadOnly = False
                LicenseStatusTextBox.ReadOnly = False

                ClientAccountNumberTextBox.Focus()
            End If

        Else
            ActivateOfflineButton.Text = "  Activate Offline"

            ' Saves every box exactly as typed, with no server request, then relocks the fields.
            My.Settings.AccountNumber = ClientAccountNumberTextBox.Text
            My.Settings.CoopName = CoopNameTextBox.Text
            My.Settings.UserName = UserNameTextBox.Text
            My.Settings.ComputerName = ComputerNameTextBox.Text
            My.Settings.AppCode = ApplicationCodeTextBox.Text
            My.Settings.InstallationDate = InstallationDateTextBox.Text
            My.Settings.ExpirationDate = ExpirationDateTextBox.Text
            My.Settings.LicenseStatus = LicenseStatusTextBox.Text
            My.Settings.Save()

            ClientAccountNumberTextBox.ReadOnly = True
            ' Coop and user name stay editable after saving, since the register request takes them
            ' as input; the other six boxes return to read-only.
            CoopNameTextBox.ReadOnly = False
            UserNameTextBox.ReadOnly = False
            ComputerNameTextBox.ReadOnly = True
            ApplicationCodeTextBox.ReadOnly = True
            InstallationDateTextBox.ReadOnly = True
            ExpirationDateTextBox.ReadOnly = True
            LicenseStatusTextBox.ReadOnly = True
        End If

    End Sub
End Class
