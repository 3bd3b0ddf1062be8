' Stands in for MySql.Data's MySqlParameter, MySqlParameterCollection and MySqlDbType: each value is kept in a MySqlConnector parameter.
Namespace MySql.Data.MySqlClient

    Public Enum MySqlDbType
        [Double] = Global.MySqlConnector.MySqlDbType.Double
        Int32 = Global.MySqlConnector.MySqlDbType.Int32
        Int64 = Global.MySqlConnector.MySqlDbType.Int64
        [Date] = Global.MySqlConnector.MySqlDbType.Date
        DateTime = Global.MySqlConnector.MySqlDbType.DateTime
        VarChar = Global.MySqlConnector.MySqlDbType.VarChar
    End Enum

    Public Class MySqlParameter
        Inherits DbParameter

        Friend ReadOnly Inner As New Global.MySqlConnector.MySqlParameter()

        Public Property MySqlDbType As MySqlDbType
            Get
                Return Inner.MySqlDbType
            End Get
            Set(value As MySqlDbType)
                Inner.MySqlDbType = value
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Return Inner.DbType
            End Get
            Set(value As DbType)
                Inner.DbType = value
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection
            Get
                Return Inner.Direction
            End Get
            Set(value As ParameterDirection)
                Inner.Direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return Inner.IsNullable
            End Get
            Set(value As Boolean)
                Inner.IsNullable = value
            End Set
        End Property

        Public Overrides Property ParameterName As String
            Get
                Return Inner.ParameterName
            End Get
            Set(value As String)
                Inner.ParameterName = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return Inner.Size
            End Get
            Set(value As Integer)
                Inner.Size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return Inner.SourceColumn
            End Get
            Set(value As String)
                Inner.SourceColumn = value
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return Inner.SourceColumnNullMapping
            End Get
            Set(value As Boolean)
                Inner.SourceColumnNullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return Inner.SourceVersion
            End Get
            Set(value As DataRowVersion)
                Inner.SourceVersion = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return Inner.Value
            End Get
            Set(value As Object)
                Inner.Value = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            Inner.ResetDbType()
        End Sub
    End Class

    Public Class MySqlParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of MySqlParameter)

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

        Public Overrides Function Add(value As Object) As Integer
            _items.Add(value)
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, MySqlParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, value)
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(value)
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = value
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = value
        End Sub
    End Class

End Namespace
