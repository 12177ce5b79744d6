' Stand-in for SQL Server Compact (System.Data.SqlServerCe.SqlCeConnection), which can't be had here; only the members the program calls.
' The .sdf file named by "Data Source" is a SQLite database, opened through Mono.Data.Sqlite. Other keys (Password, ...) are ignored.
Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeConnection
        Inherits DbConnection

        Private _connectionString As String = String.Empty
        Private _inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Whatever follows "Data Source =" up to the next ';', trimmed; Nothing when there is none.
        Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
            If connectionString Is Nothing Then Return Nothing
            Dim start As Integer = connectionString.IndexOf("Data Source", StringComparison.OrdinalIgnoreCase)
            If start < 0 Then Return Nothing
            Dim rest As String = connectionString.Substring(start + "Data Source".Length).TrimStart()
            If Not rest.StartsWith("=") Then Return Nothing
            rest = rest.Substring(1)
            Dim semicolon As Integer = rest.IndexOf(";"c)
            If semicolon >= 0 Then rest = rest.Substring(0, semicolon)
            ' The value is used exactly as written: surrounding quotes and a |DataDirectory|
            ' prefix are kept. SQL CE's own parsing strips such quotes and expands
            ' |DataDirectory|.
            Return rest.Trim()
        End Function

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return _inner
            End Get
        End Property

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, String.Empty)
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return DataSourceOf(_connectionString)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This gives the SQLite library's version string, not a SQL Server Compact version
                ' number.
                Return If(_inner Is Nothing, String.Empty, _inner.ServerVersion)
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(_inner Is Nothing, ConnectionState.Closed, _inner.State)
            End Get
        End Property

        ' Like SQL CE, a missing file is an error: it is never created here.
        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSourceOf(_connectionString)
            If String.IsNullOrEmpty(file) Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = file
            builder.FailIfMissing = True
            Dim connection As New SqliteConnection(builder.ConnectionString)
            connection.Open()
            _inner = connection
        End Sub

        Public Overrides Sub Close()
            If _inner IsNot Nothing Then
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As SqlCeTransaction
            Return DirectCast(BeginDbTransaction(IsolationLevel.Unspecified), SqlCeTransaction)
        End Function

        ' SQL CE's default level is ReadCommitted (a deferred BEGIN in SQLite); Serializable takes the write lock at once.
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            If State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
            If isolationLevel <> IsolationLevel.Serializable Then isolationLevel = IsolationLevel.ReadCommitted
            Return New SqlCeTransaction(Me, _inner.BeginTransaction(isolationLevel))
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New SqlCeCommand(String.Empty, Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
