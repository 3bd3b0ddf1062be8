' Stages a quote's payments as rows in gw_financeiro_prelancamento, keyed by store id and quote
' number, and then bills them as receivable accounts, boletos and seller commissions. A caller
' sets IdLojaCadastro and NumeroOrcamento first. CarregaListagemPagamentoFaturamento then seeds
' staged rows from the quote's own payments when none exist yet, and returns a grid table and
' totals. Single rows are written by GravaPreLancanmento or soft-deleted by
' ExcluirRecebimentoLancamento. FinalizaOrcamento turns every staged row into an account, records
' commissions and marks the quote finalized, and it calls CancelaOperacoesRealizadas when any step
' throws; CancelaFaturamento undoes a finished billing. The private fields hold the current entry,
' and the helper objects are shared and reloaded by each method.
Imports System.IO
Imports MySql.Data.MySqlClient

Public Class cls_financeiro_faturamento

    ''' <summary>
    ''' Payment-method lookup, reloaded by description and type for each entry; its TaxaDesconto
    ''' becomes the taxa column in GravaPreLancanmento.
    ''' </summary>
    Private formaRecebimento As New cls_cadastro_formas_recebimento


    ''' <summary>
    ''' Reloaded by CarregaVariaveisOrcamento in several methods, so after any of them it holds the
    ''' quote's client, seller, dates and TotalGeral.
    ''' </summary>
    Public orcamento As New cls_orcamento
    ''' <summary>
    ''' One account object is reused for every account written; FinalizaOrcamento clears
    ''' DadosGerais.IdConta before each GravaConta and reads it afterwards to name the boleto file.
    ''' </summary>
    Private financeiro As New cls_financeiro_contas
    Private utilitarios As New cls_utilitarios
    Private operadores As New cls_cadastro_operadores
    Private produtos As New cls_produto_venda
    Private gestor As New cls_gw_sistema_gestor


    ''' <summary>
    ''' Store id and quote number (the next field) form the key of every query in this class, so
    ''' both must be set before any method runs.
    ''' </summary>
    Private _idLojaCadastro As Integer
    Private _numeroOrcamento As Integer
    ''' <summary>
    ''' These fields up to _idLancamento describe one staged entry; GravaPreLancanmento writes them
    ''' into a single gw_financeiro_prelancamento row.
    ''' </summary>
    Private _valorBruto As Decimal
    Private _desconto As Decimal
    Private _acrescimo As Decimal
    Private _liquido As Decimal
    Private _vencimento As Date
    Private _idBanco As Integer
    Private _nomeBanco As String
    Private _plano1 As String
    Private _plano2 As String
    Private _plano3 As String
    Private _plano4 As String
    Private _observacaoConta As String
    Private _descricaoFormaPagamento As String
    Private _tipoFormaPagamento As String
    Private _observacaoConsultor As String
    Private _dataEmissao As Date
    ''' <summary>
    ''' Id of the staged row being edited; zero or negative makes GravaPreLancanmento insert a new
    ''' row and store the new id here.
    ''' </summary>
    Private _idLancamento As Integer

    ''' <summary>
    ''' CarregaListagemPagamentoFaturamento adds each listed row's valor to this total without
    ''' zeroing it first, so the value covers every call made on this instance.
    ''' </summary>
    Private _totalLancado As Decimal
    Private _totalPendente As Decimal

    ''' <summary>
    ''' During FinalizaOrcamento this holds the boleto PDF paths joined by "|", then the path of the
    ''' merged Boleto.pdf; it is empty when no boleto file was found.
    ''' </summary>
    Private _caminhoBoleto As String

    ''' <summary>
    ''' Optional progress reporter; when it is Nothing, every progress update in FinalizaOrcamento
    ''' is skipped.
    ''' </summary>
    Private _utilitariosBarra As cls_utilitarios

    Public Property UtilitariosBarra() As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property


    Public Property CaminhoBoleto() As String
        Get
            Return _caminhoBoleto
        End Get
        Set(value As String)
            _caminhoBoleto = value
        End Set
    End Property


    Public Property TotalPendente() As Decimal
        Get
            Return _totalPendente
        End Get
        Set(value As Decimal)
            _totalPendente = value
        End Set
    End Property

    Public Property TotalLancado() As Decimal
        Get
            Return _totalLancado
        End Get
        Set(value As Decimal)
            _totalLancado = value
        End Set
    End Property

    Public Property IdLancamento() As Integer
        Get
            Return _idLancamento
        End Get
        Set(value As Integer)
            _idLancamento = value
        End Set
    End Property


    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(value As Date)
            _dataEmissao = value
        End Set
    End Property

    Public Property ObservacaoConsultor() As String
        Get
            Return _observacaoConsultor
        End Get
        Set(value As String)
            _observacaoConsultor = value
        End Set
    End Property

    Public Property TipoFormaPagamento() As String
        Get
            Return _tipoFormaPagamento
        End Get
        Set(value As String)
            _tipoFormaPagamento = value
        End Set
    End Property

    Public Property DescricaoFormaPagamento() As String
        Get
            Return _descricaoFormaPagamento
        End Get
        Set(value As String)
            _descricaoFormaPagamento = value
        End Set
    End Property

    Public Property ObservacaoConta() As String
        Get
            Return _observacaoConta
        End Get
        Set(value As String)
            _observacaoConta = value
        End Set
    End Property

    Public Property Plano4() As String
        Get
            Return _plano4
        End Get
        Set(value As String)
            _plano4 = value
        End Set
    End Property

    Public Property Plano3() As String
        Get
            Return _plano3
        End Get
        Set(value As String)
            _plano3 = value
        End Set
    End Property

    Public Property Plano2() As String
        Get
            Return _plano2
        End Get
        Set(value As String)
            _plano2 = value
        End Set
    End Property

    Public Property Plano1() As String
        Get
            Return _plano1
        End Get
        Set(value As String)
            _plano1 = value
        End Set
    End Property

    Public Property NomeBanco() As String
        Get
            Return _nomeBanco
        End Get
        Set(value As String)
            _nomeBanco = value
        End Set
    End Property

    Public Property IdBanco() As Integer
        Get
            Return _idBanco
        End Get
        Set(value As Integer)
            _idBanco = value
        End Set
    End Property

    Public Property Vencimento() As Date
        Get
            Return _vencimento
        End Get
        Set(value As Date)
            _vencimento = value
        End Set
    End Property

    Public Property Liquido() As Decimal
        Get
            Return _liquido
        End Get
        Set(value As Decimal)
            _liquido = value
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

    Public Property ValorBruto() As Decimal
        Get
            Return _valorBruto
        End Get
        Set(value As Decimal)
            _valorBruto = value
        End Set
    End Property

    Public Property NumeroOrcamento() As Integer
        Get
            Return _numeroOrcamento
        End Get
        Set(value As Integer)
            _numeroOrcamento = value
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


    ''' <summary>
    ''' Nothing and DBNull both become an empty string; any other value is turned into a string with
    ''' CStr and passed through MySqlHelper.EscapeString, because every query here places it inside
    ''' single-quoted literals.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As Object) As String
        If IsNothing(valor) OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function


    ''' <summary>
    ''' Creates or updates one staged payment row from the instance fields. It requires the quote to
    ''' load, because the row's seller and client columns come from orcamento.Cliente.
    ''' </summary>
    Public Sub GravaPreLancanmento()

        Try
            Dim tabela As New DataTable
            formaRecebimento.IdLojaCadastro = _idLojaCadastro
            formaRecebimento.DescricaoFormaRecebimento = _descricaoFormaPagamento
            formaRecebimento.TipoFormaRecebimento = _tipoFormaPagamento
            ' The load result only decides an empty branch, so the method carries on either way,
            ' and the taxa written later is whatever TaxaDesconto formaRecebimento holds after
            ' this call.
            If formaRecebimento.CarregaVariaveisFormaRecebimento(True) = False Then
                If _idLancamento = 0 Then
                End If
            End If

            orcamento.IdLojaCadastro = _idLojaCadastro
            orcamento.NumeroOrcamento = _numeroOrcamento
            If orcamento.CarregaVariaveisOrcamento(False, False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do orçamento,operação cancelada!")
            End If

            ' New entry: it inserts a row with only operator, store, cashier and quote number,
            ' then reads back the newest non-deleted row for that store, quote and cashier as the
            ' one just created.
            If _idLancamento <= 0 Then
                RealizaConecaoMysqlDataTable("insert into gw_financeiro_prelancamento (codigo_operador,nome_operador,idloja,numero_caixa,numero_orcamento) values ('" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & CStr(_idLojaCadastro) & "','" & NumeroCaixa & "','" & CStr(_numeroOrcamento) & "')")
                tabela = RealizaConecaoMysqlDataTable("select id from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")
                If tabela.Rows.Count > 0 Then
                    _idLancamento = CInt(tabela.Rows(0)("id"))
                Else
                    Throw New Exception("Não foi possível selecionar o lançamento,operação cancelada!")
                End If
            End If

            ' A single update fills every business column. especie and tipo_especie both receive
            ' _tipoFormaPagamento, id_especie is written as "0", and datahora is stamped with the
            ' current time.
            RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set codigo_vendedor='" & CStr(orcamento.Cliente.CodigoVendedor) & "',nome_vendedor='" & EscapaSql(orcamento.Cliente.NomeVendedor) & "',datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',codigo_cliente='" & EscapaSql(orcamento.Cliente.Codigo) & "',fantasia='" & EscapaSql(orcamento.Cliente.NomeFantasia) & "',razao='" & EscapaSql(orcamento.Cliente.SobrenomeRazaoSocial) & "',valor='" & FormataMoedaMysql(_valorBruto) & "',vencimento='" & FormataDataMysql(_vencimento) & "',id_banco='" & CStr(_idBanco) & "',nome_banco='" & EscapaSql(_nomeBanco) & "',plano1='" & EscapaSql(_plano1) & "',plano2='" & EscapaSql(_plano2) & "',plano3='" & EscapaSql(_plano3) & "',plano4='" & EscapaSql(_plano4) & "',especie='" & EscapaSql(_tipoFormaPagamento) & "',obs='" & EscapaSql(_observacaoConta) & "',taxa='" & FormataMoedaMysql(formaRecebimento.TaxaDesconto) & "',desconto='" & FormataMoedaMysql(_desconto) & "',acrescimo='" & FormataMoedaMysql(_acrescimo) & "',liquido='" & FormataMoedaMysql(_liquido) & "',id_especie='" & "0" & "',descricao_especie='" & EscapaSql(_descricaoFormaPagamento) & "',tipo_especie='" & EscapaSql(_tipoFormaPagamento) & "' where id='" & CStr(_idLancamento) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table but gets excluido=1, and every other query here
    ''' filters on excluido=0; the operator and time of the deletion are recorded on it.
    ''' </summary>
    Public Sub ExcluirRecebimentoLancamento()
        Try
            RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and id='" & CStr(_idLancamento) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Bills the quote in a fixed order. It loads the quote, optionally bills the license, aligns
    ''' the dates, then writes one account per staged row and stores each account number back on its
    ''' row. After that it builds commissions, which need those numbers, marks the quote finalized,
    ''' and finally merges the boletos. If any exception occurs, everything is rolled back through
    ''' CancelaOperacoesRealizadas and the message is rethrown.
    ''' </summary>
    Public Sub FinalizaOrcamento()
        Try
            Dim tabela As New DataTable
            orcamento.IdLojaCadastro = _idLojaCadastro
            orcamento.NumeroOrcamento = _numeroOrcamento

            If Not IsNothing(_utilitariosBarra) Then
                ' Same argument pattern as in the account loop below, where the first value is the
                ' row count and the second the 1-based position.
                _utilitariosBarra.BarraProgressoEditaValor(2, 1, "Carregando dados do Orçamento aguarde...")
            End If

            If orcamento.CarregaVariaveisOrcamento(False, False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do orçamento!")
            End If

            'Faturar Licenca 
            'Pegar dados cliente licença 
            If ConfiguracaoSistema.DadosGw.LicencaControleGw = True Then
                ' License billing runs only when the system flag and the quote's license flag are
                ' both true. A maintenance record is written only for a positive maintenance
                ' total, while GravaLicencaFaturamento runs in both cases.
                If orcamento.PossuiLicencaGw = True Then

                    gestor.NumeroOrcamento = _numeroOrcamento
                    gestor.CodigoCliente = CDbl(orcamento.Cliente.Codigo)
                    gestor.CodigoVendedor = orcamento.CodigoVendedor
                    gestor.ValorManutencao = Convert.ToDouble(orcamento.ObterTotalManutencaoGwOrcamento(False))
                    gestor.ValorAdicionalManutencao = Convert.ToDouble(orcamento.ObterTotalValorAdicionalManutencao())
                    gestor.Datas.DiaVencimento = CDbl(orcamento.DiaVencimentoManutencaoGw)
                    gestor.IdLojaCadastro = CStr(_idLojaCadastro)
                    'gera manutenção com valor diferente de 0
                    If orcamento.ObterTotalManutencaoGwOrcamento(False) > 0 Then
                        gestor.GravaManutencaoCliente()
                    End If
                    gestor.GravaLicencaFaturamento()
                End If
            End If

            ' Runs before the staged rows are read, so their data_base already equals _dataEmissao
            ' when it is copied into DataEmissao of each account.
            AlteraDataCompetencia()
            _caminhoBoleto = ""

            ' Sorted by due date ascending. GeraComissaoVenda reads the same ordering, so
            ' commission parcel p is linked to the p-th account written here.
            tabela = RealizaConecaoMysqlDataTable("select * from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "' order by vencimento asc")
            If tabela.Rows.Count > 0 Then
                For i As Integer = 0 To tabela.Rows.Count - 1
                    If Not IsNothing(_utilitariosBarra) Then
                        _utilitariosBarra.BarraProgressoEditaValor(tabela.Rows.Count, i + 1, "Gravando contas aguarde...")
                    End If

                    ' Cleared before each GravaConta, so no account id from the previous row is
                    ' carried into this one.
                    financeiro.DadosGerais.IdConta = ""
                    financeiro.DadosGerais.IdLojaCadastro = CStr(_idLojaCadastro)
                    financeiro.DadosGerais.CodigoOperadorLancamento = CodigoUsuarioAbertura
                    financeiro.DadosGerais.NomeOperadorLancamento = NomeUsuarioAbertura
                    financeiro.DadosGerais.NumeroDocumento = CStr(_numeroOrcamento)
                    financeiro.DadosGerais.NumeroReferencia = CStr(_numeroOrcamento)
                    financeiro.DadosGerais.ObsConta = CStr(tabela.Rows(i)("obs"))
                    financeiro.DadosGerais.SetorCadastro = SetorCadastro.CLIENTES
                    financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                    financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS

                    financeiro.DadosBanco.CodigoBanco = CStr(tabela.Rows(i)("id_banco"))
                    financeiro.DadosBanco.NomeBanco = CStr(tabela.Rows(i)("nome_banco"))

                    financeiro.CredorDevedor.CodigoCredorDevedor = orcamento.Cliente.Codigo
                    financeiro.CredorDevedor.Fantasia = orcamento.Cliente.NomeFantasia
                    financeiro.CredorDevedor.RazaoSocial = orcamento.Cliente.SobrenomeRazaoSocial
                    financeiro.CredorDevedor.SetorCadastro = SetorCadastro.CLIENTES
                    financeiro.CredorDevedor.PlanoConta1 = CStr(tabela.Rows(i)("plano1"))
                    financeiro.CredorDevedor.PlanoConta2 = CStr(tabela.Rows(i)("plano2"))
                    financeiro.CredorDevedor.PlanoConta3 = CStr(tabela.Rows(i)("plano3"))
                    financeiro.CredorDevedor.PlanoConta4 = CStr(tabela.Rows(i)("plano4"))

                    financeiro.Datas.DataEmissao = CStr(tabela.Rows(i)("data_base"))
                    financeiro.Datas.DataVencimento = CStr(tabela.Rows(i)("vencimento"))

                    financeiro.Valores.ValorBruto = CStr(tabela.Rows(i)("valor"))
                    financeiro.Valores.Desconto = CStr(tabela.Rows(i)("desconto"))
                    financeiro.Valores.Acrescimo = CStr(tabela.Rows(i)("acrescimo"))
                    financeiro.Valores.ValorLiquido = CStr(tabela.Rows(i)("liquido"))
                    financeiro.Valores.EspecieCadastrada = CStr(tabela.Rows(i)("tipo_especie"))
                    financeiro.Valores.EspecieFormaPagamento = CStr(tabela.Rows(i)("tipo_especie"))
                    financeiro.Valores.FormaPagamento = CStr(tabela.Rows(i)("descricao_especie"))

                    financeiro.Valores.tipoPagamento = CStr(tabela.Rows(i)("tipo_especie"))

                    ' Appends a new line with the quote number and client name to the row's
                    ' observation, so each account can be traced back to its quote.
                    financeiro.DadosGerais.ObsConta = financeiro.DadosGerais.ObsConta & vbCrLf & "Orçamento Nº: " & CStr(_numeroOrcamento) & " Cliente: " & orcamento.Cliente.NomeFantasia

                    'inseri contas 
                    financeiro.GravaConta()

                    'verificar se é boleto e gera boleto já
                    If tabela.Rows(i)("tipo_especie") = "BOLETO" Then

                        ' Only rows whose tipo_especie is BOLETO reach this point. A boleto is
                        ' added to _caminhoBoleto only when its PDF exists as
                        ' TempImg\<IdConta>.pdf under the application folder; otherwise the
                        ' account is kept without a file in the list.
                        financeiro.BoletoGeracao()
                        'verifica se existe arquivo 
                        If File.Exists(Application.StartupPath & "\TempImg\" & financeiro.DadosGerais.IdConta & ".pdf") Then

                            ' Paths are joined with "|"; for example, accounts 15 and 16 give
                            ' "...\TempImg\15.pdf|...\TempImg\16.pdf".
                            If _caminhoBoleto = "" Then
                                _caminhoBoleto = Application.StartupPath & "\TempImg\" & financeiro.DadosGerais.IdConta & ".pdf"
                            Else
                                _caminhoBoleto = _caminhoBoleto & "|" & Application.StartupPath & "\TempImg\" & financeiro.DadosGerais.IdConta & ".pdf"
                            End If
                        End If

                    End If


                    ' Links the staged row to the account just created. GeraComissaoVenda,
                    ' CancelaFaturamento and the rollback all find accounts through numero_conta.
                    RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set numero_conta='" & financeiro.ObterNumeroContaLancada() & "' where id='" & tabela.Rows(i)("id") & "' and idloja='" & CStr(_idLojaCadastro) & "'")

                Next


                If Not IsNothing(_utilitariosBarra) Then
                    _utilitariosBarra.BarraProgressoEditaValor(2, 1, "Gravando comissão aguarde...")
                End If
                ' Must follow the account loop, because each commission record loads its account
                ' through numero_conta to take the due date.
                GeraComissaoVenda()
                FinalizaOuCancelaTabelasObrigatorias(True)

                'caso tenha boleto gerar um unico e imprimir 
                If Not _caminhoBoleto = "" Then

                    If Not IsNothing(_utilitariosBarra) Then
                        _utilitariosBarra.BarraProgressoEditaValor(2, 2, "Gerando boleto aguarde...")
                    End If

                    ' Merges every listed PDF into one Boleto.pdf and replaces the list with that
                    ' single path, so the caller prints one file.
                    utilitarios.Pdf.VariosArquivos(_caminhoBoleto, Application.StartupPath & "\TempImg\Boleto.pdf")
                    _caminhoBoleto = Application.StartupPath & "\TempImg\Boleto.pdf"

                End If

            Else
                ' No staged rows: this is an error unless the quote carries a license, in which
                ' case the quote is finalized with no accounts at all.
                If orcamento.PossuiLicencaGw = False Then
                    Throw New Exception("Não foi possível selecionar a(s) conta(s) deste orçamento,operação cancelada!")
                End If
                FinalizaOuCancelaTabelasObrigatorias(True)
            End If

        Catch ex As Exception
            ' The rollback runs before the rethrow, so a partial billing is undone before the
            ' caller sees the message.
            CancelaOperacoesRealizadas()
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes a partial FinalizaOrcamento. It soft-deletes the accounts that point to this quote
    ''' under the ORCAMENTOS reference sector, clears numero_conta and finalizado on every staged
    ''' row of the quote (deleted rows included, since there is no excluido filter), soft-deletes
    ''' commissions and clears the quote's finalized flag. Records written by gestor are not
    ''' reverted here.
    ''' </summary>
    Private Sub CancelaOperacoesRealizadas()
        Try
            ' Set first so that ObterNomeSetorReferencia in the next query returns the sector name
            ' the accounts were saved with.
            financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS
            RealizaConecaoMysqlDataTable("update gw_financeiro_contas set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_referencia='" & CStr(_numeroOrcamento) & "' and setor_referencia='" & financeiro.ObterNomeSetorReferencia() & "'")
            RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set numero_conta=0,finalizado=0 where idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_financeiro_comissao set excluido=1 where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_orcamento set financeiro_finalizado=0 where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes commission records for each quote item that is not a software service. It runs only
    ''' when the item's seller loads, has a commission table and that table loads. The base is the
    ''' item's total_geral, or total_geral minus product cost times quantity, never below zero.
    ''' PRODUTO items use the product percentage and other types use the service percentage. One
    ''' record is written, or one per staged payment with the value split evenly.
    ''' </summary>
    Public Sub GeraComissaoVenda()
        Try
            Dim tabela As New DataTable
            Dim tabela2 As New DataTable
            Dim tabelaConta As New DataTable
            Dim retorno As Double = 0
            Dim totalVenda As Decimal = 0
            Dim comissaoProduto As Decimal = 0
            Dim comissaoServico As Decimal = 0
            Dim valorComissao As Decimal = 0
            Dim custoVenda As Decimal = 0

            ' Initial count of staged payments; it is kept only when ModoPagamento matches neither
            ' case below.
            Dim qtdParcelamento As Double = ObterQtdPagamento()
            orcamento.IdLojaCadastro = _idLojaCadastro
            orcamento.NumeroOrcamento = _numeroOrcamento
            If orcamento.CarregaVariaveisOrcamento(False, False) = False Then
                Throw New Exception("Não foi possível selecionar o orçamento,operação cancelada!")
            End If
            tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "' and servico_softwaregw=0")
            For j As Integer = 0 To tabela.Rows.Count - 1
                operadores.IdLojaCadastro = CStr(_idLojaCadastro)
                operadores.CodigoOperador = CStr(tabela.Rows(j)("codigo_vendedor"))
                If operadores.CarregaInformacoesVeriavel() = True Then
                    If operadores.ComissaoOrcamento <> "" Then
                        orcamento.Comissao.IdLojaCadastro = _idLojaCadastro
                        orcamento.Comissao.Titulo = operadores.ComissaoOrcamento
                        If orcamento.Comissao.CarregaVariaveisComissao() = True Then
                            produtos.IdLojaCadastro = CStr(_idLojaCadastro)
                            produtos.CodigoProduto = CStr(tabela.Rows(j)("codigo_produto"))
                            If produtos.CarregaVariaveisProdutoSelecionado(CStr(tabela.Rows(j)("codigo_produto")), "") = False Then
                                Throw New Exception("Não foi possível selecionar o produto!")
                            End If

                            ' CUSTO example: total_geral 1000, product cost 40 and qty 5 give
                            ' custoVenda 200 and a base of 800.
                            Select Case orcamento.Comissao.PelaVenda
                                Case ComissaoVenda.TOTAL_VENDA
                                    custoVenda = 0
                                    totalVenda = CDec(tabela.Rows(j)("total_geral"))
                                Case ComissaoVenda.CUSTO
                                    custoVenda = produtos.ObterCustoProduto() * CDec(tabela.Rows(j)("qtd"))
                                    totalVenda = CDec(tabela.Rows(j)("total_geral")) - custoVenda
                            End Select
                            ' A cost above the sale total would make the base negative, so it is
                            ' raised to zero and the commission becomes zero.
                            If totalVenda < 0 Then
                                totalVenda = 0
                            End If

                            Select Case orcamento.Comissao.TipoComissao
                                Case ComissaoTipoComissao.FIXA
                                    comissaoProduto = orcamento.Comissao.ComissaoProduto

                                    comissaoServico = orcamento.Comissao.ComissaoServico

                                ' Advanced mode looks up the current rate for this item's seller;
                                ' when none is found, both percentages are zero.
                                Case ComissaoTipoComissao.AVANCADA

                                    orcamento.Comissao.CodigoVendedor = CDbl(tabela.Rows(j)("codigo_vendedor"))
                                    If orcamento.Comissao.ObterComissaoAtual() = True Then
                                        comissaoProduto = orcamento.Comissao.ComissaoProduto

                                        comissaoServico = orcamento.Comissao.ComissaoServico
                                    Else
                                        comissaoProduto = 0
                                        comissaoServico = 0
                                    End If

                            End Select

                            If tabela.Rows(j)("tipo_produto") = "PRODUTO" Then
                                valorComissao = CalculaPorcentagemValorReal(totalVenda, comissaoProduto)
                            Else
                                valorComissao = CalculaPorcentagemValorReal(totalVenda, comissaoServico)
                            End If

                            ' LANCAMENTO_UNICO makes a single record linked to the earliest-due
                            ' account. COM_PARCELAMENTO divides the value by the staged-row count;
                            ' for example, 40 over 3 payments gives 13.33 per record, labelled "1
                            ' de 3", "2 de 3" and "3 de 3".
                            Select Case orcamento.Comissao.ModoPagamento
                                Case ComissaoModoPagamento.LANCAMENTO_UNICO
                                    qtdParcelamento = 1
                                Case ComissaoModoPagamento.COM_PARCELAMENTO
                                    qtdParcelamento = ObterQtdPagamento()
                                    valorComissao = CDec(Convert.ToDouble(valorComissao) / qtdParcelamento)
                            End Select

                            ' Same query and order as the account loop in FinalizaOrcamento, so
                            ' row p here is the account for parcel p+1.
                            tabelaConta = RealizaConecaoMysqlDataTable("select * from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "' order by vencimento asc")
                            For p As Integer = 0 To CInt(qtdParcelamento - 1)
                                ' Like GravaPreLancanmento, this inserts a skeleton row and then
                                ' takes the newest non-deleted commission id for the quote as the
                                ' new row.
                                RealizaConecaoMysqlDataTable("insert into gw_financeiro_comissao (codigo_operador,nome_operador,codigo_vendedor,nome_vendedor,idloja,numero_caixa,numero_orcamento) values ('" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & operadores.CodigoOperador & "','" & EscapaSql(operadores.NomeOperador) & " " & EscapaSql(operadores.Sobrenome) & "','" & CStr(_idLojaCadastro) & "','" & NumeroCaixa & "','" & CStr(_numeroOrcamento) & "')")
                                tabela2 = RealizaConecaoMysqlDataTable("select id from gw_financeiro_comissao where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "' order by id desc limit 0,1")
                                If tabela2.Rows.Count > 0 Then

                                    financeiro.DadosGerais.IdLojaCadastro = CStr(_idLojaCadastro)
                                    ' Loads the linked account so that its DataVencimento can
                                    ' become the commission's deadline and expected compensation
                                    ' date.
                                    financeiro.DadosGerais.IdConta = CStr(tabelaConta.Rows(p)("numero_conta"))
                                    If financeiro.CarregaVariaveisConta() = False Then
                                        Throw New Exception("Não foi possível selecionar os dados da conta operação cancelada!")
                                    End If
                                    retorno = CDbl(tabela2.Rows(0)("id"))
                                    ' data_limite and previsao_compensacao appear twice in this
                                    ' SET. MySQL applies single-table assignments from left to
                                    ' right, so the account's due date from the later pair is what
                                    ' gets stored. comissao_variavel is 0 for FIXA and 1
                                    ' otherwise.
                                    RealizaConecaoMysqlDataTable("update gw_financeiro_comissao set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(orcamento.DataCompetencia) & "',data_limite='" & FormataDataMysql(_dataEmissao) & "',previsao_compensacao='" & FormataDataMysql(_vencimento) & "',numero_orcamento='" & CStr(_numeroOrcamento) & "',codigo_cliente='" & EscapaSql(tabela.Rows(j)("codigo_cliente")) & "',fantasia='" & EscapaSql(orcamento.Cliente.NomeFantasia) & "',razao='" & EscapaSql(orcamento.Cliente.SobrenomeRazaoSocial) & "',subtotal='" & FormataMoedaMysql(tabela.Rows(j)("subtotal")) & "',desconto='" & FormataMoedaMysql(tabela.Rows(j)("desconto")) & "',acrescimo='" & FormataMoedaMysql(tabela.Rows(j)("acrescimo")) & "',total='" & FormataMoedaMysql(tabela.Rows(j)("total_geral")) & "',custo_venda='" & FormataMoedaMysql(custoVenda) & "',valor_liquido_venda='" & FormataMoedaMysql(totalVenda) & "',porcentagem='" & FormataMoedaMysql(IIf(tabela.Rows(j)("tipo_produto") = "PRODUTO", comissaoProduto, comissaoServico)) & "',valor_comissao='" & FormataMoedaMysql(valorComissao) & "',numero_parcela='" & CStr(p + 1) & "',tipo_produto='" & EscapaSql(tabela.Rows(j)("tipo_produto")) & "',status_pagamento_cliente='" & "PENDENTE" & "',status_pagamento_vendedor='" & "PENDENTE" & "',texto_parcela='" & CStr(p + 1) & " de " & CStr(qtdParcelamento) & "',codigo_comissao='" & CStr(operadores.CodigoOperador) & "',nome_comissao='" & EscapaSql(operadores.NomeOperador) & " " & EscapaSql(operadores.Sobrenome) & "',comissao_variavel='" & IIf(orcamento.Comissao.TipoComissao = ComissaoTipoComissao.FIXA, 0, 1) & "',data_limite='" & FormataDataMysql(financeiro.Datas.DataVencimento) & "',previsao_compensacao='" & FormataDataMysql(financeiro.Datas.DataVencimento) & "',datageracao_conta='" & ObterDataHoraPadraoMysql() & "',numero_conta='" & tabelaConta.Rows(p)("numero_conta") & "' where id='" & CStr(retorno) & "'")
                                Else
                                    Throw New Exception("Não foi possível selecionar os dados da comissão,operação cancelada!")
                                End If
                            Next

                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' True writes finalizado/financeiro_finalizado as 1 and false as 0. Both cases stamp the quote
    ''' with the current date and operator and reset product movement dates to _dataEmissao in
    ''' date-time format.
    ''' </summary>
    Public Sub FinalizaOuCancelaTabelasObrigatorias(ByVal finalizar As Boolean)
        Try
            Dim opcao As String = ""
            If finalizar Then
                opcao = "1"
            Else
                opcao = "0"
            End If

            RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set finalizado='" & opcao & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_orcamento set financeiro_finalizado='" & opcao & "',data_base='" & FormataDataHoraMysql(_dataEmissao) & "',financeiro_datafinalizado='" & ObterDataAtualPadraoMysql() & "',codigo_operador_faturado='" & CodigoUsuarioAbertura & "',nome_operador_faturado='" & EscapaSql(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_produto_mov set data_base='" & FormataDataHoraMysql(_dataEmissao) & "' where idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the quote's dates, its staged rows and its ORCAMENTO-module product movements to
    ''' _dataEmissao, so _dataEmissao must be set before FinalizaOrcamento calls this.
    ''' </summary>
    Public Sub AlteraDataCompetencia()
        Try

            RealizaConecaoMysqlDataTable("update gw_orcamento set data_base='" & FormataDataMysql(_dataEmissao) & "',data_orcamento='" & FormataDataMysql(_dataEmissao) & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set data_base='" & FormataDataMysql(_dataEmissao) & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_produto_mov set data_base='" & FormataDataMysql(_dataEmissao) & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and modulo='" & "ORCAMENTO" & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reverses a finished billing. The first pass checks every linked account and throws before
    ''' anything is deleted if any account is already compensated. Only then does the second pass
    ''' delete the accounts. After that it clears the staged rows' links, the quote's finalized flag
    ''' and the commissions.
    ''' </summary>
    Public Sub CancelaFaturamento()
        Try
            Dim tabela As New DataTable
            tabela = CarregaInformacaoGridFaturamento()
            financeiro.DadosGerais.IdLojaCadastro = CStr(_idLojaCadastro)
            For i As Integer = 0 To tabela.Rows.Count - 1
                financeiro.DadosGerais.IdConta = CStr(tabela.Rows(i)("numero_conta"))
                If financeiro.VerificarContasCompensadas() = True Then
                    Throw New Exception("Já existe conta compensada,operação cancelada!")
                End If
            Next

            For i As Integer = 0 To tabela.Rows.Count - 1
                financeiro.DadosGerais.IdConta = CStr(tabela.Rows(i)("numero_conta"))
                financeiro.ExcluirContas()
            Next

            RealizaConecaoMysqlDataTable("update gw_financeiro_prelancamento set finalizado=0,numero_conta=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_orcamento set financeiro_finalizado=0 where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_financeiro_comissao set excluido=1 where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Number of non-deleted staged payments for the quote, returned as 0 when the count comes back
    ''' empty or null; GeraComissaoVenda uses it as the parcel count.
    ''' </summary>
    Public Function ObterQtdPagamento() As Double
        Try
            Dim tabela As New DataTable
            tabela = RealizaConecaoMysqlDataTable("select count(id) total from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            If tabela.Rows.Count > 0 Then
                If IsDBNull(tabela.Rows(0)("total")) = False Then
                    Return CDbl(tabela.Rows(0)("total"))
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the payment grid for the quote and sets TotalLancado and TotalPendente. When the
    ''' quote has no staged rows yet, it first creates one from each row of gw_orcamento_pagamento
    ''' through GravaPreLancanmento. It then lists all staged rows with the method's settlement day
    ''' and days read fresh.
    ''' </summary>
    Public Function CarregaListagemPagamentoFaturamento() As DataTable
        Try
            'pegar informação do orcamento
            Dim tabela As New DataTable
            Dim tabela2 As New DataTable
            tabela2.Columns.Add("id", GetType(Double))
            tabela2.Columns.Add("Operador", GetType(String))
            tabela2.Columns.Add("Id Credor/Devedor", GetType(String))
            tabela2.Columns.Add("Forma Recebimento", GetType(String))
            tabela2.Columns.Add("Espécie", GetType(String))
            tabela2.Columns.Add("Taxa%", GetType(Double))
            tabela2.Columns.Add("Valor Bruto", GetType(Double))
            tabela2.Columns.Add("Desconto", GetType(Double))
            tabela2.Columns.Add("Acrêscimo", GetType(Double))
            tabela2.Columns.Add("Líquido", GetType(Double))
            tabela2.Columns.Add("Data Emissão", GetType(Date))
            tabela2.Columns.Add("Dia Depósito", GetType(String))
            tabela2.Columns.Add("Dias Rec.", GetType(Double))
            tabela2.Columns.Add("Data Recebimento", GetType(Date))
            tabela2.Columns.Add("Observação", GetType(String))
            tabela2.Columns.Add("id Banco", GetType(Double))
            tabela2.Columns.Add("Instituição", GetType(String))
            tabela2.Columns.Add("Plano 1", GetType(String))
            tabela2.Columns.Add("Plano 2", GetType(String))
            tabela2.Columns.Add("Plano 3", GetType(String))
            tabela2.Columns.Add("Plano 4", GetType(String))
            Dim taxaFormaRecebimento As Decimal = 0
            Dim diaSemann As String = ""
            Dim diasRecebimentos As Integer = 0
            Dim idBanco As Integer = 0
            Dim nomeBanco As String = ""

            orcamento.IdLojaCadastro = _idLojaCadastro
            orcamento.NumeroOrcamento = _numeroOrcamento
            If orcamento.CarregaVariaveisOrcamento(False, False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do orçamento,operação cancelada!")
            End If

            ' Seeding happens only when no non-deleted staged row exists, so edits already made to
            ' staged payments are not overwritten on later calls.
            tabela = RealizaConecaoMysqlDataTable("select id from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            If tabela.Rows.Count <= 0 Then

                tabela = RealizaConecaoMysqlDataTable("select * from gw_orcamento_pagamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")

                For i As Integer = 0 To tabela.Rows.Count - 1
                    formaRecebimento.IdLojaCadastro = CStr(_idLojaCadastro)
                    formaRecebimento.DescricaoFormaRecebimento = CStr(tabela.Rows(i)("forma_pagamento"))
                    formaRecebimento.TipoFormaRecebimento = CStr(tabela.Rows(i)("tipo"))

                    If formaRecebimento.CarregaVariaveisFormaRecebimento(True) = True Then
                        ' Non-numeric taxa, day counts and bank ids from the payment method become
                        ' 0.
                        taxaFormaRecebimento = CDec(IIf(IsNumeric(formaRecebimento.TaxaDesconto) = True, formaRecebimento.TaxaDesconto, 0))
                        diaSemann = formaRecebimento.DiaSemanaTicket
                        diasRecebimentos = CInt(IIf(IsNumeric(formaRecebimento.DiasRecebimentos) = True, formaRecebimento.DiasRecebimentos, 0))
                        idBanco = CInt(IIf(IsNumeric(formaRecebimento.IdBanco) = True, formaRecebimento.IdBanco, 0))
                        nomeBanco = formaRecebimento.Banco
                    Else
                        taxaFormaRecebimento = 0
                        diaSemann = ""
                        diasRecebimentos = 0
                        idBanco = 0
                        nomeBanco = ""
                    End If

                    ' Zeroed on each iteration so that GravaPreLancanmento inserts a new row for
                    ' every payment instead of updating the row created on the previous iteration.
                    _idLancamento = 0
                    _dataEmissao = orcamento.DataCompetencia
                    ' Account plans and bank come from formaRecebimento even when its load above
                    ' returned False.
                    _plano1 = formaRecebimento.Plano1
                    _plano2 = formaRecebimento.Plano2
                    _plano3 = formaRecebimento.Plano3
                    _plano4 = formaRecebimento.Plano4

                    _idBanco = CInt(IIf(IsNumeric(formaRecebimento.IdBanco) = True, formaRecebimento.IdBanco, 0))
                    _nomeBanco = formaRecebimento.Banco


                    ' Gross and net both start as the payment amount, and the net is recalculated
                    ' below once the rate is applied.
                    _valorBruto = CDec(tabela.Rows(i)("valor_pagamento"))
                    _acrescimo = 0
                    _desconto = 0
                    _liquido = CDec(tabela.Rows(i)("valor_pagamento"))
                    _vencimento = CDate(tabela.Rows(i)("vencimento"))
                    _observacaoConta = ""


                    _observacaoConsultor = CStr(IIf(IsDBNull(tabela.Rows(i)("obs_financeiro")) = False, tabela.Rows(i)("obs_financeiro"), ""))


                    _descricaoFormaPagamento = CStr(tabela.Rows(i)("forma_pagamento"))
                    ' The method lookup above used the "tipo" column, while the stored type comes
                    ' from "tipo_pagamento".
                    _tipoFormaPagamento = CStr(tabela.Rows(i)("tipo_pagamento"))

                    ' With receiving days set, the payment's own due date is replaced by one
                    ' counted from the competence date; TICKET methods use the ticket-specific
                    ' calculation instead.
                    If diasRecebimentos > 0 Then
                        _vencimento = CDate(utilitarios.CalculaDiaVencimento(CStr(_dataEmissao), CStr(diasRecebimentos), True, True))
                        If formaRecebimento.TipoFormaRecebimento = "TICKET" Then
                            _vencimento = CDate(utilitarios.CalculaDiaRecebimentoTicket(formaRecebimento.DescricaoFormaRecebimento, _dataEmissao, True, CStr(diasRecebimentos)))
                        End If
                    End If

                    'calculado taxa 
                    _desconto = CalculaPorcentagemValorReal(_valorBruto, taxaFormaRecebimento)
                    ' Net equals gross minus the rate discount plus surcharge (surcharge is 0
                    ' here); for example, gross 100 with a discount of 3 gives net 97.
                    _liquido = (_valorBruto - _desconto) + _acrescimo

                    GravaPreLancanmento()

                Next
            End If

            tabela = RealizaConecaoMysqlDataTable("select * from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            For i As Integer = 0 To tabela.Rows.Count - 1
                formaRecebimento.IdLojaCadastro = CStr(_idLojaCadastro)
                formaRecebimento.DescricaoFormaRecebimento = CStr(tabela.Rows(i)("descricao_especie"))
                formaRecebimento.TipoFormaRecebimento = CStr(tabela.Rows(i)("tipo_especie"))
                ' Loaded only to supply the "Dia Depósito" and "Dias Rec." columns, and the result
                ' is not checked.
                formaRecebimento.CarregaVariaveisFormaRecebimento(True)

                ' Values are positional and follow the column order added above; id_especie fills
                ' the "Id Credor/Devedor" column.
                tabela2.Rows.Add(tabela.Rows(i)("id"), tabela.Rows(i)("nome_operador"), tabela.Rows(i)("id_especie"), tabela.Rows(i)("descricao_especie"), tabela.Rows(i)("tipo_especie"), tabela.Rows(i)("taxa"), tabela.Rows(i)("valor"), tabela.Rows(i)("desconto"), tabela.Rows(i)("acrescimo"), tabela.Rows(i)("liquido"), tabela.Rows(i)("data_base"), formaRecebimento.DiaSemanaTicket, formaRecebimento.DiasRecebimentos, tabela.Rows(i)("vencimento"), tabela.Rows(i)("obs"), tabela.Rows(i)("id_banco"), tabela.Rows(i)("nome_banco"), tabela.Rows(i)("plano1"), tabela.Rows(i)("plano2"), tabela.Rows(i)("plano3"), tabela.Rows(i)("plano4"))
                _totalLancado = _totalLancado + CDec(tabela.Rows(i)("valor"))
            Next

            ' Example on a fresh instance: a TotalGeral of 500 with staged values of 200 and 150
            ' gives TotalLancado 350 and TotalPendente 150.
            _totalPendente = orcamento.TotalGeral - _totalLancado


            Return tabela2
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns the non-deleted staged rows with their linked numero_conta; CancelaFaturamento uses
    ''' it to find the accounts to check and delete.
    ''' </summary>
    Public Function CarregaInformacaoGridFaturamento() As DataTable
        Dim tabela As New DataTable
        Try
            tabela = RealizaConecaoMysqlDataTable("select descricao_especie,tipo_especie,vencimento,valor,desconto,acrescimo,liquido,obs,numero_conta from gw_financeiro_prelancamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and numero_orcamento='" & CStr(_numeroOrcamento) & "'")
            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
