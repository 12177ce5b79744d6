' Stand-in for SQL Server Compact (System.Data.SqlServerCe.SqlCeParameter and SqlCeParameterCollection), which can't be had here; only the members the program calls.
Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeParameter
        Inherits DbParameter

        Private _parameterName As String = String.Empty
        Private _sqlDbType As SqlDbType = SqlDbType.NVarChar
        Private _dbType As DbType = DbType.String
        Private _hasType As Boolean
        Private _size As Integer
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _isNullable As Boolean
        Private _precision As Byte
        Private _scale As Byte
        Private _sourceColumn As String = String.Empty
        Private _sourceColumnNullMapping As Boolean
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current
        Private _value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType)
            _parameterName = parameterName
            Me.SqlDbType = dbType
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType)
            _size = size
            _direction = direction
            _isNullable = isNullable
            _precision = precision
            _scale = scale
            _sourceColumn = sourceColumn
            _sourceVersion = sourceVersion
            _value = value
        End Sub

        ' False until a type is given; the SQLite parameter then takes its type from the value.
        Friend ReadOnly Property HasType As Boolean
            Get
                Return _hasType
            End Get
        End Property

        Public Property SqlDbType As SqlDbType
            Get
                Return _sqlDbType
            End Get
            Set(ByVal value As SqlDbType)
                _sqlDbType = value
                _dbType = ToDbType(value)
                _hasType = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                ' Until a type is set, this still reads DbType.String whatever Value holds. SQL CE
                ' instead infers the DbType from Value. Here only SQLite infers it, when the
                ' parameter is copied over.
                Return _dbType
            End Get
            Set(ByVal value As DbType)
                ' SQL CE keeps DbType and SqlDbType in step. This setter leaves SqlDbType
                ' unchanged, and only DbType reaches the SQLite parameter.
                _dbType = value
                _hasType = True
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _sqlDbType = SqlDbType.NVarChar
            _dbType = DbType.String
            _hasType = False
        End Sub

        Private Shared Function ToDbType(ByVal type As SqlDbType) As DbType
            Select Case type
                Case SqlDbType.BigInt : Return DbType.Int64
                Case SqlDbType.Int : Return DbType.Int32
                Case SqlDbType.SmallInt : Return DbType.Int16
                Case SqlDbType.TinyInt : Return DbType.Byte
                Case SqlDbType.Bit : Return DbType.Boolean
                Case SqlDbType.Float : Return DbType.Double
                Case SqlDbType.Real : Return DbType.Single
                Case SqlDbType.Decimal : Return DbType.Decimal
                Case SqlDbType.Money, SqlDbType.SmallMoney : Return DbType.Currency
                Case SqlDbType.DateTime, SqlDbType.SmallDateTime : Return DbType.DateTime
                Case SqlDbType.UniqueIdentifier : Return DbType.Guid
                Case SqlDbType.Binary, SqlDbType.VarBinary, SqlDbType.Image, SqlDbType.Timestamp : Return DbType.Binary
                Case Else : Return DbType.String
            End Select
        End Function

        Public Overrides Property ParameterName As String
            Get
                Return _parameterName
            End Get
            Set(ByVal value As String)
                _parameterName = If(value, String.Empty)
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(ByVal value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(ByVal value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return _isNullable
            End Get
            Set(ByVal value As Boolean)
                _isNullable = value
            End Set
        End Property

        Public Overrides Property Precision As Byte
            Get
                Return _precision
            End Get
            Set(ByVal value As Byte)
                _precision = value
            End Set
        End Property

        Public Overrides Property Scale As Byte
            Get
                Return _scale
            End Get
            Set(ByVal value As Byte)
                _scale = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, String.Empty)
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return _sourceColumnNullMapping
            End Get
            Set(ByVal value As Boolean)
                _sourceColumnNullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property
    End Class

    Public NotInheritable Class SqlCeParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of SqlCeParameter)

        Friend Sub New()
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As SqlCeParameter
            Get
                Return _items(index)
            End Get
            Set(ByVal value As SqlCeParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As SqlCeParameter
            Get
                Return DirectCast(GetParameter(parameterName), SqlCeParameter)
            End Get
            Set(ByVal value As SqlCeParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Overloads Function Add(ByVal value As SqlCeParameter) As SqlCeParameter
            _items.Add(value)
            Return value
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            _items.Add(DirectCast(value, SqlCeParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                _items.Add(DirectCast(value, SqlCeParameter))
            Next
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _items.IndexOf(TryCast(value, SqlCeParameter))
        End Function

        Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _items.Insert(index, DirectCast(value, SqlCeParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _items.Remove(DirectCast(value, SqlCeParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
            _items.RemoveAt(IndexOfExisting(parameterName))
        End Sub

        Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return _items(IndexOfExisting(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _items(index) = DirectCast(value, SqlCeParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _items(IndexOfExisting(parameterName)) = DirectCast(value, SqlCeParameter)
        End Sub

        Private Function IndexOfExisting(ByVal parameterName As String) As Integer
            Dim index As Integer = IndexOf(parameterName)
            If index < 0 Then Throw New IndexOutOfRangeException("No parameter named " & parameterName & ".")
            Return index
        End Function
    End Class

End Namespace
