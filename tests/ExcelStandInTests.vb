Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Microsoft.Office.Interop
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

' The Excel stand-in (stubs/Excel), called as the import routines call it, on a workbook the test makes.
Public Class ExcelStandInTests

    ' Sheet "Loans": B2..B4 amounts in Excel's accounting format (1,234.50, zero, -300), C2 a date in
    ' format 14 (short date), C3 empty, D2 a first name.
    Private Shared Function MakeWorkbook(ext As String) As String
        Dim wb As IWorkbook = If(ext = "xls", CType(New HSSFWorkbook(), IWorkbook), New XSSFWorkbook())
        Dim ws As ISheet = wb.CreateSheet("Loans")
        Dim acct As ICellStyle = wb.CreateCellStyle()
        acct.DataFormat = wb.CreateDataFormat().GetFormat("_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)")
        Dim shortDate As ICellStyle = wb.CreateCellStyle()
        shortDate.DataFormat = 14
        For Each r In {New Object() {1, 1234.5}, New Object() {2, 0.0}, New Object() {3, -300.0}}
            ws.CreateRow(r(0)).CreateCell(1).SetCellValue(CDbl(r(1)))
            ws.GetRow(r(0)).GetCell(1).CellStyle = acct
        Next
        ws.GetRow(1).CreateCell(2).SetCellValue(New DateTime(2024, 1, 15))
        ws.GetRow(1).GetCell(2).CellStyle = shortDate
        ws.GetRow(1).CreateCell(3).SetCellValue("Juan")
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString() & "." & ext)
        Using fs As New FileStream(path, FileMode.Create)
            wb.Write(fs, False)
        End Using
        Return path
    End Function

    ' An amount cell read as MainForm.13.vb:246-252 reads it.
    Private Shared Function Amount(wshname As Excel.Worksheet, lsFieldValue As String) As Double
        Dim lsMessage As String = wshname.Range(lsFieldValue).Text
        If Trim(lsMessage) = "" Or Trim(lsMessage) = "-" Then
            lsMessage = "0"
        ElseIf Not IsNumeric(lsMessage) Then
            lsMessage = "0"
        End If
        Return CDbl(lsMessage)
    End Function

    ' Under the process's culture and under one whose short date puts the day first.
    <Theory, InlineData("xlsx", Nothing), InlineData("xls", "en-PH")>
    Public Sub RoutinesReadAmountsDatesAndEmptyCellsAsDisplayed(ext As String, culture As String)
        Dim saved As CultureInfo = Thread.CurrentThread.CurrentCulture
        Dim path As String = MakeWorkbook(ext)
        Try
            If culture IsNot Nothing Then Thread.CurrentThread.CurrentCulture = New CultureInfo(culture)
            Dim objExcel As New Excel.Application
            Dim owb As Excel.Workbook = objExcel.Workbooks.Open(path)
            Dim wshname As Excel.Worksheet = owb.Worksheets.Item("Loans")
            wshname.Activate()

            Assert.Equal(1234.5, Amount(wshname, "B" & 2))
            Assert.Equal("-", Trim(wshname.Range("b3").Text))
            Assert.Equal(0.0, Amount(wshname, "B3"))
            Assert.Equal(-300.0, Amount(wshname, "B4"))
            Dim s As String = wshname.Range("C2").Text
            Assert.True(IsDate(s))
            Assert.Equal(New DateTime(2024, 1, 15), CDate(s))
            Dim lsTempName As String = wshname.Range("C3").Text()
            Assert.Equal("", lsTempName.Trim)

            objExcel.Application.ActiveWorkbook.Close(SaveChanges:=False)
            objExcel.Quit()
        Finally
            Thread.CurrentThread.CurrentCulture = saved
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub AMissingSheetFailsTheLookupTheRoutinesGuard()
        Dim path As String = MakeWorkbook("xlsx")
        Try
            Dim oExcel As New Excel.Application
            Dim Bk As Excel.Workbook = oExcel.Workbooks.Open(path)
            Dim Sh As Excel.Worksheet = Nothing
            Dim sMessage As String = ""
            Try
                Sh = Bk.Worksheets("Sheet1")
                Sh.Activate()
            Catch ex As Exception
                sMessage = ex.Message & vbNewLine & "Please check the Worksheet Name you entered."
            End Try
            Assert.Null(Sh)
            Assert.StartsWith("Invalid index.", sMessage)
            oExcel.Application.ActiveWorkbook.Close(False)
            oExcel.Quit()
        Finally
            File.Delete(path)
        End Try
    End Sub

    ' MainForm.10.vb:639 marks a new client's first name yellow and closes with Close(True) to keep it.
    <Theory, InlineData("xlsx"), InlineData("xls")>
    Public Sub CloseTrueSavesTheYellowMarkInPlaceAndCloseFalseDoesNot(ext As String)
        Dim path As String = MakeWorkbook(ext)
        Try
            For Each lbMarkRed In {False, True}
                Dim ExcelApp As Excel.Application = New Excel.ApplicationClass
                Dim ExcelWB As Excel.Workbook = ExcelApp.Workbooks.Open(path)
                Dim ExcelWS As Excel.Worksheet = ExcelWB.Worksheets("Loans")
                ExcelWS.Activate()
                ExcelWS.Range("D" & 2).Interior.Color = ColorTranslator.ToOle(Color.Yellow)
                ExcelApp.Application.ActiveWorkbook.Close(lbMarkRed)
                ExcelApp.Quit()

                Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
                    Dim cell As ICell = WorkbookFactory.Create(fs).GetSheet("Loans").GetRow(1).GetCell(3)
                    Assert.Equal("Juan", cell.StringCellValue)
                    Assert.Equal(lbMarkRed, cell.CellStyle.FillPattern = FillPattern.SolidForeground)
                    If lbMarkRed Then Assert.Equal(New Byte() {255, 255, 0}, cell.CellStyle.FillForegroundColorColor.RGB)
                End Using
            Next
        Finally
            File.Delete(path)
        End Try
    End Sub

End Class
