Imports System.IO
Imports CitrusExcelTransactionImporter.DataImportsDataSetTableAdapters
Imports CitrusExcelTransactionImporter.ExcelPostedDataSetTableAdapters

' The local store (DataImports.sdf beside the program, setting DataImportsConnectionString) through its
' TableAdapters as MainForm calls them: the SQL Server Compact stand-in runs their SQL on the SQLite file.
Public Class DataImportsStoreTests

    ' Runs body with |DataDirectory| at a new folder, holding a copy of the shipped store when asked.
    Private Shared Sub InDataDirectory(withStore As Boolean, body As Action(Of String))
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        If withStore Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataImports.sdf"), Path.Combine(folder, "DataImports.sdf"))
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Try
            body(folder)
        Finally
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ShippedStoreFillsBothTablesEmpty()
        ' As MainForm_Shown (MainForm.5.vb:421-422), from the file beside the program.
        Dim ds As New DataImportsDataSet(), posted As New ExcelPostedDataSet()
        Assert.Equal(0, New ExcelDataTableAdapter().Fill(ds.ExcelData))
        Assert.Equal(0, New ExcelPostedTableAdapter().Fill(posted.ExcelPosted))
    End Sub

    <Fact>
    Public Sub ExcelDataRowInsertedUpdatedAndDeletedShowsInTheNextFill()
        InDataDirectory(True, Sub(folder)
            Dim ta As New ExcelDataTableAdapter(), ds As New DataImportsDataSet()
            Dim row As DataImportsDataSet.ExcelDataRow = ds.ExcelData.NewExcelDataRow()
            row.RowNo = "5" : row.MemCode = "0001" : row.Debit = 1500.25 : row.IsDebit = True : row.TxnDate = #1/15/2024#
            ds.ExcelData.Rows.Add(row)
            Assert.Equal(1, ta.Update(ds))
            ta.Fill(ds.ExcelData)
            row = ds.ExcelData.Single()
            Assert.Equal({"5", "0001"}, {row.RowNo, row.MemCode})
            Assert.Equal(1500.25, row.Debit)
            Assert.True(row.IsDebit)
            Assert.Equal(#1/15/2024#, row.TxnDate)

            ' DataID 1: the first row of the shipped (empty) store.
            Assert.Equal(1, ta.Update("5", "0002", "DELA CRUZ, JUAN", "2-01-01", "SAVINGS", 0, 80.5, "POSTED", 7, 3,
                                      False, True, False, True, False, False, Nothing, #2/1/2024#, "Deposit", "OR-1", 1L))
            ta.Fill(ds.ExcelData)
            row = ds.ExcelData.Single()
            Assert.Equal({"0002", "POSTED"}, {row.MemCode, row.Status})
            Assert.Equal(80.5, row.Credit)
            Assert.False(row.IsDebit)

            Assert.Equal(1, ta.Delete(1L))
            Assert.Equal(0, ta.Fill(ds.ExcelData))
        End Sub)
    End Sub

    <Fact>
    Public Sub ExcelPostedRowsAreKeptInTheSameStore()
        InDataDirectory(True, Sub(folder)
            Dim ta As New ExcelPostedTableAdapter(), ds As New ExcelPostedDataSet()
            Dim row As ExcelPostedDataSet.ExcelPostedRow = ds.ExcelPosted.NewExcelPostedRow()
            row.RowNo = "5" : row.MemCode = "0001" : row.MemName = "DELA CRUZ, JUAN" : row.TransID = 41
            ds.ExcelPosted.Rows.Add(row)
            Assert.Equal(1, ta.Update(ds))
            ta.Fill(ds.ExcelPosted)
            Assert.Equal(1, ds.ExcelPosted.Single().ExcelPostID)

            ds.ExcelPosted.Single().TransID = 42
            Assert.Equal(1, ta.Update(ds))
            ta.Fill(ds.ExcelPosted)
            Assert.Equal(42, ds.ExcelPosted.Single().TransID)

            ds.ExcelPosted.Single().Delete()
            Assert.Equal(1, ta.Update(ds))
            Assert.Equal(0, ta.Fill(ds.ExcelPosted))
        End Sub)
    End Sub

    <Fact>
    Public Sub MissingStoreFailsAndIsNotCreated()
        InDataDirectory(False, Sub(folder)
            Assert.ThrowsAny(Of Exception)(Function() New ExcelDataTableAdapter().Fill(New DataImportsDataSet().ExcelData))
            Assert.False(File.Exists(Path.Combine(folder, "DataImports.sdf")))
        End Sub)
    End Sub

End Class
