Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' The quotation screen's other pages: finished quotations and their pre-orders per supplier,
''' authorisation, authorised quotations turned into orders, orders made, favourites and purchase
''' requests turned into quotations; the e-mails and printouts; the grid buttons and the handlers
''' the controls name.
''' </summary>
Partial Public Class frm_cotacao_compras

#Region "Listas"

    Private Function LinhaFocada(ByVal view As GridView) As DataRow
        If view.RowCount <= 0 Then Return Nothing
        Return view.GetFocusedDataRow
    End Function

    ''' <summary>
    ''' Finished quotations still waiting for authorisation.
    ''' </summary>
    Private Sub CarregaInformacoesGrdCotacoesFinalizadas()
        Try
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            grdControlCotacoesFinalizadas.DataSource = CotacaoCompra.CarregaListaCotacoesFinalizadas()
            grdViewCotacoesFinalizada.BestFitColumns()
            grdControlPedidosPendentes.DataSource = Nothing
            grdControlProdutosPedidos.DataSource = Nothing
            CarregaInformacoesGrdPedidosPendentes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The pre-orders (one per winning supplier) of the focused finished quotation.
    ''' </summary>
    Private Sub CarregaInformacoesGrdPedidosPendentes()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewCotacoesFinalizada)
            If IsNothing(dr) Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = dr("Nº da cotação")
            grdControlPedidosPendentes.DataSource = CotacaoCompra.CarregaListaPedidosPendentes()
            grdViewPedidosPendentes.BestFitColumns()
            CarregaInformacoesGrdProdutosPedidos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The products of the focused pre-order, with their price history.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosPedidos()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewPedidosPendentes)
            If IsNothing(dr) Then
                grdControlProdutosPedidos.DataSource = Nothing
                Exit Sub
            End If
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = dr("Nº da cotação")
            CotacaoCompra.codigo_vencedor = dr("Código").ToString
            grdControlProdutosPedidos.DataSource = CotacaoCompra.CarregaListaProdutoPedidosCotacoes()
            grdViewProdutosPedidos.BestFitColumns()
            CarregaInformacoesGraficoFornecedor(True)
            CarregaTotaisFornecedoresPedido(CDbl(dr("Nº da cotação")))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Every supplier's total for the products of the finished quotation, as quoted.
    ''' </summary>
    Private Sub CarregaTotaisFornecedoresPedido(ByVal numeroCotacao As Double)
        Dim tabela As New DataTable
        tabela.Columns.Add("Id", GetType(Double))
        tabela.Columns.Add("Fantasia", GetType(String))
        tabela.Columns.Add("Total", GetType(Double))
        For Each linha As DataRow In ConsultaMysqlParametros("select codigo_fornecedor,fantasia,sum(qtd*unitario) as total from gw_compras_cotacao_fornecedores where excluido=0 and idloja=@p0 and numero_cotacao=@p1 group by codigo_fornecedor,fantasia order by total", mdllicenca.Idloja, numeroCotacao).Rows
            tabela.Rows.Add(linha("codigo_fornecedor"), linha("fantasia"), IIf(IsDBNull(linha("total")), 0, linha("total")))
        Next
        grdControlTotaisProdutoPedidosFornecedores.DataSource = tabela
    End Sub

    ''' <summary>
    ''' Quotations authorised and waiting for their orders.
    ''' </summary>
    Private Sub CarregaInformacoesGrdCotacoesAutorizadas()
        Try
            Dim tabela As New DataTable
            tabela.Columns.Add("Id", GetType(Double))
            tabela.Columns.Add("Nº da cotação", GetType(Double))
            tabela.Columns.Add("Total", GetType(Double))
            tabela.Columns.Add("Comprador", GetType(String))
            tabela.Columns.Add("Diretor", GetType(String))
            tabela.Columns.Add("Setor de Estoque", GetType(String))
            tabela.Columns.Add("Autorizado", GetType(String))
            tabela.Columns.Add("Data", GetType(Date))
            tabela.Columns.Add("Ret. Autor.", GetType(String))
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            For Each linha As DataRow In CotacaoCompra.CarregaListaCotacoesAutorizadas().Rows
                tabela.Rows.Add(linha("id"), linha("numero_cotacao"), IIf(IsDBNull(linha("Total")), 0, linha("Total")), linha("nome_operador"), linha("nome_operador_autorizacao"), linha("setor_estoque"), "SIM", linha("datahora"), "")
            Next
            grdControlCotacoesAutorizadas.DataSource = tabela
            grdViewCotacoesAutorizadas.BestFitColumns()
            CarregaInformacoesGrdProdutosCotacoesAutorizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The products of the focused authorised quotation, with their winners and forecasts.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosCotacoesAutorizadas()
        Try
            Dim tabela As New DataTable
            tabela.Columns.Add("Id", GetType(Double))
            tabela.Columns.Add("Código", GetType(Double))
            tabela.Columns.Add("Descrição", GetType(String))
            tabela.Columns.Add("Qtd. Cotada", GetType(Double))
            tabela.Columns.Add("Unid.", GetType(String))
            tabela.Columns.Add("V. Unitario", GetType(Double))
            tabela.Columns.Add("Total", GetType(Double))
            tabela.Columns.Add("Qtd. Pendente", GetType(Double))
            tabela.Columns.Add("Fornecedor", GetType(String))
            tabela.Columns.Add("Previsão", GetType(Date))
            tabela.Columns.Add("Setor Estoque", GetType(String))
            Dim dr As DataRow = LinhaFocada(grdViewCotacoesAutorizadas)
            If Not IsNothing(dr) Then
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                CotacaoCompra.numero_cotacao = dr("Nº da cotação")
                For Each linha As DataRow In CotacaoCompra.CarregaListaProdutosCotacoesPedidosAutorizadas().Rows
                    Dim qtd As Double = CDbl(linha("qtd")), unitario As Double = CDbl(linha("unitario"))
                    tabela.Rows.Add(linha("id"), linha("codigo_produto"), linha("descricao_produto"), qtd, linha("und_compra"), unitario, qtd * unitario, qtd, linha("fantasia_vencedor"), IIf(IsDBNull(linha("previsao")), DBNull.Value, linha("previsao")), linha("setor_estoque"))
                Next
            End If
            grdControlProdutosCotacoesAutorizadas.DataSource = tabela
            grdViewProdutosCotacoesAutorizadas.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Quotations whose orders were generated, filtered by the option and text of the search.
    ''' </summary>
    Private Sub CarregaInformacoesGrdCotacoesRealizados()
        Try
            Dim texto As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(txtPalavraPesquisa.Text))
            Dim filtro As String = ""
            If texto <> "" Then
                Select Case cboOpcao.Text
                    Case "Nº DA COTAÇÃO"
                        If Not IsNumeric(texto) Then MsgBox("Informe o número da cotação.", MsgBoxStyle.Critical, "Gw") : Exit Sub
                        filtro = " AND numero_cotacao = '" & texto & "'"
                    Case "Nº DE PEDIDO"
                        If Not IsNumeric(texto) Then MsgBox("Informe o número do pedido.", MsgBoxStyle.Critical, "Gw") : Exit Sub
                        filtro = " AND numero_pedido = '" & texto & "'"
                    Case "DATA"
                        If Not IsDate(texto) Then MsgBox("Informe uma data válida.", MsgBoxStyle.Critical, "Gw") : Exit Sub
                        filtro = " AND data_base = '" & FormataDataMysql(texto) & "'"
                    Case "OPERADOR"
                        filtro = " AND nome_operador LIKE '%" & texto & "%'"
                    Case "FORNECEDOR"
                        filtro = " AND fantasia_vencedor LIKE '%" & texto & "%'"
                    Case "PRODUTO"
                        filtro = IIf(IsNumeric(texto), " AND codigo_produto = '" & texto & "'", " AND descricao_produto LIKE '%" & texto & "%'")
                End Select
            End If
            Dim tabela As New DataTable
            tabela.Columns.Add("Id", GetType(Double))
            tabela.Columns.Add("Nº da cotação", GetType(Double))
            tabela.Columns.Add("Total", GetType(Double))
            tabela.Columns.Add("Comprador", GetType(String))
            tabela.Columns.Add("Setor de Estoque", GetType(String))
            tabela.Columns.Add("Autorizado", GetType(String))
            tabela.Columns.Add("Retornar", GetType(String))
            tabela.Columns.Add("Diretor Responsavel", GetType(String))
            tabela.Columns.Add("Data", GetType(Date))
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.complemento = filtro
            For Each linha As DataRow In CotacaoCompra.CarregaListaCotacoesRealizadas().Rows
                tabela.Rows.Add(linha("id"), linha("numero_cotacao"), IIf(IsDBNull(linha("Total")), 0, linha("Total")), linha("nome_operador"), linha("setor_estoque"), IIf(linha("autorizado").ToString = "1", "SIM", "NÃO"), "", linha("nome_operador_autorizacao"), linha("datahora"))
            Next
            CotacaoCompra.complemento = ""
            grdControlCotacoesRealizados.DataSource = tabela
            grdViewCotacoesRealizados.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The orders of the focused quotation among those made.
    ''' </summary>
    Private Sub CarregaInformacoesGrdPedidosRealizados()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewCotacoesRealizados)
            If IsNothing(dr) Then
                grdControlPedidosRealizados.DataSource = Nothing
                Exit Sub
            End If
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = dr("Nº da cotação")
            grdControlPedidosRealizados.DataSource = CotacaoCompra.CarregaListaPedidosRealizados()
            grdViewPedidosRealizados.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The products of the focused order (porPedido) or of all the quotation's orders.
    ''' </summary>
    Private Sub CarregaInformacoesGrdProdutosPedidosRealizados(ByVal porPedido As Boolean)
        Try
            Dim cotacao As DataRow = LinhaFocada(grdViewCotacoesRealizados)
            If IsNothing(cotacao) Then
                grdControlProdutosPedidosRealizados.DataSource = Nothing
                Exit Sub
            End If
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = cotacao("Nº da cotação")
            CotacaoCompra.complemento = ""
            If porPedido Then
                Dim pedido As DataRow = LinhaFocada(grdViewPedidosRealizados)
                If Not IsNothing(pedido) Then CotacaoCompra.complemento = " AND numero_pedido = '" & pedido("Nº de Pedido").ToString & "'"
            End If
            grdControlProdutosPedidosRealizados.DataSource = CotacaoCompra.CarregaListaProdutosPedidosRealizados()
            CotacaoCompra.complemento = ""
            grdViewProdutosPedidosRealizados.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Autorização e pedidos"

    Private Function NumeroCotacaoLinha(ByVal view As GridView) As Double
        Dim dr As DataRow = LinhaFocada(view)
        If IsNothing(dr) Then Return 0
        For Each nome As String In New String() {"Nº da cotação", "Nº da Cotação"}
            If dr.Table.Columns.Contains(nome) AndAlso IsNumeric(dr(nome)) Then Return CDbl(dr(nome))
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Authorises (or, with retornar, withdraws the authorisation of) the pre-orders of a finished
    ''' quotation: all of them, or the one of a supplier (codigoVencedor).
    ''' </summary>
    Private Sub AutorizaCotacao(ByVal numeroCotacao As Double, ByVal codigoVencedor As String, ByVal retornar As Boolean)
        Try
            If numeroCotacao <= 0 Then Exit Sub
            If Not VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") Then
                MsgBox("Operador sem permissão de autorização de compras,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim texto As String = IIf(retornar, "retornar a autorização d", "autorizar ") & IIf(codigoVencedor = "", "a cotação Nº " & numeroCotacao, "o pedido do fornecedor " & codigoVencedor & " na cotação Nº " & numeroCotacao)
            If MsgBox("Deseja " & texto & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numeroCotacao
            CotacaoCompra.complemento = IIf(codigoVencedor = "", "", " AND codigo_vencedor = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(codigoVencedor) & "'")
            If retornar Then
                CotacaoCompra.RetornaAutorizaPedidoCotacao()
            Else
                CotacaoCompra.AutorizaPedidoCotacao()
            End If
            CotacaoCompra.complemento = ""
            CarregaInformacoesGrdCotacoesFinalizadas()
            CarregaInformacoesGrdCotacoesAutorizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Generates the orders of an authorised quotation: one order number per winning supplier; its
    ''' lines take the number, the supplier's delivery forecast and the stock note.
    ''' </summary>
    Private Function GeraPedidoCotacao(ByVal numeroCotacao As Double, ByVal observacao As String) As List(Of String)
        Dim pedidos As New List(Of String)
        CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
        CotacaoCompra.numero_cotacao = numeroCotacao
        CotacaoCompra.numero_caixa = NumeroCaixa
        Dim vencedores As DataTable = CotacaoCompra.CotacaoFinalizadaAutorizadaAgrupada()
        For Each vencedor As DataRow In vencedores.Rows
            CotacaoCompra.numero_caixa = NumeroCaixa
            Dim numeroPedido As String = CotacaoCompra.GeraNumeroPedidoCompra()
            If Not IsNumeric(numeroPedido) Then Throw New Exception("Não foi possível gerar o número do pedido,operação cancelada!")
            Dim previsao As Date = Date.Now.Date
            Dim fornecedorCotacao As DataTable = CotacaoCompra.CarregaListaFornecedoresCotacao(CDbl(vencedor("codigo_vencedor")))
            If fornecedorCotacao.Rows.Count > 0 AndAlso IsDate(fornecedorCotacao.Rows(0)("previsao")) Then previsao = CDate(fornecedorCotacao.Rows(0)("previsao"))
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numeroCotacao
            CotacaoCompra.numeroPedido = numeroPedido
            CotacaoCompra.codigo_vencedor = vencedor("codigo_vencedor").ToString
            CotacaoCompra.previsao = previsao
            CotacaoCompra.obs_estoque = observacao
            CotacaoCompra.AlteraPedidoGeradoCotacao()
            pedidos.Add(numeroPedido)
        Next
        Return pedidos
    End Function

    ''' <summary>
    ''' Turns the focused authorised quotation into its orders (F5 on that page), prints them and
    ''' offers to e-mail them to the suppliers.
    ''' </summary>
    Private Sub GeraPedido()
        Try
            Dim numero As Double = NumeroCotacaoLinha(grdViewCotacoesAutorizadas)
            If numero <= 0 Then
                MsgBox("Selecione a cotação autorizada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja gerar os pedidos da cotação Nº " & numero & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim pedidos As List(Of String) = GeraPedidoCotacao(numero, txtObservacaoCotacaoAutorizada.Text)
            If pedidos.Count = 0 Then
                MsgBox("Nenhum pedido gerado: a cotação não tem fornecedores autorizados.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            txtObservacaoCotacaoAutorizada.Text = ""
            CarregaInformacoesGrdCotacoesAutorizadas()
            CarregaInformacoesGrdCotacoesRealizados()
            If imprimirPedido Then
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                CotacaoCompra.numero_cotacao = numero
                CotacaoCompra.ImprimirRelatorioFinalizacaoCotacao(False)
            End If
            If MsgBox("Pedido(s) Nº " & String.Join(", ", pedidos) & " gerado(s). Deseja enviar os pedidos por e-mail aos fornecedores ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                FormChamaEmailCotacaoCompra = numero
                FormChamaEmailIdLoja = mdllicenca.Idloja
                GeraEnviarEmailPedidoFinalizado()
                FormChamaEmailIdLoja = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Splits the focused authorised quotation between the stores that asked for its products.
    ''' </summary>
    Private Sub SeparaEmpresa()
        Try
            Dim numero As Double = NumeroCotacaoLinha(grdViewCotacoesAutorizadas)
            If numero <= 0 Then
                MsgBox("Selecione a cotação autorizada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            gFrmCotacaoCompraNumeroCotacao = numero
            frm_cotacao_compras_separacao.ShowDialog()
            gFrmCotacaoCompraNumeroCotacao = 0
            CarregaInformacoesGrdCotacoesAutorizadas()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes an order back (with the quotation it came from) so it can be changed and generated
    ''' again.
    ''' </summary>
    Private Sub RetornaPedidoRealizado(ByVal numeroCotacao As Double)
        Try
            If numeroCotacao <= 0 Then Exit Sub
            If MsgBox("Deseja retornar os pedidos da cotação Nº " & numeroCotacao & " para autorizados ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numeroCotacao
            CotacaoCompra.RetornaCotacaoPedidoRealizado()
            CarregaInformacoesGrdCotacoesRealizados()
            grdControlPedidosRealizados.DataSource = Nothing
            grdControlProdutosPedidosRealizados.DataSource = Nothing
            CarregaInformacoesGrdCotacoesAutorizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Solicitações"

    ''' <summary>
    ''' The products of the focused purchase request.
    ''' </summary>
    Private Sub CarregaInformacoesProdutosSolicitacaoPendente()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewSolicitacoesPendentes)
            If IsNothing(dr) Then
                grdControlProdutosSolicitacaoPendente.DataSource = Nothing
                Exit Sub
            End If
            SolicitacaoCompra.numero_solicitacao = CDbl(dr("Nº de Solicitação"))
            grdControlProdutosSolicitacaoPendente.DataSource = SolicitacaoCompra.CarregaListaProdutosSolicitacoesFinalizadas()
            grdViewProdutosSolicitacaoPendente.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Counts the requests ticked; with none ticked, the focused one is ticked.
    ''' </summary>
    Private Sub VerificarItensChecadosSolicitacao()
        ItensChecados = 0
        For i As Integer = 0 To grdViewSolicitacoesPendentes.RowCount - 1
            If Convert.ToString(grdViewSolicitacoesPendentes.GetRowCellValue(i, "Check")) = "1" Then ItensChecados += 1
        Next
        If ItensChecados = 0 AndAlso grdViewSolicitacoesPendentes.FocusedRowHandle >= 0 Then
            grdViewSolicitacoesPendentes.SetRowCellValue(grdViewSolicitacoesPendentes.FocusedRowHandle, "Check", "1")
            ItensChecados = 1
        End If
    End Sub

    ''' <summary>
    ''' Builds a quotation from the requests ticked: every requested product (quantities asked in
    ''' sale units turned into purchase units), the requests marked as quoted, and the quotation
    ''' opened on its page.
    ''' </summary>
    Private Sub CarregaCotacaoDaSolicitacaoCompras()
        Try
            Dim solicitacoes As New List(Of Double)
            For i As Integer = 0 To grdViewSolicitacoesPendentes.RowCount - 1
                If Convert.ToString(grdViewSolicitacoesPendentes.GetRowCellValue(i, "Check")) = "1" Then solicitacoes.Add(CDbl(grdViewSolicitacoesPendentes.GetRowCellValue(i, "Nº de Solicitação")))
            Next
            If solicitacoes.Count = 0 Then
                MsgBox("Selecione a(s) solicitação(ões),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja gerar a cotação com " & solicitacoes.Count & " solicitação(ões) selecionada(s) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim numero As String = IIf(IsNumeric(txtNumeroCotacao.Text), txtNumeroCotacao.Text, "0")
            For Each solicitacao As Double In solicitacoes
                SolicitacaoCompra.numero_solicitacao = solicitacao
                For Each item As DataRow In SolicitacaoCompra.CarregaSolicitacoesProdutosCotacao().Rows
                    produto.IdLojaCadastro = mdllicenca.Idloja
                    If Not produto.CarregaVariaveisProdutoSelecionado(item("codigo_produto"), "") Then Continue For
                    Dim qtd As Double = CDbl(item("qtd"))
                    If item("und_selecionado").ToString = "1" AndAlso IsNumeric(produto.FatorProduto) AndAlso CDbl(produto.FatorProduto) > 0 Then qtd = Math.Ceiling(qtd / CDbl(produto.FatorProduto))
                    CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                    CotacaoCompra.numero_caixa = NumeroCaixa
                    CotacaoCompra.codigo_produto = item("codigo_produto")
                    CotacaoCompra.descricao_produto = produto.DescricaoProduto
                    CotacaoCompra.grupo = produto.Grupo
                    CotacaoCompra.subgrupo = produto.SubGrupo
                    CotacaoCompra.setor_estoque = IIf(item("setor_estoque").ToString = "", "ESTOQUE CENTRAL", item("setor_estoque").ToString)
                    CotacaoCompra.und_compra = produto.UnidadeCompra
                    CotacaoCompra.qtd = qtd
                    CotacaoCompra.ult_preco = ObterUltimoPrecoProduto(CDbl(item("codigo_produto")))
                    CotacaoCompra.obs_produto = item("observacao").ToString
                    numero = CotacaoCompra.GravarProdutoCotacao(numero, True)
                Next
                SolicitacaoCompra.numero_cotacao = CDbl(numero)
                SolicitacaoCompra.AtualizaStatusFinalizadoSolicitacao()
            Next
            txtNumeroCotacao.Text = numero
            txtObservacaoSolicitacaoCotacao.Text = ""
            CarregaInformacoesGrdSolicitacoesPendentes()
            CarregaInformacoesProdutosSolicitacaoPendente()
            CarregaInformacoesGrdCotacaoFornecedor(False)
            CarregaInformacoesGrdProdutosCotacao(False)
            CarregaInformacoesGrdCotacoesPendentes()
            tabControlCotacao.SelectedTabPage = aba_Cotacao
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Favoritos"

    ''' <summary>
    ''' The store's favourite titles.
    ''' </summary>
    Private Sub CarregaInformacoesGrdFavoritos()
        Try
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            grdControlFavoritos.DataSource = CotacaoCompra.CarregaListaFavoritos()
            grdViewFavoritos.BestFitColumns()
            CarregaInformacoesFavoritoSelecionado()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The products and suppliers of the focused favourite.
    ''' </summary>
    Private Sub CarregaInformacoesFavoritoSelecionado()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewFavoritos)
            If IsNothing(dr) Then
                grdControlFavoritosProdutos.DataSource = Nothing
                grdControlFavoritosFornecedores.DataSource = Nothing
                Exit Sub
            End If
            txtTituloFavorito.Text = dr("Titulo").ToString
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.titulo = dr("Titulo").ToString
            grdControlFavoritosProdutos.DataSource = CotacaoCompra.CarregaListaProdutoFavoritos()
            grdControlFavoritosFornecedores.DataSource = CotacaoCompra.CarregaListaFornecedoresFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the products and suppliers of the quotation on screen as a favourite under the title
    ''' typed (a product already in that favourite has its quantity replaced), then offers to save it
    ''' in other stores. With multiEmpresa (the store selection calling back) it saves into the store
    ''' in Idloja, silently.
    ''' </summary>
    Public Sub GravarTituloFavorito(Optional ByVal multiEmpresa As Boolean = False)
        Try
            Dim titulo As String = Trim(RemoveAcentos(UCase(txtTituloFavorito.Text)))
            If titulo = "" Then
                If Not multiEmpresa Then MsgBox("Informe o título do favorito,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtTituloFavorito.Focus()
                Exit Sub
            End If
            If grdViewProdutosCotacao.RowCount <= 0 Then
                If Not multiEmpresa Then MsgBox("Não existem produtos na cotação para gravar no favorito,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            cotacaoCompraFavoritos.idloja = mdllicenca.Idloja
            cotacaoCompraFavoritos.titulo = titulo
            Dim existentes As DataTable = cotacaoCompraFavoritos.CarregaFavoritosTitulo()
            For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                cotacaoCompraFavoritos.codigo_produto = ValorCelula(i, "Código")
                cotacaoCompraFavoritos.descricao = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Descrição"))
                cotacaoCompraFavoritos.unidade = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Und. Compra"))
                cotacaoCompraFavoritos.qtd = ValorCelula(i, "Qtd. Compra")
                cotacaoCompraFavoritos.obs_produto = Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(i, "Obs."))
                If existentes.Select("codigo_produto = " & cotacaoCompraFavoritos.codigo_produto).Length > 0 Then
                    cotacaoCompraFavoritos.AlteraQtdFavoritos()
                Else
                    cotacaoCompraFavoritos.GravaProdutosFavoritos()
                End If
            Next
            Dim fornecedoresFavorito As DataTable = cotacaoCompraFavoritos.CarregaFavoritosFornecedorTitulo()
            For i As Integer = 0 To grdViewCotacaoFornecedores.RowCount - 1
                Dim codigo As Object = grdViewCotacaoFornecedores.GetRowCellValue(i, "Código")
                If Not IsNumeric(codigo) OrElse fornecedoresFavorito.Select("codigo_fornecedor = " & CDbl(codigo)).Length > 0 Then Continue For
                cotacaoCompraFavoritos.codigo_fornecedor = CDbl(codigo)
                cotacaoCompraFavoritos.fantasia = Convert.ToString(grdViewCotacaoFornecedores.GetRowCellValue(i, "Fantasia"))
                cotacaoCompraFavoritos.razao = Convert.ToString(grdViewCotacaoFornecedores.GetRowCellValue(i, "Razão"))
                cotacaoCompraFavoritos.GravarFornecedorFavoritos()
            Next
            If multiEmpresa Then Exit Sub
            If MsgBox("Favorito gravado. Deseja gravar o favorito em outras empresas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                FormChamaEmpresa = "frm_cotacao_compras_favoritos"
                frm_selecao_empresas.ShowDialog()
            End If
            CarregaInformacoesGrdFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused favourite's products and suppliers into the quotation on screen (a new
    ''' quotation when none is open) and opens it.
    ''' </summary>
    Private Sub CarregaFavoritoCotacao()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewFavoritos)
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja carregar o favorito " & dr("Titulo").ToString & " na cotação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios
            Utilitario.BarraProgressoInicializa(Me)
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_caixa = NumeroCaixa
            CotacaoCompra.titulo = dr("Titulo").ToString
            CotacaoCompra.numero_cotacao = IIf(IsNumeric(txtNumeroCotacao.Text), txtNumeroCotacao.Text, 0)
            CotacaoCompra.UtilitarioBarra = Utilitario
            CotacaoCompra.GerarCotacaoPeloProdutoFornecedorFavorito()
            CotacaoCompra.UtilitarioBarra = Nothing
            Utilitario.BarraProgressoFecha()
            If CotacaoCompra.numero_cotacao > 0 Then txtNumeroCotacao.Text = CotacaoCompra.numero_cotacao
            CarregaInformacoesGrdCotacaoFornecedor(False)
            CarregaInformacoesGrdProdutosCotacao(False)
            CarregaInformacoesGrdCotacoesPendentes()
            tabControlCotacao.SelectedTabPage = aba_Cotacao
        Catch ex As Exception
            If Not IsNothing(Utilitario) Then Utilitario.BarraProgressoFecha()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirProdutoFavoritos()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewFavoritosProdutos)
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja excluir o produto " & dr("Descrição").ToString & " do favorito ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.ExcluirProdutoFavorito(CDbl(dr("Id")))
            CarregaInformacoesFavoritoSelecionado()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirFornecedorFavoritos()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewFavoritosFornecedores)
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja excluir o fornecedor " & dr("Fantasia").ToString & " do favorito ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.ExcluirFornecedorFavorito(CDbl(dr("Id")))
            CarregaInformacoesFavoritoSelecionado()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favourite (after confirmation), then offers to delete the favourite of the
    ''' same title in other stores. With multiEmpresa (the store selection calling back) it deletes
    ''' that title in the store in Idloja, silently.
    ''' </summary>
    Public Sub FavoritoExcluir(Optional ByVal multiEmpresa As Boolean = False)
        Try
            Dim dr As DataRow = LinhaFocada(grdViewFavoritos)
            If IsNothing(dr) Then Exit Sub
            If Not multiEmpresa AndAlso MsgBox("Deseja excluir o favorito " & dr("Titulo").ToString & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.titulo = dr("Titulo").ToString
            CotacaoCompra.ExcluirFavorito()
            If multiEmpresa Then Exit Sub
            If MsgBox("Deseja excluir o favorito em outras empresas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                FormChamaEmpresa = "frm_cotacao_compras_favoritos_excluir"
                frm_selecao_empresas.ShowDialog()
            End If
            txtTituloFavorito.Text = ""
            CarregaInformacoesGrdFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "E-mail, impressão e importação"

    ''' <summary>
    ''' Sends the quotation on screen to its suppliers by e-mail.
    ''' </summary>
    Private Sub GerarEnviarEmail()
        Try
            If Not IsNumeric(txtNumeroCotacao.Text) OrElse grdViewCotacaoFornecedores.RowCount <= 0 Then
                MsgBox("Carregue uma cotação com fornecedores para enviar o e-mail,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            FormChamaEmail = "COTACAO"
            frm_email.ShowDialog()
            FormChamaEmail = ""
            CarregaInformacoesGrdCotacoesPendentes()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the orders of quotation FormChamaEmailCotacaoCompra to their suppliers by e-mail.
    ''' </summary>
    Public Sub GeraEnviarEmailPedidoFinalizado()
        Try
            FormChamaEmail = "COTACAO PEDIDO FINALIZADO"
            frm_email.ShowDialog()
            FormChamaEmail = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows which suppliers filled in the quotation sent to them.
    ''' </summary>
    Private Sub VerificaPreenchimentoCotacao()
        Try
            If Not IsNumeric(txtNumeroCotacao.Text) Then
                MsgBox("Carregue a cotação a verificar,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            FormChamaEmail = "VERIFICAÇÃO DE PREENCIMENTO DE COTAÇÃO"
            frm_email.ShowDialog()
            FormChamaEmail = ""
            CarregaInformacoesGrdProdutosCotacao(False)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ImprimirCotacao()
        Try
            If IsNumeric(txtNumeroCotacao.Text) AndAlso grdViewProdutosCotacao.RowCount > 0 Then
                FormataImpressaoRelatorio(grdControlProdutosCotacao, "Cotação de Compras Nº " & txtNumeroCotacao.Text, "Data Impressão: " & Date.Now, True)
            ElseIf grdViewCotacoesPendentes.RowCount > 0 Then
                FormataImpressaoRelatorio(grdControlCotacoesPendentes, "Cotações Pendentes", "Data Impressão: " & Date.Now)
            Else
                MsgBox("Não existem cotações para imprimir.", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ImprimirAnaliseProdutos(ByVal cotacaoPendente As Boolean)
        Try
            Dim grid As DevExpress.XtraGrid.GridControl = IIf(cotacaoPendente, grdControlProdutosAnaliticosCotacao, grdControlProdutosAnaliticosPedidosPendentes)
            If IsNothing(grid.DataSource) Then Exit Sub
            FormataImpressaoRelatorio(grid, "Análise de Produtos", "Período: " & IIf(cotacaoPendente, dtpInicioAnaliticoCotacao.Text & " a " & dtpFinalAnaliticoCotacao.Text, dtpInicioAnaliticaPedidosPendentes.Text & " a " & dtpFinalAnaliticoPedidosPendentes.Text), True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads suppliers' prices from a file (one line per price: supplier code;product code;unit
    ''' price) into the quotation on screen.
    ''' </summary>
    Private Sub ImportarPlanilha()
        Try
            If Not IsNumeric(txtNumeroCotacao.Text) Then
                MsgBox("Carregue a cotação antes de importar,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim dialogo As New OpenFileDialog With {.Filter = "csv (*.csv;*.txt)|*.csv;*.txt"}
            If dialogo.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim importados As Integer = 0
            For Each texto As String In IO.File.ReadAllLines(dialogo.FileName)
                Dim campos() As String = texto.Split(New Char() {";"c, vbTab})
                If campos.Length < 3 OrElse Not IsNumeric(campos(0)) OrElse Not IsNumeric(campos(1)) OrElse Not IsNumeric(campos(2)) Then Continue For
                Dim qtd As Double = 0
                For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                    If ValorCelula(i, "Código") = CDbl(campos(1)) Then qtd = ValorCelula(i, "Qtd. Compra")
                Next
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                CotacaoCompra.numero_caixa = NumeroCaixa
                CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                CotacaoCompra.fornecedores.codigo_fornecedor = CDbl(campos(0))
                CotacaoCompra.fornecedores.codigo_produto = CDbl(campos(1))
                CotacaoCompra.fornecedores.unitario = CDbl(campos(2))
                CotacaoCompra.AlteraValorImportacaoArquivo(qtd * CDbl(campos(2)))
                importados += 1
            Next
            CarregaInformacoesGrdCotacaoFornecedor(False)
            CarregaInformacoesGrdProdutosCotacao(False)
            MsgBox(importados & " preço(s) importado(s).", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Botões das grades"

    Private Sub btnExcluirCotacao_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluirCotacaoPendente()
    End Sub

    Private Sub btnCarregaCotacao_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        CarregaInformacoesFormCotacao()
    End Sub

    Private Sub btnRetornarCotacao_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Try
            Dim numero As Double = NumeroCotacaoLinha(grdViewCotacoesFinalizada)
            If numero <= 0 Then Exit Sub
            If MsgBox("Deseja retornar a cotação Nº " & numero & " para pendente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numero
            CotacaoCompra.RetornarCotacaoFinalizada()
            CarregaInformacoesGrdCotacoesFinalizadas()
            CarregaInformacoesGrdCotacoesPendentes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnAutorizaTodos_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        AutorizaCotacao(NumeroCotacaoLinha(grdViewCotacoesFinalizada), "", False)
    End Sub

    Private Sub btnRetornaAutorizacaoTodos_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        AutorizaCotacao(NumeroCotacaoLinha(grdViewCotacoesFinalizada), "", True)
    End Sub

    Private Sub btnAutorizaPedido_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Dim dr As DataRow = LinhaFocada(grdViewPedidosPendentes)
        If IsNothing(dr) Then Exit Sub
        AutorizaCotacao(CDbl(dr("Nº da cotação")), dr("Código").ToString, False)
    End Sub

    Private Sub btnRetornaAutorizacaoPedido_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        Dim dr As DataRow = LinhaFocada(grdViewPedidosPendentes)
        If IsNothing(dr) Then Exit Sub
        AutorizaCotacao(CDbl(dr("Nº da cotação")), dr("Código").ToString, True)
    End Sub

    Private Sub btnRetornaAutorizacaoTodosAutorizados_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        AutorizaCotacao(NumeroCotacaoLinha(grdViewCotacoesAutorizadas), "", True)
    End Sub

    Private Sub btnRetornarCotacaoPedidoRealizado_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        RetornaPedidoRealizado(NumeroCotacaoLinha(grdViewCotacoesRealizados))
    End Sub

    Private Sub btnRetornaPedidoFinalizado_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        RetornaPedidoRealizado(NumeroCotacaoLinha(grdViewPedidosRealizados))
    End Sub

    Private Sub btnFichaKardexAnaliticoCotacao_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        AbreFichaKardex(True)
    End Sub

    Private Sub btnFichaKardexPedidosPendentes_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        AbreFichaKardex(False)
    End Sub

    Private Sub btnCarregaFavoritos_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        CarregaFavoritoCotacao()
    End Sub

    Private Sub btnExcluirProduto_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluirProdutoFavoritos()
    End Sub

    Private Sub btnExcluirFornecedor_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluirFornecedorFavoritos()
    End Sub

#End Region

#Region "Eventos dos controles"

    Private Sub tabControlCotacao_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlCotacao.SelectedPageChanged
        Try
            If e.Page Is aba_CotacoesPendentes Then
                CarregaInformacoesGrdCotacoesPendentes()
            ElseIf e.Page Is aba_SolicitacaoCompra Then
                CarregaInformacoesGrdSolicitacoesPendentes()
                CarregaInformacoesProdutosSolicitacaoPendente()
            ElseIf e.Page Is aba_favorito Then
                CarregaInformacoesGrdFavoritos()
            ElseIf e.Page Is aba_PedidosPendentes Then
                CarregaInformacoesGrdCotacoesFinalizadas()
            ElseIf e.Page Is aba_FinalizaPedido Then
                CarregaInformacoesGrdCotacoesAutorizadas()
            ElseIf e.Page Is aba_PedidosRealizados Then
                CarregaInformacoesGrdCotacoesRealizados()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmail.ItemClick
        GerarEnviarEmail()
    End Sub

    Private Sub btnFinalizarCotacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarCotacao.ItemClick
        FinalizaCotacao()
    End Sub

    Private Sub btnGerarPedidos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarPedidos.ItemClick
        GeraPedido()
    End Sub

    Private Sub btnImportarPlanilha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarPlanilha.ItemClick
        ImportarPlanilha()
    End Sub

    Private Sub btnImprimirCotacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirCotacao.ItemClick
        ImprimirCotacao()
    End Sub

    ''' <summary>
    ''' The pre-orders of the focused finished quotation, one block per supplier.
    ''' </summary>
    Private Sub btnImprimirPedidosPendentes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirPedidosPendentes.ItemClick
        Try
            Dim numero As Double = NumeroCotacaoLinha(grdViewCotacoesFinalizada)
            If numero <= 0 Then MsgBox("Selecione a cotação finalizada.", MsgBoxStyle.Critical, "Gw") : Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numero
            CotacaoCompra.imprimirPedidosPendentes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The orders of the focused quotation among those made, one block per supplier.
    ''' </summary>
    Private Sub btnImprimirPedidosFornecedor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirPedidosFornecedor.ItemClick
        Try
            Dim numero As Double = NumeroCotacaoLinha(grdViewCotacoesRealizados)
            If numero <= 0 Then MsgBox("Selecione a cotação com pedidos realizados.", MsgBoxStyle.Critical, "Gw") : Exit Sub
            CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
            CotacaoCompra.numero_cotacao = numero
            CotacaoCompra.ImprimirRelatorioFinalizacaoCotacao(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnAtualizaAnalizeProdutosCotacaoPendente_Click(sender As Object, e As EventArgs) Handles btnAtualizaAnalizeProdutosCotacaoPendente.Click
        CarregaInformacoesGrdProdutosCotacaoAnalitica(True)
    End Sub

    Private Sub btnAtualizaAnalizeProdutosCotacaoFinalizada_Click(sender As Object, e As EventArgs) Handles btnAtualizaAnalizeProdutosCotacaoFinalizada.Click
        CarregaInformacoesGrdProdutosCotacaoAnalitica(False)
    End Sub

    Private Sub btnImprimiAnalizeProdutosCotacaoPendentes_Click(sender As Object, e As EventArgs) Handles btnImprimiAnalizeProdutosCotacaoPendentes.Click
        ImprimirAnaliseProdutos(True)
    End Sub

    Private Sub btnImprimiAnalizeProdutosCotacaoFinalizada_Click(sender As Object, e As EventArgs) Handles btnImprimiAnalizeProdutosCotacaoFinalizada.Click
        ImprimirAnaliseProdutos(False)
    End Sub

    Private Sub dtpFinalAnaliticoCotacao_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinalAnaliticoCotacao.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaInformacoesGrdProdutosCotacaoAnalitica(True)
    End Sub

    Private Sub dtpFinalAnaliticoPedidosPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinalAnaliticoPedidosPendentes.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaInformacoesGrdProdutosCotacaoAnalitica(False)
    End Sub

    Private Sub btnGravarTituloFavorito_Click(sender As Object, e As EventArgs) Handles btnGravarTituloFavorito.Click
        GravarTituloFavorito()
    End Sub

    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloFavorito.KeyDown
        If e.KeyCode = Keys.Enter Then GravarTituloFavorito()
    End Sub

    Private Sub btnPesquisaCotacoesPedidosRealizados_Click(sender As Object, e As EventArgs) Handles btnPesquisaCotacoesPedidosRealizados.Click
        CarregaInformacoesGrdCotacoesRealizados()
        grdControlPedidosRealizados.DataSource = Nothing
        grdControlProdutosPedidosRealizados.DataSource = Nothing
    End Sub

    Private Sub grdControlCotacoesFinalizadas_Click(sender As Object, e As EventArgs) Handles grdControlCotacoesFinalizadas.Click
        CarregaInformacoesGrdPedidosPendentes()
    End Sub

    Private Sub grdControlCotacoesFinalizadas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCotacoesFinalizadas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInformacoesGrdPedidosPendentes()
    End Sub

    Private Sub grdControlPedidosPendentes_Click(sender As Object, e As EventArgs) Handles grdControlPedidosPendentes.Click
        CarregaInformacoesGrdProdutosPedidos()
    End Sub

    Private Sub grdControlPedidosPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidosPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInformacoesGrdProdutosPedidos()
    End Sub

    Private Sub grdControlProdutosPedidos_Click(sender As Object, e As EventArgs) Handles grdControlProdutosPedidos.Click
        CarregaInformacoesGraficoFornecedor(True)
    End Sub

    Private Sub grdControlProdutosPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutosPedidos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInformacoesGraficoFornecedor(True)
    End Sub

    Private Sub grdControlCotacoesAutorizadas_Click(sender As Object, e As EventArgs) Handles grdControlCotacoesAutorizadas.Click
        CarregaInformacoesGrdProdutosCotacoesAutorizadas()
    End Sub

    Private Sub grdControlCotacoesRealizados_Click(sender As Object, e As EventArgs) Handles grdControlCotacoesRealizados.Click
        CarregaInformacoesGrdPedidosRealizados()
        CarregaInformacoesGrdProdutosPedidosRealizados(False)
    End Sub

    Private Sub grdControlPedidosRealizados_Click(sender As Object, e As EventArgs) Handles grdControlPedidosRealizados.Click
        CarregaInformacoesGrdProdutosPedidosRealizados(True)
    End Sub

    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        CarregaInformacoesFavoritoSelecionado()
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        CarregaFavoritoCotacao()
    End Sub

    Private Sub grdControlFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaFavoritoCotacao()
        If e.KeyCode = Keys.Delete Then FavoritoExcluir()
    End Sub

    Private Sub grdControlFavoritos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInformacoesFavoritoSelecionado()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.DoubleClick
        VerificarItensChecadosSolicitacao()
        CarregaCotacaoDaSolicitacaoCompras()
    End Sub

    Private Sub grdViewCotacaoFornecedores_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles grdViewCotacaoFornecedores.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' The delivery forecast must be a date not before today.
    ''' </summary>
    Private Sub grdViewCotacaoFornecedores_ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs) Handles grdViewCotacaoFornecedores.ValidatingEditor
        Try
            If grdViewCotacaoFornecedores.FocusedColumn Is Nothing Then Exit Sub
            If grdViewCotacaoFornecedores.FocusedColumn.FieldName = "Previsão de Entrega" Then
                If Not IsDate(e.Value) Then
                    e.Valid = False
                    e.ErrorText = "Informe uma data válida."
                ElseIf CDate(e.Value).Date < Date.Now.Date Then
                    e.Valid = False
                    e.ErrorText = "A previsão de entrega não pode ser anterior a hoje."
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A supplier column's footer shows what the quotation would cost with that supplier: the sum
    ''' of the quantity to buy times its price.
    ''' </summary>
    Private Sub grdViewProdutosCotacao_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles grdViewProdutosCotacao.CustomSummaryCalculate
        Try
            Dim item As DevExpress.XtraGrid.GridSummaryItem = TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem)
            If item Is Nothing Then Exit Sub
            Select Case e.SummaryProcess
                Case DevExpress.Data.CustomSummaryProcess.Start
                    vTotalValue = 0
                Case DevExpress.Data.CustomSummaryProcess.Calculate
                    vTotalValue += ValorCelula(e.RowHandle, item.FieldName) * ValorCelula(e.RowHandle, "Qtd. Compra")
                Case DevExpress.Data.CustomSummaryProcess.Finalize
                    e.TotalValue = vTotalValue
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' In each product row the lowest supplier price is green and the winner's price bold.
    ''' </summary>
    Private Sub grdViewProdutosCotacao_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewProdutosCotacao.RowCellStyle
        Try
            If e.RowHandle < 0 OrElse Not IsNumeric(e.Column.Tag) OrElse CDbl(e.Column.Tag) <= 0 OrElse e.Column.FieldName.StartsWith("Obs.") Then Exit Sub
            Dim preco As Double = ValorCelula(e.RowHandle, e.Column.FieldName)
            If preco <= 0 Then Exit Sub
            Dim menor As Double = Double.MaxValue
            For Each coluna In ColunasFornecedores()
                Dim outro As Double = ValorCelula(e.RowHandle, coluna.FieldName)
                If outro > 0 AndAlso outro < menor Then menor = outro
            Next
            If preco = menor Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
            If Convert.ToString(grdViewProdutosCotacao.GetRowCellValue(e.RowHandle, "Vencedor")) = e.Column.FieldName Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdViewProdutosCotacao_ShownEditor(sender As Object, e As EventArgs) Handles grdViewProdutosCotacao.ShownEditor
        Try
            grdViewProdutosCotacao.ActiveEditor.Properties.Appearance.BackColor = Color.FromArgb(255, 255, 192)
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
