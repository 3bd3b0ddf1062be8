' Holds an instruction code and its description as two plain string fields behind read-write
' properties. Nothing is validated or loaded from the database, so both values stay Nothing until
' a caller sets them.
Imports MySql.Data.MySqlClient
Imports GwDllEstoque.ClsComandosMysqlClass

Public Class cls_cadastro_banco_instrucao
    Private _codigoIntrucao As String
    Private _descricaoIntrucao As String

    Public Property DescricaoIntrucao As String
        Get
            Return _descricaoIntrucao
        End Get
        Set(value As String)
            _descricaoIntrucao = value
        End Set
    End Property

    Public Property CodigoIntrucao As String
        Get
            Return _codigoIntrucao
        End Get
        Set(value As String)
            _codigoIntrucao = value
        End Set
    End Property

End Class
