' Resets the purchase quotation form to a fresh state and reloads its pending-quotations grid.
' Novo may ask for confirmation, then calls LimpaCampos (which calls carregaCombo and
' limpaCamposProduto), unbinds the grids and returns the tab controls to their main pages. It then
' loads the central stock sector for the current store and refreshes the pending list through
' CarregaInformacoesGrdCotacoesPendentes. Voltar closes the form, asking first when a quotation
' number or product description is filled in. Routine errors go to GravaErroGeral, while
' data-loading failures are shown to the user and stop the sequence.
Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The confirmation is skipped when vCotacaoFinalizada is True, so a caller can reset without
    ''' prompting; with False, answering No, which is the default button, leaves the form untouched.
    ''' </summary>
    Private Sub Novo(ByVal vCotacaoFinalizada As Boolean)
        Try
            If vCotacaoFinalizada = False Then
                If MsgBox("Deseja começar uma nova cotação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            End If

            vAnalise = False
            ' LimpaCampos empties txtCodigoSetorEstoque and txtDescricaoEstoque, so the
            ' central-stock values assigned further down must come after this call or they would
            ' be wiped.
            Call LimpaCampos()
            grdControlProdutosCotacaoPendente.DataSource = Nothing
            grdControlProdutosCotacao.DataSource = Nothing
            grdControlCotacaoFornecedores.DataSource = Nothing
            'o trecho abaixo é referente a solicitação
            grdControlSolicitacoesPendentes.DataSource = Nothing
            grdControlProdutosSolicitacaoPendente.DataSource = Nothing
            'o trecho abaixo é referente a pedidos
            grdControlPedidosPendentes.DataSource = Nothing
            grdControlProdutosPedidos.DataSource = Nothing
            grdControlFornecedoresCotacao.DataSource = Nothing
            'o trecho abaixo é referente a pedidos
            grdControlFornecedoresPedidosPendentes.DataSource = Nothing
            'REFERENTE A ABA ANALITICO
            grdControlProdutosAnaliticosCotacao.DataSource = Nothing
            grdControlProdutosAnaliticosPedidosPendentes.DataSource = Nothing
            'REFERENTE A GRAFICOS
            tabControlGraficoFornecedores.SelectedTabPage = aba_Grafico
            tabGraficoPedidosPendentes.SelectedTabPage = aba_GraficoPedidosPendentes
            tabControlCotacao.SelectedTabPage = aba_Cotacao

            ' The sector lookup has its own handler: on failure the message is shown and Novo
            ' exits, leaving the pending grid unloaded and the fields cleared below unchanged.
            Try
                'CARREGA ESTOQUE CENTRAL
                txtDescricaoEstoque.Text = "ESTOQUE CENTRAL"
                SetorEstoque.idLojaCadastro = mdllicenca.Idloja
                ' The sector is looked up by description within the store taken from
                ' mdllicenca.Idloja, and the code box is then filled from whatever the lookup left
                ' in codigoSetorEstoque.
                SetorEstoque.CarregaSetorEstoqueDescricao("ESTOQUE CENTRAL")
                txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            'CARREGA INFORMAÇÕES DO GRID DE COTAÇÕES PENDENTES E ASSOCIA A UM EVENTO DE CLIQUE
            Call CarregaInformacoesGrdCotacoesPendentes()
            'SELECIONA O CAMPO CODIGO PARA FACILITAR PARA O USUÁRIO
            txtCodigoProdutoFornecedor.Select()

            'Motivo de reabrir tela de coração novo
            FormChamaEmail = ""
            ' These values are emptied last, so if any earlier step exits they keep their previous
            ' contents.
            FormChamaEmailCotacaoCompra = 0
            FormChamaEmailIdLoja = ""
            FormChamaMotivoExclusao = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Voltar()
        Try
            ' Because And binds tighter than Or, the test is true when the quotation number is
            ' numeric or the product description is not empty; only then is closing confirmed,
            ' with No as the default answer.
            If IsNumeric(txtNumeroCotacao.Text) = True Or txtDescricaoProdutoFornecedor.Text <> "" Or IsNumeric(txtNumeroCotacao.Text) = True And txtDescricaoProdutoFornecedor.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Nothing) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub LimpaCampos()
        Try
            txtNumeroCotacao.Text = ""
            txtCodigoSetorEstoque.Text = ""
            txtDescricaoEstoque.Text = ""
            Call carregaCombo()
            ' Index 0 is "PRODUTOS", since carregaCombo has just refilled the list in that order.
            cboFornecedorProduto.SelectedIndex = 0

            txtDescricaoEstoque.Enabled = True
            txtTipoQtd.Enabled = True
            txtQuantidadeEstoqueAtual.Enabled = True
            txtQuantidade.Enabled = True

            Call limpaCamposProduto()

            ChartControlProdutoFornecedor.Titles.Clear()
            ChartControlProdutoFornecedor.Series.Clear()
            ChartControlProdutoFornecedor.DataSource = Nothing

            ' First day of the current month; e.g. with today in month 3, both analytic ranges run
            ' from day 1 of month 3 to today's date.
            Dim vDataInicial As Date = New Date(Date.Now.Year, Date.Now.Month, 1)

            dtpInicioAnaliticoCotacao.EditValue = vDataInicial
            dtpFinalAnaliticoCotacao.EditValue = Date.Now.Date
            dtpInicioAnaliticaPedidosPendentes.EditValue = vDataInicial
            dtpFinalAnaliticoPedidosPendentes.EditValue = Date.Now.Date

            txtTituloFavorito.Text = ""
            txtObservacaoSolicitacaoCotacao.Text = ""

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both lists are cleared before adding so repeated calls from LimpaCampos do not duplicate
    ''' items; cboOpcao then starts on "Nº DA COTAÇÃO".
    ''' </summary>
    Private Sub carregaCombo()
        Try

            cboFornecedorProduto.Properties.Items.Clear()
            cboFornecedorProduto.Properties.Items.Add("PRODUTOS")
            cboFornecedorProduto.Properties.Items.Add("FORNECEDORES")

            cboOpcao.Properties.Items.Clear()
            cboOpcao.Properties.Items.Add("Nº DA COTAÇÃO")
            cboOpcao.Properties.Items.Add("Nº DE PEDIDO")
            cboOpcao.Properties.Items.Add("DATA")
            cboOpcao.Properties.Items.Add("OPERADOR")
            cboOpcao.Properties.Items.Add("FORNECEDOR")
            cboOpcao.Properties.Items.Add("PRODUTO")
            cboOpcao.SelectedIndex = 0


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties only the product-entry text; the enabled states of these boxes are set beforehand by
    ''' LimpaCampos.
    ''' </summary>
    Private Sub limpaCamposProduto()
        Try

            txtCodigoProdutoFornecedor.Text = ""
            txtDescricaoProdutoFornecedor.Text = ""
            txtTipoQtd.Text = ""
            txtFator.Text = ""
            txtQuantidadeEstoqueAtual.Text = ""
            txtQuantidade.Text = ""
        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    'CARREGA INFORMAÇÕES DO GRID DE COTAÇÕES PENDENTES E ASSOCIA A UM EVENTO DE CLIQUE
    Private Sub CarregaInformacoesGrdCotacoesPendentes()
        Try

            'SETA ORIGEM DE DADOS PARA NULL(REMOVE TODAS AS INFORMAÇÕES)
            grdControlCotacoesPendentes.DataSource = Nothing
            ' The grid is unbound before loading, so if the load throws it stays empty rather than
            ' showing the previous list.
            Try
                ' The store id is assigned on CotacaoCompra before the list is requested, the same
                ' way SetorEstoque is prepared in Novo.
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                'CARREGA INFORMAÇÕES DO GRID DE COTAÇÕES PENDENTES
                grdControlCotacoesPendentes.DataSource = CotacaoCompra.CarregaListaCotacoesPendentes
                'EXECUTA AJUSTE AUTOMÁTICO DE COLUNAS NO GRID CONFORME TAMANHO DAS INFORMAÇÕES
                grdViewCotacoesPendentes.BestFitColumns()
            Catch ex As Exception
                ' Load failures are shown directly to the user instead of going through
                ' GravaErroGeral; the outer handler only sees errors raised outside this inner
                ' block.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
