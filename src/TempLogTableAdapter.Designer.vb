Option Strict Off
Option Explicit On

'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.DataObjectAttribute(true)>  _
Public NotInheritable Class TempLogTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    Private WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter
    
    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection
    
    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction
    
    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand
    
    Private _clearBeforeFill As Boolean
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.SetClearBeforeFill(true)
    End Sub
    
    Protected Friend Function GetDataAdapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
        If (Me._adapter Is Nothing) Then
            Me.InitAdapter
        End If
        Return Me._adapter
    End Function
    
    Friend Function GetConnection() As Global.System.Data.SqlServerCe.SqlCeConnection
        If (Me._connection Is Nothing) Then
            Me.InitConnection
        End If
        Return Me._connection
    End Function
    
    Friend Sub SetConnection(ByVal value As Global.System.Data.SqlServerCe.SqlCeConnection)
        Me._connection = value
        If (Not (Me.GetDataAdapter.InsertCommand) Is Nothing) Then
            Me.GetDataAdapter.InsertCommand.Connection = value
        End If
        If (Not (Me.GetDataAdapter.DeleteCommand) Is Nothing) Then
            Me.GetDataAdapter.DeleteCommand.Connection = value
        End If
        If (Not (Me.GetDataAdapter.UpdateCommand) Is Nothing) Then
            Me.GetDataAdapter.UpdateCommand.Connection = value
        End If
        Dim i As Integer = 0
        Do While (i < Me.GetCommands.Length)
            If (Not (Me.GetCommands(i)) Is Nothing) Then
                CType(Me.GetCommands(i),Global.System.Data.SqlServerCe.SqlCeCommand).Connection = value
            End If
            i = (i + 1)
        Loop
    End Sub
    
    Friend Function GetTransaction() As Global.System.Data.SqlServerCe.SqlCeTransaction
        Return Me._transaction
    End Function
    
    Friend Sub SetTransaction(ByVal value As Global.System.Data.SqlServerCe.SqlCeTransaction)
        Me._transaction = value
        Dim i As Integer = 0
        Do While (i < Me.GetCommands.Length)
            Me.GetCommands(i).Transaction = Me._transaction
            i = (i + 1)
        Loop
        If ((Not (Me.GetDataAdapter) Is Nothing)  _
                    AndAlso (Not (Me.GetDataAdapter.DeleteCommand) Is Nothing)) Then
            Me.GetDataAdapter.DeleteCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.GetDataAdapter) Is Nothing)  _
                    AndAlso (Not (Me.GetDataAdapter.InsertCommand) Is Nothing)) Then
            Me.GetDataAdapter.InsertCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.GetDataAdapter) Is Nothing)  _
                    AndAlso (Not (Me.GetDataAdapter.UpdateCommand) Is Nothing)) Then
            Me.GetDataAdapter.UpdateCommand.Transaction = Me._transaction
        End If
    End Sub
    
    Protected Function GetCommands() As Global.System.Data.SqlServerCe.SqlCeCommand()
        If (Me._commandCollection Is Nothing) Then
            Me.InitCommandCollection
        End If
        Return Me._commandCollection
    End Function
    
    Public Function GetClearBeforeFill() As Boolean
        Return Me._clearBeforeFill
    End Function
    
    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = StringResources.GetString(1040290641)
        tableMapping.DataSetTable = StringResources.GetString(1040312047)
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040318219), StringResources.GetString(1040318219))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040317282), StringResources.GetString(1040317282))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040316797), StringResources.GetString(1040316797))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040291288), StringResources.GetString(1040291288))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040317152), StringResources.GetString(1040317152))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040291547), StringResources.GetString(1040291547))
        tableMapping.ColumnMappings.Add(StringResources.GetString(1040317066), StringResources.GetString(1040317066))
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.DeleteCommand.Connection = Me.GetConnection
        Me._adapter.DeleteCommand.CommandText = StringResources.GetString(1040292726)
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.InsertCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.InsertCommand.Connection = Me.GetConnection
        Me._adapter.InsertCommand.CommandText = StringResources.GetString(1040286887)
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040317282), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292900), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316797), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292922), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040291288), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293323), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040317152), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293313), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040291547), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293456), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040317066), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.UpdateCommand.Connection = Me.GetConnection
        Me._adapter.UpdateCommand.CommandText = StringResources.GetString(1040286772)
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293051), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293041), Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040317282), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292900), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316797), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040292922), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040291288), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293323), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040317152), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293313), Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040291547), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040293456), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040317066), Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter(StringResources.GetString(1040291846), Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), Global.System.Data.DataRowVersion.Original, Nothing))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection()
        Me._connection.ConnectionString = "Data Source = " & Global.WELNONOR._0.My.MySettings.Default.MyBillingConString
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitCommandCollection()
        Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._commandCollection(0).Connection = Me.GetConnection
        Me._commandCollection(0).CommandText = StringResources.GetString(1040287186)
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function Fill(ByVal dataTable As Global.WELNONOR._0.MainDataSet.TempLogDataTable) As Integer
        Me.GetDataAdapter.SelectCommand = Me.GetCommands(0)
        If (Me.GetClearBeforeFill = true) Then
            dataTable.Clear
        End If
        Dim returnValue As Integer = Me.GetDataAdapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Function GetData() As Global.WELNONOR._0.MainDataSet.TempLogDataTable
        Me.GetDataAdapter.SelectCommand = Me.GetCommands(0)
        Dim dataTable As Global.WELNONOR._0.MainDataSet.TempLogDataTable = New Global.WELNONOR._0.MainDataSet.TempLogDataTable()
        Me.GetDataAdapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateTable(ByVal dataTable As Global.WELNONOR._0.MainDataSet.TempLogDataTable) As Integer
        Return Me.GetDataAdapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateDataSet(ByVal dataSet As Global.WELNONOR._0.MainDataSet) As Integer
        Return Me.GetDataAdapter.Update(dataSet, StringResources.GetString(1040312047))
    End Function
    
    <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.GetDataAdapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.GetDataAdapter.Update(dataRows)
    End Function
    
    <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function Delete(ByVal originalId As Global.System.Guid) As Integer
        Me.GetDataAdapter.DeleteCommand.Parameters(0).Value = CType(originalId,System.Guid)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.GetDataAdapter.DeleteCommand.Connection.State
        If ((Me.GetDataAdapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.GetDataAdapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.GetDataAdapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.GetDataAdapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Function Insert(ByVal id As Global.System.Guid, ByVal dateValue As Date, ByVal field1 As String, ByVal field2 As String, ByVal field3 As String, ByVal field4 As String, ByVal relatedId As Global.System.Nullable(Of Global.System.Guid)) As Integer
        Me.GetDataAdapter.InsertCommand.Parameters(0).Value = CType(id,System.Guid)
        Me.GetDataAdapter.InsertCommand.Parameters(1).Value = CType(dateValue,Date)
        If (field1 Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293163))
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(2).Value = CType(field1,String)
        End If
        If (field2 Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293152))
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(3).Value = CType(field2,String)
        End If
        If (field3 Is Nothing) Then
            Me.GetDataAdapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(4).Value = CType(field3,String)
        End If
        If (field4 Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293177))
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(5).Value = CType(field4,String)
        End If
        If (relatedId.HasValue = true) Then
            Me.GetDataAdapter.InsertCommand.Parameters(6).Value = CType(relatedId.Value,System.Guid)
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.GetDataAdapter.InsertCommand.Connection.State
        If ((Me.GetDataAdapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.GetDataAdapter.InsertCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.GetDataAdapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.GetDataAdapter.InsertCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Function UpdateRecord(ByVal id As Global.System.Guid, ByVal dateValue As Date, ByVal field1 As String, ByVal field2 As String, ByVal field3 As String, ByVal field4 As String, ByVal relatedId As Global.System.Nullable(Of Global.System.Guid), ByVal originalId As Global.System.Guid) As Integer
        Me.GetDataAdapter.UpdateCommand.Parameters(0).Value = CType(id,System.Guid)
        Me.GetDataAdapter.UpdateCommand.Parameters(1).Value = CType(dateValue,Date)
        If (field1 Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293163))
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(2).Value = CType(field1,String)
        End If
        If (field2 Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293152))
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(3).Value = CType(field2,String)
        End If
        If (field3 Is Nothing) Then
            Me.GetDataAdapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(4).Value = CType(field3,String)
        End If
        If (field4 Is Nothing) Then
            Throw New Global.System.ArgumentNullException(StringResources.GetString(1040293177))
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(5).Value = CType(field4,String)
        End If
        If (relatedId.HasValue = true) Then
            Me.GetDataAdapter.UpdateCommand.Parameters(6).Value = CType(relatedId.Value,System.Guid)
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        Me.GetDataAdapter.UpdateCommand.Parameters(7).Value = CType(originalId,System.Guid)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.GetDataAdapter.UpdateCommand.Connection.State
        If ((Me.GetDataAdapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.GetDataAdapter.UpdateCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.GetDataAdapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.GetDataAdapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Public Function UpdateRecordByKey(ByVal dateValue As Date, ByVal field1 As String, ByVal field2 As String, ByVal field3 As String, ByVal field4 As String, ByVal relatedId As Global.System.Nullable(Of Global.System.Guid), ByVal originalId As Global.System.Guid) As Integer
        Return Me.UpdateRecord(originalId, dateValue, field1, field2, field3, field4, relatedId, originalId)
    End Function
End Class
