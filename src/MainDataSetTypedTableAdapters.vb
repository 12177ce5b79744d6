'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Partial Public NotInheritable Class DataTableAdapter
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' The adapter, connection, transaction and command fields of this part of the class are only
    ''' declared here, and none of them is created.
    ''' </summary>
    Friend WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction

    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

    ''' <summary>
    ''' This part of the class only writes this flag, through SetClearBeforeFill, and never reads
    ''' it.
    ''' </summary>
    Private _clearBeforeFill As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.SetClearBeforeFill(True)
    End Sub

    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub

End Class

'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
Partial Public NotInheritable Class LookupTableAdapter
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' This class has the same fields as DataTableAdapter, and nothing in this part creates them.
    ''' </summary>
    Friend WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction

    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

    ''' <summary>
    ''' This flag is written by the constructor and SetClearBeforeFill, and it is not read here.
    ''' </summary>
    Private _clearBeforeFill As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.SetClearBeforeFill(True)
    End Sub

    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub

End Class

'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
 Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public NotInheritable Class SearchTableAdapter
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' This class has the same fields again, declared but not initialized in this part.
    ''' </summary>
    Friend WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction

    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

    ''' <summary>
    ''' This flag is set to True by the constructor and can be changed through SetClearBeforeFill.
    ''' </summary>
    Private _clearBeforeFill As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        Me.SetClearBeforeFill(True)
    End Sub

    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub

End Class

'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
Public NotInheritable Class SettingsTableAdapter
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' The adapter is built on first use by Adapter(), which fills in the insert, update and delete
    ''' commands and the table mapping.
    ''' </summary>
    Private WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

    ''' <summary>
    ''' One connection object is shared by every command, created on first use by GetConnection or
    ''' replaced through SetConnection.
    ''' </summary>
    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

    ''' <summary>
    ''' The transaction is only stored here and is Nothing until SetTransaction is called.
    ''' SetTransaction is what copies it onto the commands.
    ''' </summary>
    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction

    ''' <summary>
    ''' This array holds the select command. It stays Nothing until GetCommands first builds it.
    ''' </summary>
    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

    Private _clearBeforeFill As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New
        ' Fill clears the target table first unless this flag is later turned off.
        Me.SetClearBeforeFill(True)
    End Sub

    ''' <summary>
    ''' Every public method reaches the adapter through this function, so the lazy InitAdapter call
    ''' runs before any command is used.
    ''' </summary>
    Protected Friend Function Adapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
        If (Me._adapter Is Nothing) Then
            Me.InitAdapter
        End If
        Return Me._adapter
    End Function

    ''' <summary>
    ''' A connection is created from the settings only when none has been set yet. A connection
    ''' given to SetConnection first is never replaced.
    ''' </summary>
    Friend Function GetConnection() As Global.System.Data.SqlServerCe.SqlCeConnection
        If (Me._connection Is Nothing) Then
            Me.InitConnection
        End If
        Return Me._connection
    End Function

    Friend Sub SetConnection(ByVal value As Global.System.Data.SqlServerCe.SqlCeConnection)
        ' The field is assigned before Adapter is touched, so an adapter built lazily by the calls
        ' below picks up this connection through GetConnection instead of creating the default
        ' one.
        Me._connection = value
        If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
            Me.Adapter.InsertCommand.Connection = value
        End If
        If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
            Me.Adapter.DeleteCommand.Connection = value
        End If
        If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
            Me.Adapter.UpdateCommand.Connection = value
        End If
        ' The select command gets the new connection too, or Fill and GetData would keep using
        ' the old one.
        Dim i As Integer = 0
        ' GetCommands builds the select command here if needed. The select command's own
        ' GetConnection call already returns the new value, and the loop sets it again either way.
        Do While (i < Me.GetCommands().Length)
            If (Not (Me.GetCommands()(i)) Is Nothing) Then
                CType(Me.GetCommands()(i), Global.System.Data.SqlServerCe.SqlCeCommand).Connection = value
            End If
            i = (i + 1)
        Loop
    End Sub

    Friend Function GetTransaction() As Global.System.Data.SqlServerCe.SqlCeTransaction
        ' This returns whatever SetTransaction last stored, or Nothing if it was never called.
        Return Me._transaction
    End Function

    Friend Sub SetTransaction(ByVal value As Global.System.Data.SqlServerCe.SqlCeTransaction)
        ' Every command, including the select, gets the same transaction, so Fill, Update and the
        ' direct Insert, UpdateRecord and Delete calls all run inside it. Passing Nothing detaches them
        ' all.
        Me._transaction = value
        Dim i As Integer = 0
        Do While (i < Me.GetCommands().Length)
            ' GetCommands creates the select command on first use, so the select command also
            ' receives the transaction even before any Fill.
            Me.GetCommands()(i).Transaction = Me._transaction
            i = (i + 1)
        Loop
        ' Adapter() initializes the adapter when needed, so these branches also reach the insert,
        ' delete and update commands that InitAdapter creates.
        If ((Not (Me.Adapter) Is Nothing) _
                    AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
            Me.Adapter.DeleteCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.Adapter) Is Nothing) _
                    AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
            Me.Adapter.InsertCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.Adapter) Is Nothing) _
                    AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
            Me.Adapter.UpdateCommand.Transaction = Me._transaction
        End If
    End Sub

    ''' <summary>
    ''' Index 0 holds the only query, the select used by Fill and GetData.
    ''' </summary>
    Protected Function GetCommands() As Global.System.Data.SqlServerCe.SqlCeCommand()
        ' The first call builds the single select command. Later calls return the same array, so
        ' connection or transaction changes made to it persist.
        If (Me._commandCollection Is Nothing) Then
            Me.InitCommandCollection
        End If
        Return Me._commandCollection
    End Function

    Public Function GetClearBeforeFill() As Boolean
        ' Fill reads this on each call, so a change takes effect on the next Fill.
        Return Me._clearBeforeFill
    End Function

    ''' <summary>
    ''' Only Fill reads this flag, because GetData always fills a fresh table.
    ''' </summary>
    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitAdapter()
        ' A new adapter is built with one table mapping and three commands. Their parameter order
        ' matters, because Delete, Insert and UpdateRecord set values by index 0, 1 and 2.
        Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
        tableMapping.SourceTable = StringResources.GetString(1040290641)
        ' The DataSetTable name and the first column's mapping come from the same resource entry.
        ' UpdateDataSet and the delete and update key parameters use that entry too.
        tableMapping.DataSetTable = StringResources.GetString(1040307964)
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040307964), StringResources.GetString(1040307964))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040317329), StringResources.GetString(1040317329))
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlServerCe.SqlCeCommand
        Me._adapter.DeleteCommand.Connection = Me.GetConnection
        Me._adapter.DeleteCommand.CommandText = StringResources.GetString(1040291964)
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        ' The delete parameter reads the Original version of the key column, so a row whose key
        ' was edited is still found by its stored key.
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), StringResources.GetString(1040307964), Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.InsertCommand = New Global.System.Data.SqlServerCe.SqlCeCommand
        Me._adapter.InsertCommand.Connection = Me.GetConnection
        Me._adapter.InsertCommand.CommandText = StringResources.GetString(1040292260)
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        ' The insert parameters take the Current values of both mapped columns.
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), StringResources.GetString(1040307964), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), StringResources.GetString(1040317329), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlServerCe.SqlCeCommand
        Me._adapter.UpdateCommand.Connection = Me.GetConnection
        Me._adapter.UpdateCommand.CommandText = StringResources.GetString(1040292321)
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        ' The first two update parameters take the new values. The third takes the Original key to
        ' locate the row, which lets Update rename a key.
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), StringResources.GetString(1040307964), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), StringResources.GetString(1040317329), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292900), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), StringResources.GetString(1040307964), Global.System.Data.DataRowVersion.Original, Nothing))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitConnection()
        ' Created on the program's database. Every command shares this object, so a
        ' ConnectionString set on it later reaches all of them.
        Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection
        ' The setting supplies only the text after "Data Source = ", so it must hold a complete
        ' data source value for SQL Server CE.
        Me._connection.ConnectionString = "Data Source = " & Global.WELNONOR._0.My.MySettings.Default.MyBillingConString
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitCommandCollection()
        ' The array size is 0 because VB array bounds give the upper index, so this creates
        ' exactly one element.
        Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand
        Me._commandCollection(0).Connection = Me.GetConnection
        Me._commandCollection(0).CommandText = StringResources.GetString(1040292168)
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
    Public Function Fill(ByVal dataTable As WELNONOR._0.MainDataSet.SettingsDataTable) As Integer
        ' The select command is attached on every call, so a command array rebuilt or reconnected
        ' since the last call is the one used.
        Me.Adapter.SelectCommand = Me.GetCommands()(0)
        If (Me.GetClearBeforeFill = True) Then
            ' With the flag off, Fill adds to the existing rows. When the table has a primary key,
            ' incoming rows with a matching key refresh the existing rows instead of duplicating
            ' them.
            dataTable.Clear
        End If
        ' DbDataAdapter.Fill opens the connection if it is closed and restores it afterwards. It
        ' returns the number of rows added or refreshed, for example 3 for a query returning three
        ' rows into an empty table.
        Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
        Return returnValue
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
    Public Function GetData() As WELNONOR._0.MainDataSet.SettingsDataTable
        Me.Adapter.SelectCommand = Me.GetCommands()(0)
        ' A new table is created and returned on each call, so earlier results held by callers are
        ' not touched.
        Dim dataTable As WELNONOR._0.MainDataSet.SettingsDataTable = New WELNONOR._0.MainDataSet.SettingsDataTable
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateTable(ByVal dataTable As WELNONOR._0.MainDataSet.SettingsDataTable) As Integer
        ' Each row is routed by its RowState: Added rows go to InsertCommand, Modified rows to
        ' UpdateCommand, and Deleted rows to DeleteCommand. Unchanged rows are skipped. The result
        ' is the total number of rows affected.
        Return Me.Adapter.Update(dataTable)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateDataSet(ByVal dataSet As WELNONOR._0.MainDataSet) As Integer
        ' Only the pending changes of the dataset table named by that resource entry are sent,
        ' through the same three commands.
        Return Me.Adapter.Update(dataSet, StringResources.GetString(1040307964))
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        ' The row is wrapped in a one-element array, so it follows the same RowState routing as
        ' UpdateRows.
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        ' The rows are sent in array order. If a command affects no rows, DbDataAdapter raises a
        ' concurrency exception unless ContinueUpdateOnError is set.
        Return Me.Adapter.Update(dataRows)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Function Delete(ByVal Original_Settings As String) As Integer
        If (Original_Settings Is Nothing) Then
            ' The null check runs before the connection is touched, so a bad argument never opens
            ' it.
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040292217))
        Else
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Settings, String)
        End If
        ' The state is captured before opening, so the Finally block only closes a connection that
        ' this call opened itself. A caller that opened it, for example for a transaction, keeps
        ' it open.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open
        End If
        Try
            ' The result is the number of rows deleted, which is 0 when no stored key matches.
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Function Insert(ByVal Settings As String, ByVal Value As String) As Integer
        If (Settings Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040292217))
        Else
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(Settings, String)
        End If
        If (Value Is Nothing) Then
            ' A null Value is written as DBNull, so that column is stored empty.
            Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(Value, String)
        End If
        ' This uses the same open-if-needed and close-only-if-opened-here pattern as Delete.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open
        End If
        Try
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Function UpdateRecord(ByVal Settings As String, ByVal Value As String, ByVal Original_Settings As String) As Integer
        If (Settings Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040292217))
        Else
            ' Parameter values are written one by one, so a call that throws on Original_Settings
            ' leaves the earlier values on the command. Every call overwrites all three before
            ' executing, so this has no effect on later calls.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Settings, String)
        End If
        If (Value Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Value, String)
        End If
        ' The old key only selects the row. A different Settings argument renames the key while Value
        ' is written.
        If (Original_Settings Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293163))
        Else
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Original_Settings, String)
        End If
        ' The connection is handled as in Delete and Insert. The return value is 0 when no row has
        ' the original key.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.UpdateCommand.Connection.Open
        End If
        Try
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Function UpdateRecordByKey(ByVal Value As String, ByVal Original_Settings As String) As Integer
        ' Passes the old key as the new key too, so only Value changes. For example,
        ' UpdateRecordByKey("x", "A") runs UpdateRecord("A", "x", "A").
        Return Me.UpdateRecord(Original_Settings, Value, Original_Settings)
    End Function
End Class
