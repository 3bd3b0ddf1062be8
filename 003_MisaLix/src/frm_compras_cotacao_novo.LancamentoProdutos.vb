' Lets the user add products or suppliers to a purchase quote and shows the quote's item grids.
' ConsultaProdutoFornecedor fills the description labels from the code the user typed.
' GravaProdutoFornecedor then saves the item through cls_compras_cotacao and rebuilds the product
' grid with CriaEstruturaGridProdutosCotacao. The quote number in lblNumeroCotacao is shared
' state: every loader reads it, and the save writes it back. The form-level fields cotacao,
' produtos, estoque and fornecedor are created per call and set to Nothing on both the success
' path and the error path.
Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CRIAÇÃO DE ESTRUTURA E CONSULTAS"
    Sub CriaEstruturaGridProdutosCotacao()
        Try
            Dim chkEditMarcar As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

            ' These seven fixed columns are built on every call, before any quote check, so even
            ' an empty grid gets its checkbox and product columns. The name-based lookups below
            ' need the columns to exist, so these calls come first.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, True, True, 0)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Ult. Preço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c4}", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ult. Preço", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd. Compra", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und Compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und Compra", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Obs.", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Obs.", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' The checkbox maps string cell values: "1" shows checked, "0" unchecked, and an empty
            ' string the grayed state.
            chkEditMarcar.ValueChecked = "1"
            chkEditMarcar.ValueUnchecked = "0"
            chkEditMarcar.ValueGrayed = ""

            grdViewProdutos.Columns("Check").ColumnEdit = chkEditMarcar
            grdViewProdutos.Columns("Check").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            ' All seven base columns are pinned left, so product identity, price, quantity and
            ' note stay visible while the grid scrolls horizontally.
            grdViewProdutos.Columns("Código").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            grdViewProdutos.Columns("Descrição").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            grdViewProdutos.Columns("Ult. Preço").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            grdViewProdutos.Columns("Qtd. Compra").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            grdViewProdutos.Columns("Und Compra").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            grdViewProdutos.Columns("Obs.").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            ' The comparison with 0 relies on VB converting the label text to a number. A blank or
            ' non-numeric label stops at IsNumeric, and "0" or a negative number stops at the
            ' second check, so quote data loads only for a positive quote number.
            If IsNumeric(lblNumeroCotacao.Text) = False Then Exit Sub
            If lblNumeroCotacao.Text <= 0 Then Exit Sub

            Try
                cotacao = New cls_compras_cotacao
                cotacao.IdLojaCadastro = idloja
                cotacao.NumeroCotacao = lblNumeroCotacao.Text
                ' The grid, its view and the subgrid view are handed to the quote object together
                ' with the store and quote number, so it can extend the grid structure for this
                ' quote.
                cotacao.CriaEstruturaColunaProdutosCotacao(grdViewProdutos, grdControlProdutos, grdViewSubGrid)
                cotacao = Nothing

            Catch ex As Exception
                cotacao = Nothing
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the per-supplier split grid for the supplier row focused in grdViewEmpresas. Nothing
    ''' loads if there is no positive quote number or no focused row.
    ''' </summary>
    Sub CarregaProdutoSeparacaoFornecedores()
        Try
            If IsNumeric(lblNumeroCotacao.Text) = True Then
                If lblNumeroCotacao.Text > 0 Then
                    Dim drFornecedorSelecionado As DataRow
                    drFornecedorSelecionado = grdViewEmpresas.GetFocusedDataRow()

                    If IsNothing(drFornecedorSelecionado) Then Exit Sub

                    Try
                        ' The old data source is removed before the quote object rebuilds the
                        ' split grid, so a failed rebuild leaves an empty grid instead of the
                        ' previous supplier's rows.
                        grdControlProdutosSeparacao.DataSource = Nothing
                        cotacao = New cls_compras_cotacao
                        cotacao.IdLojaCadastro = idloja
                        cotacao.NumeroCotacao = lblNumeroCotacao.Text
                        ' The focused supplier row's "id" column selects which split to load. Its
                        ' text form is assigned to IdLojaSeparacao.
                        cotacao.IdLojaSeparacao = drFornecedorSelecionado.Item("id").ToString
                        cotacao.CriaEstruturaColunaProdutosCotacaoSeparacao(grdViewProdutosSeparacao, grdControlProdutosSeparacao, grdViewSubGridSeparacao)
                        cotacao = Nothing
                    Catch ex As Exception
                        cotacao = Nothing
                        MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                    End Try
                End If
            End If

            ' Best-fit runs even when the guards skip loading, so it also sizes whatever the grid
            ' already shows.
            grdViewProdutosSeparacao.BestFitColumns()
            cotacao = Nothing
        Catch ex As Exception
            cotacao = Nothing
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' txtCodigoProduto holds a product code or a supplier code, depending on cboSetorLancamento.
    ''' Only the labels matching that mode are filled. A non-numeric code returns without touching
    ''' them.
    ''' </summary>
    Sub ConsultaProdutoFornecedor()
        Try
            If IsNumeric(txtCodigoProduto.Text) = False Then Exit Sub

            Select Case cboSetorLancamento.Text
                Case "PRODUTOS"
                    Try
                        produtos = New cls_produto_venda
                        estoque = New cls_historico_estoque

                        produtos.IdLojaCadastro = idloja
                        If produtos.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, "") = True Then
                            lblDescricaoProduto.Text = produtos.DescricaoProduto
                            lblUndCompra.Text = produtos.UnidadeCompra
                            lblFatorProduto.Text = produtos.FatorProduto

                            ' Stock is read for today's date in the stock sector typed in
                            ' txtSetorEstoque. If the lookup reports failure, the stock label is
                            ' blanked rather than left with a previous product's figure.
                            If estoque.ObterQtdProdutoNovo(txtCodigoProduto.Text, Date.Now.Date, txtSetorEstoque.Text, idloja) = True Then
                                lblEstoque.Text = estoque.Produto.QtdUndCompra
                            Else
                                lblEstoque.Text = ""
                            End If

                            ' The fractional-unit flag comes from the purchase unit. It is kept in
                            ' the form field produtoFracionado and reset to False when the product
                            ' is not found.
                            If ProdutoEFracionado(produtos.UnidadeCompra) = True Then
                                produtoFracionado = True
                            Else
                                produtoFracionado = False
                            End If
                        Else
                            ' When the product is not found, every label is cleared.
                            ' GravaProdutoFornecedor treats an empty description label as "nothing
                            ' selected".
                            produtoFracionado = False
                            lblDescricaoProduto.Text = ""
                            lblUndCompra.Text = ""
                            lblFatorProduto.Text = ""
                            lblEstoque.Text = ""
                        End If

                        estoque = Nothing
                        produtos = Nothing
                    Catch ex As Exception
                        estoque = Nothing
                        produtos = Nothing
                        MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                    End Try

                Case "FORNECEDORES"
                    Try
                        fornecedor = New cls_cadastro_fornecedor
                        fornecedor.IdLojaCadastro = idloja
                        fornecedor.CodigoFornecedor = txtCodigoProduto.Text

                        If fornecedor.CarregaVariaveisFornecedor(True) = True Then
                            lblDescricaoProduto.Text = fornecedor.Nome
                        Else
                            lblDescricaoProduto.Text = ""
                        End If

                        fornecedor = Nothing
                    Catch ex As Exception
                        fornecedor = Nothing
                        MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                    End Try

                ' Any text other than the two known modes is rejected with a message. The inner
                ' handlers show their own messages, so only errors outside them reach
                ' GravaErroGeral.
                Case Else
                    MsgBox("Setor não identificado!", vbCritical + vbOKOnly, "Gw")
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex, True)
        End Try
    End Sub

    Sub GravaProdutoFornecedor()
        Try
            ' The stock sector is required in both modes, so it is checked before the
            ' mode-specific validation.
            If txtSetorEstoque.Text = "" Then
                MsgBox("Necessário selecionar o setor do estoque!", vbCritical + vbOKOnly, "Gw")
                txtSetorEstoque.Select()
                Exit Sub
            End If

            If cboSetorLancamento.Text = "PRODUTOS" Then
                ' A non-empty description label is the proof that ConsultaProdutoFornecedor found
                ' this code. Typing a code without that lookup fails validation.
                If IsNumeric(txtCodigoProduto.Text) = False Or lblDescricaoProduto.Text = "" Then
                    MsgBox("Necessário selecionar o produto,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                    txtCodigoProduto.Select()
                    Exit Sub
                End If

                ' A blank or non-numeric quantity defaults to 1. Numeric values go on to the range
                ' check: "2.5" passes, while "0" or "-3" is rejected.
                If IsNumeric(txtQtdProduto.Text) = False Then
                    txtQtdProduto.Text = "1"
                End If

                If txtQtdProduto.Text <= 0 Then
                    MsgBox("Quantidade do produto inválida!", vbCritical + vbOKOnly, "Gw")
                    txtQtdProduto.Select()
                    Exit Sub
                End If
            Else
                If IsNumeric(txtCodigoProduto.Text) = False Or lblDescricaoProduto.Text = "" Then
                    MsgBox("Necessário selecionar o fornecedor,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                    txtCodigoProduto.Select()
                    Exit Sub
                End If
            End If

            Try
                cotacao = New cls_compras_cotacao
                cotacao.IdLojaCadastro = idloja
                cotacao.SetorEstoque = txtSetorEstoque.Text

                If cboSetorLancamento.Text = "PRODUTOS" Then
                    cotacao.SetorCadastro = SetorCadastroCotacao.PRODUTOS
                    cotacao.CodigoProduto = txtCodigoProduto.Text
                    cotacao.QtdProduto = txtQtdProduto.Text
                    ' When the label holds no number yet, as for a new quote, 0 is passed. After
                    ' the save, the label is reloaded from NumeroCotacao, so any number set during
                    ' the save becomes the quote number that later grid loads use.
                    cotacao.NumeroCotacao = IIf(IsNumeric(lblNumeroCotacao.Text) = True, lblNumeroCotacao.Text, 0)
                    cotacao.GravaProdutoFornecedor()
                    lblNumeroCotacao.Text = cotacao.NumeroCotacao
                Else
                    cotacao.SetorCadastro = SetorCadastroCotacao.FORNECEDORES
                    cotacao.CodigoFornecedor = txtCodigoProduto.Text
                    cotacao.NumeroCotacao = IIf(IsNumeric(lblNumeroCotacao.Text) = True, lblNumeroCotacao.Text, 0)
                    cotacao.GravaProdutoFornecedor()
                    lblNumeroCotacao.Text = cotacao.NumeroCotacao
                End If

                ' After a successful save, the product grid is rebuilt, the quote's supplier list
                ' is reloaded and the input fields are cleared, in that order. The grid rebuild
                ' reads the quote number just written to the label.
                cotacao = Nothing
                CriaEstruturaGridProdutosCotacao()
                CarregaFornecedoresCotacaoAberta()
                NovoLancamento()
            Catch ex As Exception
                cotacao = Nothing
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the entry layout between product mode, which shows factor, unit, quantity and
    ''' stock, and supplier mode, which shows only the name relabelled "Fantasia". Any other combo
    ''' text leaves the layout as it is.
    ''' </summary>
    Sub SelecionaSetorLancamento()
        Try
            Select Case cboSetorLancamento.Text
                Case "PRODUTOS"
                    lciDescricaoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDescricaoProduto.Text = "Descrição"

                    lciFatorProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciUndCompra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciQtd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciEstoque.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case "FORNECEDORES"
                    lciDescricaoProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDescricaoProduto.Text = "Fantasia"

                    lciFatorProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciUndCompra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciQtd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciEstoque.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

#End Region

#Region "FUNÇÕES GERAIS"
    ''' <summary>
    ''' Clears the code, labels and quantity, then returns focus to the code box so the next item
    ''' can be typed at once.
    ''' </summary>
    Sub NovoLancamento()
        Try
            txtCodigoProduto.Text = ""
            lblDescricaoProduto.Text = ""
            lblFatorProduto.Text = ""
            lblUndCompra.Text = ""
            lblEstoque.Text = ""
            txtQtdProduto.Text = ""

            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Each row's "Vencedor" cell holds a column name. If that row's value in the named column is
    ''' numeric and above zero, the column is colored. For example, a row whose Vencedor cell holds
    ''' a column X with value 12.5 in X turns X dark green. The color goes on the column's
    ''' AppearanceCell, which DevExpress applies to that column's cells in every row.
    ''' </summary>
    Sub AlteraCorGridProdutoCotacao()
        Try
            For i = 0 To grdViewProdutos.RowCount - 1
                If grdViewProdutos.GetRowCellValue(i, "Vencedor").ToString <> "" Then
                    If IsNumeric(grdViewProdutos.GetRowCellValue(i, grdViewProdutos.GetRowCellValue(i, "Vencedor").ToString)) = True Then
                        If CDbl(grdViewProdutos.GetRowCellValue(i, grdViewProdutos.GetRowCellValue(i, "Vencedor").ToString)) > 0 Then
                            grdViewProdutos.Columns(grdViewProdutos.GetRowCellValue(i, "Vencedor").ToString).AppearanceCell.BackColor = Color.DarkGreen
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
        End Try
    End Sub

    Sub CarregaResumoFornecedor()
    End Sub

#End Region

End Class
