' Stand-in for SQL Server Compact (System.Data.SqlServerCe.SqlCeEngine), which can't be had here; only the members the program calls.
' Compacting and shrinking are SQLite's VACUUM.
Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeEngine
        Implements IDisposable

        Private _localConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _localConnectionString = connectionString
        End Sub

        Public Property LocalConnectionString As String
            Get
                Return _localConnectionString
            End Get
            Set(ByVal value As String)
                _localConnectionString = value
            End Set
        End Property

        ' Writes a compacted copy into the file named by destConnectionString, which must not exist yet.
        ' With no file named, or the database's own file, the database is compacted in place.
        Public Sub Compact(ByVal destConnectionString As String)
            Dim target As String = SqlCeConnection.DataSourceOf(destConnectionString)
            Using connection As New SqlCeConnection(_localConnectionString)
                connection.Open()
                Using command As New SqlCeCommand("VACUUM", connection)
                    If Not String.IsNullOrEmpty(target) AndAlso Path.GetFullPath(target) <> Path.GetFullPath(connection.DataSource) Then
                        command.CommandText = "VACUUM INTO @target"
                        command.Parameters.Add(New SqlCeParameter("@target", SqlDbType.NVarChar)).Value = target
                    End If
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Public Sub Shrink()
            Using connection As New SqlCeConnection(_localConnectionString)
                connection.Open()
                Using command As New SqlCeCommand("VACUUM", connection)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
