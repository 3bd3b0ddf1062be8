' Drives the quote screen's summary views and its keyboard and grid events. Tab changes set which
' button groups show. The focused product row feeds a price-history chart, and the focused store
' row feeds two separation summary grids that can be printed. Each database step builds a fresh
' cotacao object from Idloja and the quote number in lblNumeroCotacao, then sets it back to
' Nothing on both success and error. Form showing, key presses and cell edits all route into
' shared helpers such as NovoFormLoad, GravaProdutoFornecedor and AlteraValoresInformadosNaGrid.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports GwCadastro
Imports GwUtil

Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Hides every tab-specific control first, then turns back on only those that belong to the
    ''' given tab caption, so a caption not listed below leaves everything hidden.
    ''' </summary>
    Public Sub OcultaBotoesOperacao(tabSelecionada As String)
        Try
            'botões gerais
            btnExcluirCotacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            'botões de tela
            grupoAnalise.Visible = False
            grupoEmail.Visible = False
            grupoFinaliza.Visible = False
            grupoImpressaoLancamento.Visible = False
            pagCotacoesFinalizadas.Visible = False
            btnEmailEnvio.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' Captions must match exactly, accents included; for example "Cotação" turns on both
            ' bar buttons and all four groups, while "Cotações Finalizadas" turns on only the
            ' finished-quotes page.
            Select Case tabSelecionada
                Case "Cotação Pendente"
                    grupoEmail.Visible = True
                Case "Solicitação Pendente"
                    grupoEmail.Visible = True
                Case "Favorito"
                    grupoEmail.Visible = True
                Case "Cotação"
                    btnEmailEnvio.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    btnExcluirCotacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    grupoAnalise.Visible = True
                    grupoEmail.Visible = True
                    grupoFinaliza.Visible = True
                    grupoImpressaoLancamento.Visible = True
                Case "Cotações Finalizadas"
                    pagCotacoesFinalizadas.Visible = True
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Draws the purchase-price history of the focused product; when analisarProduto is False,
    ''' drLinha stays Nothing, so the call only clears the chart and returns.
    ''' </summary>
    Public Sub AnaliseProdutoFornecedor(analisarProduto As Boolean)
        Dim drLinha As DataRow
        Try

            'inicia e formata o grafico de analise de compras
            chtControlAnaliseProduto.Titles.Clear()
            ' Clearing before the checks below means the chart is left empty whenever the grid has
            ' no rows or no focused row.
            chtControlAnaliseProduto.Series.Clear()
            chtControlAnaliseProduto.DataSource = Nothing

            ''verifica se possui linha na grid
            If grdViewProdutoAnalise.RowCount <= 0 Then
                Exit Sub
            End If

            'localiza o registro posicionado
            If analisarProduto = True Then
                drLinha = grdViewProdutoAnalise.GetFocusedDataRow
            End If

            'verifica se localizou a linha
            If IsNothing(drLinha) = True Then
                Exit Sub
            End If

            ' The product code from the focused row, together with the registering store, selects
            ' which purchases CarregaUltimasComprasProduto returns; a non-numeric code makes CDbl
            ' throw, which the handler below reports.
            cotacao = New cls_compras_cotacao
            cotacao.IdLojaCadastro = CDbl(Idloja)
            cotacao.CodigoProduto = CDbl(drLinha.Item("codigo_produto").ToString)

            'inicia e formata o grafico de analise de compras
            chtControlAnaliseProduto.Titles.Clear()
            chtControlAnaliseProduto.Series.Clear()
            chtControlAnaliseProduto.DataSource = Nothing

            ' Create a new series and add points to it.
            Dim Compras As New Series("Compras", ViewType.SplineArea)
            ' The series takes its X values from column data_base and its Y values from column
            ' vUnCom of the returned table, so those column names must exist in that result.
            Compras.ArgumentDataMember = "data_base"
            Compras.ValueDataMembers.AddRange(New String() {"vUnCom"})

            ' Add the series to the chart.
            chtControlAnaliseProduto.Series.Add(Compras)

            ' The series is added before the data source is set, so it binds to this table as soon
            ' as it is assigned.
            chtControlAnaliseProduto.DataSource = cotacao.CarregaUltimasComprasProduto()
            chtControlAnaliseProduto.Legend.Visible = False

            ' Only the single series added above exists at this point, so the loop switches on
            ' labels and crosshair for that series alone.
            For indice As Integer = 0 To chtControlAnaliseProduto.Series.Count - 1
                chtControlAnaliseProduto.Series(indice).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                chtControlAnaliseProduto.Series(indice).CrosshairEnabled = DevExpress.Utils.DefaultBoolean.True
            Next

            ' Crosshair is turned off at chart level even though each series enables it; hover
            ' details come from the tooltip settings below.
            chtControlAnaliseProduto.CrosshairEnabled = DevExpress.Utils.DefaultBoolean.False

            'tooltips
            chtControlAnaliseProduto.ToolTipEnabled = DevExpress.Utils.DefaultBoolean.True

            ' Create a ToolTipController and adjust its settings.
            Dim toolTipController1 As DevExpress.Utils.ToolTipController = chtControlAnaliseProduto.ToolTipController
            ' Reuses the chart's existing tooltip controller when one is set and only creates and
            ' attaches a new one when there is none.
            If toolTipController1 Is Nothing Then
                toolTipController1 = New DevExpress.Utils.ToolTipController()
                chtControlAnaliseProduto.ToolTipController = toolTipController1
            End If

            toolTipController1.ShowBeak = True

            ' Specify tooltips positions.
            Dim relativePos As New ToolTipRelativePosition()
            chtControlAnaliseProduto.ToolTipOptions.ToolTipPosition = relativePos
            relativePos.OffsetX = 2
            relativePos.OffsetY = 2

            ' Define tooltip patterns for different series.
            Compras.ToolTipPointPattern = "{S} {A} - {V}"

            Dim chartTitle1 As New ChartTitle()
            ' The chart title is the focused product's description, so it names the product whose
            ' purchases are plotted.
            chartTitle1.Text = drLinha.Item("descricao_produto").ToString

            chtControlAnaliseProduto.Titles.Add(chartTitle1)
            ' Released here and in the handler so no later operation reuses this product-filtered
            ' object.
            cotacao = Nothing
        Catch ex As Exception
            cotacao = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the product summary for the focused separation store; because of Or, it stops if
    ''' either the store grid or the summary grid is empty.
    ''' </summary>
    Public Sub ImprimirResumoProdutosSeparacao()
        Try
            ''verifica se possui linha na grid
            If grdViewEmpresas.RowCount <= 0 Or grdViewResumoEmpresas.RowCount <= 0 Then
                Exit Sub
            End If

            'localiza o registro posicionado
            Dim drLinha As DataRow = grdViewEmpresas.GetFocusedDataRow
            If IsNothing(drLinha) = True Then Exit Sub

            ' Title carries the store's trade name and the subtitle the quote number and operator;
            ' the remaining fixed arguments are read by FormataImpressaoRelatorio.
            FormataImpressaoRelatorio(grdControlResumoEmpresas, "Resumo: " & drLinha.Item("Fantasia").ToString, "Nº Cotação:" & lblNumeroCotacao.Text & " Operador: " & NomeUsuarioAbertura, False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the product summary print, but it checks and prints the supplier-totals grid
    ''' instead.
    ''' </summary>
    Public Sub ImprimirResumoFornecedores()
        Try
            ''verifica se possui linha na grid
            If grdViewEmpresas.RowCount <= 0 Or grdViewFornecedoresSeparacao.RowCount <= 0 Then
                Exit Sub
            End If

            'localiza o registro posicionado
            Dim drLinha As DataRow = grdViewEmpresas.GetFocusedDataRow
            If IsNothing(drLinha) = True Then Exit Sub

            FormataImpressaoRelatorio(grdControlFornecedoresSeparacao, "Resumo: " & drLinha.Item("Fantasia").ToString, "Nº Cotação:" & lblNumeroCotacao.Text & " Operador: " & NomeUsuarioAbertura, False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the store list held in LojasEmpresa and only then sizes the columns, since best-fit
    ''' measures the bound data.
    ''' </summary>
    Public Sub CarregaEmpresas()
        Try
            'carrega grid com empresas
            grdControlEmpresas.DataSource = LojasEmpresa
            grdViewEmpresas.BestFitColumns()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Loads both separation summaries for the focused store in the current quote.
    ''' </summary>
    Public Sub CarregaResumoSeparaPorEmpresa()
        Try

            ' Both grids are emptied first, so an early exit below never leaves figures from a
            ' previous store or quote on screen.
            grdControlResumoEmpresas.DataSource = Nothing
            grdControlFornecedoresSeparacao.DataSource = Nothing

            If grdViewEmpresas.RowCount <= 0 Then
                Exit Sub
            End If

            ' A quote that has not been numbered yet has nothing to summarise.
            If Not IsNumeric(lblNumeroCotacao.Text) Then
                Exit Sub
            End If

            'localiza o registro posicionado
            Dim drLinha As DataRow = grdViewEmpresas.GetFocusedDataRow
            If IsNothing(drLinha) = True Then Exit Sub

            cotacao = New cls_compras_cotacao
            cotacao.IdLojaCadastro = CDbl(Idloja)
            ' The focused store's id becomes the separation store, and the same cotacao instance
            ' serves both queries below.
            cotacao.IdLojaSeparacao = CDbl(drLinha.Item("id").ToString)
            cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)

            grdControlFornecedoresSeparacao.DataSource = cotacao.CarregaResumoFornecedoresCotacaoTotalValor
            grdViewFornecedoresSeparacao.BestFitColumns()

            grdControlResumoEmpresas.DataSource = cotacao.CarregaResumoProdutosEmpresasSeparacao
            grdViewResumoEmpresas.BestFitColumns()
            cotacao = Nothing

        Catch ex As Exception
            cotacao = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the order given by drLinhaPedido; the quote number comes from the focused row of
    ''' grdViewResultado, so the order's parent quote must be the focused row there.
    ''' </summary>
    Public Sub CancelarPedidoRealizado(ByVal drLinhaPedido As DataRow)
        Dim drLinha As DataRow

        Try

            'verifica se possui linha na grid
            If grdViewResultado.RowCount <= 0 Then
                Exit Sub
            End If

            'localiza o registro posicionado
            drLinha = grdViewResultado.GetFocusedDataRow
            'verifica se localizou a linha
            If IsNothing(drLinha) = True Then Exit Sub


            ' Cancellation proceeds only past three gates: a focused result row, a Yes answer (No
            ' is the default button), and an order that has not yet been settled.
            cotacao = New cls_compras_cotacao
            cotacao.IdLojaCadastro = CDbl(Idloja)
            cotacao.NumeroCotacao = CDbl(drLinha.Item("numero_cotacao").ToString)
            cotacao.NumeroPedido = CDbl(drLinhaPedido.Item("numero_pedido").ToString)

            'confirma exclusão do registro
            If MsgBox("Você confirma a exclusão deste pedido nº " & cotacao.NumeroPedido, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                ' Answering No leaves the order untouched and releases the object.
                cotacao = Nothing
                Exit Sub
            End If

            'verifica se o pedido já foi baixado
            If cotacao.VerificaPedidoBaixado() = True Then
                ' An order already settled is refused with a message and nothing is changed.
                cotacao = Nothing
                MsgBox("Este pedido já foi realizado a baixa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Runs only after the confirmation and settlement checks have both passed.
            cotacao.CancelaPedidoRealizado()
            cotacao = Nothing

            'atualiza dados de cotações finalizadas
            ConsultaCotacoesFinalizadas()
            ' Both the finished-quotes list and the pending list are reloaded after the
            ' cancellation.
            CarregaCotacoesPendente()

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            cotacao = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes visible: it prepares the sector, sub-grid events and
    ''' defaults, loads stores, then opens on the pending tab with a new entry and the cursor in the
    ''' product code.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            SelecionaSetorLancamento()
            AtivaEventoSubGrid()
            DadosPadroes()

            CarregaEmpresas()
            OpcaoSelecionada()
            ' Button visibility is set for the pending tab to match the tab page selected on the
            ' next line.
            OcultaBotoesOperacao("Cotação Pendente")

            tabGrupoOpcao.SelectedTabPage = tabCotacaoPendente
            NovoForm()

            txtCodigoProduto.Select()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the quote has no numeric number or the check throws, and True otherwise;
    ''' the call below ignores any result of its own, so True means only that the check ran without
    ''' an exception.
    ''' </summary>
    Public Function VerificaPendenciaCotacao() As Boolean
        Try
            If Not IsNumeric(lblNumeroCotacao.Text) Then
                Return False
            End If

            cotacao = New cls_compras_cotacao
            cotacao.IdLojaCadastro = CDbl(Idloja)
            cotacao.NumeroCotacao = CDbl(lblNumeroCotacao.Text)
            cotacao.VerificaPendenciaCotacao(False)

            cotacao = Nothing
            Return True
        Catch ex As Exception
            cotacao = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Hiding and showing the form again re-runs the full load sequence, resetting the screen each
    ''' time it appears.
    ''' </summary>
    Private Sub frm_compras_cotacao_novo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Key shortcuts are ignored while the form is disabled; F3 starts a new entry and Escape goes
    ''' back.
    ''' </summary>
    Private Sub frm_compras_cotacao_novo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' Every close request is cancelled and routed to VoltaTela, so the window's close button acts
    ''' the same as Escape.
    ''' </summary>
    Private Sub frm_compras_cotacao_novo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        VoltaTela()
    End Sub

    Private Sub txtSetorEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSetorEstoque.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreSetorEstoque()
        End If
    End Sub

    ''' <summary>
    ''' Any non-numeric code wipes the code and all product detail fields; the lookup then runs
    ''' either way, and any error from it is silently ignored.
    ''' </summary>
    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        Try
            If Not IsNumeric(txtCodigoProduto.Text) Then
                txtCodigoProduto.Text = ""
                lblDescricaoProduto.Text = ""
                lblFatorProduto.Text = ""
                lblUndCompra.Text = ""
                lblEstoque.Text = ""
                txtQtdProduto.Text = ""
            End If

            ConsultaProdutoFornecedor()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        ' Keys are filtered through SomenteNumeros, keeping the code field numeric.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' In the "PRODUTOS" sector Enter moves on to quantity entry; in any other sector it
            ' saves straight away without a quantity.
            If cboSetorLancamento.Text = "PRODUTOS" Then
                txtQtdProduto.Focus()
            Else
                GravaProdutoFornecedor()
            End If
        End If

        If e.KeyCode = Keys.F2 Then
            AbreConsulaFornecedorProduto()
        End If
    End Sub

    Private Sub txtQtdProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdProduto.KeyPress
        ' Fractional products accept decimal-style typing, all others whole digits only.
        If produtoFracionado Then
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdProduto.Text)
        Else
            e.KeyChar = SomenteNumeros(e)
        End If
    End Sub

    Private Sub txtQtdProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdProduto.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaProdutoFornecedor()
        End If
    End Sub

    Private Sub btnSalvaProdutoFornecedor_Click(sender As Object, e As EventArgs) Handles btnSalvaProdutoFornecedor.Click
        GravaProdutoFornecedor()
    End Sub

    Private Sub cboSetorLancamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSetorLancamento.SelectedIndexChanged
        SelecionaSetorLancamento()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it only runs where it is attached at runtime; Delete cancels the
    ''' order in the focused sub-grid row.
    ''' </summary>
    Private Sub grdViewSubGridPedidos_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            'grid cotação não analisada

            If e.KeyCode = Keys.Delete Then
                Dim drLinha As DataRow = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedDataRow
                If IsNothing(drLinha) Then
                    Exit Sub
                End If
                CancelarPedidoRealizado(drLinha)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Each edited cell is passed by field name and new value to AlteraValoresInformadosNaGrid,
    ''' then the product grid's totals are recomputed.
    ''' </summary>
    Private Sub grdViewFornecedoresCotacao_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdViewFornecedoresCotacao.CellValueChanged
        Try
            'localiza o registro selecionado
            Dim drLinha As DataRow = grdViewFornecedoresCotacao.GetFocusedDataRow

            'verifica se localizou a linha
            If IsNothing(drLinha) Then Exit Sub

            AlteraValoresInformadosNaGrid(drLinha, e.Column.FieldName, e.Value, False, Nothing)
            grdViewProdutos.UpdateSummary()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the supplier grid: apply the edited value, then refresh the product totals.
    ''' </summary>
    Private Sub grdViewProdutos_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdViewProdutos.CellValueChanged
        Try

            Dim drLinha As DataRow = grdViewProdutos.GetFocusedDataRow

            'verifica se localizou a linha
            If IsNothing(drLinha) Then Exit Sub

            AlteraValoresInformadosNaGrid(drLinha, e.Column.FieldName, e.Value, False, Nothing)
            grdViewProdutos.UpdateSummary()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the main grids, it passes True and the sender view, so the helper knows the edit came
    ''' from a sub-grid and which one.
    ''' </summary>
    Private Sub grdViewSubGrid_CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Try
            'grid cotação não analisada
            Dim dgSender As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            'localiza o registro selecionado
            Dim drLinha As DataRow = dgSender.GetFocusedDataRow

            'verifica se localizou a linha
            If IsNothing(drLinha) Then Exit Sub

            AlteraValoresInformadosNaGrid(drLinha, e.Column.FieldName, e.Value, True, dgSender)
            grdViewProdutos.UpdateSummary()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Rejects a fractional quantity for products whose purchase unit is not fractional; any
    ''' exception here is swallowed and the edit stays accepted.
    ''' </summary>
    Private Sub grdViewSubGridSeparacao_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        Try
            'verifica se possui linha na grid
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).RowCount <= 0 Then
                Exit Sub
            End If

            Dim dgSender As ColumnView = CType(sender, ColumnView)
            Dim dgColuna As GridColumn = dgSender.FocusedColumn
            Dim drLinhaSeparacao As DataRow = dgSender.GetFocusedDataRow
            Dim drLinhaCotacao As DataRow

            'localiza o registro posicionado
            If Me.grdViewProdutosSeparacao.RowCount > 0 Then
                drLinhaCotacao = grdViewProdutosSeparacao.GetFocusedDataRow
            End If

            'verifica se localizou a linha
            If IsNothing(drLinhaSeparacao) Then Exit Sub
            'produtos não fracionados
            If dgColuna.FieldName = "Qtd" Then

                ' Whether fractions are allowed depends only on the row's "Und Compra" value
                ' passed to ProdutoEFracionado.
                If Not ProdutoEFracionado(drLinhaSeparacao.Item("Und Compra").ToString) Then
                    If IsNumeric(e.Value) Then
                        Dim qtdeInteira As Integer
                        Dim tryInt As Boolean = Integer.TryParse(e.Value, qtdeInteira)
                        Dim valorpos() = Split(Replace(e.Value, ".", ","), ",")
                        ' Worked cases: "2" parses as an integer and is accepted; "2,5" fails the
                        ' integer parse, splits into "2" and "5", and 5 > 0 rejects it; "2,0"
                        ' gives 0 and is accepted.
                        If Not tryInt AndAlso valorpos(1) > 0 Then
                            e.Valid = False
                            dgSender.SetColumnError(dgColuna, "esse produto não aceita valor fracionado.")
                        End If

                    Else
                        ' A non-numeric quantity is rejected with a prompt to enter a value.
                        e.Valid = False
                        dgSender.SetColumnError(dgColuna, "Informe um valor.")
                    End If

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
