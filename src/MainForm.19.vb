' Imports co-maker links from a dBase table into the MySQL comaker table by matching each row's
' doc_no to a loan and its cact_no to a client. The import click handler disables the form's
' action buttons and reads every dBase row through an OLE DB reader. For each row it runs three
' MySQL commands that are built once and given new parameter values. Rows in a run of equal doc_no
' share one loan lookup. The shared mbCancel flag is checked after every row and decides at
' EndImport whether a success message is shown. Two small handlers open the member and account
' selection dialogs.
Imports System.Data.SqlServerCe
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic
Imports MySql.Data.MySqlClient

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub SELVAFENImportComakersButton_Click(sender As System.Object, e As System.EventArgs) Handles SJCImportComakersButton.Click

        Dim idloan As Integer
        Dim loancmd As MySqlCommand
        Dim clientcodecmd As MySqlCommand
        Dim insertcmd As MySqlCommand
        Dim ctdb As New MySqlConnection

        ctdb.ConnectionString = My.Settings.citrussldbConnectionString


        Dim ans As New MsgBoxResult
        ' DefaultButton2 makes No the default answer, so pressing Enter cancels the import before
        ' any control state has changed.
        ans = MsgBox("You are now ready to Import LANNELIO Co-Makers!" & vbNewLine & _
                         "Continue with Importing Co-Makers?", _
                         MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
        If ans = vbNo Then
            Exit Sub
        End If

        ' These controls are put back at the end of the handler on every path that gets past the
        ' confirmation prompt, including the no-project exit.
        Me.AppStatusLabel.Text = "Importing LANNELIO Co-Makers..."
        Me.AppProgressBar.Visible = True
        Me.AppProgressBar.Value = 0
        mbProcessing = True
        mbCancel = False
        Me.CancelButton.Visible = True
        Me.SaveSettingsButton.Enabled = False
        Me.ImportExcelButton.Enabled = False
        Me.CheckSLAccountsButton.Enabled = False
        Me.ProcessSaveCitrusButton.Enabled = False
        Me.CloseButton.Enabled = False

        My.Application.DoEvents()

        Dim projid As Integer
        Dim timestart As Date
        Dim i As Integer
        Dim iprogress As Integer
        Dim irec As Integer

        ' SelectedValue is converted to Integer, and 0 is treated as no project chosen.
        projid = SelProjectComboBox.SelectedValue
        If projid = 0 Then
            MsgBox("Please select a Project first!", MsgBoxStyle.Exclamation)
            Me.AppStatusLabel.Text = "Ready"
            mbCancel = True
            GoTo EndImport
        End If

        timestart = Now.Date
        irec = 0

        My.Application.DoEvents()

        ' The connection must be open before the three commands below are run; each command is
        ' built once and only its parameter values change per row.
        ctdb.Open()

        Dim sSQL As String

        sSQL = "SELECT idloan FROM loan WHERE doc_no = @doc_no"
        loancmd = New MySqlCommand(sSQL, ctdb)
        loancmd.Parameters.Add("@doc_no", MySqlDbType.VarChar)

        sSQL = "SELECT idclient FROM client WHERE client_code = @client_code"
        clientcodecmd = New MySqlCommand(sSQL, ctdb)
        clientcodecmd.Parameters.Add("@client_code", MySqlDbType.VarChar)

        sSQL = "INSERT INTO comaker (idloan, idclient) VALUES (@idloan, @idclient);"
        insertcmd = New MySqlCommand(sSQL, ctdb)
        insertcmd.Parameters.Add("@idloan", MySqlDbType.Int32)
        insertcmd.Parameters.Add("@idclient", MySqlDbType.Int32)


        Dim oleDBconnect As OleDbConnection
        Dim oleDBadapter As New OleDbDataAdapter
        Dim oleDBCmd1 As OleDbCommand
        Dim oleDBCmd2 As OleDbCommand
        Dim oledbreader As OleDbDataReader
        Dim ds As New DataSet
        Dim FromTable As String
        Dim FromPath As String
        Dim cellA As String

        FromPath = "C:\COOP CLIENT DATA\LANNELIO DATA FOR IMPORT\NOVEMBER 11 DATA"
        FromTable = "RP_CLR07"

        Dim doc_no As String
        Dim cact_no As String
        Dim checkdoc_no As String

        Dim idclient As Integer

        Try
            oleDBconnect = New OleDbConnection
            ' With the Jet dBase driver, Data Source is a folder and FromTable names a .dbf file
            ' inside it.
            oleDBconnect.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FromPath & ";Extended Properties=dBase III"

            oleDBCmd2 = New OleDbCommand("SELECT COUNT(*) AS TotRec FROM " & FromTable, oleDBconnect)
            oleDBCmd2.CommandType = CommandType.Text

            oleDBconnect.Open()

            ' The total row count is read first so that each row's position can be shown as a
            ' percentage.
            irec = oleDBCmd2.ExecuteScalar()

            oleDBCmd1 = New OleDbCommand("SELECT * FROM " & FromTable, oleDBconnect)
            oleDBCmd1.CommandType = CommandType.Text

            oledbreader = oleDBCmd1.ExecuteReader()

            i = 0
            cellA = ""
            checkdoc_no = ""

            Do While oledbreader.Read
                i += 1
                MembersCountLabel.Text = Format(i, "N0")

                cellA = oledbreader.Item("doc_no").ToString
                cellA = cellA.Trim
                doc_no = cellA

                cellA = oledbreader.Item("cact_no").ToString
                cellA = cellA.Trim
                cact_no = cellA

                ' Int truncates the percentage, so row 3 of 8 gives 37.5, which becomes 37.
                iprogress = Int(i / irec * 100)
                Me.AppStatusLabel.Text = "Importing LANNELIO Co-Makers...  " & iprogress & "%"


                ' Setting Step to the gap from the current value makes PerformStep land exactly on
                ' iprogress; a gap of 0 leaves the bar unchanged.
                Me.AppProgressBar.Step = iprogress - Me.AppProgressBar.Value
                Me.AppProgressBar.PerformStep()

                ' Rows with a blank doc_no are skipped entirely and do not change checkdoc_no.
                If doc_no = "" Then
                    GoTo MovetoNext
                ElseIf checkdoc_no <> doc_no Then

                    checkdoc_no = doc_no
                    loancmd.Parameters("@doc_no").Value = doc_no

                    Try
                        ' When no row matches, ExecuteScalar returns Nothing and Convert.ToInt32
                        ' gives 0. A record with a 0 id is skipped, not inserted.
                        idloan = Convert.ToInt32(loancmd.ExecuteScalar)
                    Catch ex As MySqlException
                        idloan = 0
                    End Try

                    clientcodecmd.Parameters("@client_code").Value = cact_no

                    Try
                        idclient = Convert.ToInt32(clientcodecmd.ExecuteScalar)
                    Catch ex As MySqlException
                        idclient = 0
                    End Try

                    ' An unknown loan or client skips the row without stopping the import; Or
                    ' evaluates both sides, which is harmless here.
                    If idloan = 0 Or idclient = 0 Then GoTo MovetoNext
                    insertcmd.Parameters("@idloan").Value = idloan
                    insertcmd.Parameters("@idclient").Value = idclient

                    Try
                        insertcmd.ExecuteNonQuery()
                        GoTo MovetoNext
                    Catch ex As MySqlException
                        ' A failed insert ends the whole import. The GoTo jumps out of both Try
                        ' blocks to EndImport, and mbCancel suppresses the success message.
                        MsgBox(ex.Message)
                        ctdb.Close()
                        mbCancel = True
                        GoTo EndImport
                    End Try

                Else

                    clientcodecmd.Parameters("@client_code").Value = cact_no

                    Try
                        idclient = Convert.ToInt32(clientcodecmd.ExecuteScalar)
                    Catch ex As MySqlException
                        idclient = 0
                    End Try

                    If idloan = 0 Or idclient = 0 Then GoTo MovetoNext
                    insertcmd.Parameters("@idloan").Value = idloan
                    insertcmd.Parameters("@idclient").Value = idclient

                    Try
                        insertcmd.ExecuteNonQuery()

                    Catch ex As MySqlException
                        MsgBox(ex.Message)
                        ctdb.Close()
                        mbCancel = True
                        GoTo EndImport
                    End Try

                End If

MovetoNext:

                ' DoEvents lets pending UI events run between rows, so any handler that sets
                ' mbCancel during it stops the loop after the current row.
                If mbCancel Then
                    Exit Do
                Else
                    My.Application.DoEvents()
                End If
            Loop


            oledbreader.Close()
            oleDBconnect.Close()
            oleDBconnect.Dispose()
        Catch exc As Exception
            MsgBox("Error while connecting to database." & vbNewLine & _
                   exc.Message & vbNewLine & exc.ToString)
            mbCancel = True
        End Try


EndImport:
        ' The dBase connection (and with it its reader) and the MySQL connection are closed on
        ' every path, as an error or a failed insert leaves them open.
        If oleDBconnect IsNot Nothing Then oleDBconnect.Close()
        ctdb.Close()

        My.Application.DoEvents()

        ' mbCancel is true after a user stop, a failure or a missing project, and only a run
        ' without any of these reports success.
        If mbCancel = True Then
            Me.ImportDataGridView.Focus()
        Else
            Me.AppStatusLabel.Text = "Processing completed!"
            MsgBox("Import Co-Makers completed successfully!", MsgBoxStyle.Information)
            Me.ImportDataGridView.Focus()
            Me.AppStatusLabel.Text = "Ready"
        End If

        Me.AppProgressBar.Value = 0
        Me.AppProgressBar.Visible = False
        mbProcessing = False
        ' Both flags are cleared so the next import starts from a clean state.
        mbCancel = False
        Me.CancelButton.Visible = False
        Me.SaveSettingsButton.Enabled = True
        Me.ImportExcelButton.Enabled = True
        Me.CheckSLAccountsButton.Enabled = True
        Me.ProcessSaveCitrusButton.Enabled = True
        Me.CloseButton.Enabled = True

        My.Application.DoEvents()


    End Sub

    Private Sub JALROTORSelectMemberButton_Click(sender As System.Object, e As System.EventArgs) Handles IBLSelectMemberButton.Click

        ' The dialog is shown modally, with this form as its owner.
        SelectMemberDialog.ShowDialog(Me)

    End Sub

    Private Sub JALROTORSelectAccountButton_Click(sender As System.Object, e As System.EventArgs) Handles IBLSelectAccountButton.Click

        ' The dialog is shown modally, with this form as its owner.
        SelectAccountDialog.ShowDialog(Me)

    End Sub

End Class
