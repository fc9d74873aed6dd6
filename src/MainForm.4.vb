' Handles the main form's lifecycle and its Excel file buttons. The shared flag mbProcessing
' guards closing: while it is True, the form beeps and refuses to close. Load resets that flag
' along with mbCancel and mnCntNotFound. The Browse button fills ExcelFileTextBox, which the Open
' button then passes to the shell.
Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If mbProcessing = True Then
            Beep()
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Activate()

        mbProcessing = False
        mbCancel = False
        mnCntNotFound = 0

        My.Application.DoEvents()

    End Sub

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        TabControl1.Refresh()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' SDCN is closed only when no import is running, since FormClosing cancels the close then.
        If mbProcessing = False Then SDCN.Close()
        Me.Close()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        OpenFileDialog.DefaultExt = "xlsx"
        OpenFileDialog.FileName = ""
        OpenFileDialog.Filter = "Excel File|*.xlsx|Excel File 2003|*.xls|All Files|*.*"

        OpenFileDialog.Title = "Select MS Excel File"
        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ExcelFileTextBox.Text = OpenFileDialog.FileName.ToString()
        Else
            ' A cancelled dialog clears any earlier path, so OpenExcelFileButton then shows its
            ' warning instead of opening a file.
            ExcelFileTextBox.Text = ""
        End If
    End Sub

    Private Sub OpenExcelFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenExcelFileButton.Click
        If ExcelFileTextBox.Text = "" Then
            MsgBox("Please select an Excel File first!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Process.Start hands the path to the shell, which opens it with the program associated
        ' with its extension.
        System.Diagnostics.Process.Start(ExcelFileTextBox.Text)
    End Sub

End Class
