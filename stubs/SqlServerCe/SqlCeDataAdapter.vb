' Stand-in for SQL Server Compact (System.Data.SqlServerCe.SqlCeDataAdapter and its RowUpdating/RowUpdated event types), which can't be had here; only the members the program calls.
Namespace System.Data.SqlServerCe

    Public Delegate Sub SqlCeRowUpdatingEventHandler(ByVal sender As Object, ByVal e As SqlCeRowUpdatingEventArgs)

    Public Delegate Sub SqlCeRowUpdatedEventHandler(ByVal sender As Object, ByVal e As SqlCeRowUpdatedEventArgs)

    Public NotInheritable Class SqlCeRowUpdatingEventArgs
        Inherits RowUpdatingEventArgs

        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub

        Public Shadows Property Command As SqlCeCommand
            Get
                Return DirectCast(MyBase.Command, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.Command = value
            End Set
        End Property
    End Class

    Public NotInheritable Class SqlCeRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub

        Public Shadows ReadOnly Property Command As SqlCeCommand
            Get
                Return DirectCast(MyBase.Command, SqlCeCommand)
            End Get
        End Property
    End Class

    Public NotInheritable Class SqlCeDataAdapter
        Inherits DbDataAdapter

        ' Raised for each row before its command runs; setting Status can skip the row or stop the update.
        Public Event RowUpdating As SqlCeRowUpdatingEventHandler

        Public Event RowUpdated As SqlCeRowUpdatedEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlCeConnection)
            Me.SelectCommand = New SqlCeCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As SqlCeCommand
            Get
                Return DirectCast(MyBase.SelectCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As SqlCeCommand
            Get
                Return DirectCast(MyBase.InsertCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As SqlCeCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As SqlCeCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function CreateRowUpdatingEvent(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping) As RowUpdatingEventArgs
            Return New SqlCeRowUpdatingEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Function CreateRowUpdatedEvent(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New SqlCeRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, DirectCast(value, SqlCeRowUpdatingEventArgs))
        End Sub

        Protected Overrides Sub OnRowUpdated(ByVal value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, DirectCast(value, SqlCeRowUpdatedEventArgs))
        End Sub
    End Class

End Namespace
