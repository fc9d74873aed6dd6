' Stand-in for SQL Server Compact (System.Data.SqlServerCe): SqlCeConnection and SqlCeTransaction, with
' only the members ExcelDataTableAdapter calls. The database is an SQLite file, opened by System.Data.SQLite.

' A connection to the local store. "Data Source=|DataDirectory|\DataImports.sdf" names the file beside
' the program (or in the AppDomain's DataDirectory, where one is set); the file must exist, as with
' SQL Server Compact.
Public NotInheritable Class SqlCeConnection

    Friend ReadOnly Inner As New SQLiteConnection()
    Private _connectionString As String = ""

    Public Property ConnectionString As String
        Get
            Return _connectionString
        End Get
        Set(value As String)
            _connectionString = value
            Inner.ConnectionString = ToSQLite(value)
        End Set
    End Property

    Public ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Sub Open()
        Inner.Open()
    End Sub

    Public Sub Close()
        Inner.Close()
    End Sub

    ' SQLite gets the file's full path, with the separators of the machine it runs on.
    Private Shared Function ToSQLite(connectionString As String) As String
        Dim given As New DbConnectionStringBuilder() With {.ConnectionString = connectionString}
        Dim file As String = CStr(given("Data Source"))
        If file.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
            Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
            file = IO.Path.Combine(folder, file.Substring("|DataDirectory|".Length).TrimStart("\"c, "/"c))
        End If
        file = file.Replace("\"c, IO.Path.DirectorySeparatorChar)
        Return New SQLiteConnectionStringBuilder() With {.DataSource = file, .FailIfMissing = True}.ConnectionString
    End Function

End Class

' A transaction: the adapter only declares and hands one on; the program never begins one.
Public NotInheritable Class SqlCeTransaction
End Class
