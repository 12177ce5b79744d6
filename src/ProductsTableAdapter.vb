' Loads and saves the rows of the typed products table through SQL Server Compact, using one
' connection, one data adapter and a one-element command collection. All three are created on
' first use by GetConnection, GetAdapter and GetCommands, and the adapter and commands pick up
' their connection through GetConnection, so they all share the same SqlCeConnection until
' SetConnection replaces it on each of them. FillTable and GetData put command 0 in place as the
' adapter's SelectCommand and then call Fill. The Update methods let the adapter choose the
' insert, update or delete command for each row's state. The Record methods fill those same
' commands' parameters by position and run them directly, opening the connection only if it is
' closed and closing it again only if it started closed.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.DataObjectAttribute(true),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
Public NotInheritable Class ProductsTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    ''' <summary>
    ''' Created only by InitAdapter, through GetAdapter. It holds the table mapping and the insert,
    ''' update and delete commands, while its SelectCommand is reassigned on every fill.
    ''' </summary>
    Private WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter
    
    ''' <summary>
    ''' Stays Nothing until GetConnection builds it from settings or SetConnection supplies one. It
    ''' is never opened here except by the Record methods, which close it again when they opened it.
    ''' </summary>
    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection
    
    ''' <summary>
    ''' Stays Nothing unless SetTransaction is called. SetConnection does not clear it.
    ''' </summary>
    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction
    
    ''' <summary>
    ''' Holds one element. Index 0 is the query that FillTable and GetData install as the select
    ''' command.
    ''' </summary>
    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand
    
    ''' <summary>
    ''' Only FillTable reads this. GetData always fills a new table, so the flag has no effect
    ''' there.
    ''' </summary>
    Private _clearBeforeFill As Boolean
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' With the flag true by default, FillTable replaces the table's rows instead of adding to
        ' them.
        Me.SetClearBeforeFill(true)
    End Sub
    
    ''' <summary>
    ''' Every member reaches the adapter through this getter, so the adapter and its three write
    ''' commands exist after the first call, whichever method makes it.
    ''' </summary>
    Protected Friend Function GetAdapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
        If (Me._adapter Is Nothing) Then
            Me.InitAdapter
        End If
        Return Me._adapter
    End Function
    
    ''' <summary>
    ''' The returned connection is built but not opened. Fill opens and closes a closed connection
    ''' on its own, and the Record methods open it themselves.
    ''' </summary>
    Friend Function GetConnection() As Global.System.Data.SqlServerCe.SqlCeConnection
        If (Me._connection Is Nothing) Then
            Me.InitConnection
        End If
        Return Me._connection
    End Function
    
    ''' <summary>
    ''' The field is assigned before GetAdapter and GetCommands are called. If either of them builds
    ''' its objects during this call, they read the new connection through GetConnection instead of
    ''' creating one from settings.
    ''' </summary>
    Friend Sub SetConnection(ByVal value As Global.System.Data.SqlServerCe.SqlCeConnection)
        Me._connection = value
        If (Not (Me.GetAdapter.InsertCommand) Is Nothing) Then
            Me.GetAdapter.InsertCommand.Connection = value
        End If
        If (Not (Me.GetAdapter.DeleteCommand) Is Nothing) Then
            Me.GetAdapter.DeleteCommand.Connection = value
        End If
        If (Not (Me.GetAdapter.UpdateCommand) Is Nothing) Then
            Me.GetAdapter.UpdateCommand.Connection = value
        End If
        ' This loop covers the select command, which the adapter checks above do not reach. Slots
        ' that are Nothing are skipped.
        Dim i As Integer = 0
        Do While (i < Me.GetCommands.Length)
            If (Not (Me.GetCommands(i)) Is Nothing) Then
                CType(Me.GetCommands(i),Global.System.Data.SqlServerCe.SqlCeCommand).Connection = value
            End If
            i = (i + 1)
        Loop
    End Sub
    
    ''' <summary>
    ''' Returns only what SetTransaction stored. The commands are not asked.
    ''' </summary>
    Friend Function GetTransaction() As Global.System.Data.SqlServerCe.SqlCeTransaction
        Return Me._transaction
    End Function
    
    ''' <summary>
    ''' Passing Nothing detaches every command from a transaction. Unlike SetConnection, the loop
    ''' has no Nothing check, so it relies on InitCommandCollection filling every slot.
    ''' </summary>
    Friend Sub SetTransaction(ByVal value As Global.System.Data.SqlServerCe.SqlCeTransaction)
        Me._transaction = value
        Dim i As Integer = 0
        Do While (i < Me.GetCommands.Length)
            Me.GetCommands(i).Transaction = Me._transaction
            i = (i + 1)
        Loop
        If ((Not (Me.GetAdapter) Is Nothing)  _
                    AndAlso (Not (Me.GetAdapter.DeleteCommand) Is Nothing)) Then
            Me.GetAdapter.DeleteCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.GetAdapter) Is Nothing)  _
                    AndAlso (Not (Me.GetAdapter.InsertCommand) Is Nothing)) Then
            Me.GetAdapter.InsertCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.GetAdapter) Is Nothing)  _
                    AndAlso (Not (Me.GetAdapter.UpdateCommand) Is Nothing)) Then
            Me.GetAdapter.UpdateCommand.Transaction = Me._transaction
        End If
    End Sub
    
    ''' <summary>
    ''' Callers index the result directly. Index 0 is the only entry.
    ''' </summary>
    Protected Function GetCommands() As Global.System.Data.SqlServerCe.SqlCeCommand()
        If (Me._commandCollection Is Nothing) Then
            Me.InitCommandCollection
        End If
        Return Me._commandCollection
    End Function
    
    Public Function GetClearBeforeFill() As Boolean
        Return Me._clearBeforeFill
    End Function
    
    ''' <summary>
    ''' False makes FillTable add the loaded rows to the table's existing ones. When the table has a
    ''' primary key, the adapter refreshes rows whose key matches instead of duplicating them.
    ''' </summary>
    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub
    
    ''' <summary>
    ''' Builds the table mapping and the three write commands. Each parameter names its source
    ''' column with the same resource string that the mapping uses, so on Update the adapter reads
    ''' each value from that column of the row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = StringResources.GetString(1040290641)
        tableMapping.DataSetTable = StringResources.GetString(1040305621)
        ' Every column mapping pairs a name with itself, so the mapping only links the source
        ' table to the data set table and renames no column.
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318219), StringResources.GetString(1040318219))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318208), StringResources.GetString(1040318208))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040315198), StringResources.GetString(1040315198))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318225), StringResources.GetString(1040318225))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318271), StringResources.GetString(1040318271))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318303), StringResources.GetString(1040318303))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318283), StringResources.GetString(1040318283))
        Me._adapter.TableMappings.Add(tableMapping)
        ' Both delete parameters read the Original row version. That is why deleted rows, which no
        ' longer have a Current version, can still be sent.
        Me._adapter.DeleteCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.DeleteCommand.Connection = Me.GetConnection
        Me._adapter.DeleteCommand.CommandText = StringResources.GetString(1040286661)
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        ' Delete binds only the Original id and product id, so a row whose id or product id was edited in
        ' memory is still matched by its loaded values.
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318208), Global.System.Data.DataRowVersion.Original, Nothing))
        ' Seven parameters, all reading the Current version, in the order InsertRecord fills them:
        ' 0 id, 1 product id, 2 name, 3 description, 4 reorder level, 5 image, 6 price.
        Me._adapter.InsertCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.InsertCommand.Connection = Me.GetConnection
        Me._adapter.InsertCommand.CommandText = StringResources.GetString(1040286488)
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318208), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292900), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040315198), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292922), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318225), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293323), Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318271), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293313), Global.System.Data.SqlDbType.Image, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318303), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293456), Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318283), Global.System.Data.DataRowVersion.Current, Nothing))
        ' The first seven parameters match the insert command's types and order. The last two come
        ' after them, so UpdateRecord uses indexes 7 and 8 for them.
        Me._adapter.UpdateCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.UpdateCommand.Connection = Me.GetConnection
        Me._adapter.UpdateCommand.CommandText = StringResources.GetString(1040288929)
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318208), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292900), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040315198), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292922), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318225), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293323), Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318271), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293313), Global.System.Data.SqlDbType.Image, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318303), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293456), Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318283), Global.System.Data.DataRowVersion.Current, Nothing))
        ' These two parameters read the Original row version while the rest read Current. The
        ' stored row is therefore located by the id and product id as loaded, even if both were edited
        ' in the table since.
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040291846), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040287638), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318208), Global.System.Data.DataRowVersion.Original, Nothing))
    End Sub
    
    ''' <summary>
    ''' The setting value is appended after "Data Source = ", so the setting must hold only the data
    ''' source part and not a whole connection string.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection()
        Me._connection.ConnectionString = "Data Source = " & Global.WELNONOR._0.My.MySettings.Default.MyBillingConString
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitCommandCollection()
        ' An upper bound of 0 creates a one-element array. Adding a query means raising the bound
        ' and filling the new slot, since SetTransaction does not skip empty slots.
        Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._commandCollection(0).Connection = Me.GetConnection
        Me._commandCollection(0).CommandText = StringResources.GetString(1040288892)
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
    Public Function FillTable(ByVal dataTable As Global.WELNONOR._0.MainDataSet.ProductsDataTable) As Integer
        ' SelectCommand is set on every call because GetAdapter never assigns it.
        Me.GetAdapter.SelectCommand = Me.GetCommands(0)
        If (Me.GetClearBeforeFill = true) Then
            dataTable.Clear
        End If
        ' Returns the count that Fill reports for added or refreshed rows. For example, with
        ' clearing on, a table holding 5 rows filled from 3 stored rows ends with 3 rows and
        ' returns 3.
        Dim returnValue As Integer = Me.GetAdapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Function GetData() As Global.WELNONOR._0.MainDataSet.ProductsDataTable
        ' Uses the same select command as FillTable, but on a new table, and the row count from
        ' Fill is discarded.
        Me.GetAdapter.SelectCommand = Me.GetCommands(0)
        Dim dataTable As Global.WELNONOR._0.MainDataSet.ProductsDataTable = New Global.WELNONOR._0.MainDataSet.ProductsDataTable()
        Me.GetAdapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateTable(ByVal dataTable As Global.WELNONOR._0.MainDataSet.ProductsDataTable) As Integer
        ' The adapter sends each Added row to InsertCommand, each Modified row to UpdateCommand
        ' and each Deleted row to DeleteCommand, and skips Unchanged rows. The result is the total
        ' of rows affected. A command that affects no row raises a concurrency exception.
        Return Me.GetAdapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateDataSet(ByVal dataSet As Global.WELNONOR._0.MainDataSet) As Integer
        ' The table is chosen by the same resource string that InitAdapter assigns as the
        ' mapping's DataSetTable, so the two must stay equal for the right table to be saved.
        Return Me.GetAdapter.Update(dataSet, StringResources.GetString(1040305621))
    End Function
    
    '''<Summary>
    '''Update rows in dataSet.
    '''</Summary>
    '''<Param name="dataRow">The DataRow to use to update the data source.</Param>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        ' Wraps the single row in an array so the row-array Update applies. An Unchanged row sends
        ' no command and returns 0.
        Return Me.GetAdapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    '''<Summary>
    '''Update rows in dataSet.
    '''</Summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        ' Each row in the array goes through the same per-state choice of command as UpdateTable.
        ' An empty array sends nothing.
        Return Me.GetAdapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Function DeleteRecord(ByVal originalId As System.Guid, ByVal originalProductId As String) As Integer
        ' The id parameter is set before the product id check. If a Nothing product id throws, that id stays
        ' in the parameter, but the command is not run.
        Me.GetAdapter.DeleteCommand.Parameters(0).Value = CType(originalId,System.Guid)
        If (originalProductId Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293138))
        Else
            Me.GetAdapter.DeleteCommand.Parameters(1).Value = CType(originalProductId,String)
        End If
        ' The state is captured before opening so that the Finally block only closes a connection
        ' that this method opened. A connection the caller already had open, for example for a
        ' transaction, is left open.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.GetAdapter.DeleteCommand.Connection.State
        ' ConnectionState is a flags value, so only the Open bit is tested here.
        If ((Me.GetAdapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.GetAdapter.DeleteCommand.Connection.Open
        End If
        Try 
            ' The count of deleted rows. Zero means no stored row matched both original values.
            Dim returnValue As Integer = Me.GetAdapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.GetAdapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Public Function InsertRecord(ByVal id As System.Guid, ByVal productId As String, ByVal name As String, ByVal description As String, ByVal reorderLevel As Integer, ByVal image() As Byte, ByVal price As Global.System.Nullable(Of Decimal)) As Integer
        ' Parameters are set by index in the order InitAdapter adds them to the insert command.
        Me.GetAdapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
        ' Product id and name are required and throw ArgumentNullException before any connection
        ' is opened. Description, image and price may be Nothing and are sent as DBNull.
        If (productId Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293138))
        Else
            Me.GetAdapter.InsertCommand.Parameters(1).Value = CType(productId,String)
        End If
        If (name Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293163))
        Else
            Me.GetAdapter.InsertCommand.Parameters(2).Value = CType(name,String)
        End If
        If (description Is Nothing) Then
            Me.GetAdapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.GetAdapter.InsertCommand.Parameters(3).Value = CType(description,String)
        End If
        ' The reorder level is a non-nullable Integer, so it is always sent and can never be NULL through
        ' this method.
        Me.GetAdapter.InsertCommand.Parameters(4).Value = CType(reorderLevel,Integer)
        If (image Is Nothing) Then
            Me.GetAdapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
        Else
            Me.GetAdapter.InsertCommand.Parameters(5).Value = CType(image,Byte())
        End If
        ' A price with no value goes out as DBNull. For example, Nothing stores NULL, while 12.50
        ' stores 12.50 as Money.
        If (price.HasValue = true) Then
            Me.GetAdapter.InsertCommand.Parameters(6).Value = CType(price.Value,Decimal)
        Else
            Me.GetAdapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        ' Same open-if-closed and close-if-opened-here handling as DeleteRecord, so a connection
        ' opened here is closed even if the insert throws.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.GetAdapter.InsertCommand.Connection.State
        If ((Me.GetAdapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.GetAdapter.InsertCommand.Connection.Open
        End If
        Try 
            ' The count of inserted rows. A failed insert throws instead of returning 0.
            Dim returnValue As Integer = Me.GetAdapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.GetAdapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Function UpdateRecord(ByVal id As System.Guid, ByVal productId As String, ByVal name As String, ByVal description As String, ByVal reorderLevel As Integer, ByVal image() As Byte, ByVal price As Global.System.Nullable(Of Decimal), ByVal originalId As System.Guid, ByVal originalProductId As String) As Integer
        ' Parameters are set by position, so these indexes must follow the order they are added in
        ' InitAdapter: 0 id, 1 product id, 2 name, 3 description, 4 reorder level, 5 image, 6 price,
        ' 7 original id, 8 original product id. Reordering them there silently mixes up columns here.
        Me.GetAdapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
        ' A Nothing product id throws with the same resource string as the checks in InsertRecord
        ' and DeleteRecord, before any connection is opened.
        If (productId Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293138))
        Else
            Me.GetAdapter.UpdateCommand.Parameters(1).Value = CType(productId,String)
        End If
        If (name Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293163))
        Else
            Me.GetAdapter.UpdateCommand.Parameters(2).Value = CType(name,String)
        End If
        If (description Is Nothing) Then
            Me.GetAdapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
        Else
            Me.GetAdapter.UpdateCommand.Parameters(3).Value = CType(description,String)
        End If
        ' The reorder level is a plain Integer and is always sent, so this method cannot set that
        ' column to NULL.
        Me.GetAdapter.UpdateCommand.Parameters(4).Value = CType(reorderLevel,Integer)
        If (image Is Nothing) Then
            Me.GetAdapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
        Else
            Me.GetAdapter.UpdateCommand.Parameters(5).Value = CType(image,Byte())
        End If
        If (price.HasValue = true) Then
            Me.GetAdapter.UpdateCommand.Parameters(6).Value = CType(price.Value,Decimal)
        Else
            Me.GetAdapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        ' The original id is bound to the update command's Original-version slot, so it identifies
        ' which stored row is changed while parameter 0 carries the new id.
        Me.GetAdapter.UpdateCommand.Parameters(7).Value = CType(originalId,System.Guid)
        ' The original product id is required as well. A Nothing value throws after the earlier
        ' parameters are already set, but before the connection is touched.
        If (originalProductId Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040285982))
        Else
            Me.GetAdapter.UpdateCommand.Parameters(8).Value = CType(originalProductId,String)
        End If
        ' Only the connection's state before opening decides whether the Finally block closes it.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.GetAdapter.UpdateCommand.Connection.State
        If ((Me.GetAdapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.GetAdapter.UpdateCommand.Connection.Open
        End If
        Try 
            ' The count of updated rows. Zero means no stored row matched the original id and
            ' original product id.
            Dim returnValue As Integer = Me.GetAdapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.GetAdapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
    
    ''' <summary>
    ''' Because originalProductId fills both slots 1 and 8 of UpdateRecord, a Nothing value throws
    ''' at UpdateRecord's product id check, with that check's resource string, before the original
    ''' product id check is reached. For example, passing original product id "A" writes "A" back as
    ''' the product id and also matches the stored row on "A".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Function UpdateRecordByKey(ByVal id As System.Guid, ByVal name As String, ByVal description As String, ByVal reorderLevel As Integer, ByVal image() As Byte, ByVal price As Global.System.Nullable(Of Decimal), ByVal originalId As System.Guid, ByVal originalProductId As String) As Integer
        ' The original product id is passed as the new one, so this overload never changes the
        ' Product_ID column. Only the id, name, description, reorder level, image and price can change
        ' through it.
        Return Me.UpdateRecord(id, originalProductId, name, description, reorderLevel, image, price, originalId, originalProductId)
    End Function
End Class
