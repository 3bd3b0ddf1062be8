' Reads and writes a store's purchase-quote favorites, grouped under a title, in two MySQL tables:
' products in gw_compras_favproduto and suppliers in gw_compras_favfornecedor. A caller fills the
' properties on an instance, chiefly idloja and titulo as the key, and then calls one method. That
' method builds a single SQL string from the fields and hands it to RealizaConecaoMysqlDataTable.
' Text goes through EscapaSql before being placed between quotes, while numeric fields are
' concatenated in their default string form. Every select and update touches only rows whose
' excluido is 0, and each public method reports failure as an ArgumentException carrying only the
' original message.
Imports MySql.Data.MySqlClient

Public Class cls_compras_cotacao_favoritos

    ''' <summary>
    ''' Numeric codes are Double, so when concatenated into SQL a whole value such as 12 prints as
    ''' 12, with no decimal part. No SQL method here reads _id, _excluido, _numero_caixa,
    ''' _codigo_operador, _nome_operador, _datahora or _data_base; the inserts take those values
    ''' from other sources.
    ''' </summary>
    Private _id As Double,
            _idloja As Double,
            _numero_caixa As Double,
            _codigo_operador As Double,
            _nome_operador As String,
            _datahora As Date,
            _data_base As Date,
            _codigo_produto As Double,
            _descricao As String,
            _unidade As String,
            _qtd As Double,
            _codigo_fornecedor As Double,
            _fantasia As String,
            _razao As String,
            _excluido As Integer,
            _titulo As String,
            _obs_produto As String

    Public Property id As Double
        Get
            Return _id
        End Get
        Set(value As Double)
            _id = value
        End Set
    End Property

    Public Property idloja As Double
        Get
            Return _idloja
        End Get
        Set(value As Double)
            _idloja = value
        End Set
    End Property

    Public Property numero_caixa As Double
        Get
            Return _numero_caixa
        End Get
        Set(value As Double)
            _numero_caixa = value
        End Set
    End Property

    Public Property codigo_operador As Double
        Get
            Return _codigo_operador
        End Get
        Set(value As Double)
            _codigo_operador = value
        End Set
    End Property

    Public Property nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(value As String)
            _nome_operador = value
        End Set
    End Property

    Public Property datahora As Date
        Get
            Return _datahora
        End Get
        Set(value As Date)
            _datahora = value
        End Set
    End Property

    Public Property data_base As Date
        Get
            Return _data_base
        End Get
        Set(value As Date)
            _data_base = value
        End Set
    End Property

    Public Property codigo_produto As Double
        Get
            Return _codigo_produto
        End Get
        Set(value As Double)
            _codigo_produto = value
        End Set
    End Property

    Public Property descricao As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property

    Public Property unidade As String
        Get
            Return _unidade
        End Get
        Set(value As String)
            _unidade = value
        End Set
    End Property

    Public Property qtd As Double
        Get
            Return _qtd
        End Get
        Set(value As Double)
            _qtd = value
        End Set
    End Property

    Public Property codigo_fornecedor As Double
        Get
            Return _codigo_fornecedor
        End Get
        Set(value As Double)
            _codigo_fornecedor = value
        End Set
    End Property

    Public Property fantasia As String
        Get
            Return _fantasia
        End Get
        Set(value As String)
            _fantasia = value
        End Set
    End Property

    Public Property razao As String
        Get
            Return _razao
        End Get
        Set(value As String)
            _razao = value
        End Set
    End Property

    ''' <summary>
    ''' Neither insert writes this value, and no query filters on it; the statements below hard-code
    ''' excluido = 0 instead.
    ''' </summary>
    Public Property excluido As Integer
        Get
            Return _excluido
        End Get
        Set(value As Integer)
            _excluido = value
        End Set
    End Property

    Public Property titulo As String

        Get

            Return _titulo

        End Get

        Set(value As String)

            _titulo = value

        End Set

    End Property

    Public Property obs_produto As String

        Get

            Return _obs_produto

        End Get

        Set(value As String)

            _obs_produto = value

        End Set

    End Property

    ''' <summary>
    ''' MySqlHelper.EscapeString escapes quotes, backslashes and similar characters so the text can
    ''' sit between single quotes in the statements below. Nothing passes through as Nothing, which
    ''' VB's &amp; operator concatenates as an empty string, giving '' in the statement.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String

        If valor Is Nothing Then Return Nothing

        Return MySqlHelper.EscapeString(valor)

    End Function

    ''' <summary>
    ''' Overwrites obs_produto on every non-deleted product row that matches this store, product
    ''' code and title. If several rows match, all of them change; if none match, the statement
    ''' changes nothing and raises no error.
    ''' </summary>
    Public Sub AlteraObservacaoProdutoFavorito()

        Try

            ' Apostrophes are removed before escaping, so O'Brien is stored as OBrien, but the
            ' text is not uppercased or passed through RemoveAcentos as it is on insert. titulo is
            ' matched as given, while the inserts store it trimmed, uppercased and passed through
            ' RemoveAcentos, so the caller must pass that stored form for any row to match.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_favproduto SET obs_produto = '" & EscapaSql(Trim(Replace(_obs_produto, "'", ""))) & "' WHERE excluido = 0 AND idloja = '" & _idloja & "' AND codigo_produto = '" & _codigo_produto & "' AND titulo = '" & EscapaSql(_titulo) & "'")


        Catch ex As Exception

            ' Only the message survives the rethrow; the original exception type and stack trace
            ' are dropped, so callers see database failures as ArgumentException.
            Throw New ArgumentException(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Returns id, codigo_fornecedor, fantasia and razao for the non-deleted supplier favorites
    ''' saved under titulo for idloja.
    ''' </summary>
    Public Function CarregaFavoritosFornecedorTitulo() As DataTable

        Try

            ' The query result on the next line replaces this empty table, and if the query
            ' throws, the catch rethrows, so an empty placeholder is never returned.
            CarregaFavoritosFornecedorTitulo = New DataTable()

            CarregaFavoritosFornecedorTitulo = RealizaConecaoMysqlDataTable("SELECT id, codigo_fornecedor,fantasia,razao FROM gw_compras_favfornecedor WHERE excluido=0 AND idloja='" & _idloja & "' and titulo='" & EscapaSql(_titulo) & "'")


        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns id, codigo_produto, descricao, unidade and qtd for the non-deleted product favorites
    ''' under titulo for idloja, matching titulo exactly as passed.
    ''' </summary>
    Public Function CarregaFavoritosTitulo() As DataTable

        Try

            CarregaFavoritosTitulo = New DataTable()

            CarregaFavoritosTitulo = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao, unidade, qtd FROM gw_compras_favproduto WHERE excluido=0 AND idloja='" & _idloja & "' AND titulo='" & EscapaSql(_titulo) & "'")

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Adds _qtd to the stored quantity instead of replacing it: a stored qtd of 5 and a _qtd of 2
    ''' leave 7. The increment is quoted, and MySQL converts the quoted text to a number for the
    ''' addition. Declared without a return type, the function returns Object and yields Nothing, so
    ''' callers use it as a statement.
    ''' </summary>
    Public Function SomaQtdFavoritos()

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_compras_favproduto SET qtd = qtd + '" & FormataMoedaMysql(_qtd) & "' WHERE excluido = 0 AND idloja = '" & _idloja & "' AND titulo = '" & EscapaSql(_titulo) & "' AND codigo_produto = '" & _codigo_produto & "'")

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Replaces the stored quantity: a stored 5 and a _qtd of 2 leave 2. The formatted value goes
    ''' into the statement without quotes, so it must be a plain numeric literal for the SQL to
    ''' parse.
    ''' </summary>
    Public Function AlteraQtdFavoritos()

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_compras_favproduto SET qtd = " & FormataMoedaMysql(_qtd) & " WHERE excluido = 0 AND idloja = '" & _idloja & "' AND titulo = '" & EscapaSql(_titulo) & "' AND codigo_produto = '" & _codigo_produto & "'")


        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Inserts one product favorite without checking for duplicates, so calling it twice for the
    ''' same product and title writes two rows, and the updates above then change both. The
    ''' register, operator and timestamps come from NumeroCaixa, CodigoUsuarioAbertura,
    ''' NomeUsuarioAbertura and the ObterData helpers, so this object's matching fields have no
    ''' effect here.
    ''' </summary>
    Public Function GravaProdutosFavoritos()

        Try

            ' titulo and obs_produto are uppercased, passed through RemoveAcentos and trimmed
            ' before escaping; the other methods must be given titulo in that stored form.
            ' excluido is not in the column list, so its value comes from the table.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_compras_favproduto (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,codigo_produto,descricao,unidade,qtd,titulo, obs_produto) VALUES ('" & CStr(idloja) & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(CStr(NomeUsuarioAbertura)) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & _codigo_produto & "','" & EscapaSql(_descricao) & "','" & EscapaSql(_unidade) & "','" & FormataMoedaMysql(_qtd) & "','" & EscapaSql(Trim(RemoveAcentos(UCase(_titulo)))) & "', '" & EscapaSql(Trim(RemoveAcentos(UCase(_obs_produto)))) & "')")

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Inserts one supplier favorite for idloja, with the register, operator and timestamps taken
    ''' from the same sources as GravaProdutosFavoritos. titulo is normalized the same way, so
    ''' CarregaFavoritosFornecedorTitulo finds the row only when given the stored form.
    ''' </summary>
    Public Function GravarFornecedorFavoritos()

        Try

            RealizaConecaoMysqlDataTable("INSERT INTO gw_compras_favfornecedor(idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,codigo_fornecedor,fantasia,razao,titulo) VALUES ('" & CStr(idloja) & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(CStr(NomeUsuarioAbertura)) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & _codigo_fornecedor & "','" & EscapaSql(_fantasia) & "','" & EscapaSql(_razao) & "','" & EscapaSql(Trim(RemoveAcentos(UCase(_titulo)))) & "')")

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function
End Class
