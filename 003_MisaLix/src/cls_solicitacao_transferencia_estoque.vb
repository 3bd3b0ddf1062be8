' Stores stock-transfer requests in the MySQL table gw_estoque_transferencia_solicitacao. Each row
' is one product of a request, and the rows that share numero_solicitacao make up the request.
' Callers set the public properties and then call a method; each method reads the backing fields,
' builds a SQL string and runs it through RealizaConecaoMysqlDataTable. GravaProduto gets a number
' from GeraNumeroSolicitacaoTransferencia when none is set, creates or updates the product row,
' and fills in product and stock data. Rows move through the flags excluido, finalizado and
' gerado: finalizaSolicitacao closes a request, CancelaSolicitacao reopens it and AlteraGerado
' marks a closed one as transferred.
Imports MySql.Data.MySqlClient

''' <summary>
''' Each method that has a Try block catches any exception and throws a new one that carries only
''' the original message, so callers never see the original exception type. Most of them throw
''' ArgumentException; CancelaSolicitacao and VerificaPendenciaSolicitacao throw a plain Exception.
''' </summary>
Public Class cls_solicitacao_transferencia_estoque

    ''' <summary>
    ''' Created on demand by GravaProduto and CarregaListaProdutosSolicitacaoRealizadas.
    ''' GravaProduto sets it back to Nothing when it finishes. The list method keeps it, so one
    ''' instance is reused across rows and later calls.
    ''' </summary>
    Private produto As cls_produto_venda
    ''' <summary>
    ''' Created on demand by GravaProduto to read the sector stock before the product row is
    ''' updated, and set back to Nothing at the end of that method.
    ''' </summary>
    Private historicoEstoque As cls_historico_estoque
    Private estoqueFavorito As cls_estoque_favorito_geral

    Private _id As Double
    Public Property id As Double
        Get
            Return _id
        End Get
        Set(value As Double)
            _id = value
        End Set
    End Property

    ''' <summary>
    ''' Key of the whole request; nearly every query filters on it. Zero means no number has been
    ''' assigned yet, which makes GravaProduto draw a new one. CarregaInformacoesSolicitacao also
    ''' resets it to zero when the request is not found.
    ''' </summary>
    Private _numero_solicitacao As Double
    Public Property numero_solicitacao As Double
        Get
            Return _numero_solicitacao
        End Get
        Set(value As Double)
            _numero_solicitacao = value
        End Set
    End Property

    ''' <summary>
    ''' The requesting store. GravaProduto writes it into idloja_solicitacao, and
    ''' CarregaInformacoesSolicitacao reads it back from that column.
    ''' </summary>
    Private _idloja_solicitacao As Double
    Public Property idloja_solicitacao As Double
        Get
            Return _idloja_solicitacao
        End Get
        Set(value As Double)
            _idloja_solicitacao = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field name differs from the property name fantasia_solicitacao. The value is
    ''' stored in the fantasia_solicitacao column and shown as "Loja" in the product lists.
    ''' </summary>
    Private _fantasia_lojasolicitacao As String
    Public Property fantasia_solicitacao As String
        Get
            Return _fantasia_lojasolicitacao
        End Get
        Set(value As String)
            _fantasia_lojasolicitacao = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a string and escaped before GravaProduto writes it into idsetor_estoque.
    ''' </summary>
    Private _idsetor_estoque As String
    Public Property idsetor_estoque As String
        Get
            Return _idsetor_estoque
        End Get
        Set(value As String)
            _idsetor_estoque = value
        End Set
    End Property


    ''' <summary>
    ''' Also passed to historicoEstoque in GravaProduto, so it chooses which sector's stock is read
    ''' as the previous stock.
    ''' </summary>
    Private _setor_estoque As String
    Public Property setor_estoque As String
        Get
            Return _setor_estoque
        End Get
        Set(value As String)
            _setor_estoque = value
        End Set
    End Property

    ''' <summary>
    ''' The methods do not all compare this to the same column. finalizaSolicitacao,
    ''' CancelaSolicitacao, both quantity updates and verificaProdutoExiste match it against
    ''' idloja_lancamento. VerificaPendenciaSolicitacao and VerificaSolicitacaoFinalizada match it
    ''' against idloja_solicitacao. GravaProduto stores it in idloja_lancamento when it inserts a
    ''' row, and also uses it as the store for the stock lookup.
    ''' </summary>
    Private _idloja As Double
    Public Property idloja As Double
        Get
            Return _idloja
        End Get
        Set(value As Double)
            _idloja = value
        End Set
    End Property

    Private _codigo_operador As Double
    Public Property codigo_operador As Double
        Get
            Return _codigo_operador
        End Get
        Set(value As Double)
            _codigo_operador = value
        End Set
    End Property

    Private _nome_operador As String
    Public Property nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(value As String)
            _nome_operador = value
        End Set
    End Property

    Private _datahora As DateTime
    Public Property datahora As DateTime
        Get
            Return _datahora
        End Get
        Set(value As DateTime)
            _datahora = value
        End Set
    End Property

    ''' <summary>
    ''' Request date. GravaProduto and finalizaSolicitacao write it, and GravaProduto uses it as the
    ''' date of the stock lookup. When the request is missing, CarregaInformacoesSolicitacao assigns
    ''' Nothing, which for a DateTime is DateTime.MinValue.
    ''' </summary>
    Private _data_base As DateTime
    Public Property data_base As DateTime
        Get
            Return _data_base
        End Get
        Set(value As DateTime)
            _data_base = value
        End Set
    End Property

    ''' <summary>
    ''' GravaObservacao writes this to every open row of the request, so all product rows carry the
    ''' same text.
    ''' </summary>
    Private _observacao As String
    Public Property observacao As String
        Get
            Return _observacao
        End Get
        Set(value As String)
            _observacao = value
        End Set
    End Property

    Private _grupo As String
    Public Property grupo As String
        Get
            Return _grupo
        End Get
        Set(value As String)
            _grupo = value
        End Set
    End Property

    Private _subgrupo As String
    Public Property subgrupo As String
        Get
            Return _subgrupo
        End Get
        Set(value As String)
            _subgrupo = value
        End Set
    End Property

    ''' <summary>
    ''' Held as a Double but exposed as a String. The setter relies on Visual Basic's implicit
    ''' conversion, so a non-numeric string throws InvalidCastException, and the getter returns the
    ''' number in string form. The list columns "Código" are typed Double for the same reason.
    ''' </summary>
    Private _codigo_produto As Double
    Public Property codigo_produto As String
        Get
            Return _codigo_produto
        End Get
        Set(value As String)
            _codigo_produto = value
        End Set
    End Property


    Private _descricao As String
    Public Property descricao As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property

    ''' <summary>
    ''' Same String-over-Double pattern as codigo_produto. GravaProduto fills it from the product
    ''' record before writing it with FormataMoedaMysql.
    ''' </summary>
    Private _preco_compra As Double
    Public Property preco_compra As String
        Get
            Return _preco_compra
        End Get
        Set(value As String)
            _preco_compra = value
        End Set
    End Property

    ''' <summary>
    ''' GravaProduto derives this from preco_compra and fator_compra, truncated to five decimal
    ''' places; it is never read from the product record.
    ''' </summary>
    Private _preco_venda As Double
    Public Property preco_venda As String
        Get
            Return _preco_venda
        End Get
        Set(value As String)
            _preco_venda = value
        End Set
    End Property

    Private _und_venda As String
    Public Property und_venda As String
        Get
            Return _und_venda
        End Get
        Set(value As String)
            _und_venda = value
        End Set
    End Property

    Private _und_compra As String
    Public Property und_compra As String
        Get
            Return _und_compra
        End Get
        Set(value As String)
            _und_compra = value
        End Set
    End Property

    ''' <summary>
    ''' GravaProduto always sets this to 1, because qtd_geral is counted in sale units.
    ''' </summary>
    Private _fator_venda As Double
    Public Property fator_venda As Double
        Get
            Return _fator_venda
        End Get
        Set(value As Double)
            _fator_venda = value
        End Set
    End Property

    ''' <summary>
    ''' How many sale units one purchase unit holds. GravaProduto takes it from the product's
    ''' fator_conversao and uses 1 when that is 0, so quantity and price calculations never multiply
    ''' or divide by zero.
    ''' </summary>
    Private _fator_compra As Double
    Public Property fator_compra As Double
        Get
            Return _fator_compra
        End Get
        Set(value As Double)
            _fator_compra = value
        End Set
    End Property

    ''' <summary>
    ''' Stock in sale units of the chosen sector on data_base, captured by GravaProduto. It is 0
    ''' when the stock lookup reports failure.
    ''' </summary>
    Private _estoque_venda_anterior As Double
    Public Property estoque_venda_anterior As Double
        Get
            Return _estoque_venda_anterior
        End Get
        Set(value As Double)
            _estoque_venda_anterior = value
        End Set
    End Property

    ''' <summary>
    ''' Stock in purchase units of the chosen sector on data_base, captured by GravaProduto. It is 0
    ''' when the stock lookup reports failure.
    ''' </summary>
    Private _estoque_compra_anterior As Double
    Public Property estoque_compra_anterior As Double
        Get
            Return _estoque_compra_anterior
        End Get
        Set(value As Double)
            _estoque_compra_anterior = value
        End Set
    End Property

    ''' <summary>
    ''' Requested quantity in purchase units. It is multiplied by fator_compra to reach qtd_geral.
    ''' </summary>
    Private _qtd_solicitada_compra As Double
    Public Property qtd_solicitada_compra As Double
        Get
            Return _qtd_solicitada_compra
        End Get
        Set(value As Double)
            _qtd_solicitada_compra = value
        End Set
    End Property

    ''' <summary>
    ''' Requested quantity in sale units. It is added as is to qtd_geral.
    ''' </summary>
    Private _qtd_solicitada_venda As Double
    Public Property qtd_solicitada_venda As Double
        Get
            Return _qtd_solicitada_venda
        End Get
        Set(value As Double)
            _qtd_solicitada_venda = value
        End Set
    End Property

    ''' <summary>
    ''' 0 while the request is open and 1 once it is closed. Most writes match this column in their
    ''' WHERE clause, so the value decides which operations still affect a row.
    ''' </summary>
    Private _finalizado As Integer
    Public Property finalizado As Integer
        Get
            Return _finalizado
        End Get
        Set(value As Integer)
            _finalizado = value
        End Set
    End Property

    ''' <summary>
    ''' Soft-delete flag. Rows with 1 are skipped by every query in this class.
    ''' </summary>
    Private _excluido As Integer
    Public Property excluido As Integer
        Get
            Return _excluido
        End Get
        Set(value As Integer)
            _excluido = value
        End Set
    End Property

    ''' <summary>
    ''' Saved by GravaProduto and returned in the product lists as the "TipoUnidade" or
    ''' "tipoUnidade" column.
    ''' </summary>
    Private _und_selecionado As Integer
    Public Property und_selecionado As Integer
        Get
            Return _und_selecionado
        End Get
        Set(value As Integer)
            _und_selecionado = value
        End Set
    End Property

    ''' <summary>
    ''' AlteraGerado writes transferencia_numero, idloja, fantasia, idestoque and setor_estoque from
    ''' these fields. It fills the transfer date and operator columns from the current clock and the
    ''' session user instead of the matching properties.
    ''' </summary>
    Private _transferencia_numero As Double
    Public Property transferencia_numero As Double
        Get
            Return _transferencia_numero
        End Get
        Set(value As Double)
            _transferencia_numero = value
        End Set
    End Property

    Private _transferencia_datahora As DateTime
    Public Property transferencia_datahora As DateTime
        Get
            Return _transferencia_datahora
        End Get
        Set(value As DateTime)
            _transferencia_datahora = value
        End Set
    End Property

    Private _transferencia_codigo_operador As Double
    Public Property transferencia_codigo_operador As Double
        Get
            Return _transferencia_codigo_operador
        End Get
        Set(value As Double)
            _transferencia_codigo_operador = value
        End Set
    End Property

    Private _transferencia_nome_operador As String
    Public Property transferencia_nome_operador As String
        Get
            Return _transferencia_nome_operador
        End Get
        Set(value As String)
            _transferencia_nome_operador = value
        End Set
    End Property

    Private _transferencia_idloja As Double
    Public Property transferencia_idloja As Double
        Get
            Return _transferencia_idloja
        End Get
        Set(value As Double)
            _transferencia_idloja = value
        End Set
    End Property

    Private _transferencia_fantasia As String
    Public Property transferencia_fantasia As String
        Get
            Return _transferencia_fantasia
        End Get
        Set(value As String)
            _transferencia_fantasia = value
        End Set
    End Property

    Private _transferencia_idestoque As String
    Public Property transferencia_idestoque As String
        Get
            Return _transferencia_idestoque
        End Get
        Set(value As String)
            _transferencia_idestoque = value
        End Set
    End Property

    Private _transferencia_setor_estoque As String
    Public Property transferencia_setor_estoque As String
        Get
            Return _transferencia_setor_estoque
        End Get
        Set(value As String)
            _transferencia_setor_estoque = value
        End Set
    End Property

    ''' <summary>
    ''' Total requested in sale units: qtd_solicitada_venda + qtd_solicitada_compra × fator_compra.
    ''' For example, 2 sale units plus 3 purchase units with factor 12 gives 2 + 36 = 38.
    ''' VerificaPendenciaSolicitacao treats a value of 0 or less as a product with no quantity
    ''' entered.
    ''' </summary>
    Private _qtd_geral As Double
    Public Property qtd_geral As Double
        Get
            Return _qtd_geral
        End Get
        Set(value As Double)
            _qtd_geral = value
        End Set
    End Property

    ''' <summary>
    ''' Loads only the header fields of the request in _numero_solicitacao, taken from one of its
    ''' non-deleted rows. Product-level fields on this object are left as they were.
    ''' </summary>
    Public Sub CarregaInformacoesSolicitacao()

        Try
            Dim dtSolicitacao As New DataTable
            Dim Query As String = ""

            ' GROUP BY returns one row per request number, and MySQL takes the other selected
            ' columns from one row of that group. This works because the header columns are
            ' written with the same values on every product row by GravaProduto.
            Query = "SELECT numero_solicitacao, data_base, idloja_solicitacao, fantasia_solicitacao, idsetor_estoque, setor_estoque, observacao " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' " _
                  & "GROUP BY numero_solicitacao ORDER BY numero_solicitacao"
            dtSolicitacao = RealizaConecaoMysqlDataTable(Query)

            ' A request that does not exist, or whose rows are all deleted, clears the header
            ' fields. Callers can then test numero_solicitacao = 0.
            If dtSolicitacao.Rows.Count > 0 Then
                ' Each column is converted implicitly to the field type. A NULL column such as
                ' observacao fails that conversion, and the error reaches the caller as an
                ' ArgumentException.
                _numero_solicitacao = dtSolicitacao.Rows(0)("numero_solicitacao")
                _data_base = dtSolicitacao.Rows(0)("data_base")
                _idloja_solicitacao = dtSolicitacao.Rows(0)("idloja_solicitacao")
                _fantasia_lojasolicitacao = dtSolicitacao.Rows(0)("fantasia_solicitacao")
                _idsetor_estoque = dtSolicitacao.Rows(0)("idsetor_estoque")
                _setor_estoque = dtSolicitacao.Rows(0)("setor_estoque")
                _observacao = dtSolicitacao.Rows(0)("observacao")
            Else
                _numero_solicitacao = 0
                _data_base = Nothing
                _idloja_solicitacao = 0
                _fantasia_lojasolicitacao = ""
                _idsetor_estoque = ""
                _setor_estoque = ""
                _observacao = ""
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes every open row of the request and stamps the time and the session user. Rows
    ''' already finalized do not match the WHERE clause, so a closed request is left unchanged.
    ''' </summary>
    Public Sub ExcluirSolicitacao()

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET excluido = 1, " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "' WHERE excluido = 0 AND finalizado = 0 AND numero_solicitacao = '" & _numero_solicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same soft delete as ExcluirSolicitacao, limited to one product. The product code goes
    ''' through the String property, so it is sent as the number's string form.
    ''' </summary>
    Public Sub ExcluirProdutoSolicitacao()

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET excluido = 1, " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "' WHERE excluido = 0 AND finalizado = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' AND " _
                                       & "codigo_produto = '" & codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reopens a finalized request. Before that, the check below refuses when any finalized row
    ''' already records a transfer store.
    ''' </summary>
    Public Sub CancelaSolicitacao()
        Try
            Dim dt As New DataTable
            ' transferencia_idloja is filled by AlteraGerado. A value above 0 means the transfer
            ' side has already acted on this request, and reopening is refused with the message
            ' below.
            dt = RealizaConecaoMysqlDataTable("select id from gw_estoque_transferencia_solicitacao where excluido=0 and finalizado=1 and numero_solicitacao='" & _numero_solicitacao & "' and transferencia_idloja >0")
            If dt.Rows.Count > 0 Then Throw New Exception("Esta solicitação já foi finalizada pelo setor de transferência, operação cancelada!")

            ' Only rows launched by _idloja are reopened; rows launched by another store stay
            ' finalized. The operator and time are updated on the reopened rows.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET finalizado = 0, " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "' WHERE excluido = 0 AND finalizado = 1 AND numero_solicitacao = '" & _numero_solicitacao & "' and idloja_lancamento='" & _idloja & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the open rows launched by _idloja and writes the current _data_base into them.
    ''' _data_base must be set before the call, because its value is written whatever it holds.
    ''' </summary>
    Public Sub finalizaSolicitacao()

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET finalizado = 1, " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "',data_base='" & FormataDataMysql(_data_base) & "' WHERE excluido = 0 AND finalizado = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' and idloja_lancamento='" & _idloja & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Updates only rows that are not deleted and not finalized, so an observation cannot be
    ''' changed after the request is closed. It filters on the _numero_solicitacao field.
    ''' </summary>
    Public Sub GravaObservacao()

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET observacao = '" & EscapaTextoMysql(_observacao) & "', " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "' WHERE excluido = 0 AND finalizado = 0 " _
                                       & " AND numero_solicitacao = '" & _numero_solicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records the generated transfer on a finalized request. Because of the gerado = 0 condition,
    ''' a second call on the same request changes nothing. The same flag removes the request from
    ''' CarregaListaSolicitacoesRealizadasTransferencia.
    ''' </summary>
    Public Sub AlteraGerado()

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET gerado = 1, transferencia_numero = '" & _transferencia_numero & "', " _
                                       & "transferencia_datahora = '" & ObterDataHoraPadraoMysql() & "', transferencia_codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "transferencia_nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "', " _
                                       & "transferencia_idloja = '" & _transferencia_idloja & "', transferencia_fantasia = '" & EscapaTextoMysql(_transferencia_fantasia) & "', " _
                                       & "transferencia_idestoque = '" & EscapaTextoMysql(_transferencia_idestoque) & "', transferencia_setor_estoque = '" & EscapaTextoMysql(_transferencia_setor_estoque) & "' " _
                                       & "WHERE excluido = 0 AND finalizado = 1 AND gerado = 0 AND numero_solicitacao = '" & _numero_solicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the purchase quantity together with whatever _qtd_geral holds; the total is not
    ''' recomputed here. Callers must set qtd_geral first, for example with calculaValorTotal. The
    ''' WHERE clause has no finalizado condition, so finalized rows are updated too, and
    ''' numero_caixa is overwritten with the current terminal.
    ''' </summary>
    Public Sub AlterarQuantidadeCompra()

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET qtd_solicitada_compra = '" & FormataMoedaMysql4CasasDecimais(_qtd_solicitada_compra) & "', " _
                                       & "qtd_geral = '" & FormataMoedaMysql4CasasDecimais(_qtd_geral) & "', " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "', numero_caixa = '" & mdlLicenca.NumeroCaixa & "' " _
                                       & "WHERE excluido = 0 AND idloja_lancamento = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "' AND " _
                                       & "codigo_produto = '" & _codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Counterpart of AlterarQuantidadeCompra for the sale quantity. qtd_geral must already hold
    ''' the new total, and finalized rows are also matched.
    ''' </summary>
    Public Sub AlterarQuantidadeVenda()

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET qtd_solicitada_venda = '" & FormataMoedaMysql4CasasDecimais(_qtd_solicitada_venda) & "', " _
                                       & "qtd_geral = '" & FormataMoedaMysql4CasasDecimais(_qtd_geral) & "', " _
                                       & "datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', " _
                                       & "nome_operador = '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "', numero_caixa = '" & mdlLicenca.NumeroCaixa & "' " _
                                       & "WHERE excluido = 0 AND idloja_lancamento = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "' AND " _
                                       & "codigo_produto = '" & _codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Blocks an operation while any product of the request has qtd_geral of 0 or less. For
    ''' example, two such rows give the message "Existe 2 produto(s)...". The check uses
    ''' idloja_solicitacao, not idloja_lancamento.
    ''' </summary>
    Public Sub VerificaPendenciaSolicitacao()
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select codigo_produto,descricao from gw_estoque_transferencia_solicitacao where excluido=0 and idloja_solicitacao='" & _idloja & "' and numero_solicitacao='" & _numero_solicitacao & "' and qtd_geral<=0")
            If dt.Rows.Count > 0 Then Throw New Exception("Existe " & dt.Rows.Count & " produto(s) sem a quantidade informada,operação cancelada!")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every non-deleted product of the request, whatever its finalizado or gerado state.
    ''' Rows.Add fills the columns by position, so the value order in the loop must follow the order
    ''' of the Columns.Add calls.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacao() As DataTable

        Try
            Dim dtProdutos As New DataTable
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("id", GetType(Double))
            dtLista.Columns.Add("Código", GetType(Double))

            dtLista.Columns.Add("Descrição", GetType(String))
            dtLista.Columns.Add("Fator", GetType(Double))

            dtLista.Columns.Add("Est. Ant. Compra", GetType(Double))
            dtLista.Columns.Add("Qtd. Compra", GetType(Double))
            dtLista.Columns.Add("Und. Compra", GetType(String))
            dtLista.Columns.Add("Est. Ant. Venda", GetType(Double))
            dtLista.Columns.Add("Qtd. Venda", GetType(Double))
            dtLista.Columns.Add("Und. Venda", GetType(String))
            ' Filled from qtd_geral, so the column shows the total in sale units.
            dtLista.Columns.Add("Qtd. Solicitada", GetType(Double))
            ' Filled from und_selecionado.
            dtLista.Columns.Add("TipoUnidade", GetType(Integer))
            dtLista.Columns.Add("Setor Estoque", GetType(String))
            ' Filled from fantasia_solicitacao, the requesting store's name.
            dtLista.Columns.Add("Loja", GetType(String))
            dtLista.Columns.Add("Grupo", GetType(String))
            dtLista.Columns.Add("SubGrupo", GetType(String))

            'Consulta
            Query = "SELECT id, codigo_produto, descricao, und_selecionado, fator_compra, fator_venda, " _
                  & "estoque_compra_anterior, estoque_venda_anterior, qtd_solicitada_compra, qtd_solicitada_venda, und_compra, und_venda, setor_estoque, fantasia_solicitacao, qtd_geral,grupo,subgrupo " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "'"

            dtProdutos = RealizaConecaoMysqlDataTable(Query)

            If dtProdutos.Rows.Count > 0 Then
                ' Values are passed by position. Moving or inserting a column above means moving
                ' the matching value in this call as well.
                For intLinha = 0 To dtProdutos.Rows.Count - 1
                    'Adiciona linhas na tabela
                    dtLista.Rows.Add(dtProdutos.Rows(intLinha)("id"), dtProdutos.Rows(intLinha)("codigo_produto"),
                                     dtProdutos.Rows(intLinha)("descricao"), dtProdutos.Rows(intLinha)("fator_compra"),
                                     dtProdutos.Rows(intLinha)("estoque_compra_anterior"), dtProdutos.Rows(intLinha)("qtd_solicitada_compra"),
                                     dtProdutos.Rows(intLinha)("und_compra"), dtProdutos.Rows(intLinha)("estoque_venda_anterior"),
                                     dtProdutos.Rows(intLinha)("qtd_solicitada_venda"), dtProdutos.Rows(intLinha)("und_venda"), dtProdutos.Rows(intLinha)("qtd_geral"),
                                     dtProdutos.Rows(intLinha)("und_selecionado"), dtProdutos.Rows(intLinha)("setor_estoque"), dtProdutos.Rows(intLinha)("fantasia_solicitacao"), dtProdutos.Rows(intLinha)("grupo"),
                                     dtProdutos.Rows(intLinha)("subgrupo"))
                Next
            End If
            ' Only drops the local reference. The returned table is a separate object built row by
            ' row.
            dtProdutos = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Lists open requests, one line per request number, for choosing a request to continue or
    ''' finish.
    ''' </summary>
    Public Function CarregaListaSolicitacoesPendentes() As DataTable

        Try
            Dim dtSolicitacao As New DataTable
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("Nº Solicitação", GetType(Double))
            dtLista.Columns.Add("Data Solicitação", GetType(DateTime))
            dtLista.Columns.Add("Data Operação", GetType(DateTime))
            dtLista.Columns.Add("Operador", GetType(String))
            dtLista.Columns.Add("Loja", GetType(String))
            dtLista.Columns.Add("Setor Estoque", GetType(String))

            'Consulta
            Query = "SELECT numero_solicitacao, data_base, datahora, nome_operador, fantasia_solicitacao, setor_estoque " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND finalizado = 0  GROUP BY numero_solicitacao ORDER BY numero_solicitacao"
            ' Because of the GROUP BY, Data Operação and Operador come from one row of each
            ' request. They can differ from the latest change made to other product rows.
            dtSolicitacao = RealizaConecaoMysqlDataTable(Query)

            If dtSolicitacao.Rows.Count > 0 Then
                For intLinha = 0 To dtSolicitacao.Rows.Count - 1
                    'Adiciona linhas na tabela
                    dtLista.Rows.Add(dtSolicitacao.Rows(intLinha)("numero_solicitacao"), dtSolicitacao.Rows(intLinha)("data_base"),
                                     dtSolicitacao.Rows(intLinha)("datahora"), dtSolicitacao.Rows(intLinha)("nome_operador"),
                                     dtSolicitacao.Rows(intLinha)("fantasia_solicitacao"), dtSolicitacao.Rows(intLinha)("setor_estoque"))
                Next
            End If

            dtSolicitacao = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same as CarregaListaProdutosSolicitacao, but only for open rows and without the unit-type,
    ''' group and subgroup columns.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacaoPendentes() As DataTable

        Try
            Dim dtProdutos As New DataTable
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("id", GetType(Double))
            dtLista.Columns.Add("Código", GetType(Double))

            dtLista.Columns.Add("Descrição", GetType(String))
            dtLista.Columns.Add("Fator", GetType(Double))

            dtLista.Columns.Add("Est. Ant. Compra", GetType(Double))
            dtLista.Columns.Add("Qtd. Compra", GetType(Double))
            dtLista.Columns.Add("Und. Compra", GetType(String))
            dtLista.Columns.Add("Est. Ant. Venda", GetType(Double))
            dtLista.Columns.Add("Qtd. Venda", GetType(Double))
            dtLista.Columns.Add("Und. Venda", GetType(String))
            dtLista.Columns.Add("Qtd. Solicitada", GetType(Double))
            dtLista.Columns.Add("Setor Estoque", GetType(String))
            dtLista.Columns.Add("Loja", GetType(String))

            'Consulta
            Query = "SELECT id, codigo_produto, descricao, und_selecionado, fator_compra, fator_venda, " _
                  & "estoque_compra_anterior, estoque_venda_anterior, qtd_solicitada_compra, qtd_solicitada_venda, und_compra, und_venda, setor_estoque, fantasia_solicitacao, qtd_geral " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' AND finalizado = 0 "
            dtProdutos = RealizaConecaoMysqlDataTable(Query)

            If dtProdutos.Rows.Count > 0 Then
                ' The "Fator_compra" lookup below finds the fator_compra column because DataRow
                ' column lookup falls back to a case-insensitive match when there is no exact one.
                For intLinha = 0 To dtProdutos.Rows.Count - 1
                    'Adiciona linhas na tabela

                    dtLista.Rows.Add(dtProdutos.Rows(intLinha)("id"), dtProdutos.Rows(intLinha)("codigo_produto"),
                                     dtProdutos.Rows(intLinha)("descricao"), dtProdutos.Rows(intLinha)("Fator_compra"),
                                     dtProdutos.Rows(intLinha)("estoque_compra_anterior"), dtProdutos.Rows(intLinha)("qtd_solicitada_compra"),
                                     dtProdutos.Rows(intLinha)("und_compra"), dtProdutos.Rows(intLinha)("estoque_venda_anterior"),
                                     dtProdutos.Rows(intLinha)("qtd_solicitada_venda"), dtProdutos.Rows(intLinha)("und_venda"), dtProdutos.Rows(intLinha)("qtd_geral"),
                                     dtProdutos.Rows(intLinha)("setor_estoque"), dtProdutos.Rows(intLinha)("fantasia_solicitacao"))
                Next
            End If

            dtProdutos = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Requests that are finalized but have no transfer generated yet: the queue that AlteraGerado
    ''' empties.
    ''' </summary>
    Public Function CarregaListaSolicitacoesRealizadasTransferencia() As DataTable

        Try
            Dim dtSolicitacao As New DataTable
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("Nº Solicitação", GetType(Double))
            dtLista.Columns.Add("Data Solicitação", GetType(DateTime))
            dtLista.Columns.Add("Data Operação", GetType(DateTime))
            dtLista.Columns.Add("Operador", GetType(String))
            dtLista.Columns.Add("Loja", GetType(String))
            dtLista.Columns.Add("Setor Estoque", GetType(String))

            'Consulta
            Query = "SELECT numero_solicitacao, data_base, datahora, nome_operador, fantasia_solicitacao, setor_estoque " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND finalizado = 1 AND gerado = 0 GROUP BY numero_solicitacao ORDER BY numero_solicitacao"
            dtSolicitacao = RealizaConecaoMysqlDataTable(Query)

            If dtSolicitacao.Rows.Count > 0 Then
                For intLinha = 0 To dtSolicitacao.Rows.Count - 1
                    'Adiciona linhas na tabela
                    dtLista.Rows.Add(dtSolicitacao.Rows(intLinha)("numero_solicitacao"), dtSolicitacao.Rows(intLinha)("data_base"),
                                     dtSolicitacao.Rows(intLinha)("datahora"), dtSolicitacao.Rows(intLinha)("nome_operador"),
                                     dtSolicitacao.Rows(intLinha)("fantasia_solicitacao"), dtSolicitacao.Rows(intLinha)("setor_estoque"))
                Next
            End If

            dtSolicitacao = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Every finalized request, generated or not. This list puts "Setor Estoque" in the second
    ''' column, unlike the other request lists.
    ''' </summary>
    Public Function CarregaListaSolicitacoesRealizadas() As DataTable

        Try
            Dim dtSolicitacao As New DataTable
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("Nº Solicitação", GetType(Double))
            dtLista.Columns.Add("Setor Estoque", GetType(String))
            dtLista.Columns.Add("Data Solicitação", GetType(DateTime))
            dtLista.Columns.Add("Data Operação", GetType(DateTime))
            dtLista.Columns.Add("Operador", GetType(String))
            dtLista.Columns.Add("Loja", GetType(String))

            'Consulta
            Query = "SELECT setor_estoque,numero_solicitacao, data_base, datahora, nome_operador, fantasia_solicitacao " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND finalizado = 1  GROUP BY numero_solicitacao ORDER BY numero_solicitacao"
            dtSolicitacao = RealizaConecaoMysqlDataTable(Query)

            If dtSolicitacao.Rows.Count > 0 Then
                For intLinha = 0 To dtSolicitacao.Rows.Count - 1
                    'Adiciona linhas na tabela
                    dtLista.Rows.Add(dtSolicitacao.Rows(intLinha)("numero_solicitacao"), dtSolicitacao.Rows(intLinha)("setor_estoque"), dtSolicitacao.Rows(intLinha)("data_base"),
                                     dtSolicitacao.Rows(intLinha)("datahora"), dtSolicitacao.Rows(intLinha)("nome_operador"),
                                     dtSolicitacao.Rows(intLinha)("fantasia_solicitacao"))
                Next
            End If

            dtSolicitacao = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Products of a finalized request that has not been generated yet. Unlike the other product
    ''' lists, "tipoUnidade" is a String column placed after "Fator", and "Loja" comes before "Setor
    ''' Estoque". The values in the loop follow that order.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacaoRealizadasTransferencia() As DataTable

        Try
            Dim dtProdutos As New DataTable
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("id", GetType(Double))
            dtLista.Columns.Add("Código", GetType(Double))

            dtLista.Columns.Add("Descrição", GetType(String))
            dtLista.Columns.Add("Fator", GetType(Double))
            dtLista.Columns.Add("tipoUnidade", GetType(String))
            dtLista.Columns.Add("Est. Ant. Compra", GetType(Double))
            dtLista.Columns.Add("Qtd. Compra", GetType(Double))
            dtLista.Columns.Add("Und. Compra", GetType(String))
            dtLista.Columns.Add("Est. Ant. Venda", GetType(Double))
            dtLista.Columns.Add("Qtd. Venda", GetType(Double))
            dtLista.Columns.Add("Und. Venda", GetType(String))
            dtLista.Columns.Add("Qtd. Solicitada", GetType(Double))
            dtLista.Columns.Add("Loja", GetType(String))
            dtLista.Columns.Add("Setor Estoque", GetType(String))

            'Consulta
            Query = "SELECT id, codigo_produto, descricao, und_selecionado, fator_compra, fator_venda, " _
                  & "estoque_compra_anterior, estoque_venda_anterior, qtd_solicitada_compra, qtd_solicitada_venda, und_compra, und_venda, setor_estoque, fantasia_solicitacao, und_selecionado, qtd_geral " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' AND finalizado = 1 AND gerado = 0"
            dtProdutos = RealizaConecaoMysqlDataTable(Query)

            If dtProdutos.Rows.Count > 0 Then
                For intLinha = 0 To dtProdutos.Rows.Count - 1
                    'Adiciona linhas na tabela
                    dtLista.Rows.Add(dtProdutos.Rows(intLinha)("id"), dtProdutos.Rows(intLinha)("codigo_produto"),
                                     dtProdutos.Rows(intLinha)("descricao"), dtProdutos.Rows(intLinha)("Fator_compra"),
                                     dtProdutos.Rows(intLinha)("und_selecionado"), dtProdutos.Rows(intLinha)("estoque_compra_anterior"),
                                     dtProdutos.Rows(intLinha)("qtd_solicitada_compra"), dtProdutos.Rows(intLinha)("und_compra"),
                                     dtProdutos.Rows(intLinha)("estoque_venda_anterior"), dtProdutos.Rows(intLinha)("qtd_solicitada_venda"),
                                     dtProdutos.Rows(intLinha)("und_venda"), dtProdutos.Rows(intLinha)("qtd_geral"),
                                     dtProdutos.Rows(intLinha)("fantasia_solicitacao"), dtProdutos.Rows(intLinha)("setor_estoque"))
                Next
            End If

            dtProdutos = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Products of a finalized request. When a row has no stored total, the total is rebuilt from
    ''' the product's current factor instead of the stored fator_compra.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacaoRealizadas() As DataTable

        Try
            Dim dtProdutos As New DataTable
            Dim qtdGeralAuxiliar As Double
            Dim dtLista As New DataTable
            Dim Query As String = ""

            'Colunas da tabela
            dtLista.Columns.Add("id", GetType(Double))
            dtLista.Columns.Add("Código", GetType(Double))

            dtLista.Columns.Add("Descrição", GetType(String))
            dtLista.Columns.Add("Fator", GetType(Double))

            dtLista.Columns.Add("Est. Ant. Compra", GetType(Double))
            dtLista.Columns.Add("Qtd. Compra", GetType(Double))
            dtLista.Columns.Add("Und. Compra", GetType(String))
            dtLista.Columns.Add("Est. Ant. Venda", GetType(Double))
            dtLista.Columns.Add("Qtd. Venda", GetType(Double))
            dtLista.Columns.Add("Und. Venda", GetType(String))
            dtLista.Columns.Add("Qtd. Solicitada", GetType(Double))
            dtLista.Columns.Add("Setor Estoque", GetType(String))
            dtLista.Columns.Add("Loja", GetType(String))

            'Consulta
            Query = "SELECT id, codigo_produto, descricao, und_selecionado, fator_compra, fator_venda, " _
                  & "estoque_compra_anterior, estoque_venda_anterior, qtd_solicitada_compra, qtd_solicitada_venda, und_compra, und_venda, setor_estoque, fantasia_solicitacao, qtd_geral " _
                  & "FROM gw_estoque_transferencia_solicitacao " _
                  & "WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' AND finalizado = 1"
            dtProdutos = RealizaConecaoMysqlDataTable(Query)

            If dtProdutos.Rows.Count > 0 Then
                For intLinha = 0 To dtProdutos.Rows.Count - 1

                    ' A qtd_geral of exactly 0 triggers the recomputation. Any other value,
                    ' negative included, is shown as stored.
                    If dtProdutos.Rows(intLinha)("qtd_geral") = 0 Then

                        ' One cls_produto_venda instance is reused for every row and every call.
                        ' It is reloaded for each product that needs the recomputation.
                        If IsNothing(produto) Then produto = New cls_produto_venda()

                        produto.IdLojaCadastro = idloja
                        produto.CarregaVariaveisProdutoSelecionado(dtProdutos.Rows(intLinha)("codigo_produto"), "")

                        ' Example: qtd_solicitada_venda 4 and qtd_solicitada_compra 2 with
                        ' FatorProduto 6 give 4 + 2 × 6 = 16 in the "Qtd. Solicitada" column.
                        qtdGeralAuxiliar = dtProdutos.Rows(intLinha)("qtd_solicitada_venda") + (dtProdutos.Rows(intLinha)("qtd_solicitada_compra") * produto.FatorProduto)

                    Else
                        ' Only the displayed value changes. The database row keeps its stored
                        ' qtd_geral.
                        qtdGeralAuxiliar = dtProdutos.Rows(intLinha)("qtd_geral")
                    End If


                    'Adiciona linhas na tabela
                    dtLista.Rows.Add(dtProdutos.Rows(intLinha)("id"), dtProdutos.Rows(intLinha)("codigo_produto"),
                                     dtProdutos.Rows(intLinha)("descricao"), dtProdutos.Rows(intLinha)("Fator_compra"),
                                     dtProdutos.Rows(intLinha)("estoque_compra_anterior"), dtProdutos.Rows(intLinha)("qtd_solicitada_compra"),
                                     dtProdutos.Rows(intLinha)("und_compra"), dtProdutos.Rows(intLinha)("estoque_venda_anterior"),
                                     dtProdutos.Rows(intLinha)("qtd_solicitada_venda"), dtProdutos.Rows(intLinha)("und_venda"), qtdGeralAuxiliar,
                                     dtProdutos.Rows(intLinha)("setor_estoque"), dtProdutos.Rows(intLinha)("fantasia_solicitacao"))
                Next
            End If

            dtProdutos = Nothing

            Return dtLista
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Saves one product into the request and returns the request number in string form. The steps
    ''' are: resolve the number, make sure an open row exists for the product, load the product's
    ''' units, factor, prices and groups, read the previous sector stock, compute qtd_geral, then
    ''' write everything in one UPDATE.
    ''' </summary>
    Public Function GravaProduto() As String

        Try
            Dim dtPesquisa As New DataTable
            Dim dtProduto As New DataTable
            Dim Query As String = ""
            Dim numero_solicitacao_transferencia As Double

            'verifica se já foi gerado o número de solicitação ou se esta em um loop de alteração/gravação
            If Not IsNumeric(_numero_solicitacao) Or _numero_solicitacao = 0 Then
                ' Zero means a new request, so a fresh number is drawn. Otherwise the current
                ' number is reused, so repeated calls add products to the same request.
                numero_solicitacao_transferencia = GeraNumeroSolicitacaoTransferencia()
            Else
                numero_solicitacao_transferencia = _numero_solicitacao
            End If

            ' There is at most one open row per product in a request. The bare insert happens only
            ' when none exists, so saving the same product again updates its row instead of adding
            ' a second one.
            Query = "SELECT id FROM gw_estoque_transferencia_solicitacao WHERE excluido = 0 AND finalizado = 0 AND numero_solicitacao = '" & numero_solicitacao_transferencia & "' AND codigo_produto = '" & _codigo_produto & "'"
            dtPesquisa = RealizaConecaoMysqlDataTable(Query)
            If dtPesquisa.Rows.Count = 0 Then
                ' Inserts only the identifying and audit columns. The UPDATE further down fills in
                ' the product data using the same number and product code.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_transferencia_solicitacao (datahora, nome_operador, codigo_operador, idloja_lancamento, numero_solicitacao, codigo_produto, numero_caixa) VALUES ('" & ObterDataHoraPadraoMysql() & "', '" & EscapaTextoMysql(mdlFuncoesGerais.NomeUsuarioAbertura) & "', '" & mdlFuncoesGerais.CodigoUsuarioAbertura & "', '" & _idloja & "', '" & numero_solicitacao_transferencia & "', '" & _codigo_produto & "', '" & mdlLicenca.NumeroCaixa & "')")
            End If


            ' Helpers are created lazily because the end of this method sets them back to Nothing.
            If IsNothing(produto) Then produto = New cls_produto_venda
            If IsNothing(historicoEstoque) Then historicoEstoque = New cls_historico_estoque


            'Carregando produto
            dtProduto = produto.PesquisaProduto(_codigo_produto, False)

            'carrega os dados do produto selecionado

            _descricao = dtProduto.Rows(0)("descricao")
            ' Reads row 0 of the product search. If the product is not found, this throws, and the
            ' exception reaches the caller as an ArgumentException after the bare row above has
            ' already been inserted.
            _und_compra = dtProduto.Rows(0)("Und_compra")
            _und_venda = dtProduto.Rows(0)("Und_venda")
            'no cadastro do produto o fator de conversão pode estar nulo ou não ter sido alterado.
            _fator_compra = IIf(dtProduto.Rows(0)("fator_conversao") = 0, 1, dtProduto.Rows(0)("fator_conversao"))
            ' Example for the factor line above: with fator_conversao 0 the purchase factor
            ' becomes 1, and with 12 it stays 12. The sale factor is stored as the string "1" and
            ' converted to Double.
            _fator_venda = "1"

            'Carregando preço atual

            _preco_compra = dtProduto.Rows(0)("preco_compra")
            ' Unit sale price is the purchase price divided by the factor, truncated (not rounded)
            ' to five decimals. For example, 10 / 3 = 3.333333… becomes Truncate(333333.33…) /
            ' 100000 = 3.33333.
            _preco_venda = Math.Truncate((_preco_compra / _fator_compra) * 100000) / 100000

            ' Group and subgroup are copied so the product list can show them without reading the
            ' product table again.
            _grupo = dtProduto.Rows(0)("grupo")
            _subgrupo = dtProduto.Rows(0)("subgrupo")

            'carrega o estoque do setor atual.ex estoque reserva,exposição

            historicoEstoque.Produto.IdLojaCadastro = _idloja
            ' The stock lookup is filtered by store, product, date and sector, so the previous
            ' stock refers to the request's sector on data_base.
            historicoEstoque.Produto.CodigoProduto = _codigo_produto
            historicoEstoque.Data.DataEstoque = _data_base
            historicoEstoque.Produto.SetorEstoque = _setor_estoque

            ' When the lookup returns False, both previous stocks are recorded as zero instead of
            ' leaving the values from an earlier call.
            If historicoEstoque.ObterQuantidadeProduto(True) Then
                _estoque_compra_anterior = historicoEstoque.Produto.QtdUndCompra
                _estoque_venda_anterior = historicoEstoque.Produto.QtdUndVenda
            Else
                _estoque_compra_anterior = "0"
                _estoque_venda_anterior = "0"
            End If

            ' Set through the property, which stores _qtd_geral, the field the UPDATE below reads.
            ' Example: 2 sale units plus 3 purchase units with factor 12 gives 38.
            qtd_geral = _qtd_solicitada_venda + (_qtd_solicitada_compra * _fator_compra)

            ' The factor is formatted with the invariant culture so the decimal point stays valid
            ' SQL under any regional setting. The header columns (data_base, store, sector,
            ' observation target) are written on every product row, which is what the grouped
            ' header queries rely on.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia_solicitacao SET codigo_produto = '" & _codigo_produto & "', " _
                                       & "descricao = '" & EscapaTextoMysql(_descricao) & "', und_selecionado = '" & _und_selecionado & "', " _
                                       & "fator_compra= '" & _fator_compra.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', fator_venda= '" & _fator_venda & "', " _
                                       & "estoque_compra_anterior= '" & FormataMoedaMysql4CasasDecimais(_estoque_compra_anterior) & "', estoque_venda_anterior= '" & FormataMoedaMysql4CasasDecimais(_estoque_venda_anterior) & "', " _
                                       & "qtd_solicitada_compra= '" & FormataMoedaMysql4CasasDecimais(_qtd_solicitada_compra) & "', qtd_solicitada_venda= '" & FormataMoedaMysql4CasasDecimais(_qtd_solicitada_venda) & "', " _
                                       & "und_compra= '" & EscapaTextoMysql(_und_compra) & "', " _
                                       & "und_venda = '" & EscapaTextoMysql(_und_venda) & "', idsetor_estoque = '" & EscapaTextoMysql(_idsetor_estoque) & "',setor_estoque= '" & EscapaTextoMysql(_setor_estoque) & "', " _
                                       & "preco_compra = '" & FormataMoedaMysql(_preco_compra) & "', " _
                                       & "preco_venda = '" & FormataMoedaMysql(_preco_venda) & "', " _
                                       & "grupo = '" & EscapaTextoMysql(_grupo) & "', subgrupo = '" & EscapaTextoMysql(_subgrupo) & "', fantasia_lancamento = '" & EscapaTextoMysql(mdlLicenca.NomeFantasia) & "', " _
                                       & "data_base = '" & FormataDataMysql(_data_base) & "', idloja_solicitacao = '" & _idloja_solicitacao & "', fantasia_solicitacao= '" & EscapaTextoMysql(_fantasia_lojasolicitacao) & "', qtd_geral = '" & FormataMoedaMysql4CasasDecimais(_qtd_geral) & "' " _
                                       & "WHERE excluido = 0 AND finalizado = 0 AND numero_solicitacao = '" & numero_solicitacao_transferencia & "' AND codigo_produto = '" & _codigo_produto & "'")
            ' GravaObservacao filters on the _numero_solicitacao field, not on the local number
            ' used above.
            GravaObservacao()

            dtPesquisa = Nothing

            ' Releases the helpers so the next call builds fresh ones.
            produto = Nothing
            historicoEstoque = Nothing

            ' The Double is converted implicitly to the String return type.
            Return numero_solicitacao_transferencia
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Draws a new request number from the auto-increment id of
    ''' gw_estoque_transferencia_solicitacao_numero. The sequence is kept per terminal
    ''' (numero_caixa), and only the newest id for that terminal is kept in the table.
    ''' </summary>
    Public Function GeraNumeroSolicitacaoTransferencia() As Double

        Try
            Dim dtPesquisa As New DataTable
            Dim intLinha As Integer, numero_solicitacao As Double

            'Efetua o insert e depois verifica o último registro inserido (código auto-incremental)
            RealizaConecaoMysqlDataTable("insert into gw_estoque_transferencia_solicitacao_numero (numero_caixa) values ('" & mdlLicenca.NumeroCaixa & "')")
            ' Reads back the highest id for this terminal, which is the row just inserted.
            ' Example: if ids 5 and 9 exist and the insert creates 12, the method returns 12 and
            ' the DELETE below removes 5 and 9.
            dtPesquisa = RealizaConecaoMysqlDataTable("select id from gw_estoque_transferencia_solicitacao_numero where numero_caixa='" & mdlLicenca.NumeroCaixa & "' order by id desc limit 1")

            If dtPesquisa.Rows.Count > 0 Then
                ' With LIMIT 1 the loop runs at most once. If nothing is found, the number stays 0
                ' and the DELETE matches no rows.
                For intLinha = 0 To dtPesquisa.Rows.Count - 1
                    numero_solicitacao = dtPesquisa.Rows(intLinha)("Id")
                Next
            End If

            'Exclui os demais registros inseridos
            RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_transferencia_solicitacao_numero WHERE numero_caixa='" & mdlLicenca.NumeroCaixa & "' and  id < '" & numero_solicitacao & "'")
            dtPesquisa = Nothing

            Return numero_solicitacao
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' True when a non-deleted, finalized row of the request exists for the requesting store
    ''' _idloja (matched on idloja_solicitacao).
    ''' </summary>
    Public Function VerificaSolicitacaoFinalizada() As Boolean

        Try
            Dim dtSolicitacao As New DataTable

            dtSolicitacao = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, finalizado FROM gw_estoque_transferencia_solicitacao WHERE excluido = 0 AND finalizado = 1 AND numero_solicitacao = '" & _numero_solicitacao & "' and idloja_solicitacao='" & _idloja & "'")
            If dtSolicitacao.Rows.Count > 0 Then Return True
            Return False
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Total in sale units: compra × fator + venda. Example: calculaValorTotal(3, 2, 12) returns 3
    ''' × 12 + 2 = 38, the same formula GravaProduto uses for qtd_geral.
    ''' </summary>
    Public Function calculaValorTotal(ByVal vCompra As Double, ByVal vVenda As Double, ByVal vFator As Double) As Double
        Try

            vCompra = vCompra * vFator
            Return vCompra + vVenda

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when the product already has a non-deleted row in this request for the launching store,
    ''' whether that row is open or finalized.
    ''' </summary>
    Public Function verificaProdutoExiste() As Boolean

        Try
            Dim dtSolicitacao As New DataTable

            dtSolicitacao = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, finalizado FROM gw_estoque_transferencia_solicitacao WHERE excluido = 0 AND idloja_lancamento = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")
            If dtSolicitacao.Rows.Count > 0 Then Return True
            Return False
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing so concatenation never fails. Other text goes through
    ''' MySqlHelper.EscapeString, which escapes quotes and backslashes for use inside the
    ''' single-quoted SQL literals built above.
    ''' </summary>
    Private Function EscapaTextoMysql(ByVal texto As String) As String
        If texto Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(texto)
    End Function
End Class
