' Stand-in for SQL Server Compact (System.Data.SqlServerCe): SqlCeCommand, its parameters and
' SqlCeParameter, with only the members ExcelDataTableAdapter calls. Each wraps the System.Data.SQLite
' object that does the work; the adapter's SQL ([bracketed] names, @p1 parameters) runs in SQLite as written.

Public NotInheritable Class SqlCeCommand

    Friend ReadOnly Inner As New SQLiteCommand()
    Private _connection As SqlCeConnection
    Private ReadOnly _parameters As New SqlCeParameterCollection(Inner)

    Public Property Connection As SqlCeConnection
        Get
            Return _connection
        End Get
        Set(value As SqlCeConnection)
            _connection = value
            Inner.Connection = If(value Is Nothing, Nothing, value.Inner)
        End Set
    End Property

    Public Property CommandText As String
        Get
            Return Inner.CommandText
        End Get
        Set(value As String)
            Inner.CommandText = value
        End Set
    End Property

    Public Property CommandType As CommandType
        Get
            Return Inner.CommandType
        End Get
        Set(value As CommandType)
            Inner.CommandType = value
        End Set
    End Property

    ' Never begun by the program (see SqlCeTransaction): kept, not handed to SQLite.
    Public Property Transaction As SqlCeTransaction

    Public ReadOnly Property Parameters As SqlCeParameterCollection
        Get
            Return _parameters
        End Get
    End Property

    Public Function ExecuteNonQuery() As Integer
        Return Inner.ExecuteNonQuery()
    End Function

End Class

Public NotInheritable Class SqlCeParameterCollection

    Private ReadOnly _command As SQLiteCommand
    Private ReadOnly _items As New List(Of SqlCeParameter)

    Friend Sub New(command As SQLiteCommand)
        _command = command
    End Sub

    Public Function Add(value As SqlCeParameter) As SqlCeParameter
        _items.Add(value)
        _command.Parameters.Add(value.Inner)
        Return value
    End Function

    Default Public ReadOnly Property Item(index As Integer) As SqlCeParameter
        Get
            Return _items(index)
        End Get
    End Property

End Class

Public NotInheritable Class SqlCeParameter

    Friend ReadOnly Inner As SQLiteParameter

    Public Sub New(parameterName As String, dbType As SqlDbType, size As Integer, direction As ParameterDirection,
                   isNullable As Boolean, precision As Byte, scale As Byte, sourceColumn As String,
                   sourceVersion As DataRowVersion, value As Object)
        Inner = New SQLiteParameter(parameterName, ToDbType(dbType), size, direction, isNullable, precision, scale,
                                    sourceColumn, sourceVersion, value)
    End Sub

    Public Property Value As Object
        Get
            Return Inner.Value
        End Get
        Set(value As Object)
            Inner.Value = value
        End Set
    End Property

    ' The SQL Server types the adapter's parameters are declared with.
    Private Shared Function ToDbType(type As SqlDbType) As DbType
        Select Case type
            Case SqlDbType.NVarChar : Return DbType.String
            Case SqlDbType.Float : Return DbType.Double
            Case SqlDbType.Int : Return DbType.Int32
            Case SqlDbType.BigInt : Return DbType.Int64
            Case SqlDbType.Bit : Return DbType.Boolean
            Case SqlDbType.DateTime : Return DbType.DateTime
        End Select
        ' Any other SqlDbType throws here, where SQL Server Compact's SqlCeParameter also accepts
        ' types such as Decimal or UniqueIdentifier.
        Throw New NotSupportedException("SqlDbType." & type.ToString() & " is not handled by this stand-in.")
    End Function

End Class
