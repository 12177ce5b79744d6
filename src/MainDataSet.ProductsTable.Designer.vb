Option Strict Off
Option Explicit On

Partial Public NotInheritable Class MainDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public NotInheritable Class UsersDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318219), GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._loginColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040316860), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._loginColumn)
            Me._passwordColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040316479), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._passwordColumn)
            Me._emailColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040316879), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._emailColumn)
            Me._fullNameColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040316867), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._fullNameColumn)
            Me._addressColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040303165), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._addressColumn)
            Me._cityColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040303199), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._cityColumn)
            Me._code3Column = New Global.System.Data.DataColumn(StringResources.GetString(1040303205), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code3Column)
            Me._code4Column = New Global.System.Data.DataColumn(StringResources.GetString(1040303495), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code4Column)
            Me._code5Column = New Global.System.Data.DataColumn(StringResources.GetString(1040303530), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code5Column)
            Me._code6Column = New Global.System.Data.DataColumn(StringResources.GetString(1040316883), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code6Column)
            Me._code7Column = New Global.System.Data.DataColumn(StringResources.GetString(1040316901), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code7Column)
            Me._code8Column = New Global.System.Data.DataColumn(StringResources.GetString(1040316916), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code8Column)
            Me._code9Column = New Global.System.Data.DataColumn(StringResources.GetString(1040316678), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code9Column)
            Me._code10Column = New Global.System.Data.DataColumn(StringResources.GetString(1040316701), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._code10Column)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.GetString(1040290821), New Global.System.Data.DataColumn() {Me._idColumn}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.GetString(1040290835), New Global.System.Data.DataColumn() {Me._loginColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._loginColumn.AllowDBNull = false
            Me._loginColumn.Unique = true
            Me._loginColumn.MaxLength = 50
            Me._passwordColumn.AllowDBNull = false
            Me._passwordColumn.MaxLength = 50
            Me._emailColumn.AllowDBNull = false
            Me._emailColumn.MaxLength = 5
            Me._fullNameColumn.AllowDBNull = false
            Me._fullNameColumn.MaxLength = 50
            Me._addressColumn.AllowDBNull = false
            Me._addressColumn.MaxLength = 6
            Me._cityColumn.AllowDBNull = false
            Me._cityColumn.MaxLength = 6
            Me._code3Column.AllowDBNull = false
            Me._code3Column.MaxLength = 6
            Me._code4Column.AllowDBNull = false
            Me._code4Column.MaxLength = 6
            Me._code5Column.AllowDBNull = false
            Me._code5Column.MaxLength = 6
            Me._code6Column.AllowDBNull = false
            Me._code6Column.MaxLength = 6
            Me._code7Column.AllowDBNull = false
            Me._code7Column.MaxLength = 6
            Me._code8Column.AllowDBNull = false
            Me._code8Column.MaxLength = 6
            Me._code9Column.AllowDBNull = false
            Me._code9Column.MaxLength = 6
            Me._code10Column.AllowDBNull = false
            Me._code10Column.MaxLength = 6
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUsersRow() As UsersRow
            Return CType(Me.NewRow,UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal e As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsersRow(e)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._userRowChangedHandler) Is Nothing) Then
                Me._userRowChangedHandler.Invoke(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._userRowChangingHandler) Is Nothing) Then
                Me._userRowChangingHandler.Invoke(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._userRowDeletedHandler) Is Nothing) Then
                Me._userRowDeletedHandler.Invoke(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._userRowDeletingHandler) Is Nothing) Then
                Me._userRowDeletingHandler.Invoke(Me, New UsersRowChangeEvent(CType(e.Row,UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUsersRow(ByVal e As UsersRow)
            Me.Rows.Remove(e)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal e As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim cs As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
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
            cs.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResources.GetString(1040291224)
            attribute2.FixedValue = StringResources.GetString(1040291573)
            cs.Attributes.Add(attribute2)
            cs.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If e.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = e.Schemas(dsSchema.TargetNamespace).GetEnumerator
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
                                Return cs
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
            e.Add(dsSchema)
            Return cs
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public NotInheritable Class ProductsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _productIdColumn As Global.System.Data.DataColumn
        
        Private _productNameColumn As Global.System.Data.DataColumn
        
        Private _categoryColumn As Global.System.Data.DataColumn
        
        Private _descriptionColumn As Global.System.Data.DataColumn
        
        Private _quantityColumn As Global.System.Data.DataColumn
        
        Private _imageColumn As Global.System.Data.DataColumn
        
        Private _priceColumn As Global.System.Data.DataColumn
        
        Private _productsRowChanging As ProductsRowChangeEventHandler
        
        Private _productsRowChanged As ProductsRowChangeEventHandler
        
        Private _productsRowDeleting As ProductsRowChangeEventHandler
        
        Private _productsRowDeleted As ProductsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResources.GetString(1040305621)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal e As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = e.TableName
            If (e.CaseSensitive <> e.DataSet.CaseSensitive) Then
                Me.CaseSensitive = e.CaseSensitive
            End If
            If (e.Locale.ToString <> e.DataSet.Locale.ToString) Then
                Me.Locale = e.Locale
            End If
            If (e.Namespace <> e.DataSet.Namespace) Then
                Me.Namespace = e.Namespace
            End If
            Me.Prefix = e.Prefix
            Me.MinimumCapacity = e.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub New(ByVal e As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(e, context)
            Me.InitVars
        End Sub
        
        Public Function IdColumn() As Global.System.Data.DataColumn
            Return Me._productIdColumn
        End Function
        
        Public Function ProductIdColumn() As Global.System.Data.DataColumn
            Return Me._productNameColumn
        End Function
        
        Public Function NameColumn() As Global.System.Data.DataColumn
            Return Me._categoryColumn
        End Function
        
        Public Function DescriptionColumn() As Global.System.Data.DataColumn
            Return Me._descriptionColumn
        End Function
        
        Public Function ReorderLevelColumn() As Global.System.Data.DataColumn
            Return Me._quantityColumn
        End Function
        
        Public Function PictureColumn() As Global.System.Data.DataColumn
            Return Me._imageColumn
        End Function
        
        Public Function PriceColumn() As Global.System.Data.DataColumn
            Return Me._priceColumn
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetProductsRow(ByVal index As Integer) As ProductsRow
            Return CType(Me.Rows(index),ProductsRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddProductsRowChanging(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowChanging = CType(Global.System.Delegate.Combine(Me._productsRowChanging, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductsRowChanging(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowChanging = CType(Global.System.Delegate.Remove(Me._productsRowChanging, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddProductsRowChanged(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowChanged = CType(Global.System.Delegate.Combine(Me._productsRowChanged, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductsRowChanged(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowChanged = CType(Global.System.Delegate.Remove(Me._productsRowChanged, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddProductsRowDeleting(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowDeleting = CType(Global.System.Delegate.Combine(Me._productsRowDeleting, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductsRowDeleting(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowDeleting = CType(Global.System.Delegate.Remove(Me._productsRowDeleting, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddProductsRowDeleted(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowDeleted = CType(Global.System.Delegate.Combine(Me._productsRowDeleted, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductsRowDeleted(ByVal e As ProductsRowChangeEventHandler)
            Me._productsRowDeleted = CType(Global.System.Delegate.Remove(Me._productsRowDeleted, e),ProductsRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddProductsRow(ByVal e As ProductsRow)
            Me.Rows.Add(e)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddProductsRow(ByVal key As Global.System.Guid, ByVal name As String, ByVal max_s As String, ByVal min_s As String, ByVal Stock As Integer, ByVal img As Byte(), ByVal pricr As Decimal) As ProductsRow
            Dim rowProductsRow As ProductsRow = CType(Me.NewRow,ProductsRow)
            Dim columnValuesArray() As Object = New Object() {key, name, max_s, min_s, Stock, img, pricr}
            rowProductsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProductsRow)
            Return rowProductsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByProductName(ByVal Name As String) As ProductsRow
            Return CType(Me.Rows.Find(New Object() {Name}),ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProductsDataTable = CType(MyBase.Clone,ProductsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProductsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._productIdColumn = MyBase.Columns(StringResources.GetString(1040318219))
            Me._productNameColumn = MyBase.Columns(StringResources.GetString(1040318208))
            Me._categoryColumn = MyBase.Columns(StringResources.GetString(1040315198))
            Me._descriptionColumn = MyBase.Columns(StringResources.GetString(1040318225))
            Me._quantityColumn = MyBase.Columns(StringResources.GetString(1040318271))
            Me._imageColumn = MyBase.Columns(StringResources.GetString(1040318303))
            Me._priceColumn = MyBase.Columns(StringResources.GetString(1040318283))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._productIdColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318219), GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._productIdColumn)
            Me._productNameColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318208), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._productNameColumn)
            Me._categoryColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040315198), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._categoryColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318225), GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._quantityColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318271), GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._quantityColumn)
            Me._imageColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318303), GetType(Global.System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._imageColumn)
            Me._priceColumn = New Global.System.Data.DataColumn(StringResources.GetString(1040318283), GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._priceColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.GetString(1040290821), New Global.System.Data.DataColumn() {Me._productIdColumn}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.GetString(1040290835), New Global.System.Data.DataColumn() {Me._productNameColumn}, true))
            Me._productIdColumn.AllowDBNull = false
            Me._productIdColumn.Unique = true
            Me._productNameColumn.AllowDBNull = false
            Me._productNameColumn.Unique = true
            Me._productNameColumn.MaxLength = 50
            Me._categoryColumn.AllowDBNull = false
            Me._categoryColumn.MaxLength = 50
            Me._descriptionColumn.MaxLength = 250
            Me._quantityColumn.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProductsRow() As ProductsRow
            Return CType(Me.NewRow,ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal e As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProductsRow(e)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._productsRowChanged) Is Nothing) Then
                Me._productsRowChanged.Invoke(Me, New ProductsRowChangeEvent(CType(e.Row,ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._productsRowChanging) Is Nothing) Then
                Me._productsRowChanging.Invoke(Me, New ProductsRowChangeEvent(CType(e.Row,ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._productsRowDeleted) Is Nothing) Then
                Me._productsRowDeleted.Invoke(Me, New ProductsRowChangeEvent(CType(e.Row,ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._productsRowDeleting) Is Nothing) Then
                Me._productsRowDeleting.Invoke(Me, New ProductsRowChangeEvent(CType(e.Row,ProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductsRow(ByVal e As ProductsRow)
            Me.Rows.Remove(e)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal e As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim cs As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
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
            cs.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResources.GetString(1040291224)
            attribute2.FixedValue = StringResources.GetString(1040291365)
            cs.Attributes.Add(attribute2)
            cs.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If e.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = e.Schemas(dsSchema.TargetNamespace).GetEnumerator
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
                                Return cs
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
            e.Add(dsSchema)
            Return cs
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class Stock_AlertDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _nameColumn As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _descriptionColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As StockAlertRowChangeEventHandler
        
        Private _rowChangedHandler As StockAlertRowChangeEventHandler
        
        Private _rowDeletingHandler As StockAlertRowChangeEventHandler
        
        Private _rowDeletedHandler As StockAlertRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResources.GetString(1040311984)
            Me.BeginInit
            Me.InitializeColumns
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal e As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = e.TableName
            If (e.CaseSensitive <> e.DataSet.CaseSensitive) Then
                Me.CaseSensitive = e.CaseSensitive
            End If
            If (e.Locale.ToString <> e.DataSet.Locale.ToString) Then
                Me.Locale = e.Locale
            End If
            If (e.Namespace <> e.DataSet.Namespace) Then
                Me.Namespace = e.Namespace
            End If
            Me.Prefix = e.Prefix
            Me.MinimumCapacity = e.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub New(ByVal e As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(e, context)
            Me.InitVars
        End Sub
        
        Public Function IdColumn() As Global.System.Data.DataColumn
            Return Me._idColumn
        End Function
        
        Public Function ProductIdColumn() As Global.System.Data.DataColumn
            Return Me._nameColumn
        End Function
        
        Public Function BranchIdColumn() As Global.System.Data.DataColumn
            Return Me._codeColumn
        End Function
        
        Public Function BranchNameColumn() As Global.System.Data.DataColumn
            Return Me._descriptionColumn
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetStock_AlertRow(ByVal index As Integer) As Stock_AlertRow
            Return CType(Me.Rows(index),Stock_AlertRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddStockAlertRowChanging(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockAlertRowChanging(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddStockAlertRowChanged(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockAlertRowChanged(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddStockAlertRowDeleting(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockAlertRowDeleting(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddStockAlertRowDeleted(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveStockAlertRowDeleted(ByVal e As StockAlertRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, e),StockAlertRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddStock_AlertRow(ByVal e As Stock_AlertRow)
            Me.Rows.Add(e)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function AddStock_AlertRow(ByVal Id As Global.System.Guid, ByVal Prod_Name As String, ByVal max As String, ByVal min As String) As Stock_AlertRow
            Dim rowStock_AlertRow As Stock_AlertRow = CType(Me.NewRow,Stock_AlertRow)
            Dim columnValuesArray() As Object = New Object() {Id, Prod_Name, max, min}
            rowStock_AlertRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowStock_AlertRow)
            Return rowStock_AlertRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByStockAlertId(ByVal Id As Global.System.Guid) As Stock_AlertRow
            Return CType(Me.Rows.Find(New Object() {Id}),Stock_AlertRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Stock_AlertDataTable = CType(MyBase.Clone,Stock_AlertDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Stock_AlertDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(StringResources.GetString(1040318219))
            Me._nameColumn = MyBase.Columns(StringResources.GetString(1040318208))
            Me._codeColumn = MyBase.Columns(StringResources.GetString(1040316930))
            Me._descriptionColumn = MyBase.Columns(StringResources.GetString(1040291495))
        End Sub
        
    End Class
    
End Class
