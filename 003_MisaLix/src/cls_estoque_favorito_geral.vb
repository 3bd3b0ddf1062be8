' Stores and reads favourite stock product lists in the MySQL table gw_estoque_favorito_geral,
' where each row is one product inside a list keyed by store (idloja), title (titulo) and
' favourite sector (setorFavoritoestoque). Callers set the properties first, because every method
' builds its SQL from the instance's current values at call time. Gravar creates or updates a
' product row, the two Excluir methods soft-delete rows, and the load methods return DataTables
' shaped for a grid. Every statement goes through RealizaConecaoMysqlDataTable, and text values
' pass through EscaparTexto before being placed between quotes.
Imports MySql.Data.MySqlClient

Public Class cls_estoque_favorito_geral
    ''' <summary>
    ''' Each property exposes a String but stores into a typed field, so assignments convert on set.
    ''' For example, id = "12" stores 12.0 and reads back as "12". Text that cannot convert to
    ''' Double raises a conversion error when it is assigned, and the same applies to Date for
    ''' datahora_operacao and Integer for excluido.
    ''' </summary>
    Public Property id As String
        Get
            Return _id
        End Get
        Set(value As String)
            _id = value
        End Set
    End Property
    Dim _id As Double
    Public Property idloja As String
        Get
            Return _idloja
        End Get
        Set(value As String)
            _idloja = value
        End Set
    End Property
    Dim _idloja As Double
    Public Property numero_caixa As String
        Get
            Return _numero_caixa
        End Get
        Set(value As String)
            _numero_caixa = value
        End Set
    End Property
    Dim _numero_caixa As Double
    Public Property codigo_operador As String
        Get
            Return _codigo_operador
        End Get
        Set(value As String)
            _codigo_operador = value
        End Set
    End Property
    Dim _codigo_operador As Double
    Public Property nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(value As String)
            _nome_operador = value
        End Set
    End Property
    Dim _nome_operador As String
    Public Property datahora_operacao As String
        Get
            Return _datahora_operacao
        End Get
        Set(value As String)
            _datahora_operacao = value
        End Set
    End Property
    Dim _datahora_operacao As Date
    Public Property excluido As String
        Get
            Return _excluido
        End Get
        Set(value As String)
            _excluido = value
        End Set
    End Property
    Dim _excluido As Integer
    Public Property titulo As String
        Get
            Return _titulo
        End Get
        Set(value As String)
            _titulo = value
        End Set
    End Property
    Dim _titulo As String
    Public Property setor_estoque As String
        Get
            Return _setor_estoque
        End Get
        Set(value As String)
            _setor_estoque = value
        End Set
    End Property
    Dim _setor_estoque As String
    Public Property codigo_produto As String
        Get
            Return _codigo_produto
        End Get
        Set(value As String)
            _codigo_produto = value
        End Set
    End Property
    Dim _codigo_produto As Double
    Public Property descricao_produto As String
        Get
            Return _descricao_produto
        End Get
        Set(value As String)
            _descricao_produto = value
        End Set
    End Property
    Dim _descricao_produto As String
    Public Property qtd_compra As String
        Get
            Return _qtd_compra
        End Get
        Set(value As String)
            _qtd_compra = value
        End Set
    End Property
    Dim _qtd_compra As Double
    Public Property und_compra As String
        Get
            Return _und_compra
        End Get
        Set(value As String)
            _und_compra = value
        End Set
    End Property
    Dim _und_compra As String
    Public Property qtd_venda As String
        Get
            Return _qtd_venda
        End Get
        Set(value As String)
            _qtd_venda = value
        End Set
    End Property
    Dim _qtd_venda As Double
    Public Property und_venda As String
        Get
            Return _und_venda
        End Get
        Set(value As String)
            _und_venda = value
        End Set
    End Property
    Dim _und_venda As String
    ''' <summary>
    ''' No query here reads this property: the setor_favorito column is filtered and written with
    ''' setorFavoritoestoque instead.
    ''' </summary>
    Public Property setor_favorito As String
        Get
            Return _setor_favorito
        End Get
        Set(value As String)
            _setor_favorito = value
        End Set
    End Property
    Dim _setor_favorito As String
    ''' <summary>
    ''' This value is part of every lookup key and WHERE clause, and is concatenated into the SQL
    ''' text through its string conversion.
    ''' </summary>
    Public Property setorFavoritoestoque As SetorFavoritosEstoque
        Get
            Return _setorFavoritoestoque
        End Get
        Set(value As SetorFavoritosEstoque)
            _setorFavoritoestoque = value
        End Set
    End Property
    Dim _setorFavoritoestoque As SetorFavoritosEstoque

    ''' <summary>
    ''' Nothing becomes an empty string, so EscapeString always receives text. Quotes inside the
    ''' value are escaped, so they cannot end the SQL literal early.
    ''' </summary>
    Private Function EscaparTexto(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Sub Gravar()
        Dim dt As New DataTable
        Try
            ' Looks for an active row with the same store, title, sector and product. This
            ' four-part key decides whether a new row must be inserted.
            dt = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_favorito_geral WHERE excluido = 0 AND idloja = '" & idloja & "' AND titulo = '" & EscaparTexto(_titulo) & "' AND setor_favorito = '" & _setorFavoritoestoque & "' AND codigo_produto = '" & _codigo_produto & "'")
            If dt.Rows.Count = 0 Then
                ' Only the key columns and audit data are inserted. The operator comes from
                ' CodigoUsuarioAbertura and NomeUsuarioAbertura, not from this instance's
                ' codigo_operador or nome_operador properties.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_favorito_geral (idloja, numero_caixa, datahora_operacao, codigo_operador, nome_operador, titulo, setor_favorito, codigo_produto) VALUES ('" & _idloja & "', '" & _numero_caixa & "', '" & ObterDataHoraPadraoMysql() & "', '" & CodigoUsuarioAbertura & "', '" & EscaparTexto(NomeUsuarioAbertura) & "', '" & EscaparTexto(_titulo) & "', " & _setorFavoritoestoque & ", '" & _codigo_produto & "')")
            End If
            ' Runs for both new and existing rows, so it must come after the insert, which gives
            ' it a row to find. The descriptive columns are written only here, with quantities
            ' passed through FormataMoedaMysql3CasasDecimais. If more than one active row shares
            ' the key, all of them are updated.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_favorito_geral SET descricao_produto = '" & EscaparTexto(_descricao_produto) & "', qtd_compra = '" & FormataMoedaMysql3CasasDecimais(_qtd_compra) & "', und_compra = '" & EscaparTexto(_und_compra) & "', qtd_venda= '" & FormataMoedaMysql3CasasDecimais(_qtd_venda) & "', und_venda= '" & EscaparTexto(_und_venda) & "', setor_estoque = '" & EscaparTexto(_setor_estoque) & "' WHERE excluido = 0 AND idloja = '" & _idloja & "' AND titulo = '" & EscaparTexto(_titulo) & "' AND setor_favorito= " & _setorFavoritoestoque & " AND codigo_produto = '" & _codigo_produto & "'")

        Catch ex As Exception
            ' Rethrows only the message as an ArgumentException, so callers lose the original
            ' exception type and stack trace. Every method below uses the same pattern.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes one product from one list. The row stays in the table with excluido = 1 and the
    ''' deleting operator and time, so the load methods, which filter on excluido = 0, stop
    ''' returning it.
    ''' </summary>
    Public Sub ExcluirProdutoFavorito()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_favorito_geral SET excluido = 1, datahora_operacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscaparTexto(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & _idloja & "' AND codigo_produto = '" & _codigo_produto & "' AND titulo = '" & EscaparTexto(_titulo) & "' AND setor_favorito = '" & _setorFavoritoestoque & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same soft delete without the codigo_produto filter, so it marks every active
    ''' product row of this title in this store and sector, which removes the whole list.
    ''' </summary>
    Public Sub ExcluirFavorito()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_favorito_geral SET excluido = 1, datahora_operacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscaparTexto(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & _idloja & "' AND titulo = '" & EscaparTexto(_titulo) & "' AND setor_favorito = '" & _setorFavoritoestoque & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list of favourite titles for the current store and sector. An empty result
    ''' returns the table with its columns but no rows.
    ''' </summary>
    Public Function carregaListaFavoritos() As DataTable
        'gera a tabela de leitura do banco
        Dim dtFavoritos As New DataTable 'tabela temporaria com dados do mysql
        Dim dt As New DataTable 'tabela que irá ser retornada para o grid
        Dim i As Double 'incremento para o for de leitura das linhas
        Try
            'definição das colunas da tabela
            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Titulo", GetType(String))
            dt.Columns.Add("data atualização", GetType(String))
            dt.Columns.Add("operador", GetType(String))
            dt.Columns.Add("Setor", GetType(String))


            'PASSO 1 - Carrega dtFavoritos com os dados do BD
            'faz o select na tabela gw_estoque_favorito_geral
            dtFavoritos = RealizaConecaoMysqlDataTable("SELECT id, titulo, datahora_operacao, nome_operador, setor_estoque FROM gw_estoque_favorito_geral WHERE excluido = 0 AND idloja = '" & _idloja & "' AND setor_favorito = '" & _setorFavoritoestoque & "' GROUP BY titulo")
            'PASSO 2 - passa os dados para  dt para ser carregado no conGrid
            'carrega então a DT com os valores do DTF
            If dtFavoritos.Rows.Count > 0 Then
                ' The query's GROUP BY titulo yields one row per title. Its id, date, operator and
                ' sector are taken from one row of that group, and the query does not choose which
                ' one.
                For i = 0 To dtFavoritos.Rows.Count - 1
                    dt.Rows.Add(dtFavoritos.Rows(i).Item("id"), dtFavoritos.Rows(i).Item("titulo"), dtFavoritos.Rows(i).Item("datahora_operacao"), dtFavoritos.Rows(i).Item("nome_operador"), dtFavoritos.Rows(i).Item("setor_estoque"))
                Next
            End If
            dtFavoritos = Nothing
            Return dt

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the products of one favourite list, selected by store, sector and title, with one grid
    ''' row per active product row.
    ''' </summary>
    Public Function CarregaListaProdutosFavoritos() As DataTable
        'gera a tabela de leitura do banco
        Dim dtProdutosFavoritos As New DataTable 'tabela temporaria com dados do mysql
        Dim dt As New DataTable 'tabela que irá ser retornada para o grid
        Dim i As Double 'incremento para o for de leitura das linhas
        Try
            'definição das colunas da tabela
            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Qtd. Compra", GetType(Double))
            dt.Columns.Add("Und. Compra", GetType(String))
            dt.Columns.Add("Qtd. Venda", GetType(Double))
            dt.Columns.Add("Und. Venda", GetType(String))


            'PASSO 1 - Carrega dtProdutosFavoritos com os dados do BD
            'faz o select na tabela gw_estoque_favorito_geral
            dtProdutosFavoritos = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto, qtd_compra, und_compra, qtd_venda, und_venda FROM gw_estoque_favorito_geral WHERE excluido = 0 AND idloja = '" & _idloja & "' AND setor_favorito = '" & _setorFavoritoestoque & "' AND titulo = '" & EscaparTexto(_titulo) & "'")
            'PASSO 2 - passa os dados para  dt para ser carregado no conGrid
            'carrega então a DT com os valores do DTF
            If dtProdutosFavoritos.Rows.Count > 0 Then
                ' Values are placed by position, so the argument order must match the six columns
                ' defined above. The quantity columns are Double, so each stored value must
                ' convert to a number.
                For i = 0 To dtProdutosFavoritos.Rows.Count - 1
                    dt.Rows.Add(dtProdutosFavoritos.Rows(i).Item("codigo_produto"), dtProdutosFavoritos.Rows(i).Item("descricao_produto"), dtProdutosFavoritos.Rows(i).Item("qtd_compra"), dtProdutosFavoritos.Rows(i).Item("und_compra"), dtProdutosFavoritos.Rows(i).Item("qtd_venda"), dtProdutosFavoritos.Rows(i).Item("und_venda"))
                Next
            End If
            dtProdutosFavoritos = Nothing
            Return dt

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the stock sector of a list from the first row the query returns, because Gravar
    ''' stores setor_estoque on each product row rather than once per title. It returns "" when the
    ''' list has no active rows.
    ''' </summary>
    Public Function CarregaEstoqueTitulo() As String
        Dim dt As New DataTable
        Try

            dt = RealizaConecaoMysqlDataTable("SELECT setor_estoque FROM gw_estoque_favorito_geral WHERE excluido = 0 AND idloja = '" & _idloja & "' AND setor_favorito = '" & _setorFavoritoestoque & "' AND titulo = '" & EscaparTexto(_titulo) & "'")
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item("setor_estoque")
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
End Class
