' Stand-in for TordeVio's SSLog, which can't be had here; only the members the program calls.
' Adds change-log rows (ID, CurrentTime, Username, ColumnName, TableName, LogData, ClientId) to a log table.

Namespace TordeVio

    Public Class SSLog

        Private _errors As New SSErrors(Nothing)

        ' Names of columns left out of the log.
        Public ReadOnly ExceptionColumns As New List(Of String)

        Public ReadOnly Property Errors As SSErrors
            Get
                Return _errors
            End Get
        End Property

        ' Adds one log row per logged column of the row about to be written: every column for an insert, the
        ' changed ones for an update, the old values for a delete. The rows of one call share a ClientId.
        Public Sub PerformLog(ByVal row As DataRow, ByVal e As SqlCeRowUpdatingEventArgs, ByVal userName As String, ByVal tableName As String, ByVal logTable As DataTable)
            _errors = New SSErrors(Nothing)
            Try
                Dim change As Guid = Guid.NewGuid()
                For Each column As DataColumn In row.Table.Columns
                    If ExceptionColumns.Contains(column.ColumnName) Then Continue For
                    Dim value As Object
                    Select Case e.StatementType
                        Case StatementType.Update
                            If Object.Equals(row(column, DataRowVersion.Original), row(column, DataRowVersion.Current)) Then Continue For
                            value = row(column)
                        Case StatementType.Delete
                            value = row(column, DataRowVersion.Original)
                        Case Else
                            value = row(column)
                    End Select
                    Dim entry As DataRow = logTable.NewRow()
                    entry("ID") = Guid.NewGuid()
                    entry("CurrentTime") = DateTime.Now
                    entry("Username") = userName
                    entry("ColumnName") = column.ColumnName
                    entry("TableName") = tableName
                    entry("LogData") = Convert.ToString(value)
                    entry("ClientId") = change
                    logTable.Rows.Add(entry)
                Next
            Catch ex As Exception
                _errors = New SSErrors(ex)
            End Try
        End Sub

    End Class

End Namespace
