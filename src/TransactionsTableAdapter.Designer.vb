Option Strict Off
Option Explicit On

<Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
    ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.DataObjectAttribute(true)>  _
Public NotInheritable Class TransactionsTableAdapter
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
    
    Public Function IsClearBeforeFill() As Boolean
        Return Me._clearBeforeFill
    End Function
    
    Public Sub SetClearBeforeFill(ByVal value As Boolean)
        Me._clearBeforeFill = value
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlServerCe.SqlCeDataAdapter()
        Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = "TBL_Sales"
        tableMapping.DataSetTable = "TBL_Sales"
        tableMapping.ColumnMappings.Add("SaleID", "SaleID")
        tableMapping.ColumnMappings.Add("SaleDateTime", "SaleDateTime")
        tableMapping.ColumnMappings.Add("SaleByName", "SaleByName")
        tableMapping.ColumnMappings.Add("SaleAtName", "SaleAtName")
        tableMapping.ColumnMappings.Add("CustomerID", "CustomerID")
        tableMapping.ColumnMappings.Add("CustomerName", "CustomerName")
        tableMapping.ColumnMappings.Add("CustomerCredit", "CustomerCredit")
        tableMapping.ColumnMappings.Add("SaleType", "SaleType")
        tableMapping.ColumnMappings.Add("BookCardType", "BookCardType")
        tableMapping.ColumnMappings.Add("NetCatalogCode", "NetCatalogCode")
        tableMapping.ColumnMappings.Add("SaleAmount", "SaleAmount")
        Me._adapter.TableMappings.Add(tableMapping)
        Me._adapter.DeleteCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.DeleteCommand.Connection = Me.GetConnection
        Me._adapter.DeleteCommand.CommandText = "DELETE FROM TBL_Sales WHERE (SaleID = @SaleID)"
        Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleID", Global.System.Data.DataRowVersion.Original, Nothing))
        Me._adapter.InsertCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.InsertCommand.Connection = Me.GetConnection
        Me._adapter.InsertCommand.CommandText = "INSERT INTO TBL_Sales(SaleID, SaleDateTime, SaleByName, SaleAtName, CustomerID, C"& _ 
            "ustomerName, CustomerCredit, SaleType, BookCardType, NetCatalogCode, SaleAmount)"& _ 
            " VALUES (@SaleID, @SaleDateTime, @SaleByName, @SaleAtName, @CustomerID, @Custome"& _ 
            "rName, @CustomerCredit, @SaleType, @BookCardType, @NetCatalogCode, @SaleAmount)"
        Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleDateTime", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleDateTime", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleByName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleByName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleAtName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleAtName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@CustomerID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CustomerID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@CustomerName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CustomerName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@CustomerCredit", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CustomerCredit", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleType", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleType", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@BookCardType", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "BookCardType", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@NetCatalogCode", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NetCatalogCode", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleAmount", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleAmount", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand = New Global.System.Data.SqlServerCe.SqlCeCommand()
        Me._adapter.UpdateCommand.Connection = Me.GetConnection
        Me._adapter.UpdateCommand.CommandText = "UPDATE TBL_Sales SET SaleID = @SaleID, SaleDateTime = @SaleDateTime, SaleByName ="& _ 
            " @SaleByName, SaleAtName = @SaleAtName, CustomerID = @CustomerID, CustomerName ="& _ 
            " @CustomerName, CustomerCredit = @CustomerCredit, SaleType = @SaleType, BookCard"& _ 
            "Type = @BookCardType, NetCatalogCode = @NetCatalogCode, SaleAmount = @SaleAmount"& _ 
            " WHERE (SaleID = @Original_SaleID)"
        Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleDateTime", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleDateTime", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleByName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleByName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleAtName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleAtName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@CustomerID", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CustomerID", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@CustomerName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CustomerName", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@CustomerCredit", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "CustomerCredit", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleType", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleType", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@BookCardType", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "BookCardType", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@NetCatalogCode", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "NetCatalogCode", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@SaleAmount", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleAmount", Global.System.Data.DataRowVersion.Current, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlServerCe.SqlCeParameter("@Original_SaleID", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, true, CType(0,Byte), CType(0,Byte), "SaleID", Global.System.Data.DataRowVersion.Original, Nothing))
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
        Me._commandCollection(0).CommandText = "SELECT SaleID, SaleDateTime, SaleByName, SaleAtName, CustomerID, CustomerName, Cu"& _ 
            "stomerCredit, SaleType, BookCardType, NetCatalogCode, SaleAmount FROM TBL_Sales"
        Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
    Public Function FillRecords(ByVal dataTable As Global.WELNONOR._0.MainDataSet.TransactionsDataTable) As Integer
        Me.GetDataAdapter.SelectCommand = Me.GetCommands(0)
        If (Me.IsClearBeforeFill = true) Then
            dataTable.Clear
        End If
        Dim returnValue As Integer = Me.GetDataAdapter.Fill(dataTable)
        Return returnValue
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
    Public Function GetRecords() As Global.WELNONOR._0.MainDataSet.TransactionsDataTable
        Me.GetDataAdapter.SelectCommand = Me.GetCommands(0)
        Dim dataTable As Global.WELNONOR._0.MainDataSet.TransactionsDataTable = New Global.WELNONOR._0.MainDataSet.TransactionsDataTable()
        Me.GetDataAdapter.Fill(dataTable)
        Return dataTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateRecords(ByVal dataTable As Global.WELNONOR._0.MainDataSet.TransactionsDataTable) As Integer
        Return Me.GetDataAdapter.Update(dataTable)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateDataSet(ByVal dataSet As Global.WELNONOR._0.MainDataSet) As Integer
        Return Me.GetDataAdapter.Update(dataSet, "TBL_Sales")
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.GetDataAdapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.GetDataAdapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Public Function DeleteRecord(ByVal Original_SaleID As Global.System.Guid) As Integer
        Me.GetDataAdapter.DeleteCommand.Parameters(0).Value = CType(Original_SaleID,Global.System.Guid)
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Public Function InsertRecord(ByVal SaleID As Global.System.Guid, ByVal SaleDateTime As Date, ByVal SaleByName As String, ByVal SaleAtName As String, ByVal CustomerID As String, ByVal CustomerName As String, ByVal CustomerCredit As Integer, ByVal SaleType As String, ByVal BookCardType As String, ByVal NetCatalogCode As Global.System.Nullable(Of Decimal), ByVal SaleAmount As Global.System.Nullable(Of Decimal)) As Integer
        Me.GetDataAdapter.InsertCommand.Parameters(0).Value = CType(SaleID,Global.System.Guid)
        Me.GetDataAdapter.InsertCommand.Parameters(1).Value = CType(SaleDateTime,Date)
        If (SaleByName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("SaleByName")
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(2).Value = CType(SaleByName,String)
        End If
        If (SaleAtName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("SaleAtName")
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(3).Value = CType(SaleAtName,String)
        End If
        If (CustomerID Is Nothing) Then
            Throw New Global.System.ArgumentNullException("CustomerID")
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(4).Value = CType(CustomerID,String)
        End If
        If (CustomerName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("CustomerName")
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(5).Value = CType(CustomerName,String)
        End If
        Me.GetDataAdapter.InsertCommand.Parameters(6).Value = CType(CustomerCredit,Integer)
        If (SaleType Is Nothing) Then
            Me.GetDataAdapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(7).Value = CType(SaleType,String)
        End If
        If (BookCardType Is Nothing) Then
            Throw New Global.System.ArgumentNullException("BookCardType")
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(8).Value = CType(BookCardType,String)
        End If
        If (NetCatalogCode.HasValue = true) Then
            Me.GetDataAdapter.InsertCommand.Parameters(9).Value = CType(NetCatalogCode.Value,Decimal)
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        If (SaleAmount.HasValue = true) Then
            Me.GetDataAdapter.InsertCommand.Parameters(10).Value = CType(SaleAmount.Value,Decimal)
        Else
            Me.GetDataAdapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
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
    Public Function UpdateRecord(ByVal SaleID As Global.System.Guid, ByVal SaleDateTime As Date, ByVal SaleByName As String, ByVal SaleAtName As String, ByVal CustomerID As String, ByVal CustomerName As String, ByVal CustomerCredit As Integer, ByVal SaleType As String, ByVal BookCardType As String, ByVal NetCatalogCode As Global.System.Nullable(Of Decimal), ByVal SaleAmount As Global.System.Nullable(Of Decimal), ByVal Original_SaleID As Global.System.Guid) As Integer
        Me.GetDataAdapter.UpdateCommand.Parameters(0).Value = CType(SaleID,Global.System.Guid)
        Me.GetDataAdapter.UpdateCommand.Parameters(1).Value = CType(SaleDateTime,Date)
        If (SaleByName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("SaleByName")
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(2).Value = CType(SaleByName,String)
        End If
        If (SaleAtName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("SaleAtName")
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(3).Value = CType(SaleAtName,String)
        End If
        If (CustomerID Is Nothing) Then
            Throw New Global.System.ArgumentNullException("CustomerID")
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(4).Value = CType(CustomerID,String)
        End If
        If (CustomerName Is Nothing) Then
            Throw New Global.System.ArgumentNullException("CustomerName")
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(5).Value = CType(CustomerName,String)
        End If
        Me.GetDataAdapter.UpdateCommand.Parameters(6).Value = CType(CustomerCredit,Integer)
        If (SaleType Is Nothing) Then
            Me.GetDataAdapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(7).Value = CType(SaleType,String)
        End If
        If (BookCardType Is Nothing) Then
            Throw New Global.System.ArgumentNullException("BookCardType")
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(8).Value = CType(BookCardType,String)
        End If
        If (NetCatalogCode.HasValue = true) Then
            Me.GetDataAdapter.UpdateCommand.Parameters(9).Value = CType(NetCatalogCode.Value,Decimal)
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        If (SaleAmount.HasValue = true) Then
            Me.GetDataAdapter.UpdateCommand.Parameters(10).Value = CType(SaleAmount.Value,Decimal)
        Else
            Me.GetDataAdapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        Me.GetDataAdapter.UpdateCommand.Parameters(11).Value = CType(Original_SaleID,Global.System.Guid)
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
    Public Function UpdateRecordByKey(ByVal SaleDateTime As Date, ByVal SaleByName As String, ByVal SaleAtName As String, ByVal CustomerID As String, ByVal CustomerName As String, ByVal CustomerCredit As Integer, ByVal SaleType As String, ByVal BookCardType As String, ByVal NetCatalogCode As Global.System.Nullable(Of Decimal), ByVal SaleAmount As Global.System.Nullable(Of Decimal), ByVal Original_SaleID As Global.System.Guid) As Integer
        Return Me.UpdateRecord(Original_SaleID, SaleDateTime, SaleByName, SaleAtName, CustomerID, CustomerName, CustomerCredit, SaleType, BookCardType, NetCatalogCode, SaleAmount, Original_SaleID)
    End Function
End Class
