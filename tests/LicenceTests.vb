Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports MySettings = CitrusExcelTransactionImporter.My.MySettings

' Runs the licence server stand-in (stubs/LicenseServer, copied beside the tests) for the class.
Public Class LicenceServerFixture
    Implements IDisposable

    ''' <summary>
    ''' The base address requests go to; it carries the port chosen at start.
    ''' </summary>
    Public ReadOnly Address As String
    Private ReadOnly _server As Process

    Public Sub New()
        Dim port As Integer = FreePort()
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(LicenceServerFixture).Assembly.Location), "LicenseServer.exe")
        _server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        _server.BeginOutputReadLine()
        ' Polls up to 100 times, 100 ms apart, until a connection is accepted; if none ever is,
        ' the constructor still returns and the tests fail on their requests.
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Address = "http://127.0.0.1:" & port & "/addonlic/"
    End Sub

    ' A port nothing listens on (until someone takes it).
    Public Shared Function FreePort() As Integer
        ' Port 0 lets the system pick a free port, which is released again on Stop.
        Dim l As New TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _server.Kill()
        _server.Dispose()
    End Sub

End Class

' The activation dialog's buttons against the stand-in, which refuses everything. The tests begin
' behind the licence gate: nothing here activates, and every check is that nothing did.
Public Class LicenceTests
    Implements IClassFixture(Of LicenceServerFixture), IDisposable

    Private Const Refusal As String = "STATUS:  Registration not found!"
    Private ReadOnly _dlg As ProductActivationDialog

    ''' <summary>
    ''' A new instance is made for each test, so every test starts from these same settings and a
    ''' fresh dialog, while the server fixture is shared.
    ''' </summary>
    Public Sub New(server As LicenceServerFixture)
        MySettings.Default("LicenseServerAddress") = server.Address
        MySettings.Default.InstallationDate = "01152024093000"
        MySettings.Default.AccountNumber = "A-1001"
        MySettings.Default.CoopName = ""
        MySettings.Default.UserName = "clerk"
        MySettings.Default.ExpirationDate = ""
        MySettings.Default.LicenseStatus = ""
        _dlg = New ProductActivationDialog()
        ' The dialog is shown modeless, and DoEvents lets its Load run before the test clicks
        ' anything.
        _dlg.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _dlg.Close()
        _dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Checks the stored status, the status shown and the expiry, which must stay empty.
    ''' </summary>
    Private Sub AssertNotActivated()
        Assert.NotEqual("ACTIVATED", MySettings.Default.LicenseStatus)
        Assert.NotEqual("ACTIVATED", _dlg.LicenseStatusTextBox.Text)
        Assert.Equal("", MySettings.Default.ExpirationDate)
    End Sub

    ' Acts on the next modal form other than the activation dialog, once it shows; returns its count.
    Private Function OnModal(act As Action(Of Form)) As Func(Of Integer)
        Dim n As Integer = 0
        ' The form timer ticks on the UI thread while a clicked button is blocked in a modal
        ' dialog, so it can act on that dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' Forms needing Invoke belong to another thread and are
                                   ' skipped.
                                   If f IsNot _dlg AndAlso f.Visible AndAlso f.Modal AndAlso Not f.InvokeRequired Then
                                       ' The timer stops before acting, so it acts on one modal
                                       ' form only.
                                       t.Stop()
                                       n += 1
                                       act(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        ' The count is read through the returned function after the click has returned.
        Return Function() n
    End Function

    <Fact>
    Public Sub ActivateIsRefusedAndActivatesNothing()
        _dlg.OK_Button.PerformClick()
        Assert.Equal(Refusal, _dlg.StatusLabel.Text)
        AssertNotActivated()
        ' The account number set before the click stays as it was.
        Assert.Equal("A-1001", MySettings.Default.AccountNumber)
    End Sub

    <Fact>
    Public Sub RegisterIsRefusedAndRegistersNothing()
        _dlg.CoopNameTextBox.Text = "Citrus Coop"
        _dlg.RegisterButton.PerformClick()
        Assert.Equal(Refusal, _dlg.StatusLabel.Text)
        AssertNotActivated()
        ' The coop name typed in the box is not saved to the settings.
        Assert.Equal("", MySettings.Default.CoopName)
    End Sub

    <Fact>
    Public Sub RegisterWithAShortCoopNameIsStoppedBeforeAnyRequest()
        ' Nothing listens at this address: a request would throw from the click.
        MySettings.Default("LicenseServerAddress") = "http://127.0.0.1:" & LicenceServerFixture.FreePort() & "/addonlic/"
        _dlg.CoopNameTextBox.Text = "Coop Nine"
        ' The short-name warning is modal; closing it lets the click return, and the count must
        ' come to exactly 1.
        Dim shown = OnModal(Sub(box) box.Close())
        _dlg.RegisterButton.PerformClick()
        Assert.Equal(1, shown())
        ' The label holds only its prefix, as no server reply ever arrived.
        Assert.Equal("STATUS:  ", _dlg.StatusLabel.Text)
        AssertNotActivated()
    End Sub

    <Fact>
    Public Sub ActivateOfflineAsksForThePasswordAndIsRefused()
        Dim shown = OnModal(Sub(f)
                                Dim pwd = DirectCast(f, EnterPasswordDialog)
                                pwd.PasswordTextBox.Text = "secret"
                                pwd.OK_Button.PerformClick()
                            End Sub)
        ' The password dialog opens modally from this click; OnModal fills it in and confirms it.
        _dlg.ActivateOfflineButton.PerformClick()
        Assert.Equal(1, shown())
        Assert.Equal(Refusal, _dlg.StatusLabel.Text)
        ' After the refusal, the button's caption and the status box's read-only state are as they
        ' were before the offline attempt.
        Assert.Equal("  Activate Offline", _dlg.ActivateOfflineButton.Text)
        Assert.True(_dlg.LicenseStatusTextBox.ReadOnly)
        AssertNotActivated()
    End Sub

End Class
