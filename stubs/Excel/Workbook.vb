' Stand-in for Excel's COM interop (Microsoft.Office.Interop.Excel): Workbook and Sheets. The workbook is
' an NPOI workbook read from the file; Close(True) writes it back to the same file.
Imports System.Runtime.InteropServices
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Class Workbook

        Private ReadOnly _app As Application
        Private ReadOnly _path As String
        Private ReadOnly _worksheets As Sheets
        Friend ReadOnly Book As IWorkbook
        Friend ReadOnly Formatter As DataFormatter
        Friend ReadOnly Evaluator As IFormulaEvaluator
        ' Cell styles made by Interior.Color, by original style index and colour, so that marking
        ' many cells of one column adds one style.
        Friend ReadOnly FillStyles As New Dictionary(Of String, ICellStyle)

        Friend Sub New(app As Application, path As String)
            _app = app
            _path = path
            ' The file is read into memory and closed, as Excel leaves it free to be written back.
            Using ms As New MemoryStream(File.ReadAllBytes(path))
                Book = WorkbookFactory.Create(ms)
            End Using
            ' Cells are shown under the process's culture, as Excel shows them under the system's.
            Formatter = New DataFormatter(Globalization.CultureInfo.CurrentCulture)
            Formatter.UseCachedValuesForFormulaCells = True
            Evaluator = Book.GetCreationHelper().CreateFormulaEvaluator()
            _worksheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _worksheets
            End Get
        End Property

        ' Close(True) saves the workbook in place; Close(False) drops the changes.
        Public Sub Close(Optional SaveChanges As Boolean = False)
            If SaveChanges Then
                Using fs As New FileStream(_path, FileMode.Create, FileAccess.Write)
                    Book.Write(fs, False)
                End Using
            End If
            Book.Close()
            _app.OpenWorkbooks.Remove(Me)
        End Sub

        ' Makes this workbook the application's ActiveWorkbook.
        Friend Sub MakeActive()
            _app.OpenWorkbooks.Remove(Me)
            _app.OpenWorkbooks.Add(Me)
        End Sub

    End Class

    Public Class Sheets

        Private ReadOnly _wb As Workbook

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        ' The worksheet of that name (any case, as Excel matches names). An unknown name throws as
        ' Excel's interop does, with DISP_E_BADINDEX.
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim i As Integer = _wb.Book.GetSheetIndex(CStr(Index))
                If i < 0 Then
                    Throw New COMException("Invalid index. (Exception from HRESULT: 0x8002000B (DISP_E_BADINDEX))", &H8002000B)
                End If
                Return New Worksheet(_wb, _wb.Book.GetSheetAt(i))
            End Get
        End Property

    End Class

End Namespace
