Partial Public Class MainDataSet
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub BranchesRowChangeEventHandler(ByVal sender As Object, ByVal e As BranchesRowChangeEvent)
    
    Public Delegate Sub InfoRowChangeEventHandler(ByVal sender As Object, ByVal e As InfoRowChangeEvent)
    
    Public Delegate Sub LogRowChangeEventHandler(ByVal sender As Object, ByVal e As LogRowChangeEvent)
    
    Public Delegate Sub StockCardRowChangeEventHandler(ByVal sender As Object, ByVal e As StockCardRowChangeEvent)
    
    Public Delegate Sub SettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SettingsRowChangeEvent)
    
    Public Delegate Sub TempLogRowChangeHandler(ByVal sender As Object, ByVal e As TempLogRowChangeEvent)
    
    Public Delegate Sub UsersRowChangeEventHandler(ByVal sender As Object, ByVal e As UsersRowChangeEvent)
    
    Public Delegate Sub StockAlertRowChangeEventHandler(ByVal sender As Object, ByVal e As StockAlertRowChangeEvent)
    
    Public Delegate Sub ProductsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductsRowChangeEvent)
    
    Public Delegate Sub TransactionsRowChangeEventHandler(ByVal sender As Object, ByVal e As TransactionsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LogRow
        Inherits Global.System.Data.DataRow
        
        Private _logTable As LogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._logTable = CType(Me.Table,LogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._logTable.GetIDColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._logTable.GetIDColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Date() As Date
            Get
                Return CType(Me(Me._logTable.GetDateColumn()),Date)
            End Get
            Set
                Me(Me._logTable.GetDateColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Table_Name() As String
            Get
                Return CType(Me(Me._logTable.GetTable_NameColumn()),String)
            End Get
            Set
                Me(Me._logTable.GetTable_NameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Return CType(Me(Me._logTable.GetActionColumn()),String)
            End Get
            Set
                Me(Me._logTable.GetActionColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Details() As String
            Get
                Try 
                    Return CType(Me(Me._logTable.GetDetailsColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Details' in table 'Log' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._logTable.GetDetailsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Username() As String
            Get
                Return CType(Me(Me._logTable.GetUsernameColumn()),String)
            End Get
            Set
                Me(Me._logTable.GetUsernameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniqueID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me._logTable.GetUniqueIDColumn()),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UniqueID' in table 'Log' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._logTable.GetUniqueIDColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDetailsNull() As Boolean
            Return Me.IsNull(Me._logTable.GetDetailsColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDetailsNull()
            Me(Me._logTable.GetDetailsColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUniqueIDNull() As Boolean
            Return Me.IsNull(Me._logTable.GetUniqueIDColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUniqueIDNull()
            Me(Me._logTable.GetUniqueIDColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductsRow
        Inherits Global.System.Data.DataRow
        
        Private _productsTable As ProductsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._productsTable = CType(Me.Table,ProductsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._productsTable.IdColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._productsTable.IdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_ID() As String
            Get
                Return CType(Me(Me._productsTable.ProductIdColumn()),String)
            End Get
            Set
                Me(Me._productsTable.ProductIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me._productsTable.NameColumn()),String)
            End Get
            Set
                Me(Me._productsTable.NameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me._productsTable.DescriptionColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._productsTable.DescriptionColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reorder_Level() As Integer
            Get
                Return CType(Me(Me._productsTable.ReorderLevelColumn()),Integer)
            End Get
            Set
                Me(Me._productsTable.ReorderLevelColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture() As Byte()
            Get
                Try 
                    Return CType(Me(Me._productsTable.PictureColumn()),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._productsTable.PictureColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me._productsTable.PriceColumn()),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'Products' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._productsTable.PriceColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me._productsTable.DescriptionColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me._productsTable.DescriptionColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureNull() As Boolean
            Return Me.IsNull(Me._productsTable.PictureColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureNull()
            Me(Me._productsTable.PictureColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me._productsTable.PriceColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceNull()
            Me(Me._productsTable.PriceColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SettingsRow
        Inherits Global.System.Data.DataRow
        
        Private _settingsTable As SettingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._settingsTable = CType(Me.Table,SettingsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Settings() As String
            Get
                Return CType(Me(Me._settingsTable.KeyColumn()),String)
            End Get
            Set
                Me(Me._settingsTable.KeyColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Try 
                    Return CType(Me(Me._settingsTable.ValueColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._settingsTable.ValueColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me._settingsTable.ValueColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me._settingsTable.ValueColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Stock_AlertRow
        Inherits Global.System.Data.DataRow
        
        Private _stockAlertTable As Stock_AlertDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._stockAlertTable = CType(Me.Table,Stock_AlertDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._stockAlertTable.IdColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._stockAlertTable.IdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_ID() As String
            Get
                Return CType(Me(Me._stockAlertTable.ProductIdColumn()),String)
            End Get
            Set
                Me(Me._stockAlertTable.ProductIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Branch_ID() As String
            Get
                Return CType(Me(Me._stockAlertTable.BranchIdColumn()),String)
            End Get
            Set
                Me(Me._stockAlertTable.BranchIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Branch_Name() As String
            Get
                Return CType(Me(Me._stockAlertTable.BranchNameColumn()),String)
            End Get
            Set
                Me(Me._stockAlertTable.BranchNameColumn()) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Stock_CardRow
        Inherits Global.System.Data.DataRow
        
        Private _stockCardTable As Stock_CardDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._stockCardTable = CType(Me.Table,Stock_CardDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._stockCardTable.IdColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._stockCardTable.IdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_ID() As String
            Get
                Return CType(Me(Me._stockCardTable.ProductIdColumn()),String)
            End Get
            Set
                Me(Me._stockCardTable.ProductIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name() As String
            Get
                Return CType(Me(Me._stockCardTable.ProductNameColumn()),String)
            End Get
            Set
                Me(Me._stockCardTable.ProductNameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Branch_ID() As String
            Get
                Return CType(Me(Me._stockCardTable.BranchIdColumn()),String)
            End Get
            Set
                Me(Me._stockCardTable.BranchIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As Integer
            Get
                Return CType(Me(Me._stockCardTable.UnitsColumn()),Integer)
            End Get
            Set
                Me(Me._stockCardTable.UnitsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Re_Order() As Integer
            Get
                Try 
                    Return CType(Me(Me._stockCardTable.ReOrderColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Re_Order' in table 'Stock_Card' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._stockCardTable.ReOrderColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Branch_Name() As String
            Get
                Try 
                    Return CType(Me(Me._stockCardTable.BranchNameColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Branch_Name' in table 'Stock_Card' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._stockCardTable.BranchNameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRe_OrderNull() As Boolean
            Return Me.IsNull(Me._stockCardTable.ReOrderColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRe_OrderNull()
            Me(Me._stockCardTable.ReOrderColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBranch_NameNull() As Boolean
            Return Me.IsNull(Me._stockCardTable.BranchNameColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBranch_NameNull()
            Me(Me._stockCardTable.BranchNameColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TempLogRow
        Inherits Global.System.Data.DataRow
        
        Private _tempLogTable As TempLogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._tempLogTable = CType(Me.Table,TempLogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._tempLogTable.GetIdColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._tempLogTable.GetIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Date() As Date
            Get
                Return CType(Me(Me._tempLogTable.GetTimestampColumn()),Date)
            End Get
            Set
                Me(Me._tempLogTable.GetTimestampColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Table_Name() As String
            Get
                Return CType(Me(Me._tempLogTable.GetCodeColumn()),String)
            End Get
            Set
                Me(Me._tempLogTable.GetCodeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Return CType(Me(Me._tempLogTable.GetTypeColumn()),String)
            End Get
            Set
                Me(Me._tempLogTable.GetTypeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Details() As String
            Get
                Try 
                    Return CType(Me(Me._tempLogTable.GetMessageColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Details' in table 'TempLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tempLogTable.GetMessageColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property username() As String
            Get
                Return CType(Me(Me._tempLogTable.GetSourceColumn()),String)
            End Get
            Set
                Me(Me._tempLogTable.GetSourceColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniqueID() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me._tempLogTable.GetUserIdColumn()),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UniqueID' in table 'TempLog' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._tempLogTable.GetUserIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDetailsNull() As Boolean
            Return Me.IsNull(Me._tempLogTable.GetMessageColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDetailsNull()
            Me(Me._tempLogTable.GetMessageColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUniqueIDNull() As Boolean
            Return Me.IsNull(Me._tempLogTable.GetUserIdColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUniqueIDNull()
            Me(Me._tempLogTable.GetUserIdColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TransactionsRow
        Inherits Global.System.Data.DataRow
        
        Private _transactionsTable As TransactionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._transactionsTable = CType(Me.Table,TransactionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._transactionsTable.GetIdColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._transactionsTable.GetIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Date() As Date
            Get
                Return CType(Me(Me._transactionsTable.GetDateColumn()),Date)
            End Get
            Set
                Me(Me._transactionsTable.GetDateColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_ID() As String
            Get
                Return CType(Me(Me._transactionsTable.GetProduct_IDColumn()),String)
            End Get
            Set
                Me(Me._transactionsTable.GetProduct_IDColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Name() As String
            Get
                Return CType(Me(Me._transactionsTable.GetProduct_NameColumn()),String)
            End Get
            Set
                Me(Me._transactionsTable.GetProduct_NameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product_Description() As String
            Get
                Return CType(Me(Me._transactionsTable.GetProduct_DescriptionColumn()),String)
            End Get
            Set
                Me(Me._transactionsTable.GetProduct_DescriptionColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transaction_Type() As String
            Get
                Return CType(Me(Me._transactionsTable.GetTransaction_TypeColumn()),String)
            End Get
            Set
                Me(Me._transactionsTable.GetTransaction_TypeColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As Integer
            Get
                Return CType(Me(Me._transactionsTable.GetUnitsColumn()),Integer)
            End Get
            Set
                Me(Me._transactionsTable.GetUnitsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Origin_ID() As String
            Get
                Try 
                    Return CType(Me(Me._transactionsTable.GetOrigin_IDColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Origin_ID' in table 'Transactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._transactionsTable.GetOrigin_IDColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Destination_ID() As String
            Get
                Return CType(Me(Me._transactionsTable.GetDestination_IDColumn()),String)
            End Get
            Set
                Me(Me._transactionsTable.GetDestination_IDColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me._transactionsTable.GetPriceColumn()),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'Transactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._transactionsTable.GetPriceColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sale_Value() As Decimal
            Get
                Try 
                    Return CType(Me(Me._transactionsTable.GetSale_ValueColumn()),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sale_Value' in table 'Transactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me._transactionsTable.GetSale_ValueColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrigin_IDNull() As Boolean
            Return Me.IsNull(Me._transactionsTable.GetOrigin_IDColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrigin_IDNull()
            Me(Me._transactionsTable.GetOrigin_IDColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me._transactionsTable.GetPriceColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceNull()
            Me(Me._transactionsTable.GetPriceColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSale_ValueNull() As Boolean
            Return Me.IsNull(Me._transactionsTable.GetSale_ValueColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSale_ValueNull()
            Me(Me._transactionsTable.GetSale_ValueColumn()) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsersRow
        Inherits Global.System.Data.DataRow
        
        Private _usersTable As UsersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._usersTable = CType(Me.Table,UsersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Global.System.Guid
            Get
                Dim value As Object = Me(Me._usersTable.GetIdColumn())
                If (value Is Nothing) Then
                    Return CType(Nothing,Global.System.Guid)
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me._usersTable.GetIdColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                Return CType(Me(Me._usersTable.GetUserNameColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetUserNameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Password() As String
            Get
                Return CType(Me(Me._usersTable.GetPasswordColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetPasswordColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Admin() As String
            Get
                Return CType(Me(Me._usersTable.GetAdminColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetAdminColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Full_Name() As String
            Get
                Return CType(Me(Me._usersTable.GetFull_NameColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetFull_NameColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Purchases() As String
            Get
                Return CType(Me(Me._usersTable.GetPurchasesColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetPurchasesColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sales() As String
            Get
                Return CType(Me(Me._usersTable.GetSalesColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetSalesColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transfers() As String
            Get
                Return CType(Me(Me._usersTable.GetTransfersColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetTransfersColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Export() As String
            Get
                Return CType(Me(Me._usersTable.GetExportColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetExportColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Import() As String
            Get
                Return CType(Me(Me._usersTable.GetImportColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetImportColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Backups() As String
            Get
                Return CType(Me(Me._usersTable.GetBackupsColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetBackupsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Restores() As String
            Get
                Return CType(Me(Me._usersTable.GetRestoresColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetRestoresColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Deletes() As String
            Get
                Return CType(Me(Me._usersTable.GetDeletesColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetDeletesColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Adds() As String
            Get
                Return CType(Me(Me._usersTable.GetAddsColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetAddsColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Edits() As String
            Get
                Return CType(Me(Me._usersTable.GetEditsColumn()),String)
            End Get
            Set
                Me(Me._usersTable.GetEditsColumn()) = value
            End Set
        End Property
    End Class
    
End Class
