' Handles the closing stage of a budget (orcamento) in MySQL through the shared
' RealizaConecaoMysqlDataTable helper. It switches the budget's finished flags, soft-deletes a
' transfer launch, nets transferred quantities and loads grouped lists of pending or finished
' transfers. Every query is limited to the instance's _idLojaCadastro and either _numeroOrcamento
' or Transferencia.NumeroOrcamento, so callers must set these first. The summary report fills
' DevExpress subreports with products, transfers, credit accounts and debit accounts, and shows
' revenue minus expenses and transfers in a ribbon preview. Each method catches any failure and
' throws a new Exception with the original message.
Imports MisaLix.MdlFuncoesGerais
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient
Partial Public Class cls_orcamento

    ''' <summary>
    ''' True sets orcamento_finalizado and lancamento_finalizado to 1, and False sets both back to
    ''' 0. Only non-deleted rows of this store and budget change. The two updates run one after the
    ''' other, so if the second throws, the first has already been applied.
    ''' </summary>
    Public Sub FinalizaOuVoltaOrcamentoParaLancamento(finalizaOrcamento As Boolean)
        Try
            If finalizaOrcamento = True Then
                'Finaliza Orcamento
                RealizaConecaoMysqlDataTable("update gw_orcamento set orcamento_finalizado=1 where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")
                'Finaliza os itens de transferencia 
                RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set lancamento_finalizado=1 where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")
            Else
                'Volta Orcamento para Pendente 
                RealizaConecaoMysqlDataTable("update gw_orcamento set orcamento_finalizado=0 where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")
                'Volta itens de transferencia para pendente
                RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set lancamento_finalizado=0 where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'")
            End If


        Catch ex As Exception
            ' Only the message is passed on to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes every non-deleted transfer row of one launch, chosen by
    ''' Transferencia.NumeroOrcamento and Transferencia.NumeroLancamento. It stamps the opening
    ''' operator and the current time on those rows. Before the delete, a linked solicitation is
    ''' handed to solicitacao.BaixaSolicitacaoOrcamento(0).
    ''' </summary>
    Public Sub ExcluirTransferenciaLancamentoTotal()
        Try
            'Apaga referencia na tabela de movimentacao de estoque
            Dim dtLancamento As New DataTable
            ' Only rows with numero_solicitacao greater than zero count as linked. When there are
            ' none, the solicitation step is skipped and only the delete runs.
            dtLancamento = RealizaConecaoMysqlDataTable("select numero_solicitacao from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_solicitacao>0")
            If dtLancamento.Rows.Count > 0 Then
                solicitacao.IdLojaCadastro = _idLojaCadastro
                ' The first returned row supplies the solicitation number. Other rows of the same
                ' launch are not read.
                solicitacao.NumeroSolicitacao = dtLancamento.Rows(0).Item("numero_solicitacao")
                solicitacao.BaixaSolicitacaoOrcamento(0)
            End If
            ' A Nothing operator name is stored as an empty string and escaped. Because of the
            ' excluido=0 filter, a second call for the same launch matches no rows.
            RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' optOpcaoVisualizacao 0, 1 or 2 chooses which group bands of the transfer subreport are
    ''' visible. Any other value leaves the grouping field empty and the bands as designed.
    ''' somenteValores hides that subreport's detail rows. agruparReceita and agruparDespesas do the
    ''' same for the revenue and expense subreports.
    ''' </summary>
    Public Sub ImprimeOrcamentoResumo(optOpcaoVisualizacao As Integer, somenteValores As Boolean, agruparReceita As Boolean, agruparDespesas As Boolean)
        Try
            Dim Relatorio As New rpt_orcamento_resumo
            Dim subProduto As New rpt_orcamento_resultado_produtos
            Dim subReceita As New rpt_orcamento_contas_receitas
            ' Expenses use a second instance of the revenue report class, so their data and detail
            ' visibility are set apart from the revenue one.
            Dim subDespesas As New rpt_orcamento_contas_receitas
            Dim _totalReceita As Double = 0
            Dim _totalTransferido As Double = 0
            Dim _totalDespesas As Double = 0
            Dim campoAgrupamento As String = ""
            Select Case optOpcaoVisualizacao
                ' With no grouping field, the transfers load without the extra column and all
                ' group header and total bands are hidden.
                Case 0
                    'Somente Produto 
                    campoAgrupamento = ""
                    subProduto.grupoSetorEstoque.Visible = False
                    subProduto.grupoGrupo.Visible = False
                    subProduto.grupoSubGrupo.Visible = False
                    subProduto.grupoTotalSetorEstoque.Visible = False
                    subProduto.grupoTotalGrupo.Visible = False
                    subProduto.grupoTotalSubGrupo.Visible = False
                Case 1
                    'Agrupado por setor estoque
                    campoAgrupamento = ",sub_estoque"
                    subProduto.grupoSetorEstoque.Visible = True
                    subProduto.grupoGrupo.Visible = False
                    subProduto.grupoSubGrupo.Visible = False
                    subProduto.grupoTotalSetorEstoque.Visible = True
                    subProduto.grupoTotalGrupo.Visible = False
                    subProduto.grupoTotalSubGrupo.Visible = False
                Case 2
                    'Agrupado por setor Estoque , Grupo , Sub Grupo
                    campoAgrupamento = ",sub_estoque"
                    subProduto.grupoSetorEstoque.Visible = True

                    subProduto.grupoGrupo.Visible = True
                    subProduto.grupoSubGrupo.Visible = True

                    subProduto.grupoTotalSetorEstoque.Visible = True
                    subProduto.grupoTotalGrupo.Visible = True
                    subProduto.grupoTotalSubGrupo.Visible = True
            End Select

            ' Hiding Detail leaves only the bands chosen above, giving a values-only view.
            If (somenteValores) Then
                subProduto.Detail.Visible = False
            Else
                subProduto.Detail.Visible = True
            End If

            Dim DadosOrcamento As DataTable
            DadosOrcamento = CarregaProdutoLancamentoRelatorio()
            ' Product rows are bound to the ReportSource already placed on this subreport control.
            ' The other three subreports are given new ReportSource objects below.
            Relatorio.subReportProdufosVendidos.ReportSource.DataSource = DadosOrcamento
            Relatorio.subReportProdufosVendidos.ReportSource.DataMember = "gw_orcamento"


            ' The budget number is set on Transferencia before the transfer data is loaded.
            Transferencia.NumeroOrcamento = _numeroOrcamento
            Dim dtTransferencia As DataTable = CarregaTransferenciaResumoOrcamento(campoAgrupamento)
            subProduto.DataSource = dtTransferencia
            subProduto.DataMember = "gw_orcamento_transferencia"
            Relatorio.subReportProdutoTransferidos.ReportSource = subProduto
            Dim _totalTransferencia As Double = 0
            ' Adds valor_transferencia over all returned rows; for example, rows of 150.00 and
            ' 49.90 give 199.90.
            For i = 0 To dtTransferencia.Rows.Count - 1
                _totalTransferencia = _totalTransferencia + dtTransferencia.Rows(i).Item("valor_transferencia")
            Next
            _totalTransferido = _totalTransferencia
            'carrega receitas 
            financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            financeiro.DadosGerais.NumeroReferencia = _numeroOrcamento
            financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS
            financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
            Dim dtCreditosOrcamentos As DataTable
            dtCreditosOrcamentos = financeiro.CarregaContasPeloSetorReferencia(False)
            'carrega Reports 
            If (agruparReceita) Then
                subReceita.Detail.Visible = False
            Else
                subReceita.Detail.Visible = True
            End If

            subReceita.DataSource = dtCreditosOrcamentos
            subReceita.DataMember = "gw_financeiro_contas"
            Relatorio.subReportContasReceitas.ReportSource = subReceita
            Dim _valorReceita As Double = 0
            ' The revenue total is the sum of the liquido column of the loaded credit accounts.
            For i = 0 To dtCreditosOrcamentos.Rows.Count - 1
                _valorReceita = _valorReceita + dtCreditosOrcamentos.Rows(i).Item("liquido")
            Next
            _totalReceita = _valorReceita

            ' Only the financial sector is switched to DEBITO; the store, reference number and
            ' reference sector stay from the credit query, so this load returns the same budget's
            ' expenses.
            financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
            Dim dtDebitosOrcamentos As DataTable
            dtDebitosOrcamentos = financeiro.CarregaContasPeloSetorReferencia(False)
            Dim _valorDespesas As Double = 0
            For i = 0 To dtDebitosOrcamentos.Rows.Count - 1
                _valorDespesas = _valorDespesas + dtDebitosOrcamentos.Rows(i).Item("liquido")
            Next
            _totalDespesas = _valorDespesas
            If (agruparDespesas) Then
                subDespesas.Detail.Visible = False
            Else
                subDespesas.Detail.Visible = True
            End If
            subDespesas.DataSource = dtDebitosOrcamentos
            subDespesas.DataMember = "gw_financeiro_contas"
            Relatorio.subReportContasDespesas.ReportSource = subDespesas
            'configura Label com totais
            Relatorio.lblVersaoSistema.Text = NomeVersaoGw
            ' Uses the store's own logo first, then the default logo, else no image.
            ' The file is read into a copy in memory and then closed.
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\TempImg\" & IdLojaCadastro & ".jpg") Then
                Using imgLogo As Image = Image.FromFile(System.Windows.Forms.Application.StartupPath & "\TempImg\" & _idLojaCadastro & ".jpg")
                    Relatorio.picLogo.Image = New Bitmap(imgLogo)
                End Using
            Else
                If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\TempImg\logo_padrao.jpg") Then
                    Using imgPadrao As Image = Image.FromFile(System.Windows.Forms.Application.StartupPath & "\TempImg\logo_padrao.jpg")
                        Relatorio.picLogo.Image = New Bitmap(imgPadrao)
                    End Using
                Else

                    Relatorio.picLogo.Image = Nothing
                End If
            End If
            ' Each total is shown as "R$ " followed by the Brazilian two-decimal format.
            Relatorio.lblTotalReceita.Text = "R$ " & FormataMoedaBrasil2CasasDecimais(_totalReceita)
            Relatorio.lblTotalDespesa.Text = "R$ " & FormataMoedaBrasil2CasasDecimais(_totalDespesas)
            Relatorio.lblTotalTransferido.Text = "R$ " & FormataMoedaBrasil2CasasDecimais(_totalTransferido)
            ' Result equals revenue minus expenses plus transfers combined; for example, 1000
            ' revenue, 200 expenses and 300 transferred give 500.
            Relatorio.lblResultado.Text = "R$ " & FormataMoedaBrasil2CasasDecimais(_totalReceita - (_totalDespesas + _totalTransferido))
            ' Runs after the totals and before the header labels, which read _dataOrcamento,
            ' _dataPrevisao, _nomeVendedor and Cliente.
            CarregaVariaveisOrcamento(True, True)
            Relatorio.lblNumeroOrcamento.Text = "Nº Orçamento: " & _numeroOrcamento & " Data Venda: " & _dataOrcamento & " Data Previsão: " & _dataPrevisao & " Consultor: " & _nomeVendedor
            Relatorio.lblNomeCliente.Text = Cliente.NomeFantasia
            Relatorio.lblDataHoraOperador.Text = "Data hora impressão: " & Date.Now & " Operador Impressão : " & NomeUsuarioAbertura
            ' The colour is chosen by turning the result label text back into a number. Zero
            ' counts as positive: 500 or 0 give dark green, and -50 gives dark red.
            If CDbl(Relatorio.lblResultado.Text) >= 0 Then
                Relatorio.lblResultado.BackColor = Drawing.Color.DarkGreen
                Relatorio.lblResultado.ForeColor = Drawing.Color.White
                Relatorio.lblTextoLinhaTotal.BackColor = Drawing.Color.DarkGreen
                Relatorio.lblTextoLinhaTotal.ForeColor = Drawing.Color.White
            Else
                Relatorio.lblResultado.BackColor = Drawing.Color.DarkRed
                Relatorio.lblResultado.ForeColor = Drawing.Color.White
                Relatorio.lblTextoLinhaTotal.BackColor = Drawing.Color.DarkRed
                Relatorio.lblTextoLinhaTotal.ForeColor = Drawing.Color.White
            End If

            ' Builds the pages before the preview window opens with the finished document.
            Relatorio.CreateDocument()
            Dim printTool As New ReportPrintTool(Relatorio)
            printTool.ShowRibbonPreview()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lists budgets whose transfer rows have finalizado=1 but lancamento_finalizado=0. Each budget
    ''' appears once, with valor_transferencia summed, and the newest datahora comes first. Columns
    ''' that are not summed take their values from one row of each group.
    ''' </summary>
    Public Function CarregaOrcamentosFinalizadosTransferencia() As DataTable
        Try
            CarregaOrcamentosFinalizadosTransferencia = RealizaConecaoMysqlDataTable("select numero_orcamento,cliente_fantasia,data_orcamento,datahora,sum(valor_transferencia) as valor_transferencia,setor_estoque,sub_estoque from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and finalizado=1 and lancamento_finalizado=0 group by numero_orcamento order by datahora desc")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every licence row of the current budget, ordered by pc. Unlike the other queries
    ''' here, it applies no excluido filter.
    ''' </summary>
    Public Function CarregaDetalhamentoLicenca() As DataTable
        Try
            CarregaDetalhamentoLicenca = RealizaConecaoMysqlDataTable("select * from gw_orcamento_licenca where idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' order by pc asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Nets the sold and bought quantities of one product in one sub-stock for Transferencia's
    ''' budget, counting only finished, non-deleted rows. Rows are summed per operacao: ENTRADA sums
    ''' are added and any other operation is subtracted. For example, ENTRADA 10 sold and 8 bought,
    ''' with another operation of 3 and 2, gives QtdTotalVenda 7 and QtdCompra 6. The results are
    ''' written to Transferencia, and the function returns True.
    ''' </summary>
    Public Function ObterEstoqueTransfenciaSubEstoque() As Boolean
        Try
            Dim dt As New DataTable
            Dim _QtdVenda As Double = 0
            Dim _qtdCompra As Double = 0
            Dim _qtdVendaDevolucao As Double = 0
            Dim _qtdCompraDevolucao As Double = 0
            dt = RealizaConecaoMysqlDataTable("select sum(qtd_venda_total) as venda ,sum(qtd_compra_total) as compra,operacao from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and codigo_produto='" & Transferencia.codigoProduto & "' and sub_estoque='" & MySqlHelper.EscapeString(If(Transferencia.SubEstoque, "")) & "' and finalizado=1 group by operacao")
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1

                    ' A group whose summed venda is null is skipped entirely, including its
                    ' compra.
                    If Not IsDBNull(dt.Rows(i).Item("venda")) Then
                        If dt.Rows(i).Item("operacao") = "ENTRADA" Then
                            _QtdVenda = _QtdVenda + dt.Rows(i).Item("venda")
                            _qtdCompra = _qtdCompra + dt.Rows(i).Item("compra")
                        Else
                            _qtdVendaDevolucao = _qtdVendaDevolucao + dt.Rows(i).Item("venda")
                            _qtdCompraDevolucao = _qtdCompraDevolucao + dt.Rows(i).Item("compra")
                        End If
                    End If
                Next
                _QtdVenda = _QtdVenda - _qtdVendaDevolucao
                _qtdCompra = _qtdCompra - _qtdCompraDevolucao
                Transferencia.QtdTotalVenda = _QtdVenda
                Transferencia.QtdCompra = _qtdCompra
            Else
                ' When no rows match, both quantities are reset to zero so earlier values are not
                ' kept.
                Transferencia.QtdTotalVenda = 0
                Transferencia.QtdCompra = 0
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Pending means both finalizado and lancamento_finalizado are 0, listed as one row per budget
    ''' with summed transfer value, newest first.
    ''' </summary>
    Public Function CarregaOrcamentosPendentesLancamento() As DataTable
        Try
            CarregaOrcamentosPendentesLancamento = RealizaConecaoMysqlDataTable("select numero_orcamento,cliente_fantasia,data_orcamento,datahora,sum(valor_transferencia) as valor_transferencia,setor_estoque,sub_estoque from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and finalizado=0 and lancamento_finalizado=0 group by numero_orcamento order by datahora desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists finished budgets whatever their lancamento_finalizado value, which also includes those
    ''' already finished by FinalizaOuVoltaOrcamentoParaLancamento.
    ''' </summary>
    Public Function CarregaOrcamentosFinalizados() As DataTable
        Try
            CarregaOrcamentosFinalizados = RealizaConecaoMysqlDataTable("select numero_orcamento,cliente_fantasia,data_orcamento,datahora,sum(valor_transferencia) as valor_transferencia,setor_estoque,sub_estoque from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and finalizado=1 group by numero_orcamento order by datahora desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the pending launches of Transferencia's budget, one row per numero_lancamento with its
    ''' summed value, newest first.
    ''' </summary>
    Public Function CarregaTransferenciaPendentesAgrupados() As DataTable
        Try
            CarregaTransferenciaPendentesAgrupados = RealizaConecaoMysqlDataTable("select numero_lancamento,numero_orcamento,cliente_fantasia,operacao,nome_operador,datahora,sum(valor_transferencia) as valor_transferencia,setor_estoque,sub_estoque from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and finalizado=0 group by numero_lancamento order by datahora desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the finished launches of the same budget, one row per launch, also returning the stock
    ''' store's trade name.
    ''' </summary>
    Public Function CarregaTransferenciaFinalizadosAgrupados() As DataTable
        Try
            CarregaTransferenciaFinalizadosAgrupados = RealizaConecaoMysqlDataTable("select idloja_estoque_fantasia,numero_lancamento,numero_orcamento,cliente_fantasia,operacao,nome_operador,datahora,sum(valor_transferencia) as valor_transferencia,setor_estoque,sub_estoque from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and finalizado=1 group by numero_lancamento order by datahora desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
