'''<summary>
'''Represents the connection and commands used to retrieve and save data.
'''</summary>
<Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public NotInheritable Class Stock_AlertTableAdapter
    Inherits Global.System.ComponentModel.Component

    Private WithEvents _adapter As Global.System.Data.SqlServerCe.SqlCeDataAdapter

    Private _connection As Global.System.Data.SqlServerCe.SqlCeConnection

    Private _transaction As Global.System.Data.SqlServerCe.SqlCeTransaction

    Private _commandCollection() As Global.System.Data.SqlServerCe.SqlCeCommand

    Private _clearBeforeFill As Boolean

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.SetClearBeforeFill(True)
    End Sub

    Protected Friend Function EnsureAdapter() As Global.System.Data.SqlServerCe.SqlCeDataAdapter
        If (Me._adapter Is Nothing) Then
            Me.InitAdapter()
        End If
        Return Me._adapter
    End Function

    Friend Function GetConnection() As Global.System.Data.SqlServerCe.SqlCeConnection
        If (Me._connection Is Nothing) Then
            Me.InitConnection()
        End If
        Return Me._connection
    End Function

    Friend Sub SetConnection(ByVal value As Global.System.Data.SqlServerCe.SqlCeConnection)
        Me._connection = value
        If (Not (Me.EnsureAdapter().InsertCommand) Is Nothing) Then
            Me.EnsureAdapter().InsertCommand.Connection = value
        End If
        If (Not (Me.EnsureAdapter().DeleteCommand) Is Nothing) Then
            Me.EnsureAdapter().DeleteCommand.Connection = value
        End If
        If (Not (Me.EnsureAdapter().UpdateCommand) Is Nothing) Then
            Me.EnsureAdapter().UpdateCommand.Connection = value
        End If
        Dim i As Integer = 0
        Do While (i < Me.GetCommands().Length)
            If (Not (Me.GetCommands()(i)) Is Nothing) Then
                CType(Me.GetCommands()(i), Global.System.Data.SqlServerCe.SqlCeCommand).Connection = value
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
        Do While (i < Me.GetCommands().Length)
            Me.GetCommands()(i).Transaction = Me._transaction
            i = (i + 1)
        Loop
        If ((Not (Me.EnsureAdapter()) Is Nothing) _
                    AndAlso (Not (Me.EnsureAdapter().DeleteCommand) Is Nothing)) Then
            Me.EnsureAdapter().DeleteCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.EnsureAdapter()) Is Nothing) _
                    AndAlso (Not (Me.EnsureAdapter().InsertCommand) Is Nothing)) Then
            Me.EnsureAdapter().InsertCommand.Transaction = Me._transaction
        End If
        If ((Not (Me.EnsureAdapter()) Is Nothing) _
                    AndAlso (Not (Me.EnsureAdapter().UpdateCommand) Is Nothing)) Then
            Me.EnsureAdapter().UpdateCommand.Transaction = Me._transaction
        End If
    End Sub

    Protected Function GetCommands() As Global.System.Data.SqlServerCe.SqlCeCommand()
        If (Me._commandCollection Is Nothing) Then
            Me.InitCommandCollection()
        End If
        Return Me._commandCollection
    End Function

    Public Function GetClearBeforeFill() As Boolean
        Return Me._clearBeforeFill
    End Function

    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = "Table"
        tableMapping.DataSetTable = "Group"
        tableMapping.ColumnMappings.Add("G_ID", "G_ID")
        tableMapping.ColumnMappings.Add("G_Name", "G_Name")
        tableMapping.ColumnMappings.Add("G_CategoryID", "G_CategoryID")
        tableMapping.ColumnMappings.Add("G_Status", "G_Status")
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.DeleteCommand.Connection = Me.GetConnection()
        Me._adapter.DeleteCommand.CommandText = "Delete From [Group] Where G_ID = @G_ID"
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_ID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_ID", Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.InsertCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.InsertCommand.Connection = Me.GetConnection()
        Me._adapter.InsertCommand.CommandText = "INSERT INTO [Group] ([G_ID], [G_Name], [G_CategoryID], [G_Status]) VALUES (@G_ID," & _
            " @G_Name, @Param4, @G_Status)"
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_ID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_ID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_Name", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@Param4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_CategoryID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_Status", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_Status", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.UpdateCommand.Connection = Me.GetConnection()
        Me._adapter.UpdateCommand.CommandText = "UPDATE [Group] SET [G_ID] = @G_ID, [G_Name] = @G_Name, [G_CategoryID] = @Param4, " & _
            "[G_Status] = @G_Status WHERE (([G_ID] = @Original_G_ID))"
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_ID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_ID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_Name", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@Param4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_CategoryID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@G_Status", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_Status", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@Original_G_ID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, True, CType(0, Byte), CType(0, Byte), "G_ID", Global.System.Data.DataRowVersion.Original, Nothing))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitConnection()
        Me._connection = New Global.System.Data.SqlServerCe.SqlCeConnection()
        Me._connection.ConnectionString = "Data Source = " & Global.WELNONOR._0.My.MySettings.Default.MyBillingConString
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitCommandCollection()
        Me._commandCollection = New Global.System.Data.SqlServerCe.SqlCeCommand(0) {}
        Me._commandCollection(0) = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._commandCollection(0).Connection = Me.GetConnection()
        Me._commandCollection(0).CommandText = "SELECT G_ID, G_Name, G_CategoryID, G_Status FROM [Group]"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
    Public Function Fill(ByVal dataTable As Global.WELNONOR._0.MainDataSet.Stock_AlertDataTable) As Integer
        Me.EnsureAdapter().SelectCommand = Me.GetCommands()(0)
        If (Me.GetClearBeforeFill() = True) Then
            dataTable.Clear()
        End If
        Dim returnValue As Integer = Me.EnsureAdapter().Fill(dataTable)
        Return returnValue
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
    Public Function GetData() As Global.WELNONOR._0.MainDataSet.Stock_AlertDataTable
        Me.EnsureAdapter().SelectCommand = Me.GetCommands()(0)
        Dim dataTable As Global.WELNONOR._0.MainDataSet.Stock_AlertDataTable = New Global.WELNONOR._0.MainDataSet.Stock_AlertDataTable()
        Me.EnsureAdapter().Fill(dataTable)
        Return dataTable
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateTable(ByVal dataTable As Global.WELNONOR._0.MainDataSet.Stock_AlertDataTable) As Integer
        Return Me.EnsureAdapter().Update(dataTable)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateDataSet(ByVal dataSet As Global.WELNONOR._0.MainDataSet) As Integer
        Return Me.EnsureAdapter().Update(dataSet, "Group")
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.EnsureAdapter().Update(New Global.System.Data.DataRow() {dataRow})
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.EnsureAdapter().Update(dataRows)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Function DeleteById(ByVal Original_G_ID As System.Guid) As Integer
        Me.EnsureAdapter().DeleteCommand.Parameters(0).Value = CType(Original_G_ID, System.Guid)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.EnsureAdapter().DeleteCommand.Connection.State
        If ((Me.EnsureAdapter().DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.EnsureAdapter().DeleteCommand.Connection.Open()
        End If
        Try
            Dim returnValue As Integer = Me.EnsureAdapter().DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.EnsureAdapter().DeleteCommand.Connection.Close()
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Function Insert(ByVal G_ID As System.Guid, ByVal G_Name As String, ByVal G_CategoryID As String, ByVal G_Status As String) As Integer
        Me.EnsureAdapter().InsertCommand.Parameters(0).Value = CType(G_ID, System.Guid)
        If (G_Name Is Nothing) Then
            Throw New Global.System.ArgumentNullException("G_Name")
        Else
            Me.EnsureAdapter().InsertCommand.Parameters(1).Value = CType(G_Name, String)
        End If
        If (G_CategoryID Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Param4")
        Else
            Me.EnsureAdapter().InsertCommand.Parameters(2).Value = CType(G_CategoryID, String)
        End If
        If (G_Status Is Nothing) Then
            Throw New Global.System.ArgumentNullException("G_Status")
        Else
            Me.EnsureAdapter().InsertCommand.Parameters(3).Value = CType(G_Status, String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.EnsureAdapter().InsertCommand.Connection.State
        If ((Me.EnsureAdapter().InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.EnsureAdapter().InsertCommand.Connection.Open()
        End If
        Try
            Dim returnValue As Integer = Me.EnsureAdapter().InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.EnsureAdapter().InsertCommand.Connection.Close()
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Function UpdateRecord(ByVal G_ID As System.Guid, ByVal G_Name As String, ByVal G_CategoryID As String, ByVal G_Status As String, ByVal Original_G_ID As System.Guid) As Integer
        Me.EnsureAdapter().UpdateCommand.Parameters(0).Value = CType(G_ID, System.Guid)
        If (G_Name Is Nothing) Then
            Throw New Global.System.ArgumentNullException("G_Name")
        Else
            Me.EnsureAdapter().UpdateCommand.Parameters(1).Value = CType(G_Name, String)
        End If
        If (G_CategoryID Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Param4")
        Else
            Me.EnsureAdapter().UpdateCommand.Parameters(2).Value = CType(G_CategoryID, String)
        End If
        If (G_Status Is Nothing) Then
            Throw New Global.System.ArgumentNullException("G_Status")
        Else
            Me.EnsureAdapter().UpdateCommand.Parameters(3).Value = CType(G_Status, String)
        End If
        Me.EnsureAdapter().UpdateCommand.Parameters(4).Value = CType(Original_G_ID, System.Guid)
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.EnsureAdapter().UpdateCommand.Connection.State
        If ((Me.EnsureAdapter().UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.EnsureAdapter().UpdateCommand.Connection.Open()
        End If
        Try
            Dim returnValue As Integer = Me.EnsureAdapter().UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.EnsureAdapter().UpdateCommand.Connection.Close()
            End If
        End Try
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Function UpdateRecordByKey(ByVal G_Name As String, ByVal G_CategoryID As String, ByVal G_Status As String, ByVal Original_G_ID As System.Guid) As Integer
        Return Me.UpdateRecord(Original_G_ID, G_Name, G_CategoryID, G_Status, Original_G_ID)
    End Function
End Class
