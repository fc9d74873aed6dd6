Imports System.Reflection
Imports System.Threading
Imports CitrusExcelTransactionImporter.My

''' <summary>
''' Runs the program's own forms for the tests on one UI thread, as a user would: MainForm is
''' shown through its default instance, LoginDialog is answered with the tests' login, and each
''' message box is read and answered. The licence gate is passed in this process only: the
''' licence values are set in memory and are never written by a save.
''' </summary>
Public Module ProgramHarness

    Public LoginID As String = "citrustest"
    ''' <summary>Logins to type before the tests' own one, one per showing of LoginDialog.</summary>
    Public ReadOnly Logins As New Queue(Of String)
    ''' <summary>The main window's status line each time LoginDialog showed.</summary>
    Public ReadOnly LoginStatuses As New List(Of String)
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers the message box with the given text and buttons; Yes/OK by default.</summary>
    Public Answer As Func(Of String, MessageBoxButtons, DialogResult) = AddressOf DefaultAnswer
    ''' <summary>Called with each modal form other than a message box or LoginDialog.</summary>
    Public OnDialog As Action(Of Form)

    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread
    Private WithEvents Ticker As System.Windows.Forms.Timer
    Private mbSaveHooked As Boolean

    Public Function DefaultAnswer(text As String, buttons As MessageBoxButtons) As DialogResult
        Select Case buttons
            Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel : Return DialogResult.Yes
            Case MessageBoxButtons.OKCancel : Return DialogResult.OK
            Case Else : Return DialogResult.OK
        End Select
    End Function

    ''' <summary>Runs work on the UI thread and waits for it, passing on its exception.</summary>
    Public Sub RunUi(action As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      Ticker = New System.Windows.Forms.Timer With {.Interval = 50}
                                      Ticker.Start()
                                      For Each a In Work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
            ' Mono's forms must be finalized while their display connection is still up, not
            ' during the unload of the tests' domain.
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                 RunUi(Sub()
                                                                           For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
                                                                               If Not f.InvokeRequired Then f.Dispose()
                                                                           Next
                                                                       End Sub)
                                                                 GC.Collect()
                                                                 GC.WaitForPendingFinalizers()
                                                             End Sub
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         err = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI work did not end")
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Pumps messages until the condition holds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim t = Now.AddSeconds(60)
        Do Until condition()
            If Now > t Then Throw New TimeoutException("condition not met")
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Puts the program past the licence gate in memory; a save writes the licence values blank.
    ''' </summary>
    Public Sub PassLicenceGate()
        If Not mbSaveHooked Then
            AddHandler MySettings.Default.SettingsSaving, AddressOf SaveWithoutLicence
            mbSaveHooked = True
        End If
        MySettings.Default.InstallationDate = "01012026000000"
        MySettings.Default.LicenseStatus = "ACTIVATED"
        MySettings.Default.ExpirationDate = "12312099"
    End Sub

    Private mbInSave As Boolean
    Private Sub SaveWithoutLicence(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If mbInSave Then Exit Sub
        e.Cancel = True
        Dim s = MySettings.Default
        Dim sStatus = s.LicenseStatus, sExpiry = s.ExpirationDate
        mbInSave = True
        Try
            s.LicenseStatus = "" : s.ExpirationDate = ""
            s.Save()
        Finally
            s.LicenseStatus = sStatus : s.ExpirationDate = sExpiry
            mbInSave = False
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new MainForm as the program does (on the UI thread), past the gate, logged in on
    ''' the tests' database (changed first by prepare, where given), and returns it once
    ''' MainForm_Shown has ended.
    ''' </summary>
    Public Function StartMainForm(Optional prepare As Action = Nothing) As MainForm
        TestDb.Reset()
        If prepare IsNot Nothing Then prepare()
        PassLicenceGate()
        Messages.Clear()
        LoginStatuses.Clear()
        Dim f As MainForm = Nothing
        RunUi(Sub()
                  ' Setting the default instance to Nothing disposes the previous test's form.
                  MyProject.Forms.MainForm = Nothing
                  f = MyProject.Forms.MainForm
                  Dim shown As Boolean = False
                  AddHandler f.Shown, Sub() shown = True
                  f.Show()
                  WaitFor(Function() shown)
              End Sub)
        Return f
    End Function

    ''' <summary>Clicks a button on the UI thread and waits until the handler has ended.</summary>
    Public Sub Click(button As Button)
        RunUi(Sub() Press(button))
    End Sub

    ''' <summary>Clicks a button as Click does, with the UI thread under the named culture meanwhile.</summary>
    Public Sub ClickUnder(sCulture As String, button As Button)
        RunUi(Sub()
                  Dim ci = Thread.CurrentThread.CurrentCulture
                  Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(sCulture)
                  Try
                      Press(button)
                  Finally
                      Thread.CurrentThread.CurrentCulture = ci
                  End Try
              End Sub)
    End Sub

    ''' <summary>On the UI thread: brings the button's tab to the front, as a user must, and clicks it.</summary>
    Public Sub Press(button As Button)
        Dim c As Control = button
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        Loop
        button.PerformClick()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse f.InvokeRequired Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim t = f.GetType()
                Dim sText = CStr(t.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                Dim btns = CType(t.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), MessageBoxButtons)
                Messages.Add(sText)
                f.DialogResult = Answer(sText, btns)
            ElseIf TypeOf f Is LoginDialog Then
                ' Each showing takes the next login queued (its password is the login ID), else the
                ' tests' own login, and notes the main window's status line as the user sees it.
                Dim d = DirectCast(f, LoginDialog)
                LoginStatuses.Add(MyProject.Forms.MainForm.AppStatusLabel.Text)
                If LoginStatuses.Count > 10 Then
                    ' The login keeps failing: Cancel ends the program, and the test run with it.
                    d.Cancel_Button.PerformClick()
                    Exit For
                End If
                Dim sID = If(Logins.Count > 0, Logins.Dequeue(), LoginID)
                d.ServerTextBox.Text = TestDb.Server
                d.LoginIDTextBox.Text = sID
                d.PasswordTextBox.Text = sID
                d.OK_Button.PerformClick()
                Exit For
            ElseIf OnDialog IsNot Nothing Then
                OnDialog(f)
            End If
        Next
    End Sub

End Module
