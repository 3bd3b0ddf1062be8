' Defines the columns of the form's ten DevExpress grid views in a single pass. CriaEstruturaGrid
' goes through the grids one block at a time and calls CriaColunaGridGeral once per column. Each
' call gets the view, its grid control, a field name, a format type and pattern, a long run of
' flags, a group-footer mode, a text and a summary type. Once a view's columns exist, it calls
' that view's BestFitColumns. The two solicitation grids also set RowAutoHeight and
' ColumnAutoWidth before fitting. One Try covers everything, so the first exception skips all
' later steps and is passed to GravaErroGeral.
Imports System.Data.OleDb
Imports System.Math
Imports MySql.Data.MySqlClient
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Função Criar Colunas"

    ''' <summary>
    ''' Works through the grids in a fixed order, and each block ends with its own BestFitColumns. A
    ''' new column must go inside its grid's block, above that BestFitColumns line, or the width
    ''' pass runs before the column exists. Field names are plain strings, and this method never
    ''' compares them with any data source, so a misspelled name is not caught here. Each grid's
    ''' argument lists are written out in full rather than shared, so editing one grid never changes
    ''' another, even where the lists are identical.
    ''' </summary>
    Sub CriaEstruturaGrid()

        ' A single Try wraps all ten blocks. If an exception is thrown while the fourth grid is
        ' being built, control jumps straight to the Catch. The fourth grid is left with only the
        ' columns created so far, and grids five to ten get none of their columns from this
        ' method.
        Try

            'GRID ORCAMENTOS PENDENTES
            CriaColunaGridGeral(grdViewOrcamentoPendente, grdControlOrcamentoPendente, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' In every block, only the first call passes True as the third argument. In this block
            ' the first call, for numero_orcamento, also passes False, True and False as the
            ' sixteenth, nineteenth and twentieth arguments. The cliente_fantasia and
            ' data_orcamento calls pass True, False and True in those places. The same
            ' first-column pattern opens the pending-products, finalized, Orcamentos and
            ' OrcamentoResumo grids.
            CriaColunaGridGeral(grdViewOrcamentoPendente, grdControlOrcamentoPendente, False, "cliente_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cliente", DevExpress.Data.SummaryItemType.Sum, False)
            ' Apart from field and text, this call's arguments match cliente_fantasia's exactly:
            ' FormatType.None and an empty pattern. This method therefore supplies no date pattern
            ' for data_orcamento.
            CriaColunaGridGeral(grdViewOrcamentoPendente, grdControlOrcamentoPendente, False, "data_orcamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' BestFitColumns is the DevExpress GridView call that sizes each column to its
            ' contents. Because it comes after the last of the three calls, it measures the full
            ' set of three columns.
            grdViewOrcamentoPendente.BestFitColumns()

            'GRID PRODUTOS PENDENTES

            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' The pending-products grid opens with the same numero_orcamento call as the grid
            ' above and then adds eight columns, nine in all. numero_lancamento is the only other
            ' numeric column here, and it uses the general flag set rather than the first-column
            ' one.
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "numero_lancamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Lançamento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "cliente_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cliente", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "operacao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operação", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "sub_estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "setor_estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque Empresa", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "datahora", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False)
            ' data_operacao differs from the other columns in this grid only in its tenth
            ' argument, which is False instead of True. In the whole method, just two other
            ' columns pass False there: idloja_estoque_fantasia in the finalized grid and Id in
            ' the pending-solicitation products grid.
            CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "data_operacao", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Estoque", DevExpress.Data.SummaryItemType.Sum, False)
            ' Sizes all nine pending-product columns, including data_operacao, after they have
            ' been created.
            grdViewProdutosPendentes.BestFitColumns()

            'GRID LANCAMENTO
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False)
            ' The launch grid opens with codigo_produto in the call above. Its seventeenth
            ' argument is True, which appears in only one other call: the first column of
            ' grdViewResumo. Its sixteenth argument is False, and its nineteenth and twentieth are
            ' both True.
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            ' {0:c2} is the standard .NET currency pattern with two decimals. For example, 12.5 is
            ' shown as 12.50, using the current culture's currency symbol and separators.
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "preco_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)
            ' {0:n4} is the .NET number pattern with group separators and four decimals. For
            ' example, 1500.5 is shown as 1,500.5000, with separators following the current
            ' culture. All quantity columns in the product grids use this pattern.
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "qtd_compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Compra", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "und_compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Compra", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "qtd_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Venda", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "und_venda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Venda", DevExpress.Data.SummaryItemType.Sum, False)
            ' qtd_venda_total is requested by field name like every other column. This method does
            ' not calculate it from qtd_compra or qtd_venda.
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "qtd_venda_total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Total Venda", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "operacao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operação", DevExpress.Data.SummaryItemType.Sum, False)
            ' valor_transferencia passes True as the ninth argument. The only other call that does
            ' is the same field in grdViewResumo, and both use {0:c2}. Every call in the method
            ' passes SummaryItemType.Sum, so what sets these two columns apart is the ninth
            ' argument, not the summary type.
            CriaColunaGridGeral(grdViewProdutoLancamento, grdControlProdutoLancamento, False, "valor_transferencia", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fits the ten launch-grid columns, from codigo_produto to valor_transferencia.
            grdViewProdutoLancamento.BestFitColumns()

            'GRID LANCAMENTOS FINALIZADO
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' The finalized grid repeats the pending-products column list in the same order and
            ' with the same flags. The only difference is the last column: it ends with
            ' idloja_estoque_fantasia where that grid ends with data_operacao.
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "numero_lancamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Lançamento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "cliente_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cliente", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "operacao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operação", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "sub_estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "setor_estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque Empresa", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "datahora", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False)
            ' This is the only column whose text argument is exactly its field name. Like
            ' data_operacao, it passes False as the tenth argument.
            CriaColunaGridGeral(grdViewFinalizados, grdControlFinalizados, False, "idloja_estoque_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "idloja_estoque_fantasia", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fits the nine columns of the finalized grid.
            grdViewFinalizados.BestFitColumns()

            'GRID DETALHES PRODUTOS DO RESUMO
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, True)
            ' The call above gives codigo_produto True as the final argument. In this method only
            ' the Id column of grdViewProdutosSolicitacaoPendente shares that value; every other
            ' call ends with False. Its sixteenth and seventeenth arguments are False, and its
            ' nineteenth and twentieth are True.
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "preco_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)
            ' qtd_compra and qtd_venda in this grid both pass the text Qtd. The field name is the
            ' only thing that separates them in these calls.
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "qtd_compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "und_compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Compra", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "qtd_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "und_venda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Venda", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "qtd_venda_total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Qtd", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewDetalhes, grdControlDetalhes, False, "und_venda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Venda", DevExpress.Data.SummaryItemType.Sum, False)
            ' Runs after every column call in this grid, so widths are computed over the whole
            ' set.
            grdViewDetalhes.BestFitColumns()

            'GRID ORCAMENTOS GERADOS PARA TRANSFERENCIA
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' This block repeats the pending-quotes grid's three calls for numero_orcamento,
            ' cliente_fantasia and data_orcamento, with identical arguments apart from view and
            ' control. A change to that grid's columns must be repeated here by hand.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "cliente_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cliente", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "data_orcamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fits the three columns of grdViewOrcamentos.
            grdViewOrcamentos.BestFitColumns()

            'GRID ORCAMENTO RESUMO DE PRODUTOS DE FINALIZACAO (ORCAMENTO GERADO PARA TRANSFERENCIA)
            CriaColunaGridGeral(grdViewOrcamentoResumo, grdControlOrcamentoResumo, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' This is the third grid to receive the same trio of quote columns with the same
            ' flags. Any change to one of these three grids has to be made in all of them if they
            ' are to stay alike.
            CriaColunaGridGeral(grdViewOrcamentoResumo, grdControlOrcamentoResumo, False, "cliente_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cliente", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentoResumo, grdControlOrcamentoResumo, False, "data_orcamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Orçamento", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fits the three quote columns of grdViewOrcamentoResumo.
            grdViewOrcamentoResumo.BestFitColumns()

            'GRID RESUMO DE PRODUTOS DE FINALIZACAO (ORCAMENTO GERADO PARA TRANSFERENCIA)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Sum, False)
            ' The codigo_produto call above is the only one in the method that passes
            ' GroupFooterShowMode.VisibleAlways; all others pass VisibleIfExpanded. It is also the
            ' only first column whose sixteenth argument stays True. Its seventeenth argument is
            ' True, a value otherwise seen only on the launch grid's first column.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "preco_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "qtd_compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "und_compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Compra", DevExpress.Data.SummaryItemType.Sum, False)
            ' fator appears only in this grid and uses the four-decimal pattern. The grid has no
            ' plain qtd_venda or und_venda column, only qtd_venda_total and und_venda_total. This
            ' method computes none of these values.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "fator", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fator", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "qtd_venda_total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Qtd", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "und_venda_total", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Venda", DevExpress.Data.SummaryItemType.Sum, False)
            ' grupo and subgrupo appear in no other grid in the method. Both pass FormatType.None
            ' with an empty pattern.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Grupo", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubGrupo", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "sub_estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque", DevExpress.Data.SummaryItemType.Sum, False)
            ' This is the second and last column with True as the ninth argument, matching
            ' valor_transferencia in the launch grid.
            CriaColunaGridGeral(grdViewResumo, grdControlResumo, False, "valor_transferencia", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fits all twelve summary columns, from codigo_produto to valor_transferencia.
            grdViewResumo.BestFitColumns()

            'GRID SOLICITAÇÕES PENDENTS DE TRANSFERENCIA
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, True, "numero_solicitacao", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº de Solicitação", DevExpress.Data.SummaryItemType.Sum, False)
            ' Every column in this grid and in the grid after it passes False as the seventh
            ' argument; all other grids pass True there. The numero_solicitacao call above differs
            ' from this call only in its first-column flags: False at the sixteenth argument and
            ' True at the nineteenth.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "datahora", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "nome_operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False)
            ' This column and observacao pass True as the twelfth argument. So do
            ' descricao_produto and setor_estoque in the next grid. Those four are the only
            ' columns in the method with that value, and they sit in the two grids that later turn
            ' on RowAutoHeight.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "setor_estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Setor de Estoque", DevExpress.Data.SummaryItemType.Sum, False)
            ' observacao uses FormatType.None and an empty pattern. Apart from its field and text,
            ' its arguments match setor_estoque's exactly.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "observacao", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False)

            ' RowAutoHeight is a DevExpress view option that lets each row's height follow its
            ' cell contents instead of using one fixed height. It is set after all five columns
            ' have been created.
            grdViewSolicitacoesPendentes.OptionsView.RowAutoHeight = True
            ' ColumnAutoWidth makes the DevExpress view stretch or shrink its columns to fill the
            ' view's width. It is set before the fit below, so the fit runs with this mode already
            ' on.
            grdViewSolicitacoesPendentes.OptionsView.ColumnAutoWidth = True
            ' Measures the five solicitation columns after both view options are in place.
            grdViewSolicitacoesPendentes.BestFitColumns()

            'GRID PRODUTOS SOLICITACAO PENDENTE 
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "id", DevExpress.Data.SummaryItemType.Sum, True)
            ' The Id call above passes False as the tenth argument and True as the last. In this
            ' method only the Detalhes grid's codigo_produto shares that last value. Its text
            ' argument is the field name in lower case.
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "descricao_produto", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            ' qtd_venda here passes an empty pattern. The product grids above give their quantity
            ' columns {0:n4}, but this method gives this grid none.
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "qtd_venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd. Venda", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "und_venda", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Unid. Venda", DevExpress.Data.SummaryItemType.Sum, False)
            ' total_geral is numeric with an empty pattern, so, unlike valor_transferencia
            ' elsewhere, it gets no {0:c2} formatting and passes False as the ninth argument.
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "total_geral", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "setor_estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Setor de Estoque", DevExpress.Data.SummaryItemType.Sum, False)

            ' Turns on row auto-height for this grid, matching the pending-solicitations grid.
            ' This is where two columns pass True as the twelfth argument.
            grdViewProdutosSolicitacaoPendente.OptionsView.RowAutoHeight = True
            ' Sets the same fill-width mode as the pending-solicitations grid, before the fit that
            ' follows.
            grdViewProdutosSolicitacaoPendente.OptionsView.ColumnAutoWidth = True
            ' This is the last fit in the method. It covers all seven columns, including Id.
            grdViewProdutosSolicitacaoPendente.BestFitColumns()
        Catch ex As Exception
            ' Err is the Visual Basic runtime error object, which is filled from the caught
            ' exception, so Err.Number and Err.Description describe ex. The Catch does not
            ' rethrow, so the caller carries on whether or not every grid received its columns.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

#End Region

End Class
