' Sets up the columns of every grid on the form in one method. Most grids get their columns
' through CriaColunaGridGeral, which takes a view, its control, a field name, a FormatType, a
' format string, a caption, a summary type, a GroupFooterShowMode and a long run of positional
' flags. The three detail views nested under grdControlResultado go through CriaColunasSubGrid on
' a cls_utilitarios instance held in the utilitarios field for just that stretch. One check-box
' editor instance is shared by the three 0/1 flag columns, and each editor is attached only after
' its column has been created. Every grid block ends with BestFitColumns. Any exception stops the
' remaining setup and is handed to GravaErroGeral, so the caller never sees it.
Partial Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The method takes no input and returns nothing. Its only effects are on the grid views named
    ''' below and on the utilitarios field, so every view and control it touches must already exist
    ''' when it is called. If a view is Nothing, the first member access on it throws, control jumps
    ''' to the Catch, and every grid after that point is left without the columns built here.
    ''' Calling the method a second time repeats every helper call on grids that already went
    ''' through this setup.
    ''' </summary>
    Sub CriaEstruturaGridGeral()
        ' One Try covers all the grids, so a failure part way through leaves the failing grid
        ' partly built and each later grid untouched. The order of the blocks below therefore
        ' decides which grids still get columns when an earlier one fails.
        Try

            ' One editor object serves three columns: bonificada, and the two excluido columns.
            ' Because all three assignments below share this same reference, any later change to
            ' its Value properties reaches every one of those columns at once.
            Dim rp As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()

            '----------------------------------------------------------------COLUNAS GRID COTAÇÃO---------------------------------------------

            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, True, "codigo_fornecedor", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' "{0:c2}" is a .NET composite format for currency with two decimals. A value of
            ' 1234.5 comes out in the current culture's currency form, with its own symbol and
            ' separators, as 1234.50. Total and diferenca share this format with valor_minimo.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' In this grid the argument right after the FormatType is True for valor_minimo,
            ' contato, email, telefone, forma_pagamento, dias_entrega, bonificada and
            ' observacao_fornecedor. It is False for codigo_fornecedor, fantasia, total, diferenca
            ' and previsao. Every other argument on this call matches the total column except the
            ' format string.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "valor_minimo", DevExpress.Utils.FormatType.Numeric, True, True, "{0:c2}", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Mínimo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "diferenca", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Diferença", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "contato", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Contato", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "email", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Email", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "telefone", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Telefone", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "forma_pagamento", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Forma de Pagamento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' dias_entrega passes FormatType.Numeric with an empty format string, so no display
            ' pattern is supplied here, unlike the currency columns above it.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "dias_entrega", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Dias de Entrega", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' From previsao through observacao_fornecedor, the sixteenth argument turns True and
            ' the nineteenth turns False. The earlier columns of this grid pass the reverse, and
            ' all other arguments keep the same pattern.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "previsao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Previsão de Entrega", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' bonificada passes FormatType.Custom with an empty format string. Its display comes
            ' from the check editor attached after this block rather than from a format pattern.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "bonificada", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Bonificada", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "observacao_fornecedor", DevExpress.Utils.FormatType.None, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' A cell holding 1 shows as checked and a cell holding 0 as unchecked. These integer
            ' values must match what the bound data stores, or the box will not reflect the row's
            ' state.
            rp.ValueChecked = 1
            rp.ValueUnchecked = 0
            ' An empty string shows the box in its grayed, indeterminate state. It is the only
            ' non-numeric value mapped here.
            rp.ValueGrayed = ""
            ' The lookup by "bonificada" depends on that column having been created by the call
            ' above. Moving this line before that call, or renaming the field string there, breaks
            ' the lookup.
            grdViewFornecedoresCotacao.Columns("bonificada").ColumnEdit = rp
            ' Runs after every column of this grid and its editor assignment, so the width fitting
            ' covers the finished column set.
            grdViewFornecedoresCotacao.BestFitColumns()

            'grdControlCotacaoPendente
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, True, "Nº Cotação", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            ' From here to the end of this block, the sixteenth argument is True and the
            ' nineteenth False, the same switch seen on the last three supplier columns.
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Qtd Envio, Qtd Preenchido and Qtd Pendente are Numeric with Sum and no format
            ' string. They differ from each other only in field name.
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, False, "Qtd Envio", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, False, "Qtd Preenchido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, False, "Qtd Pendente", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Setor Estoque is the only column in this block whose tenth argument is False.
            ' Everything else on the call matches the Operador column.
            CriaColunaGridGeral(grdViewCotacaoPendente, grdControlCotacaoPendente, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewCotacaoPendente.BestFitColumns()

            'grdControlCotacaoPendenteProdutos
            CriaColunaGridGeral(grdViewCotacaoPendenteProdutos, grdControlCotacaoPendenteProdutos, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewCotacaoPendenteProdutos, grdControlCotacaoPendenteProdutos, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewCotacaoPendenteProdutos, grdControlCotacaoPendenteProdutos, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' This grid binds und_compra, while the solicitation product grid below binds und for
            ' its unit column. The field strings are not interchangeable between the two grids.
            CriaColunaGridGeral(grdViewCotacaoPendenteProdutos, grdControlCotacaoPendenteProdutos, False, "und_compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            grdViewCotacaoPendenteProdutos.BestFitColumns()

            'grdControlSolicitacoes
            'aba pre-cadastro
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, True, "excluido", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' From numero_solicitacao onward, this grid uses the same sixteenth-True,
            ' nineteenth-False pattern as the later pending-quotation columns. The Check column
            ' above keeps the opposite values.
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "numero_solicitacao", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Solicitação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "datahora", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "idloja", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Id Loja", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "fantasia_empresa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "setor_estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoes, grdControlSolicitacoes, False, "observacao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' The same rp instance as bonificada is attached here, so this column shows 1, 0 and
            ' "" with the mapping set near the top.
            grdViewSolicitacoes.Columns("excluido").ColumnEdit = rp
            grdViewSolicitacoes.BestFitColumns()

            'grdControlSolicitacoesProduto
            'aba pre-cadastro
            CriaColunaGridGeral(grdViewSolicitacoesProduto, grdControlSolicitacoesProduto, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoesProduto, grdControlSolicitacoesProduto, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoesProduto, grdControlSolicitacoesProduto, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewSolicitacoesProduto, grdControlSolicitacoesProduto, False, "und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewSolicitacoesProduto.BestFitColumns()

            'grdControlFavoritoTitulo
            CriaColunaGridGeral(grdViewFavoritoTitulo, grdControlFavoritoTitulo, True, "titulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Título", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' datahora passes FormatType.Custom with an empty format string, so any date pattern
            ' for it is not supplied by this call. The same holds for datahora in the result grid
            ' and its solicitation detail view.
            CriaColunaGridGeral(grdViewFavoritoTitulo, grdControlFavoritoTitulo, False, "datahora", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoTitulo, grdControlFavoritoTitulo, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewFavoritoTitulo.BestFitColumns()

            'grdControlFavoritoProduto
            CriaColunaGridGeral(grdViewFavoritoProduto, grdControlFavoritoProduto, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoProduto, grdControlFavoritoProduto, False, "descricao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoProduto, grdControlFavoritoProduto, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoProduto, grdControlFavoritoProduto, False, "unidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoProduto, grdControlFavoritoProduto, False, "obs_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewFavoritoProduto.BestFitColumns()

            'grdControlFavoritoFornecedor
            CriaColunaGridGeral(grdViewFavoritoFornecedor, grdControlFavoritoFornecedor, True, "codigo_fornecedor", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoFornecedor, grdControlFavoritoFornecedor, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewFavoritoFornecedor, grdControlFavoritoFornecedor, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewFavoritoFornecedor.BestFitColumns()


            'grdControlResultado
            'aba resultado geral
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, True, "excluido", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, True, True, 0)
            ' numero_cotacao pairs a Count summary with True in the position after the format
            ' string. A count, not a sum, is requested for this column, so a group of three
            ' quotations would count three rows rather than add up their numbers.
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "numero_cotacao", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Cotação", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "datahora", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Subtotal, acrescimo, desconto and total each pair the "{0:c2}" currency format with
            ' Sum and True after the format string. For example, rows of 100.00 and 50.25 would
            ' sum to 150.25 under the same two-decimal currency format.
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubTotal", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' excluido_manual passes FormatType.None and receives no editor, unlike the excluido
            ' column. Its value is displayed as plain data, not as a check box.
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "excluido_manual", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Excluído", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "motivo_exclusao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Motivo Exclusão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' The third and last attachment of the shared rp. The lookup relies on the excluido
            ' column created at the top of this block.
            grdViewResultado.Columns("excluido").ColumnEdit = rp
            grdViewResultado.BestFitColumns()


            ' A fresh cls_utilitarios is stored in the form's utilitarios field for the
            ' detail-view calls and cleared afterwards. If any call in between throws, the
            ' clearing line is skipped and the field keeps this instance.
            utilitarios = New cls_utilitarios

            'aba resultado geral pedidos da cotação (grdControlResultado)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", True, "numero_pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Nº Pedido", DevExpress.Data.SummaryItemType.Count)
            ' The remaining order columns switch the seventeenth and twentieth arguments relative
            ' to the first column. Every other flag stays the same across this view.
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "fantasia_pedido", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Empresa", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "fantasia_fornecedor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Fornecedor", DevExpress.Data.SummaryItemType.Sum)

            ' The four money columns of the order view reuse "{0:c2}" with Sum and True after the
            ' format string, like the matching columns of the result grid they sit under.
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "SubTotal", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Acréscimo", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Desconto", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Total", DevExpress.Data.SummaryItemType.Sum)

            ' The baixa_ columns are plain text or unformatted, apart from baixa_valor below. Each
            ' passes Sum with False after the empty format string, as the other non-money columns
            ' do.
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "baixa_nfe", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Baixa", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "baixa_numero_controle", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Nº Ctrl", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "baixa_nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Operador Baixa", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "baixa_data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Data Baixa", DevExpress.Data.SummaryItemType.Sum)
            ' baixa_valor is the only baixa_ column with the "{0:c2}" currency format.
            utilitarios.CriaColunasSubGrid(grdViewSubGridPedidos, grdControlResultado, "Pedidos", False, "baixa_valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Valor Nfe", DevExpress.Data.SummaryItemType.Sum)

            ' The width fit for this view runs after all ten of its columns exist.
            grdViewSubGridPedidos.BestFitColumns()

            'aba resultado geral pedidos solicitacao da cotação (grdControlResultado)
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", True, "numero_solicitacao", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Nº Solicitação", DevExpress.Data.SummaryItemType.Count)
            ' codigo_produto is passed with FormatType.None in the solicitation and product detail
            ' views. The top-level product grids pass Numeric for the same field name.
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "codigo_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Código", DevExpress.Data.SummaryItemType.Sum)
            ' From descricao_produto onward, this view passes False as the seventh argument, while
            ' numero_solicitacao, codigo_produto and qtd pass True.
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "descricao_produto", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Descrição", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Qtd", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "und", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Und", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "nome_operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Operador", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "datahora", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Data", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridSolicitacoes, grdControlResultado, "Solicitação", False, "observacao", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Observação", DevExpress.Data.SummaryItemType.Sum)

            grdViewSubGridSolicitacoes.BestFitColumns()


            'aba resultado geral pedidos produtos da cotação (grdControlResultado)
            utilitarios.CriaColunasSubGrid(grdViewSubGridProdutosPesquisa, grdControlResultado, "Produtos", True, "numero_cotacao", DevExpress.Utils.FormatType.Numeric, False, True, "", True, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Nº Cotação", DevExpress.Data.SummaryItemType.Count)
            utilitarios.CriaColunasSubGrid(grdViewSubGridProdutosPesquisa, grdControlResultado, "Produtos", False, "codigo_produto", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Código", DevExpress.Data.SummaryItemType.Count)
            ' descricao_produto and und_compra pass False as the seventh argument here, while qtd
            ' passes True, the same split as in the solicitation view.
            utilitarios.CriaColunasSubGrid(grdViewSubGridProdutosPesquisa, grdControlResultado, "Produtos", False, "descricao_produto", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Descrição", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridProdutosPesquisa, grdControlResultado, "Produtos", False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Qtd", DevExpress.Data.SummaryItemType.Sum)
            utilitarios.CriaColunasSubGrid(grdViewSubGridProdutosPesquisa, grdControlResultado, "Produtos", False, "und_compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, "Und", DevExpress.Data.SummaryItemType.Sum)

            ' Last detail-view fit. After it, the helper instance is no longer needed.
            grdViewSubGridProdutosPesquisa.BestFitColumns()

            ' Clears the field so the cls_utilitarios instance is referenced only for the
            ' detail-view setup. This line is reached only when every detail-view call succeeded.
            utilitarios = Nothing


            'aba pesquisa geral produto
            '----------------------------------------------------------------------------------------------------------------------------
            CriaColunaGridGeral(grdViewProdutoAnalise, grdControlProdutoAnalise, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewProdutoAnalise, grdControlProdutoAnalise, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewProdutoAnalise.BestFitColumns()

            ' grdViewForncedoresAnalise is paired with grdControlFornecedoresAnalise. The view and
            ' control names are spelled differently, and both must be kept as written.
            CriaColunaGridGeral(grdViewForncedoresAnalise, grdControlFornecedoresAnalise, True, "codigo_fornecedor", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewForncedoresAnalise, grdControlFornecedoresAnalise, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewForncedoresAnalise.BestFitColumns()

            ' This is the only call that passes GroupFooterShowMode.VisibleAlways; every other
            ' column uses VisibleIfExpanded. It also pairs a Count summary with True both after
            ' the format string and in the antepenultimate position.
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "descricao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' "{0:c4}" formats currency with four decimals, so a unit price of 1.23456 displays
            ' rounded to 1.2346 with the current culture's symbol and separators. The money totals
            ' further down use two decimals.
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "unitario", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "und_compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Subtotal, acrescimo, desconto and total repeat the result grid's currency setup: two
            ' decimals, Sum, and True after the format string.
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubTotal", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResumoEmpresas, grdControlResumoEmpresas, False, "total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewResumoEmpresas.BestFitColumns()

            ' The company grid counts rows through the id column. Its name fields, Fantasia and
            ' Razao Social, are written with capitals and a space, unlike the lower-case field
            ' names in the other grids.
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Razao Social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewEmpresas.BestFitColumns()


        Catch ex As Exception
            ' Inside a VB.NET Catch, Err.Number and Err.Description describe the same exception as
            ' ex, and all three are passed on together with True. Nothing is rethrown, so the
            ' caller carries on as if setup had finished, with whatever grids were built before
            ' the failure.
            GravaErroGeral(Err.Number, Err.Description, ex, True)

        End Try

    End Sub

End Class
