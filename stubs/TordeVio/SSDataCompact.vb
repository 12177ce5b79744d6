' Stand-in for TordeVio's SSDataCompact, which can't be had here; only the members the program calls.
' Runs its select text against one .sdf file through System.Data.SqlServerCe and writes table changes back.
' Every call records its own outcome in Errors instead of throwing.
Imports System.Text.RegularExpressions

Namespace TordeVio

    Public Class SSDataCompact

        ' Raised for each row just before its insert, update or delete runs.
        Public Event BeforeUpdate(ByVal sender As Object, ByVal e As SqlCeRowUpdatingEventArgs)

        Private ReadOnly _connectionString As String
        Private _errors As New SSErrors(Nothing)
        Private _connection As SqlCeConnection
        Private _transaction As SqlCeTransaction
        Private _lastSelect As String
        Private _lastLimited As Boolean
        Private _totalRecords As Integer

        Public SelectCommand As String = String.Empty
        Public FetchLimit As SSResultLimitValues
        ' Used by the next GetData only, then cleared.
        Public ReadOnly Parameters As New List(Of SqlCeParameter)

        Public Sub New(ByVal dbFile As String, ByVal password As String)
            _connectionString = "Data Source = " & dbFile & ";Password = " & password
        End Sub

        Public Sub New(ByVal dbFile As String)
            _connectionString = "Data Source = " & dbFile
        End Sub

        Public ReadOnly Property Errors As SSErrors
            Get
                Return _errors
            End Get
        End Property

        ' The connection of the running transaction, if any.
        Public ReadOnly Property Connection As SqlCeConnection
            Get
                Return _connection
            End Get
        End Property

        Public Property Transaction As SqlCeTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As SqlCeTransaction)
                _transaction = value
            End Set
        End Property

        ' Rows the last limited GetData would have returned without its limit.
        Friend ReadOnly Property TotalRecords As Integer
            Get
                Return _totalRecords
            End Get
        End Property

        ' Work from here on runs on the caller's open connection and Transaction; the caller commits and closes.
        Public Sub SetTransaction(ByVal connection As SqlCeConnection)
            _connection = connection
        End Sub

        Public Sub ReleaseTransaction()
            _transaction = Nothing
            _connection = Nothing
        End Sub

        ' Opens an own connection and transaction; EndTransaction finishes both.
        Public Sub BeginTransaction()
            _errors = New SSErrors(Nothing)
            Try
                Dim connection As New SqlCeConnection(_connectionString)
                connection.Open()
                _connection = connection
                _transaction = connection.BeginTransaction()
            Catch ex As Exception
                _errors = New SSErrors(ex)
            End Try
        End Sub

        Public Sub EndTransaction(ByVal commit As Boolean)
            _errors = New SSErrors(Nothing)
            Try
                If commit Then
                    _transaction.Commit()
                Else
                    _transaction.Rollback()
                End If
            Catch ex As Exception
                _errors = New SSErrors(ex)
            Finally
                If _connection IsNot Nothing Then _connection.Close()
                ReleaseTransaction()
            End Try
        End Sub

        ' Returns a new table named like the given one, holding the rows of SelectCommand; when limited,
        ' only FetchLimit.RecordSize rows from FetchLimit.StartRow. On error the given table comes back.
        Public Function GetData(ByVal table As DataTable, ByVal limited As Boolean) As DataTable
            _lastSelect = SelectCommand
            _lastLimited = limited
            Return Fetch(table, SelectCommand, limited)
        End Function

        ' Runs the last GetData again.
        Public Function Requery(ByVal table As DataTable) As DataTable
            Return Fetch(table, If(_lastSelect, SelectCommand), _lastLimited)
        End Function

        Private Function Fetch(ByVal table As DataTable, ByVal sql As String, ByVal limited As Boolean) As DataTable
            _errors = New SSErrors(Nothing)
            ' A table without a name gets the one a data adapter gives, so that views can bind to it.
            If table.TableName = String.Empty Then table.TableName = "Table"
            Dim connection As SqlCeConnection = Nothing
            Try
                connection = OpenConnection()
                Dim result As New DataTable(table.TableName)
                Using command As New SqlCeCommand(sql, connection)
                    command.Transaction = _transaction
                    For Each parameter As SqlCeParameter In Parameters
                        command.Parameters.Add(parameter)
                    Next
                    Using adapter As New SqlCeDataAdapter(command)
                        If limited Then
                            adapter.Fill(FetchLimit.StartRow, FetchLimit.RecordSize, result)
                            _totalRecords = 0
                            Using reader As IDataReader = command.ExecuteReader()
                                While reader.Read()
                                    _totalRecords += 1
                                End While
                            End Using
                        Else
                            adapter.Fill(result)
                        End If
                    End Using
                End Using
                Return result
            Catch ex As Exception
                _errors = New SSErrors(ex)
                Return table
            Finally
                Parameters.Clear()
                CloseConnection(connection)
            End Try
        End Function

        ' Writes the table's added, changed and deleted rows to the table named in SelectCommand. Rows are
        ' matched on the table's primary key, or on its first column when it has none.
        Public Sub Update(ByVal table As DataTable)
            _errors = New SSErrors(Nothing)
            Dim connection As SqlCeConnection = Nothing
            Try
                connection = OpenConnection()
                Dim target As String = table.TableName
                Dim found As Match = Regex.Match(SelectCommand, "\bFROM\s+(\[[^\]]+\]|[^\s,;()]+)", RegexOptions.IgnoreCase)
                If found.Success Then target = found.Groups(1).Value
                If Not target.StartsWith("[") Then target = "[" & target & "]"
                Dim keys() As DataColumn = table.PrimaryKey
                If keys.Length = 0 Then keys = New DataColumn() {table.Columns(0)}

                Dim names As New List(Of String)
                Dim values As New List(Of String)
                Dim sets As New List(Of String)
                Dim insert As SqlCeCommand = NewCommand(connection)
                Dim change As SqlCeCommand = NewCommand(connection)
                Dim delete As SqlCeCommand = NewCommand(connection)
                For Each column As DataColumn In table.Columns
                    names.Add("[" & column.ColumnName & "]")
                    values.Add(AddParameter(insert, column, DataRowVersion.Current))
                    sets.Add("[" & column.ColumnName & "] = " & AddParameter(change, column, DataRowVersion.Current))
                Next
                Dim changeWhere As New List(Of String)
                Dim deleteWhere As New List(Of String)
                For Each key As DataColumn In keys
                    changeWhere.Add("[" & key.ColumnName & "] = " & AddParameter(change, key, DataRowVersion.Original))
                    deleteWhere.Add("[" & key.ColumnName & "] = " & AddParameter(delete, key, DataRowVersion.Original))
                Next
                insert.CommandText = "INSERT INTO " & target & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", values) & ")"
                change.CommandText = "UPDATE " & target & " SET " & String.Join(", ", sets) & " WHERE " & String.Join(" AND ", changeWhere)
                delete.CommandText = "DELETE FROM " & target & " WHERE " & String.Join(" AND ", deleteWhere)

                Using adapter As New SqlCeDataAdapter()
                    adapter.InsertCommand = insert
                    adapter.UpdateCommand = change
                    adapter.DeleteCommand = delete
                    AddHandler adapter.RowUpdating, AddressOf OnRowUpdating
                    adapter.Update(table)
                End Using
            Catch ex As Exception
                _errors = New SSErrors(ex)
            Finally
                CloseConnection(connection)
            End Try
        End Sub

        Private Sub OnRowUpdating(ByVal sender As Object, ByVal e As SqlCeRowUpdatingEventArgs)
            RaiseEvent BeforeUpdate(Me, e)
        End Sub

        Private Function NewCommand(ByVal connection As SqlCeConnection) As SqlCeCommand
            Dim command As New SqlCeCommand(String.Empty, connection)
            command.Transaction = _transaction
            Return command
        End Function

        Private Shared Function AddParameter(ByVal command As SqlCeCommand, ByVal column As DataColumn, ByVal version As DataRowVersion) As String
            Dim parameter As New SqlCeParameter()
            parameter.ParameterName = "@p" & command.Parameters.Count
            parameter.SourceColumn = column.ColumnName
            parameter.SourceVersion = version
            command.Parameters.Add(parameter)
            Return parameter.ParameterName
        End Function

        ' The transaction's connection when one was handed in or begun, else a new open one.
        Private Function OpenConnection() As SqlCeConnection
            If _connection IsNot Nothing Then Return _connection
            Dim connection As New SqlCeConnection(_connectionString)
            connection.Open()
            Return connection
        End Function

        Private Sub CloseConnection(ByVal connection As SqlCeConnection)
            If connection IsNot Nothing AndAlso connection IsNot _connection Then connection.Dispose()
        End Sub

        ' Stores the file's bytes in the row's column.
        Public Sub SaveBLOB(ByVal row As DataRow, ByVal column As String, ByVal file As String)
            _errors = New SSErrors(Nothing)
            Try
                row(column) = System.IO.File.ReadAllBytes(file)
            Catch ex As Exception
                _errors = New SSErrors(ex)
            End Try
        End Sub

        ' Writes the bytes in the row's column to the stream and rewinds it; an empty column writes nothing.
        Public Sub ReadBLOB(ByVal row As DataRow, ByVal column As String, ByVal stream As Stream)
            _errors = New SSErrors(Nothing)
            Try
                If Not IsDBNull(row(column)) Then
                    Dim bytes() As Byte = CType(row(column), Byte())
                    stream.Write(bytes, 0, bytes.Length)
                    If stream.CanSeek Then stream.Position = 0
                End If
            Catch ex As Exception
                _errors = New SSErrors(ex)
            End Try
        End Sub

        ' Numbers of the table's rows whose findColumn holds value (compared as text), in sortColumn order.
        Public Function FindSingle(ByVal table As DataTable, ByVal sortColumn As String, ByVal findColumn As String, ByVal value As Object) As SSFind
            _errors = New SSErrors(Nothing)
            Dim found As New SSFind()
            Try
                For Each item As DataRowView In New DataView(table, String.Empty, sortColumn, DataViewRowState.CurrentRows)
                    If Convert.ToString(item(findColumn)) = Convert.ToString(value) Then
                        found.RowNumbers.Add(table.Rows.IndexOf(item.Row))
                    End If
                Next
            Catch ex As Exception
                _errors = New SSErrors(ex)
            End Try
            Return found
        End Function

    End Class

End Namespace
