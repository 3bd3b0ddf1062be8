Partial Public Class cls_financeiro_conciliacao_caixa

    ''' <summary>
    ''' Product helper held by this part of the class, next to the two report helpers below.
    ''' </summary>
    Private Produto As cls_produto_venda
    ''' <summary>
    ''' Reused for every coupon row. CarregaInformacoesCupons reads its members and overwrites its
    ''' filter without creating it, so it must already be assigned before that method runs.
    ''' </summary>
    Private vendasProduto As cls_rpt_vendas_produtos
    ''' <summary>
    ''' Also reused per row: its filter is set to the current store, order and closing, and it
    ''' returns the repique (tip) sum for that order. Like vendasProduto, it must be assigned
    ''' beforehand.
    ''' </summary>
    Private repique As cls_rpt_financeiro_comissoes


    ''' <summary>
    ''' Builds one reconciliation row per coupon of the current store (_idLojaCadastro) and closing
    ''' (_numeroFechamento). Each row combines the gw_recebimento_mov record with the order's
    ''' repique sum, product total, client data and card/table grouping. Passing a cls_utilitarios
    ''' instance turns on progress reporting; Nothing skips it.
    ''' </summary>
    Function CarregaInformacoesCupons(Optional utilitarios As cls_utilitarios = Nothing) As DataTable
        Try
            Dim dtCupons As New DataTable

            Dim dtRetorno As New DataTable
            ' Rows are added by position further down, so this column order must match the
            ' argument order of the Rows.Add call exactly.
            dtRetorno.Columns.Add("N° Cupom", GetType(Double))
            dtRetorno.Columns.Add("N° Pedido", GetType(Double))
            dtRetorno.Columns.Add("Data Operação", GetType(String))
            dtRetorno.Columns.Add("Cpf/Cnpj", GetType(String))
            dtRetorno.Columns.Add("Dinheiro", GetType(Double))
            dtRetorno.Columns.Add("Cheque", GetType(Double))
            dtRetorno.Columns.Add("Cartão", GetType(Double))
            dtRetorno.Columns.Add("Ticket", GetType(Double))
            dtRetorno.Columns.Add("Cortesia", GetType(Double))
            dtRetorno.Columns.Add("Pendura", GetType(Double))
            dtRetorno.Columns.Add("Total Produto", GetType(Double))
            dtRetorno.Columns.Add("Total Serviço", GetType(Double))
            dtRetorno.Columns.Add("Total Desconto", GetType(Double))
            dtRetorno.Columns.Add("Total Acréscimo", GetType(Double))
            dtRetorno.Columns.Add("Líquido Produto", GetType(Double))
            dtRetorno.Columns.Add("Total Recebimento", GetType(Double))
            dtRetorno.Columns.Add("Troco", GetType(Double))
            dtRetorno.Columns.Add("Repique", GetType(Double))
            dtRetorno.Columns.Add("A Maior", GetType(Double))
            dtRetorno.Columns.Add("Líquido Recebimento", GetType(Double))
            dtRetorno.Columns.Add("Período", GetType(String))
            dtRetorno.Columns.Add("Módulo", GetType(String))
            dtRetorno.Columns.Add("Nº Ctrl", GetType(String))
            dtRetorno.Columns.Add("Agrupamento", GetType(String))
            dtRetorno.Columns.Add("Nome Entregador", GetType(String))
            dtRetorno.Columns.Add("Código Cliente", GetType(Double))
            dtRetorno.Columns.Add("Nome Cliente", GetType(String))
            dtRetorno.Columns.Add("Telefone", GetType(String))
            dtRetorno.Columns.Add("Excluído", GetType(String))
            dtRetorno.Columns.Add("Data exclusão", GetType(String))
            dtRetorno.Columns.Add("Gerente", GetType(String))
            dtRetorno.Columns.Add("Motivo", GetType(String))
            dtRetorno.Columns.Add("Status Emissor", GetType(String))
            dtRetorno.Columns.Add("Nº Emissor", GetType(String))

            ' These are per-coupon working values. ValorRepique, Troco and Total are assigned on
            ' every pass, while Maior and Cortesia are reset at the top of each pass.
            Dim ValorRepique As Double = 0
            Dim Cortesia As Double = 0

            Dim dtProdutos As New DataTable()
            Dim Total As Double = 0
            Dim Troco As Double = 0
            Dim Maior As Decimal = 0

            Dim Agrupamento As String = ""

            ' Only rows with excluido=0 are loaded, ordered by cupom, so output rows come out in
            ' ascending coupon order.
            dtCupons = RealizaConecaoMysqlDataTable("select * from gw_recebimento_mov where idloja='" + _idLojaCadastro + "' and numero_abertura='" + _numeroFechamento + "' and excluido=0 order by cupom asc")

            If dtCupons.Rows.Count > 0 Then
                For i = 0 To dtCupons.Rows.Count - 1
                    If Not IsNothing(utilitarios) Then
                        ' Called once per coupon with the row count and the 1-based position,
                        ' before that coupon is processed.
                        utilitarios.BarraProgressoEditaValor(dtCupons.Rows.Count - 1, i + 1, "Carregando cupons aguarde...")
                    End If

                    repique.Filtro.IdLojaCadastro = _idLojaCadastro
                    repique.Filtro.NumeroPedido = dtCupons.Rows(i)("numero_pedido")
                    repique.Filtro.NumeroAbertura = _numeroFechamento
                    ' The repique sum decides below how change (troco) and the net receipt are
                    ' computed for this coupon.
                    ValorRepique = repique.CarregaSomaInformacoesRepiqueLojaNumeroPedido()

                    ' Reset so an earlier coupon's A Maior or product total never carries into
                    ' this one.
                    Maior = 0
                    Cortesia = 0
                    ' Sums the Total column of the order's products. The sum is written to the
                    ' "Total Produto" column, not to "Cortesia", which takes cortesia_bruto.
                    dtProdutos = CarregaInformacoesProdutosCupom(dtCupons.Rows(i)("numero_pedido"), IIf(dtCupons.Rows(i)("excluido") = "1", True, False))
                    For ii = 0 To dtProdutos.Rows.Count - 1
                        Cortesia = Cortesia + dtProdutos.Rows(ii)("Total")
                    Next

                    Troco = dtCupons.Rows(i)("troco_bruto")

                    ' With repique, the net receipt is the gross receipt unchanged, and the Troco
                    ' column is written as 0. Without repique, change is treated as overpayment
                    ' ("A Maior") when cheque, card or ticket alone exceeds liquido_bruto.
                    ' Example: gross 100, liquido_bruto 90, cartao 100, troco 10 gives A Maior 10,
                    ' Troco 0, Total 100. Paying 100 in cash instead gives Troco 10 and Total 90.
                    If ValorRepique > 0 Then
                        Total = dtCupons.Rows(i)("total_recebimento_bruto")
                    Else
                        If CDec(dtCupons.Rows(i)("cheque")) > CDec(dtCupons.Rows(i)("liquido_bruto")) Then
                            Maior = Troco
                            Troco = 0
                        ElseIf CDec(dtCupons.Rows(i)("cartao")) > CDec(dtCupons.Rows(i)("liquido_bruto")) Then
                            Maior = Troco
                            Troco = 0
                        ElseIf CDec(dtCupons.Rows(i)("ticket")) > CDec(dtCupons.Rows(i)("liquido_bruto")) Then
                            Maior = Troco
                            Troco = 0
                        End If
                        Total = CDbl(dtCupons.Rows(i)("total_recebimento_bruto")) - Troco
                    End If

                    ' ObterDadosCliente fills CodigoCliente, NomeCliente and TelefoneCliente,
                    ' which are read in the Rows.Add call below. The filter must therefore be set
                    ' first.
                    vendasProduto.IdLojaCadastro = _idLojaCadastro
                    vendasProduto.Filtro.NumeroPedido = dtCupons.Rows(i)("numero_pedido")
                    vendasProduto.Filtro.NumeroAbertura = _numeroFechamento
                    vendasProduto.ObterDadosCliente()


                    ' Only CARTAO and MESA coupons get a list of grouped card numbers; every other
                    ' module gets an empty string.
                    If dtCupons.Rows(i)("modulo") = "CARTAO" Or dtCupons.Rows(i)("modulo") = "MESA" Then
                        Agrupamento = ObtemNumerosAgrupamentoCartaoMesa(dtCupons.Rows(i)("numero_pedido"))
                    Else
                        Agrupamento = ""
                    End If

                    ' The 14th value, "Total Acréscimo", is always 0. "Nº Ctrl" receives the table
                    ' number only when it is above 0. "Nome Entregador" is filled only for
                    ' DELIVERY.
                    dtRetorno.Rows.Add(dtCupons.Rows(i)("cupom"),
                                       dtCupons.Rows(i)("numero_pedido"),
                                       dtCupons.Rows(i)("datahora"),
                                       dtCupons.Rows(i)("cpf"),
                                       dtCupons.Rows(i)("dinheiro_bruto"),
                                       dtCupons.Rows(i)("cheque_bruto"),
                                       dtCupons.Rows(i)("cartao_bruto"),
                                       dtCupons.Rows(i)("ticket_bruto"),
                                       dtCupons.Rows(i)("cortesia_bruto"),
                                       dtCupons.Rows(i)("pendura_bruto"),
                                       Cortesia,
                                       dtCupons.Rows(i)("servico_bruto"),
                                       dtCupons.Rows(i)("desconto_bruto"),
                                       0,
                                       dtCupons.Rows(i)("liquido"),
                                       dtCupons.Rows(i)("total_recebimento_bruto"),
                                       IIf(ValorRepique <= 0, Troco, 0),
                                       ValorRepique,
                                       Maior,
                                       Total,
                                       dtCupons.Rows(i)("periodo"),
                                       dtCupons.Rows(i)("modulo"),
                                       IIf(dtCupons.Rows(i)("mesa") > 0, dtCupons.Rows(i)("mesa"), ""),
                                       Agrupamento,
                                       IIf(dtCupons.Rows(i)("modulo") = "DELIVERY", dtCupons.Rows(i)("nome_entregador"), ""),
                                       vendasProduto.CodigoCliente,
                                       vendasProduto.NomeCliente,
                                       vendasProduto.TelefoneCliente,
                                       IIf(dtCupons.Rows(i)("excluido") = "1", "SIM", "NÃO"),
                                       IIf(dtCupons.Rows(i)("excluido") = "1", dtCupons.Rows(i)("datahora_excluido"), ""),
                                       dtCupons.Rows(i)("nome_gerente"),
                                       dtCupons.Rows(i)("motivo"),
                                       dtCupons.Rows(i)("status_ecf"),
                                       dtCupons.Rows(i)("coo_ecf"))
                Next
            End If

            Return dtRetorno
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception carrying only the original message, so
            ' callers cannot catch by the original exception type.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the order's card record in the current closing and reads its numero_agrupamento. It
    ''' then lists every card sharing that grouping, joined with ";". Example: cards 12 and 15 in
    ''' one grouping give "12;15". An order with no card record yields "".
    ''' </summary>
    Function ObtemNumerosAgrupamentoCartaoMesa(NumeroPedido As String) As String
        Try
            Dim Agrupamento As String = ""
            Dim dtInfos As New DataTable

            dtInfos = RealizaConecaoMysqlDataTable("select * from gw_cartao_recebido where idloja='" + _idLojaCadastro + "' and numero_fechamento='" + _numeroFechamento + "' and numero_pedido='" + NumeroPedido + "'")

            If dtInfos.Rows.Count > 0 Then
                ' Only the first matching row's grouping number is used, even if the order has
                ' several card records.
                dtInfos = RealizaConecaoMysqlDataTable("select * from gw_cartao_recebido where idloja='" + _idLojaCadastro + "' and numero_fechamento='" + _numeroFechamento + "' and numero_agrupamento='" & dtInfos.Rows(0)("numero_agrupamento") & "'")

                If dtInfos.Rows.Count > 0 Then
                    For i = 0 To dtInfos.Rows.Count - 1
                        ' The first card starts the string, so there is no leading separator.
                        If Agrupamento = "" Then
                            Agrupamento = dtInfos.Rows(i)("numero_cartao")
                        Else
                            Agrupamento = Agrupamento + ";" & dtInfos.Rows(i)("numero_cartao")
                        End If
                    Next
                End If
            End If

            ' The result is empty when either query returns no rows.
            Return Agrupamento

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
