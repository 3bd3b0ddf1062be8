' Reads and updates MySQL rows for one purchase quotation in gw_compras_cotacao and its linked
' supplier, order and request tables, and prints DevExpress reports of the resulting orders.
' Callers fill the properties first, since every method builds its SQL from fields like
' IdLojaCadastro and NumeroCotacao. Each query goes through RealizaConecaoMysqlDataTable, with
' values concatenated into the statement text. Operator code, name and timestamp come from
' CodigoUsuarioAbertura, NomeUsuarioAbertura and ObterDataHoraPadraoMysql. Every public method
' catches any exception and rethrows a plain Exception with the same message, so the UI can show
' it directly.
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient

Partial Public Class cls_compras_cotacao
    ''' <summary>
    ''' Public field created in the constructor, so callers can reach it without creating their own
    ''' instance.
    ''' </summary>
    Public CotacaoProvedor As cls_compras_cotacao_email
    Private produto As cls_produto_venda
    Private estoque As cls_historico_estoque
    Private fornecedor As cls_cadastro_fornecedor
    Private utilitarios As cls_utilitarios
    Private compras As cls_entrada_nota
    Private solicitacao As cls_solicitacao_compras
    ''' <summary>
    ''' Creates one private instance of each helper per quotation object. The solicitacao instance
    ''' keeps whatever store and quotation numbers were last assigned to it.
    ''' </summary>
    Public Sub New()
        CotacaoProvedor = New cls_compras_cotacao_email
        produto = New cls_produto_venda
        estoque = New cls_historico_estoque
        fornecedor = New cls_cadastro_fornecedor
        utilitarios = New cls_utilitarios
        compras = New cls_entrada_nota

        solicitacao = New cls_solicitacao_compras
    End Sub
    ''' <summary>
    ''' Quotation number, stored as Double and turned into text when concatenated into SQL, so 125
    ''' becomes '125' in the WHERE clauses.
    ''' </summary>
    Private _numeroCotacao As Double
    Public Property NumeroCotacao As Double
        Get
            Return _numeroCotacao
        End Get
        Set(ByVal value As Double)
            _numeroCotacao = value
        End Set
    End Property

    ''' <summary>
    ''' Store filter. Every query and update in this class restricts rows with idloja equal to this
    ''' value, so it must be set before any method is called.
    ''' </summary>
    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Private _setorCadastro As SetorCadastroCotacao
    Public Property SetorCadastro As SetorCadastroCotacao
        Get
            Return _setorCadastro
        End Get
        Set(ByVal value As SetorCadastroCotacao)
            _setorCadastro = value
        End Set
    End Property

    Private _codigoProduto As Double
    Public Property CodigoProduto As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property

    Private _qtdProduto As Double
    Public Property QtdProduto As Double
        Get
            Return _qtdProduto
        End Get
        Set(ByVal value As Double)
            _qtdProduto = value
        End Set
    End Property

    Private _setorEstoque As String
    Public Property SetorEstoque As String
        Get
            Return _setorEstoque
        End Get
        Set(ByVal value As String)
            _setorEstoque = value
        End Set
    End Property

    Private _idLancamento As Integer
    Public Property IdLancamento As Integer
        Get
            Return _idLancamento
        End Get
        Set(ByVal value As Integer)
            _idLancamento = value
        End Set
    End Property

    Private _codigoFornecedor As Double
    Public Property CodigoFornecedor As Double
        Get
            Return _codigoFornecedor
        End Get
        Set(ByVal value As Double)
            _codigoFornecedor = value
        End Set
    End Property

    Private _setorAlteracao As SetorAlteracaoCotacao
    Public Property SetorAlteracao As SetorAlteracaoCotacao
        Get
            Return _setorAlteracao
        End Get
        Set(ByVal value As SetorAlteracaoCotacao)
            _setorAlteracao = value
        End Set
    End Property

    Private _valorUnitario As Double
    Public Property ValorUnitario As Double
        Get
            Return _valorUnitario
        End Get
        Set(ByVal value As Double)
            _valorUnitario = value
        End Set
    End Property

    Private _observacaoProduto As String
    Public Property ObservacaoProduto As String
        Get
            Return _observacaoProduto
        End Get
        Set(ByVal value As String)
            _observacaoProduto = value
        End Set
    End Property

    Private _setorAnaliseProduto As SetorAnaliseCotacao
    Public Property SetorAnaliseProduto As SetorAnaliseCotacao
        Get
            Return _setorAnaliseProduto
        End Get
        Set(ByVal value As SetorAnaliseCotacao)
            _setorAnaliseProduto = value
        End Set
    End Property

    Private _setorEmailcotacao As SetorEmailCotacao
    Public Property SetorEmailcotacao As SetorEmailCotacao
        Get
            Return _setorEmailcotacao
        End Get
        Set(ByVal value As SetorEmailCotacao)
            _setorEmailcotacao = value
        End Set
    End Property

    Private _ultimoEmail As String
    Public Property UltimoEmail As String
        Get
            Return _ultimoEmail
        End Get
        Set(ByVal value As String)
            _ultimoEmail = value
        End Set
    End Property

    Private _ultimoContato As String
    Public Property UltimoContato As String
        Get
            Return _ultimoContato
        End Get
        Set(ByVal value As String)
            _ultimoContato = value
        End Set
    End Property

    Private _corpoEmail As String
    Public Property CorpoEmail As String
        Get
            Return _corpoEmail
        End Get
        Set(ByVal value As String)
            _corpoEmail = value
        End Set
    End Property

    Private _acrescimo As Double
    Public Property Acrescimo As Double
        Get
            Return _acrescimo
        End Get
        Set(ByVal value As Double)
            _acrescimo = value
        End Set
    End Property

    Private _desconto As Double
    Public Property Desconto As Double
        Get
            Return _desconto
        End Get
        Set(ByVal value As Double)
            _desconto = value
        End Set
    End Property

    Private _diasPagamento As Double
    Public Property DiasPagamento As Double
        Get
            Return _diasPagamento
        End Get
        Set(ByVal value As Double)
            _diasPagamento = value
        End Set
    End Property

    Private _formaPagamento As String
    Public Property FormaPagamento As String
        Get
            Return _formaPagamento
        End Get
        Set(ByVal value As String)
            _formaPagamento = value
        End Set
    End Property

    Private _valorMinimoFornecedor As Double
    Public Property ValorMinimoFornecedor As Double
        Get
            Return _valorMinimoFornecedor
        End Get
        Set(ByVal value As Double)
            _valorMinimoFornecedor = value
        End Set
    End Property

    Private _notaBonificada As Boolean
    Public Property NotaBonificada As Boolean
        Get
            Return _notaBonificada
        End Get
        Set(ByVal value As Boolean)
            _notaBonificada = value
        End Set
    End Property

    Private _obsPedido As String
    Public Property ObsPedido As String
        Get
            Return _obsPedido
        End Get
        Set(ByVal value As String)
            _obsPedido = value
        End Set
    End Property

    Private _idLojaSeparacao As Double
    Public Property IdLojaSeparacao As Double
        Get
            Return _idLojaSeparacao
        End Get
        Set(ByVal value As Double)
            _idLojaSeparacao = value
        End Set
    End Property

    Private _numeroPedido As Double
    Public Property NumeroPedido As Double
        Get
            Return _numeroPedido
        End Get
        Set(ByVal value As Double)
            _numeroPedido = value
        End Set
    End Property
    Private _numeroSolicitacao As Double
    Public Property NumeroSolicitacao As Double
        Get
            Return _numeroSolicitacao
        End Get
        Set(ByVal value As Double)
            _numeroSolicitacao = value
        End Set
    End Property

    Private _somarQtd As Boolean
    Public Property SomarQtd As Boolean
        Get
            Return _somarQtd
        End Get
        Set(ByVal value As Boolean)
            _somarQtd = value
        End Set
    End Property

    Private _tituloFavorito As String
    Public Property TituloFavorito As String
        Get
            Return _tituloFavorito
        End Get
        Set(ByVal value As String)
            _tituloFavorito = value
        End Set
    End Property

    Private _qtdPadraoFavorito As String
    Public Property QtdPadraoFavorito As String
        Get
            Return _qtdPadraoFavorito
        End Get
        Set(ByVal value As String)
            _qtdPadraoFavorito = value
        End Set
    End Property
    Private _dataInicial As Date
    Public Property DataInicial As Date
        Get
            Return _dataInicial
        End Get
        Set(ByVal value As Date)
            _dataInicial = value
        End Set
    End Property
    Private _dataFinal As Date
    Public Property DataFinal As Date
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As Date)
            _dataFinal = value
        End Set
    End Property
    Private _criterio As String
    Public Property Criterio As String
        Get
            Return _criterio
        End Get
        Set(ByVal value As String)
            _criterio = value
        End Set
    End Property

    Private _opcaoProcura As String
    Public Property OpcaoProcura As String
        Get
            Return _opcaoProcura
        End Get
        Set(ByVal value As String)
            _opcaoProcura = value
        End Set
    End Property

    ''' <summary>
    ''' Pipe-separated list of quotation numbers used only by the summary print. For example,
    ''' "10|12" selects orders from quotations 10 and 12.
    ''' </summary>
    Private _numeroCotacaoSelecaoImpressao As String
    Public Property NumeroCotacaoSelecaoImpressao As String
        Get
            Return _numeroCotacaoSelecaoImpressao
        End Get
        Set(ByVal value As String)
            _numeroCotacaoSelecaoImpressao = value
        End Set
    End Property

    Private _motivoExclusao As String
    Public Property MotivoExclusao As String
        Get
            Return _motivoExclusao
        End Get
        Set(ByVal value As String)
            _motivoExclusao = value
        End Set
    End Property

    Private _bonificada As Boolean
    Public Property Bonificada As Boolean
        Get
            Return _bonificada
        End Get
        Set(ByVal value As Boolean)
            _bonificada = value
        End Set
    End Property
    Private _telefoneContato As String
    Public Property TelefoneContato As String
        Get
            Return _telefoneContato
        End Get
        Set(value As String)
            _telefoneContato = value
        End Set
    End Property
    Private _somenteExcluidas As Boolean
    Public Property SomenteExcluidas As Boolean
        Get
            Return _somenteExcluidas
        End Get
        Set(value As Boolean)
            _somenteExcluidas = value
        End Set
    End Property

    ''' <summary>
    ''' Prints every request linked to the current quotation. It points the shared solicitacao
    ''' helper at this store and quotation, loads the linked rows, then prints each one in turn. It
    ''' throws when nothing is linked.
    ''' </summary>
    Public Sub ImprimirSolicitacaoVinculada()
        Try
            Dim dt As DataTable = New DataTable
            ' These two assignments stay on the solicitacao object after the method returns, so a
            ' later call on the same helper sees this store and quotation.
            solicitacao.idloja = _idLojaCadastro
            solicitacao.numero_cotacao = _numeroCotacao
            dt = solicitacao.CarregaSolicitacoesProdutosCotacaoFinalizados()
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' The same helper is reused, so the request number is reassigned before each
                    ' print. There is one print per returned row, and a number that appears in two
                    ' rows prints twice.
                    solicitacao.numero_solicitacao = CDbl(dt.Rows(i)("numero_solicitacao"))
                    solicitacao.ImprimirSolicitacao(False)
                Next
            Else
                Throw New Exception("Nenhuma solictação vinculada nesta cotação!")
            End If
        Catch ex As Exception
            ' Only the message is carried over. Callers receive a plain Exception without the
            ' original exception type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reopens a finalized quotation. It refuses if any of its finalized orders already has a
    ''' recorded goods receipt. Otherwise it clears the finalized flag on the orders, the quotation
    ''' and its supplier rows, and clears cotato on the linked requests. A quotation with no
    ''' finalized order raises "Nenhum pedido gerado nesta cotação!" and changes nothing.
    ''' </summary>
    Public Sub CancelaCotacao()
        Try
            Dim dt As DataTable = New DataTable
            Dim pedidosBaixados As String = ""
            ' Grouping by numero_pedido gives one row per order, so each order appears at most
            ' once in the blocking list. The baixa columns come from one row of that order's
            ' group.
            dt = RealizaConecaoMysqlDataTable("select numero_pedido,baixa_nfe,baixa_nome_operador,baixa_data from gw_compras_pedido where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_cotacao='" & CStr(_numeroCotacao) & "' and finalizado=1 group by numero_pedido order by numero_pedido asc")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' An order counts as already received when baixa_nfe equals 1.
                    If dt.Rows(i)("baixa_nfe") = "1" Then
                        If pedidosBaixados = "" Then
                            ' Builds a readable list for the error. Two received orders 101 and
                            ' 105 give "101 Operador: A Data: … / 105 Operador: B Data: …".
                            pedidosBaixados = dt.Rows(i)("numero_pedido") & " Operador: " & dt.Rows(i)("baixa_nome_operador") & " Data: " & dt.Rows(i)("baixa_data")
                        Else
                            pedidosBaixados = pedidosBaixados & " / " & dt.Rows(i)("numero_pedido") & " Operador: " & dt.Rows(i)("baixa_nome_operador") & " Data: " & dt.Rows(i)("baixa_data")
                        End If
                    End If
                Next
                ' All orders are checked before any update runs, so one received order blocks the
                ' whole cancellation and leaves every table untouched.
                If pedidosBaixados <> "" Then
                    Throw New Exception("Este(s) numero(s) de pedido(s) já foram realizado(s) as baixa(s):" & vbCrLf & pedidosBaixados & vbCrLf & "Cancele a entrada das notas primeiro!")
                End If
                ' These updates match every non-deleted row of the quotation, not only finalized
                ' ones. The operator name is escaped, and appending "" turns a Nothing name into
                ' an empty string.
                RealizaConecaoMysqlDataTable("update gw_compras_pedido set finalizado=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
                RealizaConecaoMysqlDataTable("update gw_compras_cotacao set finalizado=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
                RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set finalizado=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
                ' Clearing cotato releases the linked requests. The four updates run as separate
                ' calls in this order: orders, quotation, suppliers, requests.
                RealizaConecaoMysqlDataTable("update gw_compras_solicitacao set cotato=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
            Else
                Throw New Exception("Nenhum pedido gerado nesta cotação!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes a quotation that is still open by setting excluido=1 on its supplier rows first
    ''' and then on the quotation row. Both statements require finalizado=0, so for a finalized or
    ''' unknown quotation they match nothing and no error is raised.
    ''' </summary>
    Public Sub ExcluiCotacaoPendente()
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and finalizado=0")
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and finalizado=0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a summary preview with one line per finalized order across all quotations listed in
    ''' NumeroCotacaoSelecaoImpressao. It throws when the list is empty or no order matches.
    ''' </summary>
    Public Sub ImprimePedidoRealizadoSelecaoSintetico()
        Try
            ' Splitting "10|12" gives {"10", "12"}. A trailing separator, as in "10|", adds an
            ' empty entry, which becomes a clause matching numero_cotacao=''.
            Dim cotacoes() As String = Split(_numeroCotacaoSelecaoImpressao, "|")
            If String.IsNullOrEmpty(_numeroCotacaoSelecaoImpressao) OrElse cotacoes.Length <= 0 Then
                Throw New Exception("Nenhuma cotação selecionada!")
            End If
            Dim dt As DataTable = New DataTable
            Dim relatorio As New rpt_compras_cotacao_pedido_sintetico
            ' Sums subtotal, surcharge, discount and total over each order's rows. The supplier
            ' name columns come from one row of the group.
            Dim sqlSelect As String = "select numero_pedido,numero_cotacao,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(total) as total,fantasia_fornecedor,fantasia_pedido from gw_compras_pedido where "
            Dim sqlWhere As String = ""
            Dim sqlGroup As String = " group by numero_pedido order by numero_pedido asc"
            For i As Integer = 0 To cotacoes.Length - 1
                If sqlWhere = "" Then
                    ' The first clause has no parentheses and later ones do. Because AND binds
                    ' tighter than OR in SQL, "10|12" still yields (quotation 10 conditions) OR
                    ' (quotation 12 conditions). Each quotation string is escaped, because it
                    ' comes from the selection text rather than a number.
                    sqlWhere = "excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_cotacao='" & MySqlHelper.EscapeString(cotacoes(i)) & "' and finalizado=1"
                Else
                    sqlWhere = sqlWhere & " or (excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_cotacao='" & MySqlHelper.EscapeString(cotacoes(i)) & "' and finalizado=1)"
                End If
            Next
            ' GROUP BY is appended after the OR chain, so an order is totalled once even if its
            ' rows matched through several clauses.
            dt = RealizaConecaoMysqlDataTable(sqlSelect & sqlWhere & sqlGroup)
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Nenhum pedido encontrado!")
            End If
            relatorio.DataSource = dt
            relatorio.DataMember = relatorio.DataMember
            ' ReportPrintTool opens the ribbon preview window for the summary report. The detailed
            ' print below uses ShowRibbonPreviewDialog, which opens it as a modal dialog instead.
            Dim impressao As New ReportPrintTool(relatorio)
            impressao.ShowRibbonPreview()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Previews the detailed order report for the current quotation. It passes every column of each
    ''' finalized, non-deleted order row, ordered by order number and not grouped, so a multi-line
    ''' order yields several rows. It throws when there are none.
    ''' </summary>
    Public Sub ImprimePedidoRealizado()
        Try
            Dim dt As DataTable = New DataTable
            Dim relatorio As New rpt_compras_cotacao_pedido
            ' The quotation number is converted with CStr and not escaped, since it is a Double
            ' and not free text.
            dt = RealizaConecaoMysqlDataTable("select * from gw_compras_pedido where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_cotacao='" & CStr(_numeroCotacao) & "' and finalizado=1 order by numero_pedido asc")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Nenhum pedido encontrado!")
            End If
            relatorio.DataSource = dt
            relatorio.DataMember = relatorio.DataMember
            relatorio.ShowRibbonPreviewDialog()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
