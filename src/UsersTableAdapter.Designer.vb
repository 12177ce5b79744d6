Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe

<System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
 System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 System.ComponentModel.DataObjectAttribute(true)>  _
Public NotInheritable Class UsersTableAdapter
	Inherits System.ComponentModel.Component
	
	Private WithEvents _adapter As SqlCeDataAdapter
	
	Private _connection As SqlCeConnection
	
	Private _transaction As SqlCeTransaction
	
	Private _commandCollection() As SqlCeCommand
	
	Private _clearBeforeFill As Boolean
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public Sub New()
		MyBase.New
		Me.SetClearBeforeFill(true)
	End Sub
	
	Protected Friend Function GetAdapter() As SqlCeDataAdapter
		If (Me._adapter Is Nothing) Then
			Me.InitAdapter
		End If
		Return Me._adapter
	End Function
	
	Friend Function GetConnection() As SqlCeConnection
		If (Me._connection Is Nothing) Then
			Me.InitConnection
		End If
		Return Me._connection
	End Function
	
	Friend Sub SetConnection(ByVal value As SqlCeConnection)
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
		Dim i As Integer = 0
		Do While (i < Me.GetCommands().Length)
			If (Not (Me.GetCommands()(i)) Is Nothing) Then
				CType(Me.GetCommands()(i),SqlCeCommand).Connection = value
			End If
			i = (i + 1)
		Loop
	End Sub
	
	Friend Function GetTransaction() As SqlCeTransaction
		Return Me._transaction
	End Function
	
	Friend Sub SetTransaction(ByVal value As SqlCeTransaction)
		Me._transaction = value
		Dim i As Integer = 0
		Do While (i < Me.GetCommands().Length)
			Me.GetCommands()(i).Transaction = Me._transaction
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
	
	Protected Function GetCommands() As SqlCeCommand()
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
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Private Sub InitAdapter()
		Me._adapter = New SqlCeDataAdapter
		Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping
		tableMapping.SourceTable = StringResources.GetString(1040290641)
		tableMapping.DataSetTable = StringResources.GetString(1040317164)
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040318219), StringResources.GetString(1040318219))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316860), StringResources.GetString(1040316860))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316479), StringResources.GetString(1040316479))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316879), StringResources.GetString(1040316879))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316867), StringResources.GetString(1040316867))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040303165), StringResources.GetString(1040303165))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040303199), StringResources.GetString(1040303199))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040303205), StringResources.GetString(1040303205))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040303495), StringResources.GetString(1040303495))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040303530), StringResources.GetString(1040303530))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316883), StringResources.GetString(1040316883))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316901), StringResources.GetString(1040316901))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316916), StringResources.GetString(1040316916))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316678), StringResources.GetString(1040316678))
		tableMapping.ColumnMappings.Add(StringResources.GetString(1040316701), StringResources.GetString(1040316701))
		Me._adapter.TableMappings.Add(tableMapping)
		Me._adapter.DeleteCommand = New SqlCeCommand
		Me._adapter.DeleteCommand.Connection = Me.GetConnection
		Me._adapter.DeleteCommand.CommandText = StringResources.GetString(1040287054)
		Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
		Me._adapter.DeleteCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293051), System.Data.SqlDbType.UniqueIdentifier, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), System.Data.DataRowVersion.Original, Nothing))
		Me._adapter.DeleteCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293041), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316860), System.Data.DataRowVersion.Original, Nothing))
		Me._adapter.InsertCommand = New SqlCeCommand
		Me._adapter.InsertCommand.Connection = Me.GetConnection
		Me._adapter.InsertCommand.CommandText = StringResources.GetString(1040287368)
		Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293051), System.Data.SqlDbType.UniqueIdentifier, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293041), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316860), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040292900), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316479), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040292922), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316879), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293323), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316867), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293313), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303165), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293456), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303199), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040291846), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303205), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287638), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303495), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287660), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303530), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287651), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316883), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287670), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316901), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287693), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316916), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287680), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316678), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.InsertCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287703), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316701), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand = New SqlCeCommand
		Me._adapter.UpdateCommand.Connection = Me.GetConnection
		Me._adapter.UpdateCommand.CommandText = StringResources.GetString(1040287722)
		Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293051), System.Data.SqlDbType.UniqueIdentifier, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293041), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316860), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040292900), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316479), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040292922), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316879), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293323), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316867), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293313), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303165), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040293456), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303199), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040291846), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303205), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287638), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303495), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287660), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040303530), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287651), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316883), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287670), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316901), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287693), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316916), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287680), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316678), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040287703), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316701), System.Data.DataRowVersion.Current, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040285734), System.Data.SqlDbType.UniqueIdentifier, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040318219), System.Data.DataRowVersion.Original, Nothing))
		Me._adapter.UpdateCommand.Parameters.Add(New SqlCeParameter(StringResources.GetString(1040285757), System.Data.SqlDbType.NVarChar, 0, System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), StringResources.GetString(1040316860), System.Data.DataRowVersion.Original, Nothing))
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Private Sub InitConnection()
		Me._connection = New SqlCeConnection
		Me._connection.ConnectionString = "Data Source = " & Global.WELNONOR._0.My.MySettings.Default.MyBillingConString
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Private Sub InitCommandCollection()
		Me._commandCollection = New SqlCeCommand(0) {}
		Me._commandCollection(0) = New SqlCeCommand
		Me._commandCollection(0).Connection = Me.GetConnection
		Me._commandCollection(0).CommandText = StringResources.GetString(1040285744)
		Me._commandCollection(0).CommandType = System.Data.CommandType.Text
	End Sub
	
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true),  _
	 System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
	Public Overloads Function Fill(ByVal dataTable As WELNONOR._0.MainDataSet.UsersDataTable) As Integer
		Me.GetAdapter.SelectCommand = Me.GetCommands()(0)
		If (Me.GetClearBeforeFill = true) Then
			dataTable.Clear
		End If
		Dim returnValue As Integer = Me.GetAdapter.Fill(dataTable)
		Return returnValue
	End Function
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
	 System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
	Public Overloads Function GetData() As WELNONOR._0.MainDataSet.UsersDataTable
		Me.GetAdapter.SelectCommand = Me.GetCommands()(0)
		Dim dataTable As WELNONOR._0.MainDataSet.UsersDataTable = New WELNONOR._0.MainDataSet.UsersDataTable
		Me.GetAdapter.Fill(dataTable)
		Return dataTable
	End Function
	
	<System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
	 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public Overloads Function UpdateTable(ByVal dataTable As WELNONOR._0.MainDataSet.UsersDataTable) As Integer
		Return Me.GetAdapter.Update(dataTable)
	End Function
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
	Public Overloads Function UpdateDataSet(ByVal dataSet As WELNONOR._0.MainDataSet) As Integer
		Return Me.GetAdapter.Update(dataSet, StringResources.GetString(1040317164))
	End Function
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
	Public Overloads Function UpdateRow(ByVal dataRow As System.Data.DataRow) As Integer
		Return Me.GetAdapter.Update(New System.Data.DataRow() {dataRow})
	End Function
	
	<System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
	 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public Overloads Function UpdateRows(ByVal dataRows() As System.Data.DataRow) As Integer
		Return Me.GetAdapter.Update(dataRows)
	End Function
	
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, true),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
	 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Public Overloads Function Delete(ByVal recordId As System.Guid, ByVal value1 As String) As Integer
		Me.GetAdapter.DeleteCommand.Parameters(0).Value = CType(recordId,System.Guid)
		If (value1 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293138))
		Else
			Me.GetAdapter.DeleteCommand.Parameters(1).Value = CType(value1,String)
		End If
		Dim previousConnectionState As System.Data.ConnectionState = Me.GetAdapter.DeleteCommand.Connection.State
		If ((Me.GetAdapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open)  _
					<> System.Data.ConnectionState.Open) Then
			Me.GetAdapter.DeleteCommand.Connection.Open
		End If
		Try 
			Dim returnValue As Integer = Me.GetAdapter.DeleteCommand.ExecuteNonQuery
			Return returnValue
		Finally
			If (previousConnectionState = System.Data.ConnectionState.Closed) Then
				Me.GetAdapter.DeleteCommand.Connection.Close
			End If
		End Try
	End Function
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
	 System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, true)>  _
	Public Overloads Function Insert(ByVal recordId As System.Guid, ByVal value1 As String, ByVal value2 As String, ByVal value3 As String, ByVal value4 As String, ByVal value5 As String, ByVal value6 As String, ByVal value7 As String, ByVal value8 As String, ByVal value9 As String, ByVal value10 As String, ByVal value11 As String, ByVal value12 As String, ByVal value13 As String, ByVal value14 As String) As Integer
		Me.GetAdapter.InsertCommand.Parameters(0).Value = CType(recordId,System.Guid)
		If (value1 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293138))
		Else
			Me.GetAdapter.InsertCommand.Parameters(1).Value = CType(value1,String)
		End If
		If (value2 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293163))
		Else
			Me.GetAdapter.InsertCommand.Parameters(2).Value = CType(value2,String)
		End If
		If (value3 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293152))
		Else
			Me.GetAdapter.InsertCommand.Parameters(3).Value = CType(value3,String)
		End If
		If (value4 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286203))
		Else
			Me.GetAdapter.InsertCommand.Parameters(4).Value = CType(value4,String)
		End If
		If (value5 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293177))
		Else
			Me.GetAdapter.InsertCommand.Parameters(5).Value = CType(value5,String)
		End If
		If (value6 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286192))
		Else
			Me.GetAdapter.InsertCommand.Parameters(6).Value = CType(value6,String)
		End If
		If (value7 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285961))
		Else
			Me.GetAdapter.InsertCommand.Parameters(7).Value = CType(value7,String)
		End If
		If (value8 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285982))
		Else
			Me.GetAdapter.InsertCommand.Parameters(8).Value = CType(value8,String)
		End If
		If (value9 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285975))
		Else
			Me.GetAdapter.InsertCommand.Parameters(9).Value = CType(value9,String)
		End If
		If (value10 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285997))
		Else
			Me.GetAdapter.InsertCommand.Parameters(10).Value = CType(value10,String)
		End If
		If (value11 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285987))
		Else
			Me.GetAdapter.InsertCommand.Parameters(11).Value = CType(value11,String)
		End If
		If (value12 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286009))
		Else
			Me.GetAdapter.InsertCommand.Parameters(12).Value = CType(value12,String)
		End If
		If (value13 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286031))
		Else
			Me.GetAdapter.InsertCommand.Parameters(13).Value = CType(value13,String)
		End If
		If (value14 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286021))
		Else
			Me.GetAdapter.InsertCommand.Parameters(14).Value = CType(value14,String)
		End If
		Dim previousConnectionState As System.Data.ConnectionState = Me.GetAdapter.InsertCommand.Connection.State
		If ((Me.GetAdapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open)  _
					<> System.Data.ConnectionState.Open) Then
			Me.GetAdapter.InsertCommand.Connection.Open
		End If
		Try 
			Dim returnValue As Integer = Me.GetAdapter.InsertCommand.ExecuteNonQuery
			Return returnValue
		Finally
			If (previousConnectionState = System.Data.ConnectionState.Closed) Then
				Me.GetAdapter.InsertCommand.Connection.Close
			End If
		End Try
	End Function
	
	<System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true),  _
	 System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
	Public Overloads Function UpdateRecord(ByVal recordId As System.Guid, ByVal value1 As String, ByVal value2 As String, ByVal value3 As String, ByVal value4 As String, ByVal value5 As String, ByVal value6 As String, ByVal value7 As String, ByVal value8 As String, ByVal value9 As String, ByVal value10 As String, ByVal value11 As String, ByVal value12 As String, ByVal value13 As String, ByVal value14 As String, ByVal originalRecordId As System.Guid, ByVal originalValue1 As String) As Integer
		Me.GetAdapter.UpdateCommand.Parameters(0).Value = CType(recordId,System.Guid)
		If (value1 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293138))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(1).Value = CType(value1,String)
		End If
		If (value2 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293163))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(2).Value = CType(value2,String)
		End If
		If (value3 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293152))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(3).Value = CType(value3,String)
		End If
		If (value4 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286203))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(4).Value = CType(value4,String)
		End If
		If (value5 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040293177))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(5).Value = CType(value5,String)
		End If
		If (value6 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286192))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(6).Value = CType(value6,String)
		End If
		If (value7 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285961))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(7).Value = CType(value7,String)
		End If
		If (value8 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285982))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(8).Value = CType(value8,String)
		End If
		If (value9 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285975))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(9).Value = CType(value9,String)
		End If
		If (value10 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285997))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(10).Value = CType(value10,String)
		End If
		If (value11 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040285987))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(11).Value = CType(value11,String)
		End If
		If (value12 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286009))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(12).Value = CType(value12,String)
		End If
		If (value13 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286031))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(13).Value = CType(value13,String)
		End If
		If (value14 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286021))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(14).Value = CType(value14,String)
		End If
		Me.GetAdapter.UpdateCommand.Parameters(15).Value = CType(originalRecordId,System.Guid)
		If (originalValue1 Is Nothing) Then
			Throw New System.ArgumentNullException(StringResources.GetString(1040286043))
		Else
			Me.GetAdapter.UpdateCommand.Parameters(16).Value = CType(originalValue1,String)
		End If
		Dim previousConnectionState As System.Data.ConnectionState = Me.GetAdapter.UpdateCommand.Connection.State
		If ((Me.GetAdapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open)  _
					<> System.Data.ConnectionState.Open) Then
			Me.GetAdapter.UpdateCommand.Connection.Open
		End If
		Try 
			Dim returnValue As Integer = Me.GetAdapter.UpdateCommand.ExecuteNonQuery
			Return returnValue
		Finally
			If (previousConnectionState = System.Data.ConnectionState.Closed) Then
				Me.GetAdapter.UpdateCommand.Connection.Close
			End If
		End Try
	End Function
	
	<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
	 System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true),  _
	 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
	Public Overloads Function UpdateRecordByKey(ByVal recordId As System.Guid, ByVal value2 As String, ByVal value3 As String, ByVal value4 As String, ByVal value5 As String, ByVal value6 As String, ByVal value7 As String, ByVal value8 As String, ByVal value9 As String, ByVal value10 As String, ByVal value11 As String, ByVal value12 As String, ByVal value13 As String, ByVal value14 As String, ByVal originalRecordId As System.Guid, ByVal originalValue1 As String) As Integer
		Return Me.UpdateRecord(recordId, originalValue1, value2, value3, value4, value5, value6, value7, value8, value9, value10, value11, value12, value13, value14, originalRecordId, originalValue1)
	End Function
End Class
