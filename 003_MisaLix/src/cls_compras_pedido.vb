Imports MySql.Data.MySqlClient
Partial Public Class cls_compras_pedido

    ''' <summary>
    ''' Shared with callers, who must set its codigo_produto or codigo_fornecedor before calling
    ''' ExcluiProdutoCotacao, ExcluiFornecedorCotacao, ExcluiCotacaoFornecedor or
    ''' ExcluiCotacaoSeparada. Those methods read the product or supplier code from here, not from
    ''' this class's own _codigo_produto or _codigo_fornecedor.
    ''' </summary>
    Public fornecedores As New cls_compras_cotacao_fornecedores
    Dim utilitarios As New cls_utilitarios

    Dim cadastroProduto As cls_produto_venda
    Dim cadastroFornecedor As cls_cadastro_fornecedor
    Dim compras As cls_entrada_nota

    ''' <summary>
    ''' Store filter for every UPDATE in this class. It passes through MySqlHelper.EscapeString
    ''' before it is quoted into SQL, so it must be set before any delete method runs. If it is left
    ''' as Nothing, the filter compares idloja against an empty string and matches no intended rows.
    ''' </summary>
    Private _idLojaCadastro As String
    ''' <summary>
    ''' The cotação number that every delete method filters on. As a Double it is concatenated into
    ''' SQL with the &amp; operator's default string conversion, so a value of 15 becomes the
    ''' literal '15'.
    ''' </summary>
    Private _numero_cotacao As Double
    ''' <summary>
    ''' Order number that only ExcluiCotacaoPedido uses, escaped and quoted. It ties the soft delete
    ''' to the single pedido generated from the cotação.
    ''' </summary>
    Private _numeroPedido As String
    Private _codigo_produto As Double
    ''' <summary>
    ''' Cash register number stamped into the numero_caixa column by ExcluiProdutoCotacao and
    ''' ExcluiFornecedorCotacao as part of their audit columns.
    ''' </summary>
    Private _numero_caixa As Double
    ''' <summary>
    ''' Row key of the single gw_compras_cotacao line that ExcluiProdutoCotacao soft-deletes.
    ''' </summary>
    Private _id As Double
    Private _excluido As Integer
    Private _finalizado As Integer
    Private _pendente As Integer

    Private _datahora As Date
    Private _data_base As Date
    Private _codigo_operador As Double
    Private _nome_operador As String
    Private _descricao_produto As String
    Private _grupo As String
    Private _subgrupo As String
    Private _und_compra As String
    Private _unitario As Double
    Private _qtd As Double
    Private _total As Double
    Private _codigo_fornecedor As Double
    Private _fantasia As String
    Private _ult_preco As Double
    Private _razao As String
    Private _valor_minimo As Double
    Private _diferenca As Double
    Private _forma_pagamento As String
    Private _dias_entrega As Double
    Private _telefone As String
    Private _contato As String
    Private _email As String
    Private _previsao As Date
    Private _entregue As Integer
    Private _data_entrega As Date
    Private _cod_op_recebimento As Double
    Private _nome_op_recebimento As String
    Private _numero_nfe As String
    Private _idcontrolenfe As Double
    Private _obs_estoque As String
    Private _numero_cotacao_base As Double
    Private _setor_estoque As String
    Private _autorizado As Integer
    Private _codigo_operador_autorizacao As Double
    Private _nome_operador_autorizacao As String
    Private _data_autorizacao As Date
    Private _pedido_gerado As Integer
    Private _numero_cotacao_origem As Double
    Private _id_fornecedor_acumulado As Double
    Private _fantasia_fornecedor_acumulado As String
    ''' <summary>
    ''' Stored as Double, but the codigo_vencedor property reads and writes it as String. Visual
    ''' Basic converts implicitly on each get and set, so setting the property to a non-numeric
    ''' string throws InvalidCastException.
    ''' </summary>
    Private _codigo_vencedor As Double
    Private _fantasia_vencedor As String
    ''' <summary>
    ''' Raw SQL fragment inserted unescaped into the WHERE clause of ExcluiCotacaoFornecedor and
    ''' ExcluiCotacaoSeparada, between "pedido_gerado = 0 " and " AND numero_cotacao". It must be
    ''' empty or a complete condition that starts with AND. Any other text breaks the statement.
    ''' </summary>
    Private _complemento As String
    Private _obs_produto As String
    ''' <summary>
    ''' ExcluirCotacao picks its branch on this value. Only a non-empty reason writes
    ''' motivo_exclusao and the *_excluido audit columns.
    ''' </summary>
    Private _excluido_motivo As String
    Private _complementoInner As String
    Dim teste As String
    Private _titulo As String


    Private _utilitarioBarra As cls_utilitarios

    ''' <summary>
    ''' Lets callers attach a separate utilities instance. It is distinct from the private
    ''' utilitarios field, which is created with the object.
    ''' </summary>
    Public Property UtilitarioBarra() As cls_utilitarios
        Get
            Return _utilitarioBarra
        End Get
        Set(ByVal value As cls_utilitarios)
            _utilitarioBarra = value
        End Set
    End Property
    ''' <summary>
    ''' Must be set before any delete method is called, because every WHERE clause filters idloja on
    ''' this value.
    ''' </summary>
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
    Public Property numeroPedido() As String
        Get
            Return _numeroPedido
        End Get
        Set(ByVal value As String)
            _numeroPedido = value
        End Set
    End Property
    Public Property numero_cotacao() As Double
        Get
            Return _numero_cotacao
        End Get
        Set(ByVal value As Double)
            _numero_cotacao = value
        End Set
    End Property
    Public Property codigo_produto() As Double
        Get
            Return _codigo_produto
        End Get
        Set(ByVal value As Double)
            _codigo_produto = value
        End Set
    End Property
    Public Property numero_caixa() As Double
        Get
            Return _numero_caixa
        End Get
        Set(ByVal value As Double)
            _numero_caixa = value
        End Set
    End Property
    Public Property id() As Double
        Get
            Return _id
        End Get
        Set(ByVal value As Double)
            _id = value
        End Set
    End Property
    Public Property excluido() As Integer
        Get
            Return _excluido
        End Get
        Set(ByVal value As Integer)
            _excluido = value
        End Set
    End Property
    Public Property finalizado() As Integer
        Get
            Return _finalizado
        End Get
        Set(ByVal value As Integer)
            _finalizado = value
        End Set
    End Property
    Public Property pendente() As Integer
        Get
            Return _pendente
        End Get
        Set(ByVal value As Integer)
            _pendente = value
        End Set
    End Property


    Public Property datahora() As Date
        Get
            Return _datahora
        End Get
        Set(ByVal value As Date)
            _datahora = value
        End Set
    End Property
    Public Property data_base() As Date
        Get
            Return _data_base
        End Get
        Set(ByVal value As Date)
            _data_base = value
        End Set
    End Property
    Public Property codigo_operador() As Double
        Get
            Return _codigo_operador
        End Get
        Set(ByVal value As Double)
            _codigo_operador = value
        End Set
    End Property
    Public Property nome_operador() As String
        Get
            Return _nome_operador
        End Get
        Set(ByVal value As String)
            _nome_operador = value
        End Set
    End Property
    Public Property descricao_produto() As String
        Get
            Return _descricao_produto
        End Get
        Set(ByVal value As String)
            _descricao_produto = value
        End Set
    End Property
    Public Property grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property
    Public Property subgrupo() As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property
    Public Property und_compra() As String
        Get
            Return _und_compra
        End Get
        Set(ByVal value As String)
            _und_compra = value
        End Set
    End Property
    Public Property unitario() As Double
        Get
            Return _unitario
        End Get
        Set(ByVal value As Double)
            _unitario = value
        End Set
    End Property
    Public Property qtd() As Double
        Get
            Return _qtd
        End Get
        Set(ByVal value As Double)
            _qtd = value
        End Set
    End Property
    Public Property total() As Double
        Get
            Return _total
        End Get
        Set(ByVal value As Double)
            _total = value
        End Set
    End Property
    Public Property codigo_fornecedor() As Double
        Get
            Return _codigo_fornecedor
        End Get
        Set(ByVal value As Double)
            _codigo_fornecedor = value
        End Set
    End Property
    Public Property fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property
    Public Property ult_preco() As Double
        Get
            Return _ult_preco
        End Get
        Set(ByVal value As Double)
            _ult_preco = value
        End Set
    End Property
    Public Property razao() As String
        Get
            Return _razao
        End Get
        Set(ByVal value As String)
            _razao = value
        End Set
    End Property
    Public Property valor_minimo() As Double
        Get
            Return _valor_minimo
        End Get
        Set(ByVal value As Double)
            _valor_minimo = value
        End Set
    End Property
    Public Property diferenca() As Double
        Get
            Return _diferenca
        End Get
        Set(ByVal value As Double)
            _diferenca = value
        End Set
    End Property
    Public Property forma_pagamento() As String
        Get
            Return _forma_pagamento
        End Get
        Set(ByVal value As String)
            _forma_pagamento = value
        End Set
    End Property
    Public Property dias_entrega() As Double
        Get
            Return _dias_entrega
        End Get
        Set(ByVal value As Double)
            _dias_entrega = value
        End Set
    End Property
    Public Property telefone() As String
        Get
            Return _telefone
        End Get
        Set(ByVal value As String)
            _telefone = value
        End Set
    End Property
    Public Property contato() As String
        Get
            Return _contato
        End Get
        Set(ByVal value As String)
            _contato = value
        End Set
    End Property
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
        End Set
    End Property
    Public Property previsao() As Date
        Get
            Return _previsao
        End Get
        Set(ByVal value As Date)
            _previsao = value
        End Set
    End Property
    Public Property entregue() As Integer
        Get
            Return _entregue
        End Get
        Set(ByVal value As Integer)
            _entregue = value
        End Set
    End Property
    Public Property data_entrega() As Date
        Get
            Return _data_entrega
        End Get
        Set(ByVal value As Date)
            _data_entrega = value
        End Set
    End Property
    Public Property cod_op_recebimento() As Double
        Get
            Return _cod_op_recebimento
        End Get
        Set(ByVal value As Double)
            _cod_op_recebimento = value
        End Set
    End Property
    Public Property nome_op_recebimento() As String
        Get
            Return _nome_op_recebimento
        End Get
        Set(ByVal value As String)
            _nome_op_recebimento = value
        End Set
    End Property
    Public Property numero_nfe() As String
        Get
            Return _numero_nfe
        End Get
        Set(ByVal value As String)
            _numero_nfe = value
        End Set
    End Property
    Public Property idcontrolenfe() As Double
        Get
            Return _idcontrolenfe
        End Get
        Set(ByVal value As Double)
            _idcontrolenfe = value
        End Set
    End Property
    Public Property obs_estoque() As String
        Get
            Return _obs_estoque
        End Get
        Set(ByVal value As String)
            _obs_estoque = value
        End Set
    End Property
    Public Property numero_cotacao_base() As Double
        Get
            Return _numero_cotacao_base
        End Get
        Set(ByVal value As Double)
            _numero_cotacao_base = value
        End Set
    End Property
    Public Property setor_estoque() As String
        Get
            Return _setor_estoque
        End Get
        Set(ByVal value As String)
            _setor_estoque = value
        End Set
    End Property
    Public Property autorizado() As Integer
        Get
            Return _autorizado
        End Get
        Set(ByVal value As Integer)
            _autorizado = value
        End Set
    End Property
    Public Property codigo_operador_autorizacao() As Double
        Get
            Return _codigo_operador_autorizacao
        End Get
        Set(ByVal value As Double)
            _codigo_operador_autorizacao = value
        End Set
    End Property
    Public Property nome_operador_autorizacao() As String
        Get
            Return _nome_operador_autorizacao
        End Get
        Set(ByVal value As String)
            _nome_operador_autorizacao = value
        End Set
    End Property
    Public Property data_autorizacao() As Date
        Get
            Return _data_autorizacao
        End Get
        Set(ByVal value As Date)
            _data_autorizacao = value
        End Set
    End Property
    Public Property pedido_gerado() As Integer
        Get
            Return _pedido_gerado
        End Get
        Set(ByVal value As Integer)
            _pedido_gerado = value
        End Set
    End Property
    Public Property numero_cotacao_origem() As Double
        Get
            Return _numero_cotacao_origem
        End Get
        Set(ByVal value As Double)
            _numero_cotacao_origem = value
        End Set
    End Property
    Public Property id_fornecedor_acumulado() As Double
        Get
            Return _id_fornecedor_acumulado
        End Get
        Set(ByVal value As Double)
            _id_fornecedor_acumulado = value
        End Set
    End Property
    Public Property fantasia_fornecedor_acumulado() As String
        Get
            Return _fantasia_fornecedor_acumulado
        End Get
        Set(ByVal value As String)
            _fantasia_fornecedor_acumulado = value
        End Set
    End Property
    ''' <summary>
    ''' The type conversion happens here. Get turns the Double field into text, and Set parses the
    ''' text back into a number.
    ''' </summary>
    Public Property codigo_vencedor() As String
        Get
            Return _codigo_vencedor
        End Get
        Set(ByVal value As String)
            _codigo_vencedor = value
        End Set
    End Property
    Public Property fantasia_vencedor() As String
        Get
            Return _fantasia_vencedor
        End Get
        Set(ByVal value As String)
            _fantasia_vencedor = value
        End Set
    End Property
    ''' <summary>
    ''' The value assigned here goes straight into SQL text with no escaping. See the _complemento
    ''' field for the required form.
    ''' </summary>
    Public Property complemento() As String
        Get
            Return _complemento
        End Get
        Set(ByVal value As String)
            _complemento = value
        End Set
    End Property
    Public Property obs_produto() As String
        Get
            Return _obs_produto
        End Get
        Set(ByVal value As String)
            _obs_produto = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this to a non-empty reason makes ExcluirCotacao record the reason and who excluded
    ''' the cotação and when.
    ''' </summary>
    Public Property excluido_motivo() As String
        Get
            Return _excluido_motivo
        End Get
        Set(ByVal value As String)
            _excluido_motivo = value
        End Set
    End Property
    Public Property complementoInner() As String
        Get
            Return _complementoInner
        End Get
        Set(ByVal value As String)
            _complementoInner = value
        End Set
    End Property
    Public Property titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property

    ''' <summary>
    ''' Reverses a cotação that has already produced order _numeroPedido. Only rows flagged
    ''' finalizado = 1, pedido_gerado = 1 and excluido = 0 are matched; the product table also
    ''' requires autorizado = 1. Matched rows have those flags reset to 0 and are marked excluido =
    ''' 1. No datahora or operator columns are written here, unlike the other delete methods.
    ''' Because rows already marked excluido are skipped, a second call changes nothing.
    ''' </summary>
    Public Sub ExcluiCotacaoPedido()
        Try
            'Exclui A Cotação gerada pelo Compras
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET finalizado = 0, pedido_gerado = 0, autorizado = 0, excluido = 1 " & _
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 " & _
                                                     "AND autorizado = 1 AND numero_cotacao = '" & _numero_cotacao & "' AND numero_pedido = '" & MySqlHelper.EscapeString(_numeroPedido) & "'")

            ' The supplier table gets the same reset and exclusion but has no autorizado condition
            ' or assignment. It is matched by store, cotação and order number only.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET finalizado = 0, pedido_gerado = 0, excluido = 1 " & _
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 " & _
                                                     "AND numero_cotacao = '" & _numero_cotacao & "'AND numero_pedido = '" & MySqlHelper.EscapeString(_numeroPedido) & "'")

        Catch ex As Exception
            ' Every failure is rethrown as ArgumentException carrying only the original message.
            ' Callers must catch ArgumentException, and the original exception type and stack
            ' trace are not passed on.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub ExcluiProdutoCotacao()
        ' Soft-deletes one product line of a cotação, then the supplier quotes for that product.
        ' For example, _id = 42, _numero_cotacao = 15 and fornecedores.codigo_produto = 300 marks
        ' row 42 excluded, then every live supplier row of cotação 15 for product 300. The caller
        ' must keep _id, _numero_cotacao and fornecedores.codigo_produto consistent, because the
        ' second statement does not look at row 42.
        Try
            ' Besides excluido = 1, this stamps the audit columns: timestamp from
            ' ObterDataHoraPadraoMysql, operator code and name from CodigoUsuarioAbertura and
            ' NomeUsuarioAbertura, and the register number. idloja is rewritten with the same
            ' value it was filtered on. The excluido = 0 condition makes a repeated call a no-op.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', " &
                                                    "nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' " &
                                                    "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND id = '" & _id & "'")
            'exclui os fornecedores apos ter excluido o produto da cotação 
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET  excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                                       "codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', " & _
                                                       "numero_caixa = '" & _numero_caixa & "', idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' WHERE excluido = 0 " & _
                                                       "AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND numero_cotacao = '" & _numero_cotacao & "' " & _
                                                       "AND codigo_produto = '" & fornecedores.codigo_produto & "'")
        Catch ex As Exception
            ' Same rethrow as ArgumentException with only the message, as in the other delete
            ' methods.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    Public Sub ExcluiFornecedorCotacao()
        ' Removes one supplier, fornecedores.codigo_fornecedor, from cotação _numero_cotacao
        ' without deleting the product lines. In gw_compras_cotacao the rows keep excluido = 0,
        ' but codigo_fornecedor drops to 0 and fantasia and razao become empty. In the supplier
        ' table the matching rows are marked excluido. The SET writes idloja from
        ' mdllicenca.Idloja while the WHERE filters on _idLojaCadastro, so updated rows take the
        ' licence store value.
        Try
            'exclui fornecedores da cotação nas duas tabelas 
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET codigo_fornecedor = 0, fantasia = '', razao = '', datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                                     "codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & mdllicenca.Idloja & "' " &
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")

            'verifica na tabela fornecedores qual fornecedor é para ser excluido e exclui a partir daí  
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                                     "codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', " & _
                                                     "numero_caixa = '" & _numero_caixa & "', idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' " & _
                                                     "AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")
        Catch ex As Exception
            ' Failures surface as ArgumentException with the original message only.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    Public Sub ExcluiCotacaoFornecedor()
        ' Withdraws the part of a finalized cotação that supplier fornecedores.codigo_fornecedor
        ' won, before any order exists (finalizado = 1, pedido_gerado = 0). Product rows are
        ' selected by codigo_vencedor and get finalizado and autorizado reset to 0 plus excluido =
        ' 1. _complemento is spliced in raw: with "" the clause reads "pedido_gerado = 0  AND
        ' numero_cotacao = ...". The second statement does not apply _complemento, so that
        ' supplier's rows in the cotação are excluded even where the extra condition narrowed the
        ' first statement.
        Try
            'exclui fornecedores da cotação nas duas tabelas 
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET finalizado = 0, autorizado = 0, excluido = 1 " & _
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 " & _
                                                     "" & _complemento & " AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_vencedor = '" & fornecedores.codigo_fornecedor & "'")

            'verifica na tabela fornecedores qual fornecedor é para ser excluido e exclui a partir daí  
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET  finalizado = 0, excluido = 1 " & _
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 " & _
                                                     "AND numero_cotacao = '" & _numero_cotacao & "'  AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")
        Catch ex As Exception
            ' Rethrows any failure as ArgumentException with only the message.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    Public Sub ExcluirCotacao()
        ' Deletes a whole cotação that is still open. Product rows must have finalizado = 0 and
        ' autorizado = 0, while supplier rows need only finalizado = 0. The two statements run
        ' independently. For example, if cotação 15 has autorizado = 1 and finalizado = 0, the
        ' first statement matches nothing but the second still marks its live supplier rows
        ' excluded.
        Try
            'exclui a cotaçao
            If _excluido_motivo <> "" Then
                ' With a reason given, the reason is escaped into motivo_exclusao, and the
                ' exclusion timestamp and operator go into the dedicated *_excluido columns as
                ' well as the general datahora and operator columns. A Nothing reason compares
                ' equal to "" in Visual Basic, so it takes the Else branch.
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET excluido = 1, " & _
                                                                    "datahora = '" & ObterDataHoraPadraoMysql() & "' , codigo_operador = '" & CodigoUsuarioAbertura & "', " & _
                                                                    "nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "', motivo_exclusao = '" & MySqlHelper.EscapeString(_excluido_motivo) & "', " & _
                                                                    "datahora_excluido = '" & ObterDataHoraPadraoMysql() & "', codigo_operador_excluido = '" & CodigoUsuarioAbertura & "', " & _
                                                                    "nome_operador_excluido = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' WHERE excluido = 0 and idloja = " & _
                                                                    "'" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 0 AND autorizado = 0 AND numero_cotacao = '" & _numero_cotacao & "'")

                ' The supplier rows get only the general timestamp and operator stamp; the reason
                ' and *_excluido columns are written to the product table only.
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "' ," & _
                                                                     " codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' " & _
                                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 0" & _
                                                                     " AND numero_cotacao = '" & _numero_cotacao & "'")
            Else
                ' Without a reason, only excluido, datahora and the operator are written.
                ' Otherwise the filters match the branch above, so the same rows are affected
                ' either way.
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "' , codigo_operador = '" & CodigoUsuarioAbertura & "' , " & _
                                                        "nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' WHERE excluido = 0 and idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' " & _
                                                        "AND finalizado = 0 AND autorizado = 0" & _
                                                        " AND numero_cotacao = '" & _numero_cotacao & "'")

                ' Same supplier-table statement as in the reason branch, filtered only by store,
                ' finalizado = 0 and cotação number.
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "' , codigo_operador = '" & CodigoUsuarioAbertura & "' , " & _
                                                        "nome_operador = '" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 0" & _
                                                        " AND numero_cotacao = '" & _numero_cotacao & "'")
            End If

        Catch ex As Exception
            ' Any failure is rethrown as ArgumentException holding just the message.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    Public Sub ExcluiCotacaoSeparada()
        ' Uses the same row selection as ExcluiCotacaoFornecedor (finalized, no order generated,
        ' winner or supplier equal to fornecedores.codigo_fornecedor, _complemento spliced
        ' unescaped into the first WHERE only). It only sets excluido = 1 and leaves finalizado
        ' and autorizado as they were, so the excluded rows keep their finalized state. No audit
        ' columns are written.
        Try
            'exclui fornecedores da cotação nas duas tabelas 
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET excluido = 1 " & _
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 " & _
                                                     "" & _complemento & " AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_vencedor = '" & fornecedores.codigo_fornecedor & "'")

            'verifica na tabela fornecedores qual fornecedor é para ser excluido e exclui a partir daí  
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET excluido = 1 " & _
                                                     "WHERE excluido = 0 AND idloja = '" & MySqlHelper.EscapeString(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 " & _
                                                     "AND numero_cotacao = '" & _numero_cotacao & "'  AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")
        Catch ex As Exception
            ' Failures come back as ArgumentException with only the original message.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
End Class
