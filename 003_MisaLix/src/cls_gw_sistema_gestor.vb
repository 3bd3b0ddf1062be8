Imports MySql.Data.MySqlClient

''' <summary>
''' Records software licenses and maintenance contracts for customers, using MySQL tables and a
''' remote portal. A quote's per-PC license lines are written to gw_orcamento_licenca, and at
''' billing GravaLicencaFaturamento replays them into gw_sistema_licenca through GravaLicencaPc.
''' GravaManutencaoCliente keeps the customer's row in gw_sistema_manutencao. Callers set the
''' private fields through the properties before each call (client code, store id, product, quote,
''' PC, seller), and several methods overwrite those same fields, so call order matters. Report
''' functions build DataTables from a semicolon-separated file or from the maintenance table, and
''' four methods switch features on the portal and copy the result into gw_sistema_licenca.
''' </summary>
Public Class cls_gw_sistema_gestor

    ''' <summary>
    ''' Cliente is shared by GravaManutencaoCliente, GravaLicencaPc, ConsultaCliente and
    ''' VisualizaMS. ConsultaCliente points Cliente's date and value holders at Datas and Valores
    ''' below, so what Cliente loads becomes visible through these two fields.
    ''' </summary>
    Public Cliente As New cls_gw_sistema_cliente
    Public Licenca As New cls_gw_sistema_licenca
    Public Datas As New cls_gw_sistema_datas
    Public Valores As New cls_gw_sistema_valores
    Public Financeiro As New cls_financeiro_contas

    ''' <summary>
    ''' GravaLicencaPc configures and calls Ecommerce only for products whose license is flagged
    ''' Ecommerce.
    ''' </summary>
    Public Ecommerce As New cls_gw_sistema_ecommerce
    Public Contratos As New cls_sistema_contratos

    ''' <summary>
    ''' These helpers are reloaded by each method that uses them, but their loaded values persist
    ''' between calls, because later steps read names and documents from whatever the last load
    ''' left.
    ''' </summary>
    Private cadastroCliente As New cls_cadastro_cliente
    Private produto As New cls_produto_venda
    Private operadores As New cls_cadastro_operadores

    ''' <summary>
    ''' The store id is concatenated into queries and copied into the helpers.
    ''' GravaLicencaFaturamento replaces it with mdllicenca.Idloja for every row it processes.
    ''' </summary>
    Private _idLojaCadastro As String
    Private _codigoCliente As Double

    Private _caminhoArquivo As String
    Private _ocorrencia As String

    Private _utilitariosBarra As cls_utilitarios

    Private _ativarDesativarSatContingencia As Boolean
    Private _ativarDesativarGerencial As Boolean

    Private _codigoProduto As Double
    Private _qtdProduto As Double
    Private _idLancamentoOrcamento As Double
    Private _numeroOrcamento As Double
    ''' <summary>
    ''' The PC slot a license row belongs to. GravaLicencaPc refuses zero or negative values and may
    ''' force it to 1 for peripheral products.
    ''' </summary>
    Private _numeroPcLicenca As Double

    ''' <summary>
    ''' A seller code of zero or less skips the seller lookup in GravaManutencaoCliente and
    ''' GravaLicencaPc. The code is still written to the consultant or seller column.
    ''' </summary>
    Private _codigoVendedor As Double

    Private _diaVencimento As String
    Private _valorManutencao As Double
    Private _dataVencimento As Date
    Private _valorAdicionalManutencao As Double

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Escapes a text value with MySqlHelper.EscapeString before it is put between quotes in the
    ''' SQL built below, and turns Nothing into an empty string first. Numeric and date values are
    ''' concatenated without passing through it.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' GravaManutencaoCliente adds the customer's stored extra amount to this value, so the caller
    ''' supplies an increment rather than a total.
    ''' </summary>
    Public Property ValorAdicionalManutencao As Double
        Get
            Return _valorAdicionalManutencao
        End Get
        Set(value As Double)
            _valorAdicionalManutencao = value
        End Set
    End Property

    ''' <summary>
    ''' GravaManutencaoCliente overwrites this with the portal due date it loads, or with a computed
    ''' next-month date for a new maintenance row, before writing data_vencimento.
    ''' </summary>
    Public Property DataVencimento As Date
        Get
            Return _dataVencimento
        End Get
        Set(value As Date)
            _dataVencimento = value
        End Set
    End Property

    ''' <summary>
    ''' This value is also added to: with 50 set here and 100 stored for the customer,
    ''' GravaManutencaoCliente writes 150. The sum stays in the field, so a second call without
    ''' resetting it adds the stored value again.
    ''' </summary>
    Public Property ValorManutencao As Double
        Get
            Return _valorManutencao
        End Get
        Set(value As Double)
            _valorManutencao = value
        End Set
    End Property

    Public Property DiaVencimento As String
        Get
            Return _diaVencimento
        End Get
        Set(value As String)
            _diaVencimento = value
        End Set
    End Property

    Public Property CodigoVendedor As Double
        Get
            Return _codigoVendedor
        End Get
        Set(value As Double)
            _codigoVendedor = value
        End Set
    End Property

    ''' <summary>
    ''' Each row GravaLicencaFaturamento processes overwrites this before it calls GravaLicencaPc.
    ''' </summary>
    Public Property NumeroPcLicenca As Double
        Get
            Return _numeroPcLicenca
        End Get
        Set(value As Double)
            _numeroPcLicenca = value
        End Set
    End Property

    Public Property NumeroOrcamento As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    Public Property IdLancamentoOrcamento As Double
        Get
            Return _idLancamentoOrcamento
        End Get
        Set(value As Double)
            _idLancamentoOrcamento = value
        End Set
    End Property

    ''' <summary>
    ''' GravaLicencaDetalheOrcamento converts this with CInt, so it rounds to a whole number of
    ''' license rows.
    ''' </summary>
    Public Property QtdProduto As Double
        Get
            Return _qtdProduto
        End Get
        Set(value As Double)
            _qtdProduto = value
        End Set
    End Property


    Public Property CodigoProduto As Double
        Get
            Return _codigoProduto
        End Get
        Set(value As Double)
            _codigoProduto = value
        End Set
    End Property

    ''' <summary>
    ''' GravaModoGerencial sends this flag to the portal as "1" or "0" and stores the same digit in
    ''' modo_gerencial.
    ''' </summary>
    Public Property AtivarDesativarGerencial As Boolean
        Get
            Return _ativarDesativarGerencial
        End Get
        Set(value As Boolean)
            _ativarDesativarGerencial = value
        End Set
    End Property

    ''' <summary>
    ''' GravaContingenciaSat and GravaEcommerceLicenca both read this flag. GravaLicencaPc sets it
    ''' to True before its e-commerce call, and it stays True afterwards.
    ''' </summary>
    Public Property AtivarDesativarSatContingencia As Boolean
        Get
            Return _ativarDesativarSatContingencia
        End Get
        Set(value As Boolean)
            _ativarDesativarSatContingencia = value
        End Set
    End Property

    ''' <summary>
    ''' This is optional. When it is Nothing, VisualizaMS and CarregaClientesAtivosGw skip their
    ''' progress-bar updates.
    ''' </summary>
    Public Property UtilitariosBarra As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property

    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' The path of the semicolon-separated file that VisualizaMS reads. It is opened twice, once to
    ''' count lines and once to parse them.
    ''' </summary>
    Public Property CaminhoArquivo As String
        Get
            Return _caminhoArquivo
        End Get
        Set(value As String)
            _caminhoArquivo = value
        End Set
    End Property

    Public Property CodigoCliente As Double
        Get
            Return _codigoCliente
        End Get
        Set(value As Double)
            _codigoCliente = value
        End Set
    End Property

    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Removes this quote's detail rows for one product in one store. GravaLicencaDetalheOrcamento
    ''' calls it before inserting, so writing the same product twice replaces its rows instead of
    ''' adding to them.
    ''' </summary>
    Public Sub ExcluiDetalhamentoLicencaOrcamento()
        Try

            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("delete from gw_orcamento_licenca " & _
            "where numero_orcamento='" & _numeroOrcamento & "' and idloja='" & EscapaSql(Me._idLojaCadastro) & "' and codigo_produto='" & _codigoProduto & "'")

        Catch ex As Exception
            ' Failures are rethrown as a plain Exception that carries only the original message.
            ' Every later method with database or HTTP work follows the same pattern.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replays a quote into real licenses. It reads every detail row of the quote, filtered only by
    ''' quote number, in ascending pc order and calls GravaLicencaPc once per row. The client code
    ''' and seller code must already be set, because GravaLicencaPc reads them. A quote with no rows
    ''' writes nothing.
    ''' </summary>
    Public Sub GravaLicencaFaturamento()
        Try

            Dim dt As New DataTable

            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_orcamento_licenca " & _
            "where numero_orcamento='" & _numeroOrcamento & "' order by pc asc")

            For i As Integer = 0 To dt.Rows.Count - 1

                ' Each row overwrites the shared pc, product and store fields that GravaLicencaPc
                ' reads, so a store id set earlier through IdLojaCadastro is replaced. After the
                ' loop the fields hold the last row's values.
                Me._numeroPcLicenca = dt.Rows(i)("pc")
                Me.produto.CodigoProduto = dt.Rows(i)("codigo_produto")
                Me._codigoProduto = dt.Rows(i)("codigo_produto")
                Me._idLojaCadastro = mdllicenca.Idloja

                GravaLicencaPc()

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a quote's per-PC license lines for one product. It loads the product, clears the
    ''' product's earlier lines, and requires a Gw software product. It then picks a starting PC
    ''' number and inserts either one row per unit or a single row on pc 1, depending on
    ''' VerificaPerifericoLincenca.
    ''' </summary>
    Public Sub GravaLicencaDetalheOrcamento()
        Try

            Me.produto.IdLojaCadastro = Me._idLojaCadastro
            Me.produto.CodigoProduto = _codigoProduto

            ' This load fills produto.DescricaoProduto and the license flags that the checks and
            ' inserts below use.
            If Me.produto.CarregaVariaveisProdutoSelecionado(Me.produto.CodigoProduto, "") = False Then
                Throw New Exception("Não foi possível carregar o produto,operação cancelada!")
            End If

            ' This runs before the SoftwareGw check, so the product's existing detail rows are
            ' gone even when the check below throws.
            ExcluiDetalhamentoLicencaOrcamento()

            If Me.produto.SoftwareGw = False Then
                Throw New Exception("Produto não é software Gw!")
            End If

            ' Adds the next free slot from the customer's license history (highest active pc + 1,
            ' or 1 when there is none) to the highest pc already in this quote for this store (0
            ' when empty). The quote's rows for this product were just deleted, so they do not
            ' count. With licenses on pcs 1 to 3 and an empty quote, the start is 4 + 0 = 4. If
            ' the quote already reaches pc 5, the start is 4 + 5 = 9. Both calls throw when the
            ' client code is not positive.
            Dim pcLicenca As Double = ObterUltimoNumeroPcClienteHistorico() + ObterUltimoNumeroPcClienteOrcamentoLancamento()

            ' False means the product carries a station module (Balcao, Mesa, Cartao, Delivery,
            ' the launch variants or GestorNFe). Such a product gets one row per unit on
            ' consecutive PCs. Any other product gets a single row.
            If VerificaPerifericoLincenca() = False Then

                ' CInt uses banker's rounding (2.5 becomes 2). A quantity of zero or less inserts
                ' nothing, and each inserted row has qtd 1.
                For i As Integer = 1 To CInt(_qtdProduto)
                    MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_orcamento_licenca " & _
                                    "(idloja,numero_orcamento,numero_caixa,codigo_operador,nome_operador,pc,idlancamento,codigo_produto,descricao_produto,qtd) " & _
                    "values " & _
                    "('" & EscapaSql(_idLojaCadastro) & "','" & _numeroOrcamento & "','" & mdllicenca.NumeroCaixa & "','" & MdlFuncoesGerais.CodigoUsuarioAbertura & "','" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & _
                    pcLicenca & "','" & _idLancamentoOrcamento & "','" & _codigoProduto & "','" & EscapaSql(produto.DescricaoProduto) & "','1')")

                    ' Gives each unit its own PC: 3 units starting at 4 get pcs 4, 5 and 6.
                    pcLicenca += 1

                Next

            Else

                ' Non-station products get one row fixed on pc 1, whatever the quantity.
                ' GravaLicencaPc also moves products with tablet, micro-terminal, fast,
                ' price-check or multi-company quantities to pc 1.
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_orcamento_licenca " & _
                                    "(idloja,numero_orcamento,numero_caixa,codigo_operador,nome_operador,pc,idlancamento,codigo_produto,descricao_produto,qtd) " & _
                "values " & _
                "('" & EscapaSql(_idLojaCadastro) & "','" & _numeroOrcamento & "','" & mdllicenca.NumeroCaixa & "','" & MdlFuncoesGerais.CodigoUsuarioAbertura & "','" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "','" & _
                "1','" & _idLancamentoOrcamento & "','" & _codigoProduto & "','" & EscapaSql(produto.DescricaoProduto) & "','1')")

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates or refreshes the customer's row in gw_sistema_manutencao. It requires the customer's
    ''' registration, loads the seller only when a code is given, and adds the customer's stored
    ''' maintenance values to the ones set on this object. If the row is missing it inserts one and
    ''' computes first dates, then overwrites every column in a single update.
    ''' </summary>
    Public Sub GravaManutencaoCliente()
        Try

            Dim dt As New DataTable

            Me.cadastroCliente.idLojaCadastro = _idLojaCadastro
            Me.cadastroCliente.Codigo = _codigoCliente

            ' This load supplies the fantasy and company names written to fantasia and razao in
            ' the final update.
            If Me.cadastroCliente.CarregaInformacoesClientes(False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If

            Me.operadores.CodigoOperador = _codigoVendedor
            Me.operadores.IdLojaCadastro = _idLojaCadastro

            If _codigoVendedor > 0 Then
                If Me.operadores.CarregaInformacoesVeriavel = False Then
                    Throw New Exception("Não foi possível selecionar os dados do vendedor!")
                End If
            End If


            Cliente.CodigoCliente = _codigoCliente

            ' When the customer loads, the stored amounts are added to ValorManutencao and
            ' ValorAdicionalManutencao, and the due day, generation date and portal due date are
            ' copied into Datas. When it does not load, the caller's values and whatever Datas
            ' already holds are written as they are.
            If Cliente.ConsultaCliente = True Then
                Me._valorManutencao += Cliente.ValoresCliente.ValorManutencao
                Me._valorAdicionalManutencao += Cliente.ValoresCliente.ValorAdicional
                Me.Datas.DiaVencimento = Cliente.DatasCliente.DiaVencimento
                Me._dataVencimento = Cliente.DatasCliente.VencimentoPortal
                Me.Datas.DataGeracao = Cliente.DatasCliente.DataGeracao
                Me.Datas.VencimentoPortal = Cliente.DatasCliente.VencimentoPortal
            End If

            ' For a customer with no maintenance row, this inserts one holding only the code and
            ' today's date. The select that follows confirms the row exists before the update
            ' fills in the rest.
            If Cliente.VerificaClienteComManutencao() = False Then

                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_sistema_manutencao (codigo_cliente,data_cadastro) values ('" & _
                    _codigoCliente & "','" & MdlFuncoesGerais.ObterDataAtualPadraoMysql() & "')")

                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_sistema_manutencao where codigo_cliente='" & _codigoCliente & "'")

                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Erro ao gravar o cliente na manutenção,operação cancelada!")
                End If

                ' The first due date is the due day of the current month moved one month on, and
                ' generation is the first of next month. On 15 March with day "10", the string
                ' "10/3/<year>" gives 10 March, then 10 April, and DataGeracao is 1 April. CDate
                ' parses with the current culture, and an empty day or one past the month's end
                ' makes it throw.
                Me._dataVencimento = CDate(Me.Datas.DiaVencimento & "/" & Date.Now.Month & "/" & Date.Now.Year).AddMonths(1)
                Me.Datas.DataGeracao = CDate("01/" & Date.Now.Month & "/" & Date.Now.Year).AddMonths(1)
                Me.Datas.VencimentoPortal = Me._dataVencimento

            End If

            ' Writes every maintenance field for the customer's code, for both new and existing
            ' rows. It uses this object's Datas rather than the customer's copies, and formats
            ' money and dates with the general helpers.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_manutencao set " & _
                "fantasia='" & EscapaSql(Me.cadastroCliente.NomeFantasia) & "'," & _
                "razao='" & EscapaSql(Me.cadastroCliente.SobrenomeRazaoSocial) & "'," & _
                "codigo_consultor='" & _codigoVendedor & "'," & _
                "nome_consultor='" & EscapaSql(Me.operadores.NomeOperador) & "'," & _
                "codigo_operador='" & MdlFuncoesGerais.CodigoUsuarioAbertura & "'," & _
                "nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "'," & _
                "dia_vencimento='" & Me.Datas.DiaVencimento & "'," & _
                "valor='" & MdlFuncoesGerais.FormataMoedaMysql(_valorManutencao) & "'," & _
                "data_vencimento='" & MdlFuncoesGerais.FormataDataMysql(_dataVencimento) & "'," & _
                "datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql() & "'," & _
                "adicional='" & MdlFuncoesGerais.FormataMoedaMysql(_valorAdicionalManutencao) & "'," & _
                "data_geracao='" & MdlFuncoesGerais.FormataDataMysql(Me.Datas.DataGeracao) & "'," & _
                "vencimento_portal='" & MdlFuncoesGerais.FormataDataMysql(Me.Datas.VencimentoPortal) & "' " & _
            "where " & _
                "codigo_cliente='" & _codigoCliente & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the license for one PC from the current product. E-commerce products are registered
    ''' through Ecommerce and the portal instead. Any other product either merges into the
    ''' customer's active gw_sistema_licenca row for that pc or gets a new row, and then every
    ''' module and quantity column is rewritten by id. Client, product, seller, store and pc must be
    ''' set first.
    ''' </summary>
    Public Sub GravaLicencaPc()
        Try

            Dim dt As DataTable

            If _numeroPcLicenca <= 0 Then
                Throw New Exception("Não foi informado o numero do Pc!")
            End If

            Me.produto.IdLojaCadastro = _idLojaCadastro
            Me.produto.CodigoProduto = _codigoProduto

            If Me.produto.CarregaVariaveisProdutoSelecionado(Me.produto.CodigoProduto, "") = False Then
                Throw New Exception("Não foi possível carregar o produto,operação cancelada!")
            End If

            Me.operadores.IdLojaCadastro = _idLojaCadastro
            Me.operadores.CodigoOperador = _codigoVendedor


            If _codigoVendedor > 0 Then
                If Me.operadores.CarregaInformacoesVeriavel = False Then
                    Throw New Exception("Não foi possível obter os dados do vendedor!")
                End If
            End If

            Me.cadastroCliente.idLojaCadastro = _idLojaCadastro
            Me.cadastroCliente.Codigo = _codigoCliente

            If Me.cadastroCliente.CarregaInformacoesClientes(False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If

            ' E-commerce products register the customer with the product price as the fee, a zero
            ' limit and no limit flag. The due day comes from Datas.DiaVencimento through CInt, so
            ' Datas must already hold a numeric day, for example from ConsultaCliente or
            ' GravaManutencaoCliente.
            If Me.produto.Licenca.Ecommerce = True Then
                Me.Ecommerce.IdLojaCadastro = Me._idLojaCadastro
                Me.Ecommerce.CodigoCliente = Me._codigoCliente
                Me.Ecommerce.TaxaCobranca = Me.produto.PrecoVenda
                Me.Ecommerce.ValorLimite = 0
                Me.Ecommerce.DiaVencimento = CInt(Me.Datas.DiaVencimento)
                Me.Ecommerce.Limite = False
                Me.Ecommerce.GravaCliente()
                Me.Ecommerce.GravaDadosPortal()
                ' GravaEcommerceLicenca builds both its portal flag and the mod_web value from
                ' this shared field, so setting it True makes the call activate.
                Me.AtivarDesativarSatContingencia = True
                Me.GravaEcommerceLicenca()

            Else

                ' The portal due date loaded here is written to the vencimento column of the
                ' license row.
                Cliente.CodigoCliente = _codigoCliente

                If Cliente.ConsultaCliente = False Then
                    Throw New Exception("Não foi possível selecionar os dados do cliente!")
                End If

                dt = New DataTable

                Dim id As Double = 0
                Dim pTec As Boolean = False

                Licenca.QtdMicroTerminal = 0
                Licenca.QtdTablet = 0
                Licenca.QtdConsultaPreco = 0
                Licenca.QtdGwFast = 0

                ' A product with any counted peripheral is always recorded on pc 1, whatever pc
                ' was requested, so peripheral counts build up on the first machine's row.
                If produto.Licenca.TabletQtd > 0 Or produto.Licenca.MicroTerminalQtd > 0 Or produto.Licenca.FastQtd > 0 Or _
                produto.Licenca.ConsultaPrecoQtd > 0 Or produto.Licenca.MultEmpresaQtd > 0 Then
                    Me._numeroPcLicenca = 1
                End If

                ' Looks for the customer's active, not deleted, license row on this pc. The row
                ' found, or the one inserted below, supplies the id that the final update targets.
                dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_sistema_licenca where excluido=0 and codigo_cliente='" & _codigoCliente & "' and pc='" & _numeroPcLicenca & "'")

                If dt.Rows.Count > 0 Then

                    ' For an existing row, counted peripherals are added to what is stored: 2
                    ' stored tablets plus 1 in the product gives 3. The module flags listed here
                    ' are replaced by the stored ones. MicroTerminal, Tablet, ConsultaPreco, Fast
                    ' and GestorOrcamento are not read back and keep the product's values. These
                    ' changes alter the shared produto object until its next load.
                    id = dt.Rows(0)("id")

                    produto.Licenca.MicroTerminalQtd = CInt(dt.Rows(0)("gw_qtd_mt")) + produto.Licenca.MicroTerminalQtd
                    produto.Licenca.TabletQtd = CInt(dt.Rows(0)("gw_qtd_tablet")) + produto.Licenca.TabletQtd
                    produto.Licenca.ConsultaPrecoQtd = CInt(dt.Rows(0)("gw_qtd_consultapreco")) + produto.Licenca.ConsultaPrecoQtd
                    produto.Licenca.FastQtd = CInt(dt.Rows(0)("gw_qtd_gwfast")) + produto.Licenca.FastQtd
                    produto.Licenca.Mesa = CBool(dt.Rows(0)("gw_mod_mesa"))
                    produto.Licenca.Cartao = CBool(dt.Rows(0)("gw_mod_cartao"))
                    produto.Licenca.Delivery = CBool(dt.Rows(0)("gw_mod_delivery"))
                    produto.Licenca.Balcao = CBool(dt.Rows(0)("gw_mod_balcao"))
                    produto.Licenca.GestorLight = CBool(dt.Rows(0)("gw_mod_gestolight"))
                    produto.Licenca.GestorFull = CBool(dt.Rows(0)("gw_mod_gestofull"))
                    produto.Licenca.MultEmpresa = CBool(dt.Rows(0)("gw_mod_multempresa"))
                    ' MesaLancamento is numeric rather than Boolean, and
                    ' VerificaPerifericoLincenca compares it with 1.
                    produto.Licenca.MesaLancamento = CInt(dt.Rows(0)("gw_mod_mesalancamento"))
                    produto.Licenca.CartaoLancamento = CBool(dt.Rows(0)("gw_mod_cartaolancamento"))
                    produto.Licenca.DeliveryLancamento = CBool(dt.Rows(0)("gw_mod_deliverylancamento"))
                    produto.Licenca.Bilheteiro = CBool(dt.Rows(0)("gw_mod_bilheteiro"))
                    produto.Licenca.ModoGerencial = CBool(dt.Rows(0)("modo_gerencial"))
                    produto.Licenca.Ecommerce = CBool(dt.Rows(0)("mod_web"))
                    produto.Licenca.GestorNFe = CBool(dt.Rows(0)("nfe"))

                Else

                    ' A new row starts with only client, pc and base date. It is read back at once
                    ' to get its generated id, and an empty result throws with the pc number.
                    MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_sistema_licenca (codigo_cliente,pc,data_base) values " & _
                        "('" & _codigoCliente & "','" & _numeroPcLicenca & "','" & MdlFuncoesGerais.ObterDataAtualPadraoMysql & "')")

                    dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_sistema_licenca where excluido=0 and codigo_cliente='" & _codigoCliente & "' and pc='" & _numeroPcLicenca & "'")

                    If dt.Rows.Count > 0 Then
                        id = dt.Rows(0)("id")
                    Else
                        Throw New Exception("Não foi possível gera a licença do pc: " & _numeroPcLicenca)
                    End If

                End If

                ' Booleans are concatenated unquoted, so VB writes True or False, which MySQL
                ' reads as 1 or 0. Each plain module is written to both its gw_mod_ and gw_qtd_
                ' column. Counted peripherals get their summed quantity in gw_qtd_, and qtd is
                ' always 1.
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set " & _
                "codigo_operador='" & MdlFuncoesGerais.CodigoUsuarioAbertura & "'," & _
                "nome_operador='" & EscapaSql(MdlFuncoesGerais.NomeUsuarioAbertura) & "'," & _
                "codigo_vendedor='" & _codigoVendedor & "'," & _
                "nome_vendedor='" & EscapaSql(operadores.NomeOperador) & "'," & _
                "idloja='" & EscapaSql(_idLojaCadastro) & "'," & _
                "numero_caixa='" & mdllicenca.NumeroCaixa & "'," & _
                "datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "'," & _
                "numero_orcamento='" & _numeroOrcamento & "'," & _
                "codigo_cliente='" & _codigoCliente & "'," & _
                "fantasia='" & EscapaSql(Me.cadastroCliente.NomeFantasia) & "'," & _
                "razao='" & EscapaSql(Me.cadastroCliente.RazaoEmpresa) & "'," & _
                "vencimento='" & MdlFuncoesGerais.FormataDataMysql(Cliente.DatasCliente.VencimentoPortal) & "'," & _
                "codigo_produto='" & Me.produto.CodigoProduto & "'," & _
                "descricao='" & EscapaSql(Me.produto.DescricaoProduto) & "'," & _
                "qtd='" & "1" & "'," & _
                "gw_mod_mesa=" & Me.produto.Licenca.Mesa & "," & _
                "gw_qtd_mesa=" & Me.produto.Licenca.Mesa & "," & _
                "gw_mod_cartao=" & Me.produto.Licenca.Cartao & "," & _
                "gw_qtd_cartao=" & Me.produto.Licenca.Cartao & "," & _
                "gw_mod_delivery=" & Me.produto.Licenca.Delivery & "," & _
                "gw_qtd_delivery=" & Me.produto.Licenca.Delivery & "," & _
                "gw_mod_balcao=" & Me.produto.Licenca.Balcao & "," & _
                "gw_qtd_balcao=" & Me.produto.Licenca.Balcao & "," & _
                "gw_mod_mt=" & Me.produto.Licenca.MicroTerminal & "," & _
                "gw_qtd_mt='" & Me.produto.Licenca.MicroTerminalQtd & "'," & _
                "gw_mod_tablet=" & Me.produto.Licenca.Tablet & "," & _
                "gw_qtd_tablet='" & Me.produto.Licenca.TabletQtd & "'," & _
                "gw_mod_gestolight=" & Me.produto.Licenca.GestorLight & "," & _
                "gw_qtd_gestolight=" & Me.produto.Licenca.GestorLight & "," & _
                "gw_mod_gestofull=" & Me.produto.Licenca.GestorFull & "," & _
                "gw_qtd_gestofull=" & Me.produto.Licenca.GestorFull & "," & _
                "gw_mod_orcamento=" & Me.produto.Licenca.GestorOrcamento & "," & _
                "gw_qtd_orcamento=" & Me.produto.Licenca.GestorOrcamento & "," & _
                "gw_mod_multempresa=" & Me.produto.Licenca.MultEmpresa & "," & _
                "gw_qtd_multempresa=" & Me.produto.Licenca.MultEmpresa & "," & _
                "gw_mod_mesalancamento=" & Me.produto.Licenca.MesaLancamento & "," & _
                "gw_qtd_mesalancamento=" & Me.produto.Licenca.MesaLancamento & "," & _
                "gw_mod_cartaolancamento=" & Me.produto.Licenca.CartaoLancamento & "," & _
                "gw_qtd_cartaolancamento=" & Me.produto.Licenca.CartaoLancamento & "," & _
                "gw_mod_deliverylancamento=" & Me.produto.Licenca.DeliveryLancamento & "," & _
                "gw_qtd_deliverylancamento=" & Me.produto.Licenca.DeliveryLancamento & "," & _
                "gw_mod_consultapreco=" & Me.produto.Licenca.ConsultaPreco & "," & _
                "gw_qtd_consultapreco='" & Me.produto.Licenca.ConsultaPrecoQtd & "'," & _
                "gw_mod_gwfast=" & Me.produto.Licenca.Fast & "," & _
                "gw_qtd_gwfast='" & Me.produto.Licenca.FastQtd & "'," & _
                "gw_mod_bilheteiro=" & Me.produto.Licenca.Bilheteiro & "," & _
                "gw_qtd_bilheteiro=" & Me.produto.Licenca.Bilheteiro & "," & _
                "nfe=" & Me.produto.Licenca.GestorNFe & "," & _
                "mod_web=" & Me.produto.Licenca.Ecommerce & "," & _
                "modo_gerencial=" & Me.produto.Licenca.ModoGerencial & " where id='" & id & "'")

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the highest pc already used in this quote for this store. With somaMaisUm it returns
    ''' the next free one: pcs 1 and 2 give 2, or 3. An empty quote gives 0, or 1. The client-code
    ''' check only guards the call, because the query does not filter by client.
    ''' </summary>
    Public Function ObterUltimoNumeroPcClienteOrcamentoLancamento(Optional ByVal somaMaisUm As Boolean = False) As Double
        Try

            If _codigoCliente <= 0 Then
                Throw New Exception("Código cliente não foi informado!")
            End If

            Dim dt As New DataTable

            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select pc " & _
            "from gw_orcamento_licenca " & _
            "where numero_orcamento='" & _numeroOrcamento & "' and idloja='" & EscapaSql(_idLojaCadastro) & "' " & _
            "order by pc desc limit 0,1")

            If dt.Rows.Count > 0 Then
                If somaMaisUm = True Then
                    Return CDbl(dt.Rows(0)("pc")) + 1
                Else
                    Return dt.Rows(0)("pc")
                End If

            Else
                If somaMaisUm = True Then
                    Return 1
                Else
                    Return 0
                End If
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the next pc after the customer's highest active license row: rows on pcs 1 to 3 give
    ''' 4, and no rows give 1. The result is already one past the last used slot.
    ''' </summary>
    Public Function ObterUltimoNumeroPcClienteHistorico() As Double
        Try

            If _codigoCliente <= 0 Then
                Throw New Exception("Código cliente não foi informado!")
            End If

            Dim dt As New DataTable

            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select pc " & _
            "from gw_sistema_licenca " & _
            "where excluido=0 and codigo_cliente='" & _codigoCliente & "' " & _
            "order by pc desc limit 0,1")

            If dt.Rows.Count > 0 Then
                Return CDbl(dt.Rows(0)("pc")) + 1
            Else
                Return 1
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reloads produto for the current product and throws when it is missing or not Gw software. It
    ''' returns False when any station module is present (Balcao, Mesa, Cartao, Delivery,
    ''' MesaLancamento = 1, CartaoLancamento, DeliveryLancamento, GestorNFe) and True otherwise,
    ''' which GravaLicencaDetalheOrcamento reads as a single-row product.
    ''' </summary>
    Public Function VerificaPerifericoLincenca() As Boolean
        Try

            Me.produto.IdLojaCadastro = _idLojaCadastro
            Me.produto.CodigoProduto = _codigoProduto

            If Me.produto.CarregaVariaveisProdutoSelecionado(Me.produto.CodigoProduto, "") = False Then
                Throw New Exception("Produto não localizado,operação cancelada!")
            End If

            If Me.produto.SoftwareGw = False Then
                Throw New Exception("Produto não é software Gw!")
            End If

            If Me.produto.Licenca.Balcao = True Or Me.produto.Licenca.Mesa = True Or Me.produto.Licenca.Cartao = True Or _
            Me.produto.Licenca.Delivery = True Or Me.produto.Licenca.MesaLancamento = 1 Or Me.produto.Licenca.CartaoLancamento = True Or _
            Me.produto.Licenca.DeliveryLancamento = True Or Me.produto.Licenca.GestorNFe = True Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the customer and returns their license table. Cliente is first given this object's
    ''' Datas and Valores, so the loaded dates and amounts are visible through them, including the
    ''' due day GravaLicencaPc later converts with CInt.
    ''' </summary>
    Public Function ConsultaCliente() As DataTable
        Try

            If _codigoCliente <= 0 Then
                Throw New Exception("Necessário informar o código do cliente,operação cancelada!")
            End If

            Cliente.CodigoCliente = _codigoCliente
            Cliente.DatasCliente = Me.Datas
            Cliente.ValoresCliente = Me.Valores

            If Cliente.ConsultaCliente() = False Then
                Throw New Exception("Error ao carregar os dados do cliente,operação cancelada!")
            End If

            Licenca.CodigoCliente = _codigoCliente
            Licenca.ConsultaLicenca()

            Return Licenca.DtDadosLicenca

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reconciles a semicolon-separated file against the customer register. Each data line's
    ''' document number (fourth field) is matched to a customer. The customer is then classed as MS
    ''' maintenance, Gw maintenance, no maintenance or not registered, and open credit accounts are
    ''' counted as pending. The ninth field goes into the Royalt column.
    ''' </summary>
    Public Function VisualizaMS() As DataTable
        Try

            Dim linha As String()
            Dim dt As New DataTable
            Dim dtRetorno As New DataTable

            dtRetorno.Columns.Add("Código", GetType(Double))
            dtRetorno.Columns.Add("Razão", GetType(String))
            dtRetorno.Columns.Add("Fantasia", GetType(String))
            dtRetorno.Columns.Add("Cnpj", GetType(String))
            dtRetorno.Columns.Add("Royalt", GetType(Double))
            dtRetorno.Columns.Add("Manutenção", GetType(Double))
            dtRetorno.Columns.Add("Pendência", GetType(Integer))
            dtRetorno.Columns.Add("Status", GetType(String))

            Dim valor As Decimal = 0
            Dim cnpj As String = ""
            Dim razaoSocial As String = ""
            Dim cont As Integer = 0
            Dim codigoMs As Double = 0
            Dim status As String = ""
            Dim pendencia As Integer = 0

            ' The file is read once here only to give the progress bar a total, then again line by
            ' line below.
            Dim totalLinhas As Integer = System.IO.File.ReadAllLines(_caminhoArquivo).Length

            Using t As System.IO.StreamReader = New System.IO.StreamReader(_caminhoArquivo)

                While t.Peek >= 0

                    cont += 1

                    If Not IsNothing(UtilitariosBarra) Then
                        UtilitariosBarra.BarraProgressoEditaValor(totalLinhas, cont, "Carregando registros aguarde...")
                    End If

                    linha = Split(t.ReadLine(), ";")

                    ' Lines with fewer than nine fields, or whose third field is not numeric
                    ' (header lines, for example), are skipped. The length check also keeps
                    ' linha(8) inside the array.
                    If linha.Length > 8 AndAlso IsNumeric(linha(2)) = True Then

                        valor = 0
                        cnpj = ""
                        razaoSocial = ""
                        status = ""
                        pendencia = 0
                        codigoMs = 0

                        Me.cadastroCliente.idLojaCadastro = mdllicenca.Idloja
                        ' Removes "/", "-" and "." from the document number before the lookup, so
                        ' "12.345/67-8" becomes "12345678". The stripped value is what lands in
                        ' the Cnpj column.
                        Me.cadastroCliente.CPFCNPJ = Replace(linha(3), "/", "")
                        Me.cadastroCliente.CPFCNPJ = Replace(Me.cadastroCliente.CPFCNPJ, "/", "")
                        Me.cadastroCliente.CPFCNPJ = Replace(Me.cadastroCliente.CPFCNPJ, "-", "")
                        Me.cadastroCliente.CPFCNPJ = Replace(Me.cadastroCliente.CPFCNPJ, ".", "")

                        ' Only the store id and document number are set before this load with the
                        ' True argument. On success, Codigo, the names and the other fields read
                        ' below come from the matched customer.
                        If Me.cadastroCliente.CarregaInformacoesClientes(True) = True Then

                            Cliente.CodigoCliente = Me.cadastroCliente.Codigo
                            codigoMs = Me.cadastroCliente.Codigo
                            razaoSocial = Me.cadastroCliente.SobrenomeRazaoSocial
                            ' Despite the variable's name, this holds the fantasy name, and
                            ' Rows.Add puts it in the Fantasia column.
                            cnpj = Me.cadastroCliente.NomeFantasia

                            ' MS maintenance is checked first and Gw maintenance only as a
                            ' fallback. In both cases the pending count is the number of rows
                            ' ProcuraContas returns for this customer code with credit sector,
                            ' Compensado "0" and client register.
                            If Cliente.ConsultaClienteManutencaoMS = True Then

                                Me.Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                                Me.Financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                                Me.Financeiro.DadosGerais.Compensado = ""
                                Me.Financeiro.DadosGerais.Compensado = "0"
                                Me.Financeiro.CredorDevedor.SetorCadastro = SetorCadastro.CLIENTES

                                dt = Me.Financeiro.ProcuraContas("Código", Me.cadastroCliente.Codigo)

                                pendencia = dt.Rows.Count
                                valor = New Decimal(Cliente.ValoresCliente.ValorManutencao)
                                status = "MANUTENÇÃO MS"

                            Else

                                Licenca.CodigoCliente = Me.cadastroCliente.Codigo

                                If Licenca.ConsultaManutencaoGw = True Then

                                    valor = Licenca.ValorManutencao
                                    status = "MANUTENÇÃO GW"

                                    Me.Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                                    Me.Financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                                    Me.Financeiro.DadosGerais.Compensado = ""
                                    Me.Financeiro.DadosGerais.Compensado = "0"
                                    Me.Financeiro.CredorDevedor.SetorCadastro = SetorCadastro.CLIENTES

                                    dt = Me.Financeiro.ProcuraContas("Código", Me.cadastroCliente.Codigo)

                                    pendencia = dt.Rows.Count

                                Else
                                    valor = 0
                                    status = "SEM MANUTENÇÃO"
                                End If

                            End If

                        Else
                            ' An unmatched line fills both the company and fantasy columns from
                            ' the fifth field, with code 0.
                            cnpj = linha(4)
                            razaoSocial = linha(4)
                            codigoMs = 0
                            status = "NÃO ENCONTRADO NO CADASTRO"
                        End If

                        ' The column order is Código, Razão, Fantasia, Cnpj, Royalt, Manutenção,
                        ' Pendência, Status. linha(8) is a string converted to Double by the
                        ' DataTable, so a non-numeric value there throws.
                        dtRetorno.Rows.Add(codigoMs, razaoSocial, cnpj, Me.cadastroCliente.CPFCNPJ, linha(8), valor, pendencia, status)

                    End If

                End While

                t.Close()

            End Using

            Return dtRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw maintenance rows that are deactivated and not deleted, newest datahora
    ''' first.
    ''' </summary>
    Public Function CarregaClienteDesativado() As DataTable
        Try

            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select * from gw_sistema_manutencao " & _
            "where excluido=0 and desativado=1 " & _
            "order by datahora desc")

            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists active, not deleted maintenance rows, newest registration first, joined with each
    ''' customer's register data. Rows whose customer fails to load are left out.
    ''' </summary>
    Public Function CarregaClientesAtivosGw() As DataTable
        Try

            Dim dt As New DataTable
            Dim dtRetorno As New DataTable

            dtRetorno.Columns.Add("Código", GetType(Double))
            dtRetorno.Columns.Add("Fantasia", GetType(String))
            dtRetorno.Columns.Add("Razão", GetType(String))
            dtRetorno.Columns.Add("Endereço", GetType(String))
            dtRetorno.Columns.Add("Numero", GetType(String))
            dtRetorno.Columns.Add("Bairro", GetType(String))
            dtRetorno.Columns.Add("Cidade", GetType(String))
            dtRetorno.Columns.Add("Estado", GetType(String))
            dtRetorno.Columns.Add("Revenda", GetType(String))
            dtRetorno.Columns.Add("Valor Bruto", GetType(Double))
            dtRetorno.Columns.Add("Valor Adicional", GetType(Double))
            dtRetorno.Columns.Add("Valor Líquido", GetType(Double))
            dtRetorno.Columns.Add("Parcela", GetType(Double))
            dtRetorno.Columns.Add("Dia Vencimento", GetType(String))
            dtRetorno.Columns.Add("Data Venda", GetType(Date))
            dtRetorno.Columns.Add("Consultor", GetType(String))
            dtRetorno.Columns.Add("Categoria", GetType(String))
            dtRetorno.Columns.Add("Dta.Aniversário", GetType(Date))
            dtRetorno.Columns.Add("Contato", GetType(String))
            dtRetorno.Columns.Add("Telefone", GetType(String))
            dtRetorno.Columns.Add("Possui Delivery", GetType(String))

            dt = RealizaConecaoMysqlDataTable("select * from gw_sistema_manutencao " & _
            "where excluido=0 and desativado=0 " & _
            "order by data_cadastro desc")

            For i As Integer = 0 To dt.Rows.Count - 1

                If Not IsNothing(UtilitariosBarra) Then
                    UtilitariosBarra.BarraProgressoEditaValor(dt.Rows.Count, i + 1, "Carregando registros aguarde...")
                End If

                ' Only the code is set here, so the lookup uses whatever store id cadastroCliente
                ' still holds from earlier calls.
                Me.cadastroCliente.Codigo = dt.Rows(i)("codigo_cliente")

                If Me.cadastroCliente.CarregaInformacoesClientes(False) = True Then

                    ' Valor Líquido is valor minus adicional: 150 with 30 extra gives 120. Both
                    ' Data Venda and Dta.Aniversário receive data_cadastro, and the phone is
                    ' written as "(DDD) number".
                    dtRetorno.Rows.Add(dt.Rows(i)("codigo_cliente"), _
                    Me.cadastroCliente.NomeFantasia, _
                    Me.cadastroCliente.SobrenomeRazaoSocial, _
                    Me.cadastroCliente.EnderecoCliente, _
                    Me.cadastroCliente.NumeroEntrega, _
                    Me.cadastroCliente.BairroCliente, _
                    Me.cadastroCliente.CidadeCliente, _
                    Me.cadastroCliente.EstadoCliente, _
                    Me.cadastroCliente.RevendaSistema, _
                    dt.Rows(i)("valor"), _
                    dt.Rows(i)("adicional"), _
                    CDec(dt.Rows(i)("valor")) - CDec(dt.Rows(i)("adicional")), _
                    dt.Rows(i)("parcela"), _
                    dt.Rows(i)("dia_vencimento"), _
                    dt.Rows(i)("data_cadastro"), _
                    dt.Rows(i)("nome_consultor"), _
                    Me.cadastroCliente.CategoriaCliente, _
                    dt.Rows(i)("data_cadastro"), _
                    Me.cadastroCliente.NomeContato, _
                    "(" & cadastroCliente.DDDCliente & ") " & cadastroCliente.TelefoneCliente, _
                    IIf(Me.cadastroCliente.PossuiDelivery = True, "SIM", "NÃO"))

                Else

                End If

            Next

            Return dtRetorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks the portal to switch e-commerce for the customer, sending the shared SAT flag as
    ''' ativarContingencia. The request is a POST with parameters only in the query string and no
    ''' body. GetResponse throws on an error status, and the exception is rethrown. Only a reply
    ''' containing the exact, case-sensitive "&lt;chave&gt;OK&lt;/chave&gt;" updates mod_web, on
    ''' every license row of the customer.
    ''' </summary>
    Public Function GravaEcommerceLicenca() As Boolean
        Try

            Dim http As Net.HttpWebRequest = Net.WebRequest.Create("http://portal.example/funcoes/consultacliente.php?opcaoentrada=ATIVA ECOMMERCE&codigouser=" & _codigoCliente & "&ativarContingencia=" & IIf(_ativarDesativarSatContingencia = True, "1", "0"))
            http.ContentType = "application/json; charset=utf-8"
            http.Accept = "application/json, text/javascript, */*"
            http.Method = "POST"

            Dim response As Net.WebResponse = http.GetResponse
            Dim stream As IO.Stream = response.GetResponseStream
            Dim sr As String = ""

            Using sReader As New System.IO.StreamReader(stream)
                While Not sReader.EndOfStream
                    ' Lines are joined without separators, so the marker check runs over the whole
                    ' reply as one string.
                    sr = sr & sReader.ReadLine
                End While
            End Using

            ' Any reply without the OK marker returns False and leaves the database untouched.
            If InStr(sr, "<chave>OK</chave>", CompareMethod.Binary) > 0 Then

                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set " & _
                "mod_web='" & IIf(_ativarDesativarSatContingencia = True, "1", "0") & "' where codigo_cliente='" & _codigoCliente & "'")

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same portal pattern as GravaEcommerceLicenca, driven by AtivarDesativarGerencial. On OK it
    ''' sets modo_gerencial and stamps data_ativacao_contingencia on all the customer's license
    ''' rows.
    ''' </summary>
    Public Function GravaModoGerencial() As Boolean
        Try

            Dim http As Net.HttpWebRequest = Net.WebRequest.Create("http://portal.example/funcoes/consultacliente.php?opcaoentrada=MODO GERENCIAL&codigouser=" & _codigoCliente & "&ativarContingencia=" & IIf(_ativarDesativarGerencial = True, "1", "0"))
            http.ContentType = "application/json; charset=utf-8"
            http.Accept = "application/json, text/javascript, */*"
            http.Method = "POST"

            Dim response As Net.WebResponse = http.GetResponse
            Dim stream As IO.Stream = response.GetResponseStream
            Dim sr As String = ""

            Using sReader As New System.IO.StreamReader(stream)
                While Not sReader.EndOfStream
                    sr = sr & sReader.ReadLine
                End While
            End Using

            If InStr(sr, "<chave>OK</chave>", CompareMethod.Binary) > 0 Then

                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set " & _
                "modo_gerencial='" & IIf(_ativarDesativarGerencial = True, "1", "0") & "'," & _
                "data_ativacao_contingencia='" & ObterDataHoraPadraoMysql() & "' " & _
                "where codigo_cliente='" & _codigoCliente & "'")

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same portal pattern, driven by AtivarDesativarSatContingencia. On OK it sets
    ''' contingencia_sat and stamps data_ativacao_contingencia on all the customer's license rows.
    ''' </summary>
    Public Function GravaContingenciaSat() As Boolean
        Try

            Dim http As Net.HttpWebRequest = Net.WebRequest.Create("http://portal.example/funcoes/consultacliente.php?opcaoentrada=SAT CONTINGENCIA&codigouser=" & _codigoCliente & "&ativarContingencia=" & IIf(_ativarDesativarSatContingencia = True, "1", "0"))
            http.ContentType = "application/json; charset=utf-8"
            http.Accept = "application/json, text/javascript, */*"
            http.Method = "POST"

            Dim response As Net.WebResponse = http.GetResponse
            Dim stream As IO.Stream = response.GetResponseStream
            Dim sr As String = ""

            Using sReader As New System.IO.StreamReader(stream)
                While Not sReader.EndOfStream
                    sr = sr & sReader.ReadLine
                End While
            End Using

            If InStr(sr, "<chave>OK</chave>", CompareMethod.Binary) > 0 Then

                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set " & _
                "contingencia_sat='" & IIf(_ativarDesativarSatContingencia = True, "1", "0") & "'," & _
                "data_ativacao_contingencia='" & ObterDataHoraPadraoMysql() & "' " & _
                "where codigo_cliente='" & _codigoCliente & "'")

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends opcaoNfe to the portal as the requested operation for one PC. On OK it updates only
    ''' that PC's license row, and the result tells whether the portal accepted it.
    ''' </summary>
    Public Function NfeOperacaoSistema(ByVal opcaoNfe As String, ByVal pcCliente As String) As Boolean
        Try

            Dim http As Net.HttpWebRequest = Net.WebRequest.Create("http://portal.example/funcoes/consultacliente.php?opcaoentrada=" & opcaoNfe & "&codigouser=" & _codigoCliente & "&pcmaquina=" & pcCliente)
            http.ContentType = "application/json; charset=utf-8"
            http.Accept = "application/json, text/javascript, */*"
            http.Method = "POST"

            Dim response As Net.WebResponse = http.GetResponse
            Dim stream As IO.Stream = response.GetResponseStream
            Dim sr As String = ""

            Using sReader As New System.IO.StreamReader(stream)
                While Not sReader.EndOfStream
                    sr = sr & sReader.ReadLine
                End While
            End Using

            ' "NFE ATIVAR" and "NFE SOMENTE" map to 1 and "NFE DESATIVAR" to 0. Any other option
            ' keeps 0, but it has already been sent to the portal above.
            Dim ativaDesativa As Integer = 0

            Select Case opcaoNfe
                Case "NFE ATIVAR"
                    ativaDesativa = 1
                Case "NFE DESATIVAR"
                    ativaDesativa = 0
                Case "NFE SOMENTE"
                    ativaDesativa = 1
            End Select


            If InStr(sr, "<chave>OK</chave>", CompareMethod.Binary) > 0 Then

                ' "NFE SOMENTE" changes only the nfe flag. Every other accepted option also clears
                ' the GestorLight and GestorFull modules and counts, so "NFE ATIVAR" writes nfe 1
                ' with both Gestor modules off.
                If opcaoNfe = "NFE SOMENTE" Then

                    MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set " & _
                    "nfe='" & ativaDesativa & "'," & _
                    "data_ativacao_contingencia='" & ObterDataHoraPadraoMysql() & "' " & _
                    "where codigo_cliente='" & _codigoCliente & "' and pc='" & EscapaSql(pcCliente) & "'")

                Else

                    MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_sistema_licenca set " & _
                    "nfe='" & ativaDesativa & "'," & _
                    "data_ativacao_contingencia='" & ObterDataHoraPadraoMysql() & "'," & _
                    "gw_mod_gestolight=0,gw_qtd_gestolight=0,gw_mod_gestofull=0,gw_qtd_gestofull=0 " & _
                    "where codigo_cliente='" & _codigoCliente & "' and pc='" & EscapaSql(pcCliente) & "'")

                End If

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
