Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' The tests' database: named by CITRUS_TEST_DB (default citrussldb) on the server named by
''' CITRUS_TEST_DB_SERVER (default localhost), reached with the test login citrustest as the
''' program logs in (typed password followed by DB_PASSWORD_SUFFIX).
''' </summary>
Public Module TestDb

    Public Function Name() As String
        Dim s As String = Environment.GetEnvironmentVariable("CITRUS_TEST_DB")
        If String.IsNullOrEmpty(s) Then s = "citrussldb"
        Return s
    End Function

    Public Function Server() As String
        Dim sServer As String = Environment.GetEnvironmentVariable("CITRUS_TEST_DB_SERVER")
        If String.IsNullOrEmpty(sServer) Then sServer = "localhost"
        Return sServer
    End Function

    ''' <summary>The connection string MainForm_Shown builds when citrustest is typed.</summary>
    Public Function Login(ByVal sDatabase As String) As String
        Return "server=" & Server() & ";User Id=citrustest;password=citrustest" & "DB_PASSWORD_SUFFIX;Persist Security Info=True;database=" & sDatabase
    End Function

    ''' <summary>A file of the repository, found upwards from the test assembly.</summary>
    Public Function RepoFile(ByVal sPath As String) As String
        Dim d As New DirectoryInfo(Path.GetDirectoryName(GetType(TestDb).Assembly.Location))
        While d IsNot Nothing
            Dim f As String = Path.Combine(d.FullName, sPath)
            If File.Exists(f) Then Return f
            d = d.Parent
        End While
        Throw New FileNotFoundException(sPath)
    End Function

    ''' <summary>
    ''' Drops and re-creates the test database from db/citrussldb.sql and tests/data/testdata.sql,
    ''' points My.Settings.RunTimeConnectionString at it and returns that login string.
    ''' </summary>
    Public Function Reset() As String
        Dim sName As String = Name()
        MySqlConnection.ClearAllPools()
        Using cn As New MySqlConnection(Login(""))
            cn.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS `" & sName & "`", cn).ExecuteNonQuery()
            Call New MySqlScript(cn, File.ReadAllText(RepoFile("db/citrussldb.sql")).Replace("citrussldb", sName)).Execute()
            Call New MySqlScript(cn, "USE `" & sName & "`;" & vbLf & File.ReadAllText(RepoFile("tests/data/testdata.sql"))).Execute()
        End Using
        Dim sLogin As String = Login(sName)
        Global.CitrusExcelTransactionImporter.My.MySettings.Default.RunTimeConnectionString = sLogin
        Return sLogin
    End Function

    ''' <summary>The first value of a query on the test database.</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Using cn As New MySqlConnection(Login(Name()))
            cn.Open()
            Return New MySqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a statement on the test database.</summary>
    Public Sub Exec(ByVal sql As String)
        Using cn As New MySqlConnection(Login(Name()))
            cn.Open()
            Call New MySqlCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

End Module
