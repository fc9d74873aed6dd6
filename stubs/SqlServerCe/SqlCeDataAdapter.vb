' Stand-in for SQL Server Compact (System.Data.SqlServerCe): SqlCeDataAdapter, with only the members
' ExcelDataTableAdapter calls. A System.Data.SQLite adapter fills and updates, with the wrapped commands.

Public NotInheritable Class SqlCeDataAdapter

    Private ReadOnly _inner As New SQLiteDataAdapter()
    Private _selectCommand, _insertCommand, _updateCommand, _deleteCommand As SqlCeCommand

    Public ReadOnly Property TableMappings As DataTableMappingCollection
        Get
            Return _inner.TableMappings
        End Get
    End Property

    Public Property SelectCommand As SqlCeCommand
        Get
            Return _selectCommand
        End Get
        Set(value As SqlCeCommand)
            _selectCommand = value
            _inner.SelectCommand = InnerOf(value)
        End Set
    End Property

    Public Property InsertCommand As SqlCeCommand
        Get
            Return _insertCommand
        End Get
        Set(value As SqlCeCommand)
            _insertCommand = value
            _inner.InsertCommand = InnerOf(value)
        End Set
    End Property

    Public Property UpdateCommand As SqlCeCommand
        Get
            Return _updateCommand
        End Get
        Set(value As SqlCeCommand)
            _updateCommand = value
            _inner.UpdateCommand = InnerOf(value)
        End Set
    End Property

    Public Property DeleteCommand As SqlCeCommand
        Get
            Return _deleteCommand
        End Get
        Set(value As SqlCeCommand)
            _deleteCommand = value
            _inner.DeleteCommand = InnerOf(value)
        End Set
    End Property

    Public Function Fill(dataTable As DataTable) As Integer
        Return _inner.Fill(dataTable)
    End Function

    Public Function Update(dataTable As DataTable) As Integer
        Return _inner.Update(dataTable)
    End Function

    Public Function Update(dataSet As DataSet, srcTable As String) As Integer
        Return _inner.Update(dataSet, srcTable)
    End Function

    Public Function Update(dataRows As DataRow()) As Integer
        Return _inner.Update(dataRows)
    End Function

    Private Shared Function InnerOf(command As SqlCeCommand) As SQLiteCommand
        Return If(command Is Nothing, Nothing, command.Inner)
    End Function

End Class
