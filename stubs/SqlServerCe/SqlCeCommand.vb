' Stand-in for SQL Server Compact (System.Data.SqlServerCe.SqlCeCommand), which can't be had here; only the members the program calls.
' Each execution runs through a SqliteCommand on the connection's SQLite database, with the parameters copied over.
Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeCommand
        Inherits DbCommand

        Private _commandText As String = String.Empty
        Private _commandType As CommandType = CommandType.Text
        Private _commandTimeout As Integer
        Private _connection As SqlCeConnection
        Private _transaction As SqlCeTransaction
        Private ReadOnly _parameters As New SqlCeParameterCollection()
        Private _updatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Private _designTimeVisible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            _commandText = commandText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = If(value, String.Empty)
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _commandType
            End Get
            Set(ByVal value As CommandType)
                _commandType = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _commandTimeout
            End Get
            Set(ByVal value As Integer)
                _commandTimeout = value
            End Set
        End Property

        Public Shadows Property Connection As SqlCeConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As SqlCeConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = DirectCast(value, SqlCeConnection)
            End Set
        End Property

        ' SQLite runs every command of a connection inside that connection's open transaction, so this is only kept.
        Public Shadows Property Transaction As SqlCeTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As SqlCeTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = DirectCast(value, SqlCeTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _updatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                _updatedRowSource = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _designTimeVisible
            End Get
            Set(ByVal value As Boolean)
                _designTimeVisible = value
            End Set
        End Property

        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare does nothing in this stub. In SQL CE it readies the command on the open
        ''' connection. Here a fresh SQLite command is built on every Execute call anyway.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New SqlCeParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = CreateSqliteCommand()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command As SqliteCommand = CreateSqliteCommand()
                Return command.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return CreateSqliteCommand().ExecuteReader(behavior)
        End Function

        Private Function CreateSqliteCommand() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            ' SQL CE also runs CommandType.TableDirect, which opens a table by its name. This stub
            ' accepts only Text and throws for anything else.
            If _commandType <> CommandType.Text Then Throw New NotSupportedException("Only CommandType.Text is supported.")
            Dim command As New SqliteCommand(_commandText, _connection.Inner)
            For Each parameter As SqlCeParameter In _parameters
                Dim copy As New SqliteParameter(parameter.ParameterName)
                If parameter.HasType Then copy.DbType = parameter.DbType
                copy.Value = If(parameter.Value, DBNull.Value)
                command.Parameters.Add(copy)
            Next
            Return command
        End Function
    End Class

End Namespace
