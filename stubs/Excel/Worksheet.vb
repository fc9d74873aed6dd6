' Stand-in for Excel's COM interop (Microsoft.Office.Interop.Excel): Worksheet, Range and Interior, with
' only the members the import routines call: Activate, Range(address).Text, Range(address).Value (write)
' and Range(address).Interior.Color.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Class Worksheet

        Private ReadOnly _wb As Workbook
        Private ReadOnly _sheet As ISheet

        Friend Sub New(wb As Workbook, sheet As ISheet)
            _wb = wb
            _sheet = sheet
        End Sub

        Public Sub Activate()
            _wb.Book.SetActiveSheet(_wb.Book.GetSheetIndex(_sheet))
            _wb.MakeActive()
        End Sub

        ' One cell by its A1 address ("B12", any case, "$" allowed). Anything else throws as Excel's
        ' interop does, with 0x800A03EC.
        Public ReadOnly Property Range(Cell1 As Object) As Range
            Get
                Dim m As Match = Regex.Match(CStr(Cell1), "^\$?([A-Za-z]{1,3})\$?([0-9]{1,7})$")
                If m.Success Then
                    Dim col As Integer = 0
                    For Each c As Char In m.Groups(1).Value.ToUpperInvariant()
                        col = col * 26 + AscW(c) - AscW("A"c) + 1
                    Next
                    Dim row As Integer = CInt(m.Groups(2).Value)
                    Dim ver As NPOI.SS.SpreadsheetVersion = _wb.Book.SpreadsheetVersion
                    If row >= 1 AndAlso row - 1 <= ver.LastRowIndex AndAlso col - 1 <= ver.LastColumnIndex Then
                        Return New Range(_wb, _sheet, row - 1, col - 1)
                    End If
                End If
                Throw New COMException("Exception from HRESULT: 0x800A03EC", &H800A03EC)
            End Get
        End Property

    End Class

    Public Class Range

        Private ReadOnly _wb As Workbook
        Private ReadOnly _sheet As ISheet
        Private ReadOnly _row As Integer
        Private ReadOnly _col As Integer

        Friend Sub New(wb As Workbook, sheet As ISheet, row As Integer, col As Integer)
            _wb = wb
            _sheet = sheet
            _row = row
            _col = col
        End Sub

        ' The cell as Excel displays it: its number or date format applied under the process's
        ' culture, a formula's last result, "" for an empty cell.
        Public ReadOnly Property Text As String
            Get
                Dim r As IRow = _sheet.GetRow(_row)
                Dim c As ICell = If(r Is Nothing, Nothing, r.GetCell(_col))
                If c Is Nothing Then Return ""
                Dim kind As CellType = If(c.CellType = CellType.Formula, c.CachedFormulaResultType, c.CellType)
                If kind = CellType.Numeric Then
                    ' Format 14 is Excel's short date, shown in the system's short date pattern.
                    If c.CellStyle.DataFormat = 14 Then
                        Return CDate(c.DateCellValue).ToString(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern)
                    End If
                    ' NPOI shows a zero's "?" digit places as "0" where Excel leaves them blank: the
                    ' accounting formats' zero section _(* "-"??_) would read "- 0" and not "-".
                    Dim parts As String() = c.CellStyle.GetDataFormatString().Split(";"c)
                    If c.NumericCellValue = 0 AndAlso parts.Length >= 3 AndAlso Not parts(2).Contains("0") Then
                        parts(2) = parts(2).Replace("?", "")
                        Return _wb.Formatter.FormatRawCellContents(0, c.CellStyle.DataFormat, String.Join(";", parts))
                    End If
                End If
                Return If(_wb.Formatter.FormatCellValue(c, _wb.Evaluator), "")
            End Get
        End Property

        ' Writes the value into the cell as its text, making the cell if it is empty. The workbook
        ' keeps it until Close(True) saves.
        Public WriteOnly Property Value As Object
            Set(v As Object)
                Dim r As IRow = If(_sheet.GetRow(_row), _sheet.CreateRow(_row))
                Dim c As ICell = If(r.GetCell(_col), r.CreateCell(_col))
                c.SetCellValue(Convert.ToString(v))
            End Set
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        ' Sets a solid fill of the OLE colour (&HBBGGRR) on the cell, making the cell if it is empty.
        Friend Sub Fill(oleColor As Integer)
            Dim r As IRow = If(_sheet.GetRow(_row), _sheet.CreateRow(_row))
            Dim c As ICell = If(r.GetCell(_col), r.CreateCell(_col))
            Dim key As String = c.CellStyle.Index & ":" & oleColor
            Dim style As ICellStyle = Nothing
            If Not _wb.FillStyles.TryGetValue(key, style) Then
                Dim rgb As Byte() = {CByte(oleColor And &HFF), CByte((oleColor >> 8) And &HFF), CByte((oleColor >> 16) And &HFF)}
                style = _wb.Book.CreateCellStyle()
                style.CloneStyleFrom(c.CellStyle)
                style.FillPattern = FillPattern.SolidForeground
                If TypeOf style Is XSSFCellStyle Then
                    DirectCast(style, XSSFCellStyle).SetFillForegroundColor(New XSSFColor(rgb))
                Else
                    style.FillForegroundColor = DirectCast(_wb.Book, HSSFWorkbook).GetCustomPalette().FindSimilarColor(rgb(0), rgb(1), rgb(2)).Indexed
                End If
                _wb.FillStyles(key) = style
            End If
            c.CellStyle = style
        End Sub

    End Class

    Public Class Interior

        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        ' An OLE colour, as ColorTranslator.ToOle gives it (65535 is yellow).
        Public WriteOnly Property Color As Object
            Set(value As Object)
                _range.Fill(Convert.ToInt32(value))
            End Set
        End Property

    End Class

End Namespace
