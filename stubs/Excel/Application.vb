' Stand-in for Excel's COM interop (Microsoft.Office.Interop.Excel): Application, ApplicationClass and
' Workbooks, with only the members the import routines call. No Excel runs: Workbooks.Open hands the
' file to NPOI (see Workbook.vb).
Namespace Microsoft.Office.Interop.Excel

    ' The application. Real interop has Application as an interface with ApplicationClass behind it;
    ' here both are classes, so "New Excel.Application" and "New Excel.ApplicationClass" both work.
    Public Class Application

        Private ReadOnly _workbooks As Workbooks
        Friend ReadOnly OpenWorkbooks As New List(Of Workbook)

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ' The workbook last opened or activated, Nothing when none is open.
        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                If OpenWorkbooks.Count = 0 Then Return Nothing
                Return OpenWorkbooks(OpenWorkbooks.Count - 1)
            End Get
        End Property

        ' Drops the workbooks still open without saving them.
        Public Sub Quit()
            OpenWorkbooks.Clear()
        End Sub

    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks

        Private ReadOnly _app As Application

        Friend Sub New(app As Application)
            _app = app
        End Sub

        ' Reads the .xlsx or .xls file; it is written back only by Workbook.Close(True).
        Public Function Open(Filename As String) As Workbook
            Dim wb As New Workbook(_app, Filename)
            _app.OpenWorkbooks.Add(wb)
            Return wb
        End Function

    End Class

End Namespace
