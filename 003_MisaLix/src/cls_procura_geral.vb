''' <summary>
''' Runs a record search for whichever area the global ConfiguracaoSistema.SetorProcura setting
''' currently selects, and returns the results as a DataTable. Callers first set the store id, the
''' search option and the search criterion, and optionally the utilities object, through the
''' properties, then call ProcuraRegistro. ProcuraRegistro strips accents from the criterion and
''' hands these values to the matching per-area search method. Each of those copies the shared state
''' onto a search object of that area and returns that object's query result. The client, supplier
''' and product search objects are kept and reused between calls, while the other areas get a new
''' object on every call.
''' </summary>
Public Class cls_procura_geral

    ''' <summary>
    ''' The client, supplier and product objects are cached across calls once created, so settings
    ''' left on them persist; the operator, reseller, NF-e, carrier and budget objects below are
    ''' replaced on every search instead.
    ''' </summary>
    Dim cadastroCliente As cls_cadastro_cliente
    Dim cadastroFornecedor As cls_cadastro_fornecedor
    Dim cadastroProduto As cls_produto_venda
    Dim cadastroOperador As cls_cadastro_operadores
    Dim cadastroReveda As cls_revenda
    Dim nfe As cls_entrada_nota
    Dim transportadora As cls_transportadora_cadastro
    Dim orcamentos As cls_orcamento
    ''' <summary>
    ''' Display text of the chosen search field; the carrier search matches it against fixed
    ''' literals, the reseller search upper-cases it, and the other areas pass it through unchanged.
    ''' </summary>
    Dim _opcaoProcura As String
    ''' <summary>
    ''' Overwritten with its accent-free form when ProcuraRegistro runs, so reading criterioProcura
    ''' afterwards returns the stripped text.
    ''' </summary>
    Dim _criterioProcura As String
    Dim _idLojaCadastro As String
    Dim _utilitarioBarra As cls_utilitarios


    ''' <summary>
    ''' Passed on only to the client, supplier and product searches, and only when it is not
    ''' Nothing.
    ''' </summary>
    Public Property UtilitarioBarra As cls_utilitarios
        Get
            Return _utilitarioBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitarioBarra = value
        End Set
    End Property

    Public Property IdLojaCadastro() As String
        Set(value As String)
            _idLojaCadastro = value
        End Set
        Get
            Return _idLojaCadastro
        End Get
    End Property

    Public Property criterioProcura() As String
        Set(ByVal value As String)
            _criterioProcura = value
        End Set
        Get
            Return _criterioProcura
        End Get
    End Property

    Public Property OpcaoProcura() As String
        Set(ByVal value As String)
            _opcaoProcura = value
        End Set
        Get
            Return _opcaoProcura
        End Get
    End Property

    ''' <summary>
    ''' The area comes from the global ConfiguracaoSistema setting, not from this object, so that
    ''' setting must be in place before the call; if it matches none of the cases, the function
    ''' returns Nothing.
    ''' </summary>
    Public Function ProcuraRegistro() As DataTable
        Try

            ' Done once here so that every area's search receives the same normalized text.
            _criterioProcura = RemoveAcentos(_criterioProcura)

            Select Case ConfiguracaoSistema.SetorProcura.SetorProcura
                Case SetorProcura.CLIENTE
                    ProcuraRegistro = ProcuraCliente()
                Case SetorProcura.FORNECEDOR
                    ProcuraRegistro = ProcuraFornecedor()
                Case SetorProcura.PRODUTO
                    ProcuraRegistro = ProcuraProduto()
                Case SetorProcura.OPERADOR
                    ProcuraRegistro = ProcuraOperadores()
                Case SetorProcura.REVENDA
                    ProcuraRegistro = ProcuraRevenda()
                Case SetorProcura.NFE_ENTRADA
                    ProcuraRegistro = ProcuraNFe()
                Case SetorProcura.TRANSPORTADORA
                    ProcuraRegistro = ProcuraTransportadora()
                ' Budget and financial searches share one path, which loads finalized budgets with
                ' the FINANCEIRO_NFE situation.
                Case SetorProcura.ORCAMENTO, SetorProcura.FINANCEIRO
                    ProcuraRegistro = ProcuraOrcamento()
                Case SetorProcura.ORCAMENTO_TRANSFERENCIA_PRODUTO
                    ProcuraRegistro = ProcuraOrcamentoTransferencia()
            End Select
        Catch ex As Exception
            ' Rewraps with only the message, so the original exception type and stack trace do not
            ' reach the caller; every search method below does the same.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same as ProcuraOrcamento, but it filters finalized budgets by the product-transfer
    ''' situation; a new cls_orcamento is built on each call.
    ''' </summary>
    Private Function ProcuraOrcamentoTransferencia() As DataTable
        Try

            orcamentos = New cls_orcamento
            orcamentos.IdLojaCadastro = _idLojaCadastro
            orcamentos.CriterioProcura = _criterioProcura
            orcamentos.OpcaoProcura = _opcaoProcura

            Return orcamentos.CarregaOrcamentoFinalizado(OrcamentoSituacao.ORCAMENTO_TRANSFERENCIA_PRODUTO)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function ProcuraOrcamento() As DataTable
        Try

            orcamentos = New cls_orcamento
            orcamentos.IdLojaCadastro = _idLojaCadastro
            orcamentos.CriterioProcura = _criterioProcura
            orcamentos.OpcaoProcura = _opcaoProcura

            Return orcamentos.CarregaOrcamentoFinalizado(OrcamentoSituacao.FINANCEIRO_NFE)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object, which ProcuraRegistro converts to
    ''' DataTable on assignment; ProcuraNFe is declared the same way.
    ''' </summary>
    Private Function ProcuraTransportadora()
        Try
            Dim opcaoTransportadora As SetorProcuraTransportadora
            ' Maps the option's display text to the carrier enum by exact match; any other text
            ' leaves opcaoTransportadora at the enum's default value.
            Select Case _opcaoProcura
                Case "Cnpj"
                    opcaoTransportadora = SetorProcuraTransportadora.CNPJ
                Case "Razão Social"
                    opcaoTransportadora = SetorProcuraTransportadora.RAZAO
                Case "Fantasia"
                    opcaoTransportadora = SetorProcuraTransportadora.FANTASIA
            End Select

            transportadora = Nothing
            transportadora = New cls_transportadora_cadastro

            transportadora.IdLojaCadastro = _idLojaCadastro
            Return transportadora.ConsultaTransportadora(_criterioProcura, opcaoTransportadora)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function ProcuraNFe()
        Try
            nfe = Nothing
            nfe = New cls_entrada_nota
            nfe.IdLojaCadastro = _idLojaCadastro
            ' The option goes through as display text, unlike the carrier search; criterioProcura
            ' reads the same accent-stripped field.
            Return nfe.ConsultaPadraoNfe(_opcaoProcura, criterioProcura)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function ProcuraRevenda() As DataTable
        Try

            cadastroReveda = Nothing
            cadastroReveda = New cls_revenda
            cadastroReveda.idLoja = _idLojaCadastro
            ' The option is upper-cased before the lookup, so for example "Nome" arrives as
            ' "NOME".
            Return cadastroReveda.CarregaListaRevendas(_criterioProcura, UCase(_opcaoProcura))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function ProcuraOperadores() As DataTable
        Try

            cadastroOperador = Nothing
            cadastroOperador = New cls_cadastro_operadores
            cadastroOperador.IdLojaCadastro = _idLojaCadastro
            Return cadastroOperador.ConsultaOperadorCampoEspecifico(_opcaoProcura, _criterioProcura)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Private Function ProcuraProduto() As DataTable
        Try
            ' Created on first use and then reused, so the product object keeps its state between
            ' searches.
            If IsNothing(cadastroProduto) Then
                cadastroProduto = New cls_produto_venda
            End If

            cadastroProduto.IdLojaCadastro = _idLojaCadastro
            cadastroProduto.OpcaoProcura = _opcaoProcura
            cadastroProduto.CriterioProcura = _criterioProcura

            ' Skipped when Nothing, so a utilities object set on an earlier search stays on the
            ' cached product object.
            If Not IsNothing(_utilitarioBarra) Then
                cadastroProduto.UtilitarioBarra = _utilitarioBarra
            End If

            Return cadastroProduto.ConsultaProdutoProcura()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function ProcuraCliente() As DataTable
        Try

            ' Same caching and optional utilities handling as ProcuraProduto, using this class's
            ' own property names.
            If IsNothing(cadastroCliente) Then cadastroCliente = New cls_cadastro_cliente
            cadastroCliente.idLojaCadastro = _idLojaCadastro
            cadastroCliente.OpcaoPessquisa = _opcaoProcura
            cadastroCliente.PalavraPesquisa = _criterioProcura

            If Not IsNothing(_utilitarioBarra) Then
                cadastroCliente.UtilitariosBarra = _utilitarioBarra
            End If

            Return cadastroCliente.ConsultaCliente()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function ProcuraFornecedor() As DataTable
        Try
            If IsNothing(cadastroFornecedor) Then
                cadastroFornecedor = New cls_cadastro_fornecedor
            End If

            ' Reads the IdLojaCadastro property, which returns the same field the other searches
            ' use directly.
            cadastroFornecedor.IdLojaCadastro = IdLojaCadastro
            cadastroFornecedor.OpcaoProcura = _opcaoProcura
            cadastroFornecedor.CriterioProcura = _criterioProcura

            If Not IsNothing(_utilitarioBarra) Then
                cadastroFornecedor.UtilitarioBarra = _utilitarioBarra
            End If

            Return cadastroFornecedor.ConsultaFornecedorProcura()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
