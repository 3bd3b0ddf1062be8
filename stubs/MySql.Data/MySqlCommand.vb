' Stands in for MySql.Data's MySqlCommand and MySqlDataAdapter: MySqlConnector runs the SQL.
Namespace MySql.Data.MySqlClient

    Public Class MySqlCommand
        Inherits DbCommand

        Private ReadOnly _inner As New Global.MySqlConnector.MySqlCommand()
        Private _connection As MySqlConnection
        Private _transaction As MySqlTransaction
        Private ReadOnly _parameters As New MySqlParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As MySqlConnection)
            Me.CommandText = commandText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _inner.CommandText
            End Get
            Set(value As String)
                _inner.CommandText = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _inner.CommandTimeout
            End Get
            Set(value As Integer)
                _inner.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _inner.CommandType
            End Get
            Set(value As CommandType)
                _inner.CommandType = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _inner.DesignTimeVisible
            End Get
            Set(value As Boolean)
                _inner.DesignTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _inner.UpdatedRowSource
            End Get
            Set(value As UpdateRowSource)
                _inner.UpdatedRowSource = value
            End Set
        End Property

        Public Shadows Property Connection As MySqlConnection
            Get
                Return _connection
            End Get
            Set(value As MySqlConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = value
            End Set
        End Property

        Public Shadows Property Transaction As MySqlTransaction
            Get
                Return _transaction
            End Get
            Set(value As MySqlTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                _transaction = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As MySqlParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ' Hands this command's connection, transaction and parameters to the MySqlConnector command.
        Private Function Ready() As Global.MySqlConnector.MySqlCommand
            _inner.Connection = If(_connection Is Nothing, Nothing, _connection.Inner)
            _inner.Transaction = If(_transaction Is Nothing, Nothing, _transaction.Inner)
            _inner.Parameters.Clear()
            For Each p As MySqlParameter In _parameters
                _inner.Parameters.Add(p.Inner)
            Next
            Return _inner
        End Function

        Public Overrides Sub Cancel()
            _inner.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            Ready().Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New MySqlParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Ready().ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Ready().ExecuteScalar()
        End Function

        Public Shadows Function ExecuteReader() As MySqlDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As MySqlDataReader
            Return New MySqlDataReader(Ready().ExecuteReader(behavior))
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    Public Class MySqlDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, connection As MySqlConnection)
            SelectCommand = New MySqlCommand(selectCommandText, connection)
        End Sub

        Public Shadows Property SelectCommand As MySqlCommand
            Get
                Return MyBase.SelectCommand
            End Get
            Set(value As MySqlCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As MySqlCommand
            Get
                Return MyBase.InsertCommand
            End Get
            Set(value As MySqlCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As MySqlCommand
            Get
                Return MyBase.UpdateCommand
            End Get
            Set(value As MySqlCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As MySqlCommand
            Get
                Return MyBase.DeleteCommand
            End Get
            Set(value As MySqlCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
