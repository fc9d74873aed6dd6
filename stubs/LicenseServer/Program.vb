' Stand-in for the licence server that ProductActivationDialog and EnterPasswordDialog ask at
' My.Settings.LicenseServerAddress. The real server is not to be had here, so this one knows no
' installation and always refuses: every call the dialogs make is answered "Registration not found!",
' and nothing is registered or stored. Start: mono LicenseServer.exe PORT; it listens on
' http://127.0.0.1:PORT/addonlic/ and logs each call's path (not its query) on stdout.
Module Program

    ' The calls under /addonlic/: the activation dialog's seven and EnterPasswordDialog's one.
    Private ReadOnly Calls As String() = {"activate_coopname.php", "activate_username.php", "activate_acctno.php",
        "activate_app.php", "app_setexpired.php", "app_setactivated.php", "register.php", "check_password.php"}

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length <> 1 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: mono LicenseServer.exe PORT")
            Return 2
        End If

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Licence server stand-in (always refuses) on http://127.0.0.1:" & port & "/addonlic/")

        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim path As String = ctx.Request.Url.AbsolutePath
            Dim answer As String = "Registration not found!"
            If Not (path.StartsWith("/addonlic/") AndAlso Calls.Contains(path.Substring(10))) Then
                ctx.Response.StatusCode = 404
                answer = "Not found"
            End If
            Console.WriteLine(ctx.Request.HttpMethod & " " & path & " -> " & answer)
            Dim body As Byte() = Encoding.UTF8.GetBytes(answer)
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        Loop
    End Function

End Module
