-- The local store behind the setting DataImportsConnectionString: DataImports.sdf beside the program,
-- an SQLite file read and written through the SQL Server Compact stand-in (stubs/SqlServerCe).
-- ExcelData holds the rows of the import grid (DataImportsDataSet), ExcelPosted the rows already
-- posted (ExcelPostedDataSet); the columns are those DataSets'. It ships empty, made with
--   sqlite3 DataImports.sdf < DataImports.sql
CREATE TABLE ExcelData (
    DataID INTEGER PRIMARY KEY AUTOINCREMENT,
    RowNo NVARCHAR(10),
    MemCode NVARCHAR(20),
    MemName NVARCHAR(60),
    AccountCode NVARCHAR(8),
    AccountName NVARCHAR(70),
    Debit FLOAT,
    Credit FLOAT,
    Status NVARCHAR(30),
    MemberID INT,
    AccountID INT,
    IsDebit BIT,
    IsCredit BIT,
    IsGLEntry BIT,
    IsSavingsAcct BIT,
    IsLoanAcct BIT,
    IsInterestAcct BIT,
    LoanAccountID INT,
    TxnDate DATETIME,
    Explanation NVARCHAR(300),
    DocNum NVARCHAR(10),
    RefNumber NTEXT,
    AccountRegID INT
);

CREATE TABLE ExcelPosted (
    ExcelPostID INTEGER PRIMARY KEY AUTOINCREMENT,
    RowNo NVARCHAR(10),
    MemCode NVARCHAR(20),
    MemName NVARCHAR(60),
    TransID INT
);
