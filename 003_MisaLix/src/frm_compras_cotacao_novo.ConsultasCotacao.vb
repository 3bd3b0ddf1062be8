Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The newer quotation screen's routines its code calls: lists (pending quotations, purchase
''' requests, favourites, suppliers, finished quotations), search options, lookups, removals,
''' finishing, e-mail, printouts and the sub-grids' events.
''' </summary>
Partial Public Class frm_compras_cotacao_novo

    Private Function NovaCotacao() As cls_compras_cotacao
        Dim c As New cls_compras_cotacao
        c.IdLojaCadastro = CDbl(Idloja)
        If IsNumeric(lblNumeroCotacao.Text) Then c.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
        Return c
    End Function

    Private Function LinhaFocada(ByVal view As GridView) As DataRow
        If view.RowCount <= 0 Then Return Nothing
        Return view.GetFocusedDataRow
    End Function

#Region "Estrutura e eventos"

    ''' <summary>
    ''' The winning suppliers of the quotation, with their totals, for the split between stores.
    ''' </summary>
    Private Sub CriaEstruturaGridFornecedoresSeparacao()
        Try
            CriaColunaGridGeral(grdViewFornecedoresSeparacao, grdControlFornecedoresSeparacao, True, "codigo_fornecedor", DevExpress.Utils.FormatType.Numeric)
            CriaColunaGridGeral(grdViewFornecedoresSeparacao, grdControlFornecedoresSeparacao, False, "fantasia")
            CriaColunaGridGeral(grdViewFornecedoresSeparacao, grdControlFornecedoresSeparacao, False, "total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True)
            grdViewFornecedoresSeparacao.Columns("codigo_fornecedor").Caption = "Código"
            grdViewFornecedoresSeparacao.Columns("fantasia").Caption = "Fornecedor"
            grdViewFornecedoresSeparacao.Columns("total").Caption = "Total"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Joins the sub-grids' events (they are views created in code, without WithEvents).
    ''' </summary>
    Private Sub AtivaEventoSubGrid()
        RemoveHandler grdViewSubGrid.CellValueChanged, AddressOf grdViewSubGrid_CellValueChanged
        AddHandler grdViewSubGrid.CellValueChanged, AddressOf grdViewSubGrid_CellValueChanged
        RemoveHandler grdViewSubGrid.ValidatingEditor, AddressOf grdViewSubGrid_ValidatingEditor
        AddHandler grdViewSubGrid.ValidatingEditor, AddressOf grdViewSubGrid_ValidatingEditor
        RemoveHandler grdViewSubGridSeparacao.ValidatingEditor, AddressOf grdViewSubGridSeparacao_ValidatingEditor
        AddHandler grdViewSubGridSeparacao.ValidatingEditor, AddressOf grdViewSubGridSeparacao_ValidatingEditor
        RemoveHandler grdViewSubGridPedidos.KeyDown, AddressOf grdViewSubGridPedidos_KeyDown
        AddHandler grdViewSubGridPedidos.KeyDown, AddressOf grdViewSubGridPedidos_KeyDown
    End Sub

    ''' <summary>
    ''' The search options of the finished quotations and the current month as their period.
    ''' </summary>
    Private Sub DadosPadroes()
        cboOpcaoProcura.Properties.Items.Clear()
        For Each opcao As String In New String() {"Por Período", "Nº Cotação", "Nº Pedido", "Nº Solicitação", "Por Operador", "Fantasia Fornecedor", "Produto"}
            cboOpcaoProcura.Properties.Items.Add(opcao)
        Next
        cboOpcaoProcura.Text = "Por Período"
        dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
        dtpFinal.EditValue = Date.Now.Date
        txtFavoritoQtdPadrao.Text = "1"
    End Sub

    ''' <summary>
    ''' Shows the period for "Por Período" and the criterion for the other options.
    ''' </summary>
    Private Sub OpcaoSelecionada()
        Dim periodo As Boolean = cboOpcaoProcura.Text = "Por Período"
        lciDataInicial.Visibility = IIf(periodo, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        lciDataFinal.Visibility = IIf(periodo, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        lciCriterio.Visibility = IIf(periodo, DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
        txtCriterio.Text = ""
    End Sub

    ''' <summary>
    ''' Loads what the quotation page chosen shows.
    ''' </summary>
    Private Sub TabSelecionadaCotacao(ByVal pagina As String)
        Try
            If pagina = tabCotacaoProdutos.Text Then
                CriaEstruturaGridProdutosCotacao()
            ElseIf pagina = tabCotacaoFornecedores.Text Then
                CarregaFornecedoresCotacaoAberta()
            ElseIf pagina = tabCotacaoSeparacaoEmpresas.Text Then
                Dim c As cls_compras_cotacao = NovaCotacao()
                grdControlFornecedoresSeparacao.DataSource = IIf(IsNumeric(lblNumeroCotacao.Text), c.CarregaFornecedoresCotacaoTotalValor(), Nothing)
                CarregaEmpresas()
                CarregaProdutoSeparacaoFornecedores()
                CarregaResumoSeparaPorEmpresa()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' A list to pick a product (product mode) or a supplier from, by code or name; the code chosen
    ''' goes to the entry field.
    ''' </summary>
    Private Sub AbreConsulaFornecedorProduto()
        Try
            Dim produtosLancamento As Boolean = cboSetorLancamento.Text = "PRODUTOS"
            Dim tabela As DataTable = IIf(produtosLancamento,
                ConsultaMysqlParametros("select codigo as 'Código',descricao as 'Descrição',und_compra as 'Und Compra' from gw_produto where excluido=0 and idloja=@p0 order by descricao", Idloja),
                ConsultaMysqlParametros("select codigo as 'Código',fantasia as 'Fantasia',razao as 'Razão Social' from gw_fornecedores where excluido=0 order by fantasia"))
            Dim escolhido As String = SelecionaRegistro(IIf(produtosLancamento, "Produtos", "Fornecedores"), tabela)
            If escolhido <> "" Then txtCodigoProduto.Text = escolhido
            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' A modal list of the rows given; Enter or a double click returns the first column of the row
    ''' chosen, Esc returns nothing.
    ''' </summary>
    Friend Shared Function SelecionaRegistro(ByVal titulo As String, ByVal tabela As DataTable) As String
        Dim escolhido As String = ""
        Using janela As New DevExpress.XtraEditors.XtraForm
            janela.Text = titulo
            janela.Size = New Size(700, 450)
            janela.StartPosition = FormStartPosition.CenterParent
            janela.KeyPreview = True
            Dim grade As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
            Dim vista As New GridView
            grade.MainView = vista
            grade.ViewCollection.Add(vista)
            vista.GridControl = grade
            vista.OptionsBehavior.Editable = False
            vista.OptionsView.ShowAutoFilterRow = True
            janela.Controls.Add(grade)
            grade.DataSource = tabela
            Dim escolher As Action = Sub()
                                         Dim dr As DataRow = vista.GetFocusedDataRow
                                         If dr IsNot Nothing Then escolhido = dr(0).ToString : janela.Close()
                                     End Sub
            AddHandler grade.DoubleClick, Sub() escolher()
            AddHandler janela.KeyDown, Sub(s, e)
                                           If e.KeyCode = Keys.Enter Then escolher()
                                           If e.KeyCode = Keys.Escape Then janela.Close()
                                       End Sub
            janela.ShowDialog()
        End Using
        Return escolhido
    End Function

#End Region

#Region "Listas"

    Private Sub CarregaCotacoesPendente()
        Try
            grdControlCotacaoPendente.DataSource = NovaCotacao().CarregaCotacoesPendente()
            grdViewCotacaoPendente.BestFitColumns()
            CarregaCotacaoPendenteProduto()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Finished purchase requests not yet quoted, one row per request.
    ''' </summary>
    Private Sub CarregaSolicitacoesPendentes()
        Try
            grdControlSolicitacoes.DataSource = ConsultaMysqlParametros("select excluido,numero_solicitacao,datahora,nome_operador,idloja,fantasia_empresa,setor_estoque,observacao from gw_compras_solicitacao where excluido=0 and finalizado=1 and cotato=0 group by numero_solicitacao order by numero_solicitacao")
            grdViewSolicitacoes.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaSolicitacoesProduto()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewSolicitacoes)
            If IsNothing(dr) Then
                grdControlSolicitacoesProduto.DataSource = Nothing
                Exit Sub
            End If
            grdControlSolicitacoesProduto.DataSource = ConsultaMysqlParametros("select codigo_produto,descricao_produto,qtd,und from gw_compras_solicitacao where excluido=0 and numero_solicitacao=@p0 order by descricao_produto", dr("numero_solicitacao"))
            grdViewSolicitacoesProduto.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaFavoritoTitulo()
        Try
            grdControlFavoritoTitulo.DataSource = NovaCotacao().CarregaFavoritoTitulos()
            grdViewFavoritoTitulo.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function FavoritoSelecionado() As cls_compras_cotacao
        Dim dr As DataRow = LinhaFocada(grdViewFavoritoTitulo)
        If IsNothing(dr) Then Return Nothing
        Dim c As cls_compras_cotacao = NovaCotacao()
        c.TituloFavorito = dr("titulo").ToString
        Return c
    End Function

    Private Sub CarregaFavoritoProduto()
        Try
            Dim c As cls_compras_cotacao = FavoritoSelecionado()
            grdControlFavoritoProduto.DataSource = IIf(IsNothing(c), Nothing, If(c Is Nothing, Nothing, c.CarregaFavoritoProdutos()))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaFavoritoFornecedor()
        Try
            Dim c As cls_compras_cotacao = FavoritoSelecionado()
            grdControlFavoritoFornecedor.DataSource = If(c Is Nothing, Nothing, c.CarregaFavoritoFornecedores())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The suppliers of the quotation open on screen, with their totals and terms.
    ''' </summary>
    Private Sub CarregaFornecedoresCotacaoAberta()
        Try
            If Not IsNumeric(lblNumeroCotacao.Text) Then
                grdControlFornecedoresCotacao.DataSource = Nothing
                Exit Sub
            End If
            grdControlFornecedoresCotacao.DataSource = NovaCotacao().CarregaFornecedoresCotacao()
            grdViewFornecedoresCotacao.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Finished quotations by the option chosen (period, numbers, operator, supplier, product),
    ''' with their orders, requests and products under each.
    ''' </summary>
    Private Sub ConsultaCotacoesFinalizadas()
        Try
            If cboOpcaoProcura.Text <> "Por Período" AndAlso Trim(txtCriterio.Text) = "" Then
                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCriterio.Focus()
                Exit Sub
            End If
            If cboOpcaoProcura.Text = "Por Período" AndAlso (Not IsDate(dtpInicial.EditValue) OrElse Not IsDate(dtpFinal.EditValue)) Then
                MsgBox("Período inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpInicial.Focus()
                Exit Sub
            End If
            Dim c As cls_compras_cotacao = NovaCotacao()
            c.OpcaoProcura = cboOpcaoProcura.Text
            c.Criterio = Trim(txtCriterio.Text)
            If IsDate(dtpInicial.EditValue) Then c.DataInicial = CDate(dtpInicial.EditValue)
            If IsDate(dtpFinal.EditValue) Then c.DataFinal = CDate(dtpFinal.EditValue)
            c.SomenteExcluidas = chkSomenteExcluidas.Checked
            grdControlResultado.DataSource = c.ConsultaCotacaoFinalizada()
            grdViewResultado.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function CotacaoResultado() As cls_compras_cotacao
        Dim dr As DataRow = LinhaFocada(grdViewResultado)
        If IsNothing(dr) Then
            MsgBox("Selecione a cotação,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Return Nothing
        End If
        Dim c As New cls_compras_cotacao
        c.IdLojaCadastro = CDbl(Idloja)
        c.NumeroCotacao = CDbl(dr("numero_cotacao"))
        Return c
    End Function

#End Region

#Region "Lançamento"

    ''' <summary>
    ''' Opens the focused pending quotation on the entry page.
    ''' </summary>
    Private Sub CarregaCotacaoPendenteLancamento()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewCotacaoPendente)
            If IsNothing(dr) Then Exit Sub
            lblNumeroCotacao.Text = dr("Nº Cotação").ToString
            txtSetorEstoque.Text = IIf(dr("Setor Estoque").ToString = "", "ESTOQUE CENTRAL", dr("Setor Estoque").ToString)
            CriaEstruturaGridProdutosCotacao()
            CarregaFornecedoresCotacaoAberta()
            tabGrupoOpcao.SelectedTabPage = tabCotacaoLancamento
            tabControlCotacao.SelectedTabPage = tabCotacaoProdutos
            NovoLancamento()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the focused purchase request's products into the quotation on screen (a new one when
    ''' none is open) and opens it.
    ''' </summary>
    Private Sub CarregaSolicitacaoCotacao()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewSolicitacoes)
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja incluir a solicitação Nº " & dr("numero_solicitacao").ToString & " na cotação ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim c As cls_compras_cotacao = NovaCotacao()
            If Not IsNumeric(lblNumeroCotacao.Text) Then c.NumeroCotacao = 0
            c.NumeroSolicitacao = CDbl(dr("numero_solicitacao"))
            c.GravaSolicitacaoCotacao()
            lblNumeroCotacao.Text = c.NumeroCotacao
            CarregaSolicitacoesPendentes()
            CarregaSolicitacoesProduto()
            CarregaCotacoesPendente()
            CriaEstruturaGridProdutosCotacao()
            CarregaFornecedoresCotacaoAberta()
            tabGrupoOpcao.SelectedTabPage = tabCotacaoLancamento
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused product (or the products ticked) from the quotation on screen.
    ''' </summary>
    Private Sub ExcluiProduto()
        Try
            If Not IsNumeric(lblNumeroCotacao.Text) Then Exit Sub
            Dim codigos As New List(Of Double)
            For i As Integer = 0 To grdViewProdutos.RowCount - 1
                If Convert.ToString(grdViewProdutos.GetRowCellValue(i, "Check")) = "1" Then codigos.Add(CDbl(grdViewProdutos.GetRowCellValue(i, "Código")))
            Next
            If codigos.Count = 0 Then
                Dim dr As DataRow = LinhaFocada(grdViewProdutos)
                If IsNothing(dr) Then Exit Sub
                codigos.Add(CDbl(dr("Código")))
            End If
            If MsgBox("Deseja excluir " & codigos.Count & " produto(s) da cotação ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim c As cls_compras_cotacao = NovaCotacao()
            For Each codigo As Double In codigos
                c.CodigoProduto = codigo
                c.ExcluiProdutoCotacao()
            Next
            CriaEstruturaGridProdutosCotacao()
            CarregaFornecedoresCotacaoAberta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused supplier from the quotation on screen.
    ''' </summary>
    Private Sub ExcluirFornecedorCotacao()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewFornecedoresCotacao)
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja excluir o fornecedor " & dr("fantasia").ToString & " da cotação ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim c As cls_compras_cotacao = NovaCotacao()
            c.CodigoFornecedor = CDbl(dr("codigo_fornecedor"))
            c.ExcluiFornecedorCotacao()
            CarregaFornecedoresCotacaoAberta()
            CriaEstruturaGridProdutosCotacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the quotation on screen, with the reason asked.
    ''' </summary>
    Private Sub ExcluirCotacao()
        Try
            If Not IsNumeric(lblNumeroCotacao.Text) Then Exit Sub
            If MsgBox("Deseja excluir a cotação Nº " & lblNumeroCotacao.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim motivo As String = Trim(InputBox("Informe o motivo da exclusão!", "Exclusão da Cotação"))
            If motivo = "" Then Exit Sub
            Dim c As cls_compras_cotacao = NovaCotacao()
            c.MotivoExclusao = Mid(RemoveAcentos(motivo), 1, 499)
            c.ExcluiCotacao()
            NovoForm()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused pending quotation.
    ''' </summary>
    Private Sub ExcluiCotacaoPendente()
        Try
            Dim dr As DataRow = LinhaFocada(grdViewCotacaoPendente)
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja excluir a cotação pendente Nº " & dr("Nº Cotação").ToString & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim c As New cls_compras_cotacao
            c.IdLojaCadastro = CDbl(Idloja)
            c.NumeroCotacao = CDbl(dr("Nº Cotação"))
            c.ExcluiCotacaoPendente()
            If lblNumeroCotacao.Text = dr("Nº Cotação").ToString Then NovoForm() Else CarregaCotacoesPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Finishes the quotation on screen into its orders, once every product has a winner with a
    ''' price, and offers to e-mail them to the suppliers.
    ''' </summary>
    Private Sub FinalizarCotacao()
        Try
            If Not VerificaPendenciaCotacao() Then Exit Sub
            If MsgBox("Deseja finalizar a cotação Nº " & lblNumeroCotacao.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim numero As String = lblNumeroCotacao.Text
            NovaCotacao().FinalizaCotacaoLancamento()
            If MsgBox("Cotação finalizada. Deseja enviar os pedidos aos fornecedores por e-mail ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                AbreEmailCotacao(CDbl(numero), True)
            End If
            NovoForm()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Favoritos"

    ''' <summary>
    ''' Saves the quotation on screen as a favourite under the title typed.
    ''' </summary>
    Private Sub GravarFavorito()
        Try
            If Trim(txtTituloFavorito.Text) = "" Then
                MsgBox("Informe o título do favorito,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtTituloFavorito.Focus()
                Exit Sub
            End If
            If Not IsNumeric(lblNumeroCotacao.Text) Then
                MsgBox("Nenhuma cotação em lançamento para gravar como favorito!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim c As cls_compras_cotacao = NovaCotacao()
            c.TituloFavorito = Trim(RemoveAcentos(txtTituloFavorito.Text))
            c.QtdPadraoFavorito = IIf(IsNumeric(txtFavoritoQtdPadrao.Text), txtFavoritoQtdPadrao.Text, 1)
            c.GravaFavorito()
            txtTituloFavorito.Text = ""
            CarregaFavoritoTitulo()
            MsgBox("Favorito gravado com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused favourite into the quotation on screen (a new one when none is open).
    ''' </summary>
    Private Sub CarregaFavoritoCotacao()
        Try
            Dim c As cls_compras_cotacao = FavoritoSelecionado()
            If c Is Nothing Then Exit Sub
            If Not IsNumeric(lblNumeroCotacao.Text) Then c.NumeroCotacao = 0
            c.SetorEstoque = IIf(txtSetorEstoque.Text = "", "ESTOQUE CENTRAL", txtSetorEstoque.Text)
            c.CarregaFavoritoCotacao()
            lblNumeroCotacao.Text = c.NumeroCotacao
            CriaEstruturaGridProdutosCotacao()
            CarregaFornecedoresCotacaoAberta()
            CarregaCotacoesPendente()
            tabGrupoOpcao.SelectedTabPage = tabCotacaoLancamento
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluiFavoritoTitulo()
        Try
            Dim c As cls_compras_cotacao = FavoritoSelecionado()
            If c Is Nothing Then Exit Sub
            If MsgBox("Deseja excluir o favorito " & c.TituloFavorito & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            c.ExcluiFavoritoTitulo()
            CarregaFavoritoTitulo()
            CarregaFavoritoProduto()
            CarregaFavoritoFornecedor()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluiFavoritoProduto()
        Try
            Dim c As cls_compras_cotacao = FavoritoSelecionado()
            Dim dr As DataRow = LinhaFocada(grdViewFavoritoProduto)
            If c Is Nothing OrElse IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja excluir o produto " & dr("descricao").ToString & " do favorito ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            c.CodigoProduto = CDbl(dr("codigo_produto"))
            c.ExcluiFavoritoProduto()
            CarregaFavoritoProduto()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluiFavoritoFornecedor()
        Try
            Dim c As cls_compras_cotacao = FavoritoSelecionado()
            Dim dr As DataRow = LinhaFocada(grdViewFavoritoFornecedor)
            If c Is Nothing OrElse IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja excluir o fornecedor " & dr("fantasia").ToString & " do favorito ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            c.CodigoFornecedor = CDbl(dr("codigo_fornecedor"))
            c.ExcluiFavoritoFornecedores()
            CarregaFavoritoFornecedor()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "E-mail e impressão"

    ''' <summary>
    ''' Opens the e-mail screen for the quotation (somentePedidos: the orders of a finished one).
    ''' </summary>
    Private Sub AbreEmailCotacao(ByVal numeroCotacao As Double, ByVal somentePedidos As Boolean)
        If IsNothing(form_email_cotacao) OrElse form_email_cotacao.IsDisposed Then form_email_cotacao = New frm_compras_cotacao_email
        form_email_cotacao.NumeroCotacao = numeroCotacao
        form_email_cotacao.SomentePedidos = somentePedidos
        form_email_cotacao.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends the quotation on screen to its suppliers (link to fill in their prices).
    ''' </summary>
    Private Sub EnviarCotacaoEmail()
        Try
            If Not IsNumeric(lblNumeroCotacao.Text) Then
                MsgBox("Nenhuma cotação em lançamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            AbreEmailCotacao(CDbl(lblNumeroCotacao.Text), False)
            CarregaCotacoesPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Reads from the quotation portal what the suppliers filled in and reloads the prices.
    ''' </summary>
    Private Sub VerificarPreenchimentoCotacao()
        Try
            Dim provedor As New cls_compras_cotacao_email
            provedor.IdLojaCadastro = Idloja
            If IsNumeric(lblNumeroCotacao.Text) Then provedor.NumeroCotacao = lblNumeroCotacao.Text
            provedor.VerificaPreenchimentoCotacao()
            CarregaCotacoesPendente()
            If IsNumeric(lblNumeroCotacao.Text) Then CriaEstruturaGridProdutosCotacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the focused finished quotation's orders to the suppliers again.
    ''' </summary>
    Private Sub ReenviaPedidoFornecedor()
        Dim c As cls_compras_cotacao = CotacaoResultado()
        If c Is Nothing Then Exit Sub
        AbreEmailCotacao(c.NumeroCotacao, True)
    End Sub

    ''' <summary>
    ''' Prints the quotation on screen with every supplier's price (somenteVencedores: only the
    ''' winners).
    ''' </summary>
    Private Sub ImprimirListagem(ByVal somenteVencedores As Boolean, ByVal lancamento As Boolean)
        Try
            If grdViewProdutos.RowCount <= 0 Then
                MsgBox("Nenhum produto na cotação para imprimir!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim titulo As String = IIf(somenteVencedores, "Cotação Nº " & lblNumeroCotacao.Text & " - Vencedores", "Cotação Nº " & lblNumeroCotacao.Text)
            If somenteVencedores Then
                Dim c As cls_compras_cotacao = NovaCotacao()
                grdControlResumoEmpresas.DataSource = c.CarregaCotacaoRelatorioAgrupadoPeloCodigoFornecedor(True)
                FormataImpressaoRelatorio(grdControlResumoEmpresas, titulo, "Operador: " & NomeUsuarioAbertura, True)
            Else
                FormataImpressaoRelatorio(grdControlProdutos, titulo, "Operador: " & NomeUsuarioAbertura, True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ImprimirResultadoPesquisa()
        If grdViewResultado.RowCount <= 0 Then Exit Sub
        FormataImpressaoRelatorio(grdControlResultado, "Cotações Finalizadas", "Pesquisa: " & cboOpcaoProcura.Text & " " & txtCriterio.Text, True)
    End Sub

    ''' <summary>
    ''' The focused finished quotation's products per supplier (somenteVencedores: only the
    ''' winners' lines).
    ''' </summary>
    Private Sub ImprimirListagemResultadoPesquisa(ByVal somenteVencedores As Boolean)
        Try
            Dim c As cls_compras_cotacao = CotacaoResultado()
            If c Is Nothing Then Exit Sub
            grdControlResumoEmpresas.DataSource = c.CarregaCotacaoRelatorioAgrupadoPeloCodigoProduto(somenteVencedores)
            FormataImpressaoRelatorio(grdControlResumoEmpresas, "Cotação Nº " & c.NumeroCotacao, IIf(somenteVencedores, "Vencedores", "Todos os fornecedores"), True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub imprimirPedidoRealizado()
        Try
            Dim c As cls_compras_cotacao = CotacaoResultado()
            If c Is Nothing Then Exit Sub
            c.ImprimePedidoRealizado()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The orders of every quotation listed in the search, one line per order.
    ''' </summary>
    Private Sub ImprimirPedidoSintetico()
        Try
            Dim numeros As New List(Of String)
            For i As Integer = 0 To grdViewResultado.RowCount - 1
                Dim numero As Object = grdViewResultado.GetRowCellValue(i, "numero_cotacao")
                If IsNumeric(numero) Then numeros.Add(numero.ToString)
            Next
            If numeros.Count = 0 Then
                MsgBox("Nenhuma cotação na pesquisa!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim c As New cls_compras_cotacao
            c.IdLojaCadastro = CDbl(Idloja)
            c.NumeroCotacaoSelecaoImpressao = String.Join("|", numeros)
            c.ImprimePedidoRealizadoSelecaoSintetico()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the focused finished quotation (its orders must not have been received).
    ''' </summary>
    Private Sub CancelarCotacao()
        Try
            Dim c As cls_compras_cotacao = CotacaoResultado()
            If c Is Nothing Then Exit Sub
            If MsgBox("Deseja cancelar a cotação Nº " & c.NumeroCotacao & " e seus pedidos ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim motivo As String = Trim(InputBox("Informe o motivo do cancelamento!", "Cancelamento da Cotação"))
            If motivo = "" Then Exit Sub
            c.MotivoExclusao = Mid(RemoveAcentos(motivo), 1, 499)
            c.CancelaCotacao()
            ConsultaCotacoesFinalizadas()
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ImprimirSolicitacaoVinculada()
        Try
            Dim c As cls_compras_cotacao = CotacaoResultado()
            If c Is Nothing Then Exit Sub
            c.ImprimirSolicitacaoVinculada()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

End Class
