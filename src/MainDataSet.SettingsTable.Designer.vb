Option Strict Off
Option Explicit On

Partial Public NotInheritable Class MainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public NotInheritable Class LogDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Supplies the XML schema type for this table when it is serialized through XmlSerializer.
        ''' As a side effect, it registers the dataset schema in the given set. The returned type is
        ''' the same whether or not the schema was added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset is built on each call only to read its namespace and its
            ' serializable schema.
            Dim ds As MainDataSet = New MainDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResources.GetString(1040290849)
            ' The first wildcard may appear zero or more times. Decimal.MaxValue stands for an
            ' unbounded maximum.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates wildcard content only where a matching declaration is
            ' known, and accepts the rest unchecked.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResources.GetString(1040290904)
            ' The second wildcard must appear at least once. MaxOccurs is left at its default, so
            ' it appears at most once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResources.GetString(1040291208)
            ' The namespace attribute is fixed to the dataset's, so every table of this dataset
            ' reports the same value here.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResources.GetString(1040291224)
            ' This fixed value is the only part of the built type that differs between the tables'
            ' schema methods.
            attribute2.FixedValue = StringResources.GetString(1040291169)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added to the set only when no schema already registered under
            ' the same target namespace serializes to the same bytes. Otherwise the set could end
            ' up holding the dataset schema twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating the reused buffer keeps bytes from an earlier, longer
                        ' candidate out of this comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A candidate is compared byte by byte only when its serialized length
                        ' equals that of the dataset schema.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' Returning here skips the Add below, because a matching schema is
                                ' already in the set.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path, including the early
                    ' return from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is not yet in the set or when no registered schema
            ' matched.
            xs.Add(dsSchema)
            Return type
        End Function
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class UsersRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _usersRow As UsersRow
        
        Private _action As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action exactly as given, without checking either for Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As UsersRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._usersRow = row
            Me._action = action
        End Sub
        
        ''' <summary>
        ''' Returns the row passed to the constructor, so handlers see the same instance the table
        ''' raised the event for.
        ''' </summary>
        Public Function GetRow() As UsersRow
            Return Me._usersRow
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public NotInheritable Class StockAlertRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _stockAlertRow As Stock_AlertRow
        
        Private _action As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action exactly as given, without checking either for Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Stock_AlertRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._stockAlertRow = row
            Me._action = action
        End Sub
        
        Public Function GetRow() As Stock_AlertRow
            Return Me._stockAlertRow
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.Reflection.DefaultMemberAttribute("Item")>  _
    Public NotInheritable Class SettingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _keyColumn As Global.System.Data.DataColumn
        
        Private _valueColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As SettingsRowChangeEventHandler
        
        Private _rowChangedHandler As SettingsRowChangeEventHandler
        
        Private _rowDeletingHandler As SettingsRowChangeEventHandler
        
        Private _rowDeletedHandler As SettingsRowChangeEventHandler
        
        ''' <summary>
        ''' The table name and the key column name are read from the same resource string. BeginInit
        ''' and EndInit bracket the column and constraint setup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResources.GetString(1040307964)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The source table must belong to a DataSet, because each comparison reads its DataSet's
        ''' settings. Case sensitivity, locale and namespace are copied only where they differ from
        ''' the dataset's, so values inherited from the dataset stay inherited. No columns are
        ''' created here, so the column fields stay empty until InitVars runs.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base constructor restores the columns from the serialized data. InitVars then binds
        ''' the typed column fields to those columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Function KeyColumn() As Global.System.Data.DataColumn
            Return Me._keyColumn
        End Function
        
        Public Function ValueColumn() As Global.System.Data.DataColumn
            Return Me._valueColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        ''' <summary>
        ''' Valid indexes run from 0 to RowCount minus 1. Rows marked Deleted stay in the collection
        ''' until changes are accepted, so they are counted and returned too.
        ''' </summary>
        Public Function GetRowAt(ByVal index As Integer) As SettingsRow
            Return CType(Me.Rows(index),SettingsRow)
        End Function
        
        ''' <summary>
        ''' The Synchronized attribute locks on this table instance, so concurrent adds and removes
        ''' cannot lose a handler. Combine keeps existing handlers and appends the new one.
        ''' Registering the same handler twice makes it run twice.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChanging(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChanging(ByVal handler As SettingsRowChangeEventHandler)
            ' Removing a handler that was never added leaves the list unchanged. Removing the last
            ' one sets the field back to Nothing.
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChanged(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChanged(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeleting(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeleting(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeleted(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeleted(ByVal handler As SettingsRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler),SettingsRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRow(ByVal row As SettingsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are assigned by position, so their order must match the column order set in
        ''' InitClass: key, then value. A key longer than 50 characters throws on assignment. A key
        ''' already in the table makes Rows.Add throw a ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRow(ByVal key As String, ByVal value As String) As SettingsRow
            Dim rowSettingsRow As SettingsRow = CType(Me.NewRow,SettingsRow)
            Dim columnValuesArray() As Object = New Object() {key, value}
            rowSettingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSettingsRow)
            Return rowSettingsRow
        End Function
        
        ''' <summary>
        ''' The lookup goes through the primary key set in InitClass. It returns Nothing when no row
        ''' has that key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByKey(ByVal key As String) As SettingsRow
            Return CType(Me.Rows.Find(New Object() {key}),SettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Rebinding makes the clone's column fields point at its own columns rather than at the
        ''' source table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SettingsDataTable = CType(MyBase.Clone,SettingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this whenever it needs a new empty table of this exact type, for
        ''' example during Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SettingsDataTable
        End Function
        
        ''' <summary>
        ''' Columns are looked up by name, so these names must match the ones used in InitClass. A
        ''' name with no matching column leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._keyColumn = MyBase.Columns(StringResources.GetString(1040307964))
            Me._valueColumn = MyBase.Columns(StringResources.GetString(1040317329))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._keyColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040307964), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._keyColumn)
            Me._valueColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040317329), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._valueColumn)
            ' Passing true makes this constraint the table's primary key, which FindByKey depends
            ' on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.GetString(1040290821), New Global.System.Data.DataColumn() {Me._keyColumn}, true))
            Me._keyColumn.AllowDBNull = false
            ' The key column already carries the constraint above, so setting Unique does not add
            ' a second one.
            Me._keyColumn.Unique = true
            ' Strings longer than 50 characters are rejected when assigned. The value column
            ' accepts null, while the key column does not.
            Me._keyColumn.MaxLength = 50
            Me._valueColumn.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSettingsRow() As SettingsRow
            Return CType(Me.NewRow,SettingsRow)
        End Function
        
        ''' <summary>
        ''' Every row this table creates is a SettingsRow, which is what keeps the casts in the
        ''' event methods valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SettingsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so the DataTable's own RowChanged subscribers run before
            ' the typed handlers.
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                ' Copying the field to a local keeps a handler removed on another thread, between
                ' the check and the call, from turning the call into a null reference.
                Dim handler As SettingsRowChangeEventHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so the DataTable's own RowChanging subscribers run before
            ' the typed handlers. An exception from either cancels the change.
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As SettingsRowChangeEventHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As SettingsRowChangeEventHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row is still readable during this event. By OnRowDeleted its current values can
            ' no longer be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As SettingsRowChangeEventHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New SettingsRowChangeEvent(CType(e.Row,SettingsRow), e.Action))
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row at once instead of marking it Deleted, so no pending delete is
        ''' left for a later data adapter update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRow(ByVal row As SettingsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' This is the same schema hook as the log table's. Only the fixed value of the second
        ''' attribute differs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MainDataSet = New MainDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResources.GetString(1040290849)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResources.GetString(1040290904)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResources.GetString(1040291208)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResources.GetString(1040291224)
            attribute2.FixedValue = StringResources.GetString(1040291468)
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.Reflection.DefaultMemberAttribute("Item")>  _
    Partial Public NotInheritable Class Stock_CardDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _identifierColumn As Global.System.Data.DataColumn
        
        Private _firstLabelColumn As Global.System.Data.DataColumn
        
        Private _secondLabelColumn As Global.System.Data.DataColumn
        
        Private _thirdLabelColumn As Global.System.Data.DataColumn
        
        Private _firstCountColumn As Global.System.Data.DataColumn
        
        Private _secondCountColumn As Global.System.Data.DataColumn
        
        Private _noteColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As StockCardRowChangeEventHandler
        
        Private _rowChangedHandler As StockCardRowChangeEventHandler
        
        Private _rowDeletingHandler As StockCardRowChangeEventHandler
        
        Private _rowDeletedHandler As StockCardRowChangeEventHandler
        
        ''' <summary>
        ''' BeginInit and EndInit bracket the column and constraint setup, so the constraints are
        ''' checked as a whole once setup ends.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResources.GetString(1040312030)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The source table must belong to a DataSet. Settings are copied only where they differ
        ''' from the dataset's, and the column fields stay empty until InitVars runs.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base constructor restores the columns, and InitVars binds the typed fields to them
        ''' by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Function IdColumn() As Global.System.Data.DataColumn
            Return Me._identifierColumn
        End Function
        
        Public Function ProductIdColumn() As Global.System.Data.DataColumn
            Return Me._firstLabelColumn
        End Function
        
        Public Function ProductNameColumn() As Global.System.Data.DataColumn
            Return Me._secondLabelColumn
        End Function
        
        Public Function BranchIdColumn() As Global.System.Data.DataColumn
            Return Me._thirdLabelColumn
        End Function
        
        Public Function UnitsColumn() As Global.System.Data.DataColumn
            Return Me._firstCountColumn
        End Function
        
        Public Function ReOrderColumn() As Global.System.Data.DataColumn
            Return Me._secondCountColumn
        End Function
        
        Public Function BranchNameColumn() As Global.System.Data.DataColumn
            Return Me._noteColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        ''' <summary>
        ''' Valid indexes run from 0 to RowCount minus 1. Rows marked Deleted but not yet accepted
        ''' are included.
        ''' </summary>
        Public Function GetRowAt(ByVal index As Integer) As Stock_CardRow
            Return CType(Me.Rows(index),Stock_CardRow)
        End Function
        
        ''' <summary>
        ''' The Synchronized attribute locks on this table instance, so concurrent adds and removes
        ''' cannot lose a handler.
        ''' </summary>
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChanging(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChanging(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChanged(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChanged(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeleting(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeleting(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeleted(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeleted(ByVal handler As StockCardRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler),StockCardRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRow(ByVal row As Stock_CardRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values go in by position: identifier, the three labels, the two counts, then the note.
        ''' The second count is a nullable column, but this overload always gives it a number. To
        ''' leave it empty, use NewStockCardRow instead. A label or note longer than 50 characters
        ''' throws on assignment, and a repeated identifier makes Rows.Add throw a
        ''' ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRow(ByVal identifier As System.Guid, ByVal firstLabel As String, ByVal secondLabel As String, ByVal thirdLabel As String, ByVal firstCount As Integer, ByVal secondCount As Integer, ByVal note As String) As Stock_CardRow
            Dim rowStock_CardRow As Stock_CardRow = CType(Me.NewRow,Stock_CardRow)
            Dim columnValuesArray() As Object = New Object() {identifier, firstLabel, secondLabel, thirdLabel, firstCount, secondCount, note}
            rowStock_CardRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStock_CardRow)
            Return rowStock_CardRow
        End Function
        
        ''' <summary>
        ''' The lookup goes through the primary key on the identifier column. It returns Nothing
        ''' when no row has that identifier.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindById(ByVal identifier As System.Guid) As Stock_CardRow
            Return CType(Me.Rows.Find(New Object() {identifier}),Stock_CardRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' Rebinding makes the clone's column fields point at its own columns rather than at the
        ''' source table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Stock_CardDataTable = CType(MyBase.Clone,Stock_CardDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Stock_CardDataTable
        End Function
        
        ''' <summary>
        ''' Columns are looked up by name, so these names must match the ones used in InitClass. A
        ''' name with no matching column leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._identifierColumn = MyBase.Columns(StringResources.GetString(1040318219))
            Me._firstLabelColumn = MyBase.Columns(StringResources.GetString(1040318208))
            Me._secondLabelColumn = MyBase.Columns(StringResources.GetString(1040311437))
            Me._thirdLabelColumn = MyBase.Columns(StringResources.GetString(1040316930))
            Me._firstCountColumn = MyBase.Columns(StringResources.GetString(1040317305))
            Me._secondCountColumn = MyBase.Columns(StringResources.GetString(1040291476))
            Me._noteColumn = MyBase.Columns(StringResources.GetString(1040291495))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._identifierColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318219), GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._identifierColumn)
            Me._firstLabelColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318208), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._firstLabelColumn)
            Me._secondLabelColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040311437), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._secondLabelColumn)
            Me._thirdLabelColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040316930), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._thirdLabelColumn)
            Me._firstCountColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040317305), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._firstCountColumn)
            Me._secondCountColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040291476), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._secondCountColumn)
            Me._noteColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040291495), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._noteColumn)
            ' Passing true makes the identifier column the primary key, which FindById depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.GetString(1040290821), New Global.System.Data.DataColumn() {Me._identifierColumn}, true))
            Me._identifierColumn.AllowDBNull = false
            Me._identifierColumn.Unique = true
            ' The three label columns are required and limited to 50 characters each.
            Me._firstLabelColumn.AllowDBNull = false
            Me._firstLabelColumn.MaxLength = 50
            Me._secondLabelColumn.AllowDBNull = false
            Me._secondLabelColumn.MaxLength = 50
            Me._thirdLabelColumn.AllowDBNull = false
            Me._thirdLabelColumn.MaxLength = 50
            ' Only the first count is required. The second count and the note may be null, and the
            ' note is still limited to 50 characters.
            Me._firstCountColumn.AllowDBNull = false
            Me._noteColumn.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewStockCardRow() As Stock_CardRow
            Return CType(Me.NewRow,Stock_CardRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates is a Stock_CardRow, which keeps the casts in the event
            ' methods valid.
            Return New Stock_CardRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Stock_CardRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so the DataTable's own subscribers run before the typed
            ' handlers.
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                ' Copying the field to a local keeps a handler removed on another thread, between
                ' the check and the call, from causing a null reference.
                Dim handler As StockCardRowChangeEventHandler = Me._rowChangedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New StockCardRowChangeEvent(CType(e.Row,Stock_CardRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a RowChanging handler cancels the pending change.
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Dim handler As StockCardRowChangeEventHandler = Me._rowChangingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New StockCardRowChangeEvent(CType(e.Row,Stock_CardRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Dim handler As StockCardRowChangeEventHandler = Me._rowDeletedHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New StockCardRowChangeEvent(CType(e.Row,Stock_CardRow), e.Action))
                End If
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row is still readable during this event. By OnRowDeleted its current values can
            ' no longer be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Dim handler As StockCardRowChangeEventHandler = Me._rowDeletingHandler
                If (Not (handler) Is Nothing) Then
                    handler.Invoke(Me, New StockCardRowChangeEvent(CType(e.Row,Stock_CardRow), e.Action))
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row at once instead of marking it Deleted, so no pending delete is
        ''' left for a later data adapter update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRow(ByVal row As Stock_CardRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
