Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MainDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")>  _
Partial Public NotInheritable Class MainDataSet
    Inherits Global.System.Data.DataSet
    
    Private _branchesTable As BranchesDataTable
    
    Private _infoTable As InfoDataTable
    
    Private _logTable As LogDataTable
    
    Private _settingsTable As SettingsDataTable
    
    Private _stock_CardTable As Stock_CardDataTable
    
    Private _tempLogTable As TempLogDataTable
    
    Private _usersTable As UsersDataTable
    
    Private _stock_AlertTable As Stock_AlertDataTable
    
    Private _productsTable As ProductsDataTable
    
    Private _transactionsTable As TransactionsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitializeTables
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.BindTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesChanged
            AddHandler Me.GetTables().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue(ResourceStrings.GetString(1040290586), GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables(ResourceStrings.GetString(1040305855))) Is Nothing) Then
                Me.Tables.Add(New BranchesDataTable(ds.Tables(ResourceStrings.GetString(1040305855))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040311997))) Is Nothing) Then
                Me.Tables.Add(New InfoDataTable(ds.Tables(ResourceStrings.GetString(1040311997))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040316457))) Is Nothing) Then
                Me.Tables.Add(New LogDataTable(ds.Tables(ResourceStrings.GetString(1040316457))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040307964))) Is Nothing) Then
                Me.Tables.Add(New SettingsDataTable(ds.Tables(ResourceStrings.GetString(1040307964))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040312030))) Is Nothing) Then
                Me.Tables.Add(New Stock_CardDataTable(ds.Tables(ResourceStrings.GetString(1040312030))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040312047))) Is Nothing) Then
                Me.Tables.Add(New TempLogDataTable(ds.Tables(ResourceStrings.GetString(1040312047))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040317164))) Is Nothing) Then
                Me.Tables.Add(New UsersDataTable(ds.Tables(ResourceStrings.GetString(1040317164))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040311984))) Is Nothing) Then
                Me.Tables.Add(New Stock_AlertDataTable(ds.Tables(ResourceStrings.GetString(1040311984))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040305621))) Is Nothing) Then
                Me.Tables.Add(New ProductsDataTable(ds.Tables(ResourceStrings.GetString(1040305621))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040316553))) Is Nothing) Then
                Me.Tables.Add(New TransactionsDataTable(ds.Tables(ResourceStrings.GetString(1040316553))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RefreshTableReferences
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelations().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetBranchesTable() As BranchesDataTable
        Return Me._branchesTable
    End Function
    
    Public Function GetInfoTable() As InfoDataTable
        Return Me._infoTable
    End Function
    
    Public Function GetLogTable() As LogDataTable
        Return Me._logTable
    End Function
    
    Public Function GetSettingsTable() As SettingsDataTable
        Return Me._settingsTable
    End Function
    
    Public Function GetStock_CardTable() As Stock_CardDataTable
        Return Me._stock_CardTable
    End Function
    
    Public Function GetTempLogTable() As TempLogDataTable
        Return Me._tempLogTable
    End Function
    
    Public Function GetUsersTable() As UsersDataTable
        Return Me._usersTable
    End Function
    
    Public Function GetStock_AlertTable() As Stock_AlertDataTable
        Return Me._stock_AlertTable
    End Function
    
    Public Function GetProductsTable() As ProductsDataTable
        Return Me._productsTable
    End Function
    
    Public Function GetTransactionsTable() As TransactionsDataTable
        Return Me._transactionsTable
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Public Function GetTables() As Global.System.Data.DataTableCollection
        Return Me.Tables
    End Function
    
    Public Function GetRelations() As Global.System.Data.DataRelationCollection
        Return Me.Relations
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitializeTables
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As MainDataSet = CType(MyBase.Clone,MainDataSet)
        cln.RefreshTableReferences
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(ResourceStrings.GetString(1040305855))) Is Nothing) Then
                Me.Tables.Add(New BranchesDataTable(ds.Tables(ResourceStrings.GetString(1040305855))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040311997))) Is Nothing) Then
                Me.Tables.Add(New InfoDataTable(ds.Tables(ResourceStrings.GetString(1040311997))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040316457))) Is Nothing) Then
                Me.Tables.Add(New LogDataTable(ds.Tables(ResourceStrings.GetString(1040316457))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040307964))) Is Nothing) Then
                Me.Tables.Add(New SettingsDataTable(ds.Tables(ResourceStrings.GetString(1040307964))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040312030))) Is Nothing) Then
                Me.Tables.Add(New Stock_CardDataTable(ds.Tables(ResourceStrings.GetString(1040312030))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040312047))) Is Nothing) Then
                Me.Tables.Add(New TempLogDataTable(ds.Tables(ResourceStrings.GetString(1040312047))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040317164))) Is Nothing) Then
                Me.Tables.Add(New UsersDataTable(ds.Tables(ResourceStrings.GetString(1040317164))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040311984))) Is Nothing) Then
                Me.Tables.Add(New Stock_AlertDataTable(ds.Tables(ResourceStrings.GetString(1040311984))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040305621))) Is Nothing) Then
                Me.Tables.Add(New ProductsDataTable(ds.Tables(ResourceStrings.GetString(1040305621))))
            End If
            If (Not (ds.Tables(ResourceStrings.GetString(1040316553))) Is Nothing) Then
                Me.Tables.Add(New TransactionsDataTable(ds.Tables(ResourceStrings.GetString(1040316553))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.RefreshTableReferences
        Else
            Me.ReadXml(reader)
            Me.RefreshTableReferences
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub RefreshTableReferences()
        Me.BindTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub BindTables(ByVal initTable As Boolean)
        Me._branchesTable = CType(Me.Tables(ResourceStrings.GetString(1040305855)),BranchesDataTable)
        If (initTable = true) Then
            If (Not (Me._branchesTable) Is Nothing) Then
                Me._branchesTable.InitVars
            End If
        End If
        Me._infoTable = CType(Me.Tables(ResourceStrings.GetString(1040311997)),InfoDataTable)
        If (initTable = true) Then
            If (Not (Me._infoTable) Is Nothing) Then
                Me._infoTable.InitVars
            End If
        End If
        Me._logTable = CType(Me.Tables(ResourceStrings.GetString(1040316457)),LogDataTable)
        If (initTable = true) Then
            If (Not (Me._logTable) Is Nothing) Then
                Me._logTable.InitVars
            End If
        End If
        Me._settingsTable = CType(Me.Tables(ResourceStrings.GetString(1040307964)),SettingsDataTable)
        If (initTable = true) Then
            If (Not (Me._settingsTable) Is Nothing) Then
                Me._settingsTable.InitVars
            End If
        End If
        Me._stock_CardTable = CType(Me.Tables(ResourceStrings.GetString(1040312030)),Stock_CardDataTable)
        If (initTable = true) Then
            If (Not (Me._stock_CardTable) Is Nothing) Then
                Me._stock_CardTable.InitVars
            End If
        End If
        Me._tempLogTable = CType(Me.Tables(ResourceStrings.GetString(1040312047)),TempLogDataTable)
        If (initTable = true) Then
            If (Not (Me._tempLogTable) Is Nothing) Then
                Me._tempLogTable.InitVars
            End If
        End If
        Me._usersTable = CType(Me.Tables(ResourceStrings.GetString(1040317164)),UsersDataTable)
        If (initTable = true) Then
            If (Not (Me._usersTable) Is Nothing) Then
                Me._usersTable.InitVars
            End If
        End If
        Me._stock_AlertTable = CType(Me.Tables(ResourceStrings.GetString(1040311984)),Stock_AlertDataTable)
        If (initTable = true) Then
            If (Not (Me._stock_AlertTable) Is Nothing) Then
                Me._stock_AlertTable.InitVars
            End If
        End If
        Me._productsTable = CType(Me.Tables(ResourceStrings.GetString(1040305621)),ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me._productsTable) Is Nothing) Then
                Me._productsTable.InitVars
            End If
        End If
        Me._transactionsTable = CType(Me.Tables(ResourceStrings.GetString(1040316553)),TransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me._transactionsTable) Is Nothing) Then
                Me._transactionsTable.InitializeVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitializeTables()
        Me.DataSetName = ResourceStrings.GetString(1040290602)
        Me.Prefix = String.Empty
        Me.Namespace = ResourceStrings.GetString(1040290616)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._branchesTable = New BranchesDataTable()
        Me.Tables.Add(Me._branchesTable)
        Me._infoTable = New InfoDataTable()
        Me.Tables.Add(Me._infoTable)
        Me._logTable = New LogDataTable()
        Me.Tables.Add(Me._logTable)
        Me._settingsTable = New SettingsDataTable()
        Me.Tables.Add(Me._settingsTable)
        Me._stock_CardTable = New Stock_CardDataTable()
        Me.Tables.Add(Me._stock_CardTable)
        Me._tempLogTable = New TempLogDataTable()
        Me.Tables.Add(Me._tempLogTable)
        Me._usersTable = New UsersDataTable()
        Me.Tables.Add(Me._usersTable)
        Me._stock_AlertTable = New Stock_AlertDataTable()
        Me.Tables.Add(Me._stock_AlertTable)
        Me._productsTable = New ProductsDataTable()
        Me.Tables.Add(Me._productsTable)
        Me._transactionsTable = New TransactionsDataTable()
        Me.Tables.Add(Me._transactionsTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBranchesTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfoTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLogTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSettingsTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStock_CardTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTempLogTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeUsersTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStock_AlertTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductsTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTransactionsTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub OnTablesChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.RefreshTableReferences
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As MainDataSet = New MainDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Provides data for the RowChanged, RowChanging, RowDeleting, and RowDeleted events.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class InfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _infoRow As InfoRow
        
        Private _rowAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As InfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._infoRow = row
            Me._rowAction = action
        End Sub
        
        Public Function GetInfoRow() As InfoRow
            Return Me._infoRow
        End Function
        
        Public Function GetRowAction() As Global.System.Data.DataRowAction
            Return Me._rowAction
        End Function
        
    End Class
    
    '''<summary>
    '''Provides data for the RowChanged, RowChanging, RowDeleting, and RowDeleted events.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class LogRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _logRow As LogRow
        
        Private _rowAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._logRow = row
            Me._rowAction = action
        End Sub
        
        Public Function GetLogRow() As LogRow
            Return Me._logRow
        End Function
        
        Public Function GetRowAction() As Global.System.Data.DataRowAction
            Return Me._rowAction
        End Function
        
    End Class
    
    '''<summary>
    '''Provides data for the RowChanged, RowChanging, RowDeleting, and RowDeleted events.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class SettingsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _settingsRow As SettingsRow
        
        Private _rowAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._settingsRow = row
            Me._rowAction = action
        End Sub
        
        Public Function GetSettingsRow() As SettingsRow
            Return Me._settingsRow
        End Function
        
        Public Function GetRowAction() As Global.System.Data.DataRowAction
            Return Me._rowAction
        End Function
        
    End Class
    
    '''<summary>
    '''Provides data for the RowChanged, RowChanging, RowDeleting, and RowDeleted events.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class TempLogRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _tempLogRow As TempLogRow
        
        Private _rowAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TempLogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._tempLogRow = row
            Me._rowAction = action
        End Sub
        
        Public Function GetTempLogRow() As TempLogRow
            Return Me._tempLogRow
        End Function
        
        Public Function GetRowAction() As Global.System.Data.DataRowAction
            Return Me._rowAction
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.Reflection.DefaultMemberAttribute("Item"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public NotInheritable Class InfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _descriptionColumn As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _typeColumn As Global.System.Data.DataColumn
        
        Private _statusColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As InfoRowChangeEventHandler
        
        Private _rowChangedHandler As InfoRowChangeEventHandler
        
        Private _rowDeletingHandler As InfoRowChangeEventHandler
        
        Private _rowDeletedHandler As InfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = ResourceStrings.GetString(1040311997)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Function GetIdColumn() As Global.System.Data.DataColumn
            Return Me._idColumn
        End Function
        
        Public Function GetNameColumn() As Global.System.Data.DataColumn
            Return Me._nameColumn
        End Function
        
        Public Function GetAddressColumn() As Global.System.Data.DataColumn
            Return Me._descriptionColumn
        End Function
        
        Public Function GetTelColumn() As Global.System.Data.DataColumn
            Return Me._codeColumn
        End Function
        
        Public Function GetFaxColumn() As Global.System.Data.DataColumn
            Return Me._typeColumn
        End Function
        
        Public Function GetEmailColumn() As Global.System.Data.DataColumn
            Return Me._statusColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As InfoRow
            Return CType(Me.Rows(index),InfoRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangingHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangingHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangedHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangedHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletingHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletingHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletedHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletedHandler(ByVal handler As InfoRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler),InfoRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRow(ByVal row As InfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddInfoRow(ByVal id As System.Guid, ByVal name As String, ByVal description As String, ByVal code As String, ByVal typeValue As String, ByVal status As String) As InfoRow
            Dim rowInfoRow As InfoRow = CType(Me.NewRow,InfoRow)
            Dim columnValuesArray() As Object = New Object() {id, name, description, code, typeValue, status}
            rowInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInfoRow)
            Return rowInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindById(ByVal id As System.Guid) As InfoRow
            Return CType(Me.Rows.Find(New Object() {id}),InfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InfoDataTable = CType(MyBase.Clone,InfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(ResourceStrings.GetString(1040318219))
            Me._nameColumn = MyBase.Columns(ResourceStrings.GetString(1040315198))
            Me._descriptionColumn = MyBase.Columns(ResourceStrings.GetString(1040317349))
            Me._codeColumn = MyBase.Columns(ResourceStrings.GetString(1040317367))
            Me._typeColumn = MyBase.Columns(ResourceStrings.GetString(1040317389))
            Me._statusColumn = MyBase.Columns(ResourceStrings.GetString(1040317379))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn(ResourceStrings.GetString(1040318219), GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._nameColumn = New Global.System.Data.DataColumn(ResourceStrings.GetString(1040315198), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn(ResourceStrings.GetString(1040317349), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._codeColumn = New Global.System.Data.DataColumn(ResourceStrings.GetString(1040317367), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codeColumn)
            Me._typeColumn = New Global.System.Data.DataColumn(ResourceStrings.GetString(1040317389), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._typeColumn)
            Me._statusColumn = New Global.System.Data.DataColumn(ResourceStrings.GetString(1040317379), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._statusColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(ResourceStrings.GetString(1040290821), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._nameColumn.MaxLength = 50
            Me._descriptionColumn.MaxLength = 300
            Me._codeColumn.MaxLength = 50
            Me._typeColumn.MaxLength = 50
            Me._statusColumn.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInfoRow() As InfoRow
            Return CType(Me.NewRow,InfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Dim handler As InfoRowChangeEventHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New InfoRowChangeEvent(CType(e.Row,InfoRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As InfoRowChangeEventHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New InfoRowChangeEvent(CType(e.Row,InfoRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As InfoRowChangeEventHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New InfoRowChangeEvent(CType(e.Row,InfoRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As InfoRowChangeEventHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New InfoRowChangeEvent(CType(e.Row,InfoRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRow(ByVal row As InfoRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
