' Keeps budget quotes in MySQL: named stock entries per quote, and the quote's cancellation, soft
' deletion and finalization. Every query filters on the store id and quote number held in this
' instance, so callers set IdLojaCadastro and NumeroOrcamento before calling any method.
' Finalization checks the payments against the total, marks payment and quote rows finalized,
' copies the quote lines into gw_produto_mov and, when the finalization setting is on, posts one
' stock exit per line. Cancellation clears the finalized flag and, under the same setting, posts a
' matching stock entry for each line. Every method rethrows any failure as a plain Exception that
' carries only the original message.
Imports MySql.Data.MySqlClient

Partial Public Class cls_orcamento

    Public Cliente As New cls_cadastro_cliente
    Public Produto As New cls_produto_venda
    Public Comissao As New cls_orcamento_comissao
    ''' <summary>
    ''' FinalizaOrcamento gives Pagamento this quote's store id and number before it reads the
    ''' payment total from it.
    ''' </summary>
    Public Pagamento As New cls_orcamento_pagamento
    Public ImpressaoFiltro As New cls_orcamento_impressao_filtro
    Public Banco As New cls_orcamento_banco
    Public Transferencia As New cls_orcamento_transferencia

    Dim licenca As New cls_gw_sistema_gestor
    Dim utilitarios As New cls_utilitarios
    Dim produtoMontado As New cls_produto_venda
    Dim operadores As New cls_cadastro_operadores
    ''' <summary>
    ''' CancelaOrcamento and FinalizaOrcamento reuse this one stock-history object for every row.
    ''' Each pass of their loops sets the same product and operation values again before calling
    ''' GravaProdutoEstoqueNovo.
    ''' </summary>
    Dim estoque As New cls_historico_estoque
    Dim solicitacao As New cls_estoque_solicitacao
    Dim financeiro As New cls_financeiro_contas

    Private _qtdProduto As Double
    ''' <summary>
    ''' Together with _idLojaCadastro, this forms the key that every query in this file filters on.
    ''' If a caller never sets them, their default value 0 goes into the SQL as is.
    ''' </summary>
    Private _numeroOrcamento As Double
    Private _dataOrcamento As Date
    Private _diasVencimento As Double
    Private _dataVencimento As Date
    Private _precoVenda As Decimal
    ''' <summary>
    ''' FinalizaOrcamento writes _subtotal, _desconto, _acrescimo and _totalProduto to the payment
    ''' rows as total_produto, desconto, acrescimo and liquido.
    ''' </summary>
    Private _subtotal As Decimal
    Private _desconto As Decimal
    Private _acrescimo As Decimal
    Private _totalProduto As Decimal
    Private _idLojaCadastro As Integer

    Private _valorIpi As Decimal
    Private _codigoVendedor As Integer
    Private _nomeVendedor As String
    Private _dataEntrega As Date
    ''' <summary>
    ''' FinalizaOrcamento compares this against the payment total. A value of 0 or less skips that
    ''' check.
    ''' </summary>
    Private _totalGeral As Decimal
    Private _tabelaPreco As String

    Private _diaVencimentoManutencaoGw As String
    ''' <summary>
    ''' FinalizaOrcamento writes this as data_base on both the payment rows and the quote rows.
    ''' </summary>
    Private _dataCompetencia As Date
    Private _dataPrevisao As Date
    Private _obsFinanceira As String
    Private _obsCompras As String
    ''' <summary>
    ''' _obsOperacao is stored as obs_tecnico on payment rows and as obs_implantacao on quote rows.
    ''' _obsFinanceira and _obsCompras keep the same column names in both tables.
    ''' </summary>
    Private _obsOperacao As String

    Private _dataInicial As Date
    Private _dataFinal As Date
    Private _criterioProcura As String
    Private _opcaoProcura As String
    Private _statusOrcamento As OrcamentoSituacao
    ''' <summary>
    ''' Names one stock entry inside a quote. GravaEstoque requires it, and both GravaEstoque and
    ''' ExcluiEstoque match rows on it exactly.
    ''' </summary>
    Private _descricaoEstoque As String
    Private _possuiLicencaGw As Boolean

    Public Property PossuiLicencaGw() As Boolean
        Get
            Return _possuiLicencaGw
        End Get
        Set(value As Boolean)
            _possuiLicencaGw = value
        End Set
    End Property

    Public Property DescricaoEstoque() As String
        Get
            Return _descricaoEstoque
        End Get
        Set(value As String)
            _descricaoEstoque = value
        End Set
    End Property

    Public Property StatusOrcamento() As OrcamentoSituacao
        Get
            Return _statusOrcamento
        End Get
        Set(value As OrcamentoSituacao)
            _statusOrcamento = value
        End Set
    End Property

    Public Property OpcaoProcura() As String
        Get
            Return _opcaoProcura
        End Get
        Set(value As String)
            _opcaoProcura = value
        End Set
    End Property

    Public Property CriterioProcura() As String
        Get
            Return _criterioProcura
        End Get
        Set(value As String)
            _criterioProcura = value
        End Set
    End Property

    Public Property DataFinal() As Date
        Get
            Return _dataFinal
        End Get
        Set(value As Date)
            _dataFinal = value
        End Set
    End Property

    Public Property DataInicial() As Date
        Get
            Return _dataInicial
        End Get
        Set(value As Date)
            _dataInicial = value
        End Set
    End Property

    Public Property ObsOperacao() As String
        Get
            Return _obsOperacao
        End Get
        Set(value As String)
            _obsOperacao = value
        End Set
    End Property

    Public Property ObsCompras() As String
        Get
            Return _obsCompras
        End Get
        Set(value As String)
            _obsCompras = value
        End Set
    End Property

    Public Property ObsFinanceira() As String
        Get
            Return _obsFinanceira
        End Get
        Set(value As String)
            _obsFinanceira = value
        End Set
    End Property

    Public Property DataPrevisao() As Date
        Get
            Return _dataPrevisao
        End Get
        Set(value As Date)
            _dataPrevisao = value
        End Set
    End Property

    Public Property DataCompetencia() As Date
        Get
            Return _dataCompetencia
        End Get
        Set(value As Date)
            _dataCompetencia = value
        End Set
    End Property

    Public Property DiaVencimentoManutencaoGw() As String
        Get
            Return _diaVencimentoManutencaoGw
        End Get
        Set(value As String)
            _diaVencimentoManutencaoGw = value
        End Set
    End Property

    Public Property TabelaPreco() As String
        Get
            Return _tabelaPreco
        End Get
        Set(value As String)
            _tabelaPreco = value
        End Set
    End Property

    Public Property TotalGeral() As Decimal
        Get
            Return _totalGeral
        End Get
        Set(value As Decimal)
            _totalGeral = value
        End Set
    End Property

    Public Property DataEntrega() As Date
        Get
            Return _dataEntrega
        End Get
        Set(value As Date)
            _dataEntrega = value
        End Set
    End Property

    Public Property NomeVendedor() As String
        Get
            Return _nomeVendedor
        End Get
        Set(value As String)
            _nomeVendedor = value
        End Set
    End Property

    Public Property CodigoVendedor() As Integer
        Get
            Return _codigoVendedor
        End Get
        Set(value As Integer)
            _codigoVendedor = value
        End Set
    End Property

    Public Property ValorIpi() As Decimal
        Get
            Return _valorIpi
        End Get
        Set(value As Decimal)
            _valorIpi = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Integer)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property TotalProduto() As Decimal
        Get
            Return _totalProduto
        End Get
        Set(value As Decimal)
            _totalProduto = value
        End Set
    End Property

    Public Property Acrescimo() As Decimal
        Get
            Return _acrescimo
        End Get
        Set(value As Decimal)
            _acrescimo = value
        End Set
    End Property

    Public Property Desconto() As Decimal
        Get
            Return _desconto
        End Get
        Set(value As Decimal)
            _desconto = value
        End Set
    End Property

    Public Property Subtotal() As Decimal
        Get
            Return _subtotal
        End Get
        Set(value As Decimal)
            _subtotal = value
        End Set
    End Property

    Public Property PrecoVenda() As Decimal
        Get
            Return _precoVenda
        End Get
        Set(value As Decimal)
            _precoVenda = value
        End Set
    End Property

    Public Property DataVencimento() As Date
        Get
            Return _dataVencimento
        End Get
        Set(value As Date)
            _dataVencimento = value
        End Set
    End Property

    Public Property DiasVencimento() As Double
        Get
            Return _diasVencimento
        End Get
        Set(value As Double)
            _diasVencimento = value
        End Set
    End Property

    Public Property DataOrcamento() As Date
        Get
            Return _dataOrcamento
        End Get
        Set(value As Date)
            _dataOrcamento = value
        End Set
    End Property

    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    Public Property QtdProduto() As Double
        Get
            Return _qtdProduto
        End Get
        Set(value As Double)
            _qtdProduto = value
        End Set
    End Property

    ''' <summary>
    ''' If the input is Nothing or empty, it is returned unchanged; otherwise
    ''' MySqlHelper.EscapeString escapes the quotes and backslashes so the text can sit between the
    ''' single quotes of the concatenated SQL. When a Nothing is concatenated into the SQL it
    ''' becomes an empty string.
    ''' </summary>
    Private Shared Function EscapaTextoSql(valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Get-or-create for a named stock entry of this quote. It first looks for an active row with
    ''' the same store, description and quote number, inserts one only if none is found, and then
    ''' stamps whichever row it ends up with. For example, saving "PRATELEIRA A" twice for quote 120
    ''' leaves one row, and the second call only refreshes the stamp.
    ''' </summary>
    Public Sub GravaEstoque()
        Try


            ' In VB a Nothing string compares equal to "", so an unset description is rejected
            ' here as well.
            If _descricaoEstoque = "" Then
                Throw New Exception("Necessário informar a descrição do estoque!")
            End If

            Dim dadosCadastro As New DataTable
            Dim idCadastro As Double = 0


            ' The lookup skips rows whose excluido flag is set, so an entry removed by
            ' ExcluiEstoque is not reused and a new row is inserted instead.
            dadosCadastro = RealizaConecaoMysqlDataTable("select id from gw_orcamento_estoque where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao='" & EscapaTextoSql(_descricaoEstoque) & "' and numero_orcamento='" & _numeroOrcamento & "'")


            If dadosCadastro.Rows.Count > 0 Then
                idCadastro = dadosCadastro.Rows(0)("id")
            Else
                ' The insert returns no id, so the row is found again by its key values. The order
                ' by id desc limit 0,1 picks the newest row if several active rows share the key.
                RealizaConecaoMysqlDataTable("insert into gw_orcamento_estoque (idloja,descricao,numero_orcamento) values ('" & _idLojaCadastro & "','" & EscapaTextoSql(_descricaoEstoque) & "','" & _numeroOrcamento & "')")

                dadosCadastro = RealizaConecaoMysqlDataTable("select id from gw_orcamento_estoque where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao='" & EscapaTextoSql(_descricaoEstoque) & "' and numero_orcamento='" & _numeroOrcamento & "' order by id desc limit 0,1")

                If dadosCadastro.Rows.Count > 0 Then
                    idCadastro = dadosCadastro.Rows(0)("id")
                Else
                    ' This is reached only when the row just inserted cannot be selected back. The
                    ' stamp below is then never applied.
                    Throw New Exception("Não foi possível selecionar o id do cadastro,operação cancelada!")
                End If
            End If

            ' This runs on both the found path and the inserted path. It records the cash
            ' register, the operator and the current date-time on the chosen row by its id.
            RealizaConecaoMysqlDataTable("update gw_orcamento_estoque set numero_caixa='" & numeroCaixa & "',codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(nomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & idCadastro & "'")

        Catch ex As Exception

            ' The original exception type and stack trace are replaced; callers get only the
            ' message text.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes by setting excluido=1 on every active row that matches the store, quote and
    ''' description, and stamps the operator and time. A repeat call matches nothing, and a later
    ''' GravaEstoque with the same description creates a fresh row.
    ''' </summary>
    Public Sub ExcluiEstoque()
        Try

            RealizaConecaoMysqlDataTable("update gw_orcamento_estoque set excluido=1,codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(nomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and descricao='" & EscapaTextoSql(_descricaoEstoque) & "' and numero_orcamento='" & _numeroOrcamento & "'")

        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try


    End Sub

    Public Function CarregaListagemEstoque() As DataTable
        Try

            ' Returns the full active rows of this quote's stock entries, sorted by description.
            ' It returns an empty table when there are none.
            Return RealizaConecaoMysqlDataTable("select * from gw_orcamento_estoque where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' order by descricao asc")

        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reverts a finalized quote to open and, when the setting is on, puts back into "ESTOQUE
    ''' CENTRAL" the quantities that finalization took out.
    ''' </summary>
    Public Sub CancelaOrcamento()
        Try

            ' The finalized rows must be read before the update below clears their flag; read
            ' afterwards, the filter finalizado=1 would match nothing and no stock would be
            ' returned.
            Dim DadosFinalizados As DataTable = RealizaConecaoMysqlDataTable("select * from gw_orcamento where excluido=0 and finalizado=1 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")

            ' Clears the flag on every active row of the quote, whether or not it was finalized,
            ' and records the operator.
            RealizaConecaoMysqlDataTable("update gw_orcamento set finalizado=0,codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(nomeUsuarioAbertura) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")

            ' Stock is returned only when the finalization setting is on, the same switch that
            ' posts the exit in FinalizaOrcamento. Every non-deleted row that was finalized before
            ' this call gets an entry for its full qty.
            If ConfiguracaoSistema.DadosConfig.OrcamentoRealizarBaixaFinalizacao = True Then

                Dim DadosOrcamento As New DataTable

                DadosOrcamento = DadosFinalizados

                ' One entry per row that was finalized before this call. For example, rows with
                ' qty 3 and 1 produce entries of 3 and 1. Calling it again on the same quote finds
                ' no finalized rows, so no second entry is posted.
                For i As Integer = 0 To DadosOrcamento.Rows.Count - 1

                    estoque.Produto.IdLojaCadastro = _idLojaCadastro
                    estoque.Produto.CodigoProduto = DadosOrcamento.Rows(i)("codigo_produto")
                    estoque.Produto.QtdUndVenda = DadosOrcamento.Rows(i)("qtd")
                    estoque.Produto.QtdTotalVendaInformada = DadosOrcamento.Rows(i)("qtd")
                    estoque.Produto.SetorEstoque = "ESTOQUE CENTRAL"
                    estoque.DadosEstoque.NumeroReferencia = _numeroOrcamento
                    estoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                    estoque.DadosEstoque.DescricaoOperacao = "Cancelamento de Venda Orçamento Nº " & _numeroOrcamento & " Cliente: " & DadosOrcamento.Rows(i)("fantasia") & vbNewLine & _
                                                                "Data Operação: " & Date.Now & " Data Estoque: " & CDate(DadosOrcamento.Rows(i)("data_orcamento")) & vbNewLine & _
                                                                "Operador: " & NomeUsuarioAbertura

                    ' The stock movement is dated with the quote's data_orcamento. The description
                    ' text records both the current time and that quote date.
                    estoque.Data.DataEstoque = CDate(DadosOrcamento.Rows(i)("data_orcamento"))
                    estoque.DadosEstoque.SetorOperacao = SetorOperacao.ORCAMENTO

                    estoque.GravaProdutoEstoqueNovo()

                Next

            End If


        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes every active row of the quote and stamps the operator and time. It changes only
    ''' gw_orcamento and posts no stock movement, whatever the finalized flag is.
    ''' </summary>
    Public Sub ExcluirOrcamento()
        Try

            RealizaConecaoMysqlDataTable("update gw_orcamento set excluido=1,codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & EscapaTextoSql(nomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")

        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: reload the quote, check the payments, mark the payment rows,
    ''' mark the quote rows, copy the lines into gw_produto_mov, and then optionally post the stock
    ''' exits. A failure at any step leaves the earlier writes in place.
    ''' </summary>
    Public Sub FinalizaOrcamento()
        Try


            ' Stops before any write when the quote data cannot be loaded. The totals and
            ' observations written below are this instance's fields; the competence date is the
            ' one the caller set, kept across the reload.
            Dim dataCompetencia As Date = _dataCompetencia
            If CarregaVariaveisOrcamento(False, False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do orçamento,operação cancelada!")
            End If
            _dataCompetencia = dataCompetencia


            Pagamento.IdLojaCadastro = _idLojaCadastro
            Pagamento.NumeroOrcamento = _numeroOrcamento

            ' Payments must match the quote total exactly. For example, a total of 150.00 with
            ' 140.00 in payments stops here, before any write; a total of 0 skips the comparison,
            ' so a quote with no value can be finalized with no payments.
            Dim totalLancadoPagamento As Decimal = Pagamento.ObterTotalPagamentoLancadoConfirmacao()

            If _totalGeral > 0 Then
                If totalLancadoPagamento <> _totalGeral Then
                    Throw New Exception("Existe diferença na forma de pagamento,operação cancelada!")
                End If
            End If


            ' Marks every active payment row of the quote as finalized. It stores the competence
            ' and delivery dates, sets dias_entrega to 0, and copies the totals and observations
            ' from this instance's fields.
            RealizaConecaoMysqlDataTable("update gw_orcamento_pagamento set finalizado=1,datahora='" & ObterDataHoraPadraoMysql() & _
                                         "',data_base='" & FormataDataMysql(_dataCompetencia) & "',previsao_entrega='" & FormataDataMysql(_dataEntrega) & "',dias_entrega='" & "0" & _
                                         "',total_produto='" & FormataMoedaMysql(_subtotal) & "',desconto='" & FormataMoedaMysql(_desconto) & _
                                         "',acrescimo='" & FormataMoedaMysql(_acrescimo) & "',liquido='" & FormataMoedaMysql(_totalProduto) & "',obs_financeiro='" & EscapaTextoSql(_obsFinanceira) & "',obs_compras='" & EscapaTextoSql(_obsCompras) & "',obs_tecnico='" & EscapaTextoSql(_obsOperacao) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")


            ' This update must run before the copy into gw_produto_mov, because that copy selects
            ' only quote rows with finalizado=1.
            RealizaConecaoMysqlDataTable("update gw_orcamento set datahora='" & ObterDataHoraPadraoMysql() & _
                                         "',data_base='" & FormataDataMysql(_dataCompetencia) & "',finalizado='" & "1" & "',previsao_entrega='" & FormataDataMysql(_dataEntrega) & "',dias_entrega='" & "0" & _
                                         "',obs_financeiro='" & EscapaTextoSql(_obsFinanceira) & "',obs_compras='" & EscapaTextoSql(_obsCompras) & "',obs_implantacao='" & EscapaTextoSql(_obsOperacao) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")

            ' The copy is positional, so both column lists must keep the same count and order.
            ' Several columns are renamed on the way: codigo_vendedor goes to codigo_atendente,
            ' datahora to datahora_pedido, data_base to both data_pedido and data_base, und to
            ' und_venda, valor_unitario to unitario, plano1_produto..plano4_produto to
            ' plano1..plano4, and obs to obs_produto. The quote's rows are copied only when
            ' gw_produto_mov holds no earlier copy of this quote.
            RealizaConecaoMysqlDataTable("insert into gw_produto_mov (numero_caixa,idloja,codigo_operador,nome_operador,codigo_atendente,nome_atendente,numero_orcamento,datahora_pedido,data_pedido,data_base,data_orcamento,data_vencimento,dias_vencimento," & _
                                         "tipo_clienteorcamento,codigo_cliente,tipo_cliente,fantasia,razao,cnpj,cep,endereco,numero_end,complemento_endereco,referencia,bairro,cidade,estado,contato,tel_fixo,celular,email,codigo_produto," & _
                                         "tipo_produto,descricao,und_venda,estoque,reserva,estoque_atual,unitario,qtd,subtotal,desconto,acrescimo,total_produto,plano1_cliente,plano2_cliente,plano3_cliente,plano4_cliente,grupo,subgrupo,plano1," & _
                                         "plano2,plano3,plano4,obs_produto,banco_instituicao,banco_agencia,banco_conta,banco_titular,servico_softwaregw,servico_servicogw,dia_vencimento_gw,codigo_operador_desconto,nome_operador_desconto,datahora_desconto,modulo) " & _
                                         "select numero_caixa,idloja,codigo_operador,nome_operador,codigo_vendedor,nome_vendedor,numero_orcamento,datahora,data_base,data_base,data_orcamento,data_vencimento,dias_vencimento," & _
                                         "tipo_clienteorcamento,codigo_cliente,tipo_cliente,fantasia,razao,cnpj,cep,endereco,numero_end," & _
                                         "complemento,referencia,bairro,cidade,estado,contato,tel_fixo,celular,email,codigo_produto,tipo_produto,descricao,und,estoque,reserva,estoque_atual,valor_unitario," & _
                                         "qtd,subtotal,desconto,acrescimo,total_produto,plano1_cliente,plano2_cliente,plano3_cliente,plano4_cliente,grupo,subgrupo,plano1_produto,plano2_produto,plano3_produto,plano4_produto," & _
                                         "obs,banco_instituicao,banco_agencia,banco_conta,banco_titular,servico_softwaregw,servico_servicogw,dia_vencimento_gw,codigo_operador_desconto,nome_operador_desconto,datahora_desconto,modulo from gw_orcamento where excluido=0 and finalizado=1 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and not exists (select 1 from gw_produto_mov m where m.idloja='" & _idLojaCadastro & "' and m.numero_orcamento='" & _numeroOrcamento & "')")

            ' Under the same setting that CancelaOrcamento checks, this posts one exit from
            ' "ESTOQUE CENTRAL" for each quote row, for that row's full qty and dated with its
            ' data_orcamento. For example, a row with qty 2 of one product produces an exit of 2
            ' for that product.
            If ConfiguracaoSistema.DadosConfig.OrcamentoRealizarBaixaFinalizacao = True Then

                Dim DadosOrcamento As New DataTable

                ' This reads every active row without a finalizado filter. After the update above,
                ' the result is the same set of rows that were copied.
                DadosOrcamento = RealizaConecaoMysqlDataTable("select * from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")

                For i As Integer = 0 To DadosOrcamento.Rows.Count - 1

                    estoque.Produto.IdLojaCadastro = _idLojaCadastro
                    estoque.Produto.CodigoProduto = DadosOrcamento.Rows(i)("codigo_produto")
                    estoque.Produto.QtdUndVenda = DadosOrcamento.Rows(i)("qtd")
                    estoque.Produto.QtdTotalVendaInformada = DadosOrcamento.Rows(i)("qtd")
                    estoque.Produto.SetorEstoque = "ESTOQUE CENTRAL"
                    estoque.DadosEstoque.NumeroReferencia = _numeroOrcamento
                    estoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                    estoque.DadosEstoque.DescricaoOperacao = "Venda de Orçamento Nº " & _numeroOrcamento & " Cliente: " & DadosOrcamento.Rows(i)("fantasia") & vbNewLine & _
                                                                "Data Operação: " & Date.Now & " Data Estoque: " & CDate(DadosOrcamento.Rows(i)("data_orcamento")) & vbNewLine & _
                                                                "Operador: " & NomeUsuarioAbertura

                    estoque.Data.DataEstoque = CDate(DadosOrcamento.Rows(i)("data_orcamento"))
                    estoque.DadosEstoque.SetorOperacao = SetorOperacao.ORCAMENTO

                    estoque.GravaProdutoEstoqueNovo()

                Next


            End If


        Catch ex As Exception

            ' As in the other methods, the failure reaches the caller as a plain Exception that
            ' carries only the message.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
