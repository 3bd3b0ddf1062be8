' Builds the column layout of the budget form's DevExpress grids and fills the products grid with
' the items of the budget currently shown. CriaEstruturaGrid sets up nine grids in a fixed
' sequence: products, payments, launched payments, agenda, deposits, licences, budgets, product
' search and billing. It creates every column through CriaColunaGridGeral and passes each view to
' the shared utilitarios helper. CarregaProdutoGridLancamento reads the budget number from
' lblNumeroOrcamento and binds the product lines from cls_orcamento to grdControlProducts. Both
' methods create the form fields utilitarios and orcamento on demand, set them to Nothing when
' done, and catch their own exceptions.
Imports System.Math
Imports System.Resources
Imports System.Linq

Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Grid"

    ''' <summary>
    ''' Creates the columns of every grid in one pass. Within each block, the order of the
    ''' CriaColunaGridGeral calls sets the column order. The products and deposit blocks depend on
    ''' that order, because their check editors are attached by index 0. All blocks share one Try,
    ''' so an exception in any block skips every later block and leaves those grids without columns,
    ''' fonts or best-fit widths.
    ''' </summary>
    Public Sub CriaEstruturaGrid()

        Try

            ' The grid section is assigned once, before any CarregaFonteGrid call, and is not
            ' changed again in this method. All nine CarregaFonteGrid calls below therefore run
            ' with ORCAMENTO_LANCAMENTO_PRODUTO, even for grids other than products.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.ORCAMENTO_LANCAMENTO_PRODUTO


            'Produtos
            'MODELO PADRÃO:
            '(Grid,gridControl, Exibebox, "Nome do campo", tipo formatação, horizontal(True-direita, falso-esquerda),
            '           senha, formatação, ReadOnly, Editavel, permitir Focar,se tem Somatoria, Descrição do Rodape,
            '         Se Edita o Rodape, Valor rodape se for true no somatoria, Exibe campo Groop 
            'MODELO COM CHECKBOX

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "gw_check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", False, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, False)

            ' The gw_check column above passes True as the third argument, which the model comment
            ' names as the checkbox option; this column and every later product column pass False
            ' there. codigo_produto is the only product column with SummaryItemType.Count; the
            ' others pass Sum.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)

            ' descricao, valor_unitario, qtd and und pass False in the ninth position, which the
            ' model above labels ReadOnly. Every other product column passes True there, so these
            ' four are the only product columns set up with ReadOnly False.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)

            ' Money columns pass "{0:c2}", the .NET currency format with two decimals in the
            ' current culture; for example, 1234.5 is shown as the culture's currency form of
            ' 1,234.50. qtd and und below pass an empty format string instead.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_unitario", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Unitário", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Quantidade", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False)

            ' subtotal, desconto, acrescimo, total_produto, valor_ipi and total_geral all pass
            ' True in the ReadOnly position, unlike the four input-style columns above.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubTotal", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False)

            ' total_produto later receives the two extra footer summaries. Its field name must
            ' stay exactly "total_produto" so that the Columns lookup after this block finds it.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "total_produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Ipi", DevExpress.Data.SummaryItemType.Sum, False)
            ' total_geral is the only product column that passes False in the tenth position,
            ' labelled Editavel in the model. The matching call in the product-search grid passes
            ' True there.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "total_geral", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total + Ipi", DevExpress.Data.SummaryItemType.Sum, False)

            ' Adds a Sum over the valor_ipi field to the footer of the total_produto column,
            ' formatted with "{0:c2}". A column footer can hold several summary items, and each
            ' one is computed over the field named in its own call rather than over the column it
            ' sits under. This lets the IPI total appear beside the product total.
            grdViewProdutos.Columns("total_produto").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "valor_ipi", "Total Ipi {0:c2}")
            ' Adds a second footer item under the same column, summing total_geral. Together with
            ' the item above, the IPI total and the IPI-inclusive total are shown together under
            ' total_produto.
            grdViewProdutos.Columns("total_produto").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "total_geral", "Total + Ipi {0:c2}")

            'Formata Check
            Dim rpCheck As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {
                .ValueChecked = "1",
                .ValueUnchecked = "0",
                .ValueGrayed = ""
            }
            ' Index 0 is gw_check only because that column was created first above; reordering the
            ' calls would attach the check editor to another column. The editor maps the strings
            ' "1" to checked, "0" to unchecked and "" to grayed, so gw_check values are read as
            ' those strings, not as Booleans. Unlike the deposit editor, this one gets no
            ' CheckedChanged handler.
            grdViewProdutos.Columns(0).ColumnEdit = rpCheck

            ' utilitarios is a form field and is created here only when it is Nothing. An instance
            ' left by other form code is reused for the first grids. The budgets and
            ' product-search blocks below replace it unconditionally.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            ' This call runs after the product columns exist, because it receives the finished
            ' view. The products view is the only one in this method that is not passed to
            ' BestFitColumns.
            utilitarios.CarregaFonteGrid(grdViewProdutos)

            'Pagamentos
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The payments grid gets only Descrição and Tipo, both with empty caption arguments.
            ' The launched-payments grid below has the same pair and adds Valor and id.
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            utilitarios.CarregaFonteGrid(grdViewPagamentos)
            ' BestFitColumns sizes columns to their current content. Run here, before any data is
            ' bound, it fits the widths to what the grid holds at this moment.
            grdViewPagamentos.BestFitColumns()
            'Pagamentos Lançados
            CriaColunaGridGeral(grdViewPagamentosLancados, grdControlPagamentosLancados, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPagamentosLancados, grdControlPagamentosLancados, False, "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Valor is the only column in this grid with True in the ReadOnly position and with
            ' the currency format.
            CriaColunaGridGeral(grdViewPagamentosLancados, grdControlPagamentosLancados, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' id passes False in the position labelled Editavel. The id column of the billing grid
            ' uses the same pattern.
            CriaColunaGridGeral(grdViewPagamentosLancados, grdControlPagamentosLancados, False, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            utilitarios.CarregaFonteGrid(grdViewPagamentosLancados)
            grdViewPagamentosLancados.BestFitColumns()

            'Agenda
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "previsao_entrega", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Dt.Entrega", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "nome_vendedor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Vendedor", DevExpress.Data.SummaryItemType.Sum, False)
            utilitarios.CarregaFonteGrid(grdViewAgenda)
            grdViewAgenda.BestFitColumns()

            'Deposito
            'MODELO COM CHECKBOX
            CriaColunaGridGeral(grdViewDeposito, grdControlDeposito, True, "gw_check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", False, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, False)

            ' id is the first data column after gw_check and uses SummaryItemType.Count, the same
            ' pattern as codigo_produto in the products grid.
            CriaColunaGridGeral(grdViewDeposito, grdControlDeposito, False, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(grdViewDeposito, grdControlDeposito, False, "Instituição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Formata Check
            Dim rpCheckDeposito As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {
                    .ValueChecked = "1",
                    .ValueUnchecked = "0",
                    .ValueGrayed = ""
                }

            ' Unlike the products check editor, this editor has a CheckedChanged handler, so
            ' rpDeposito_Checked runs whenever a deposit row's box is toggled in the grid editor.
            ' Each run of this method creates a new repository item, so the handler is attached to
            ' that new item, not added again to an older one.
            AddHandler rpCheckDeposito.CheckedChanged, AddressOf rpDeposito_Checked

            ' The same index-0 rule applies as in the products grid: gw_check must stay the first
            ' deposit column for this editor and its handler to reach it.
            grdViewDeposito.Columns(0).ColumnEdit = rpCheckDeposito

            utilitarios.CarregaFonteGrid(grdViewDeposito)
            grdViewDeposito.BestFitColumns()

            'Licença
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", True, False, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "pc", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Pc", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "descricao_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição Produto", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "mult_empresa", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Id Central", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLicenca, grdControlLicenca, False, "fantasia_mult", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia Central", DevExpress.Data.SummaryItemType.Sum, False)
            utilitarios.CarregaFonteGrid(grdViewLicenca)
            grdViewLicenca.BestFitColumns()

            'Orcamentos
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Count, False)
            ' fantasia here, and razao below, are the only calls in this method that pass True in
            ' the twelfth position, which the model labels as having a footer summary. Both still
            ' pass SummaryItemType.Sum.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "nome_vendedor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False)
            ' datahora is the only column in this method typed FormatType.DateTime, and it has an
            ' empty format string. previsao_entrega, here and in the agenda grid, is typed None.
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "datahora", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Operação", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "previsao_entrega", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Previsão", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "total_produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Ipi", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewOrcamentos, grdControlOrcamentos, False, "total_geral", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Geral", DevExpress.Data.SummaryItemType.Sum, False)
            ' A new cls_utilitarios replaces the current one unconditionally here, and again
            ' before the search grid. The instance used for the earlier grids is dropped at this
            ' point.
            utilitarios = New cls_utilitarios
            utilitarios.CarregaFonteGrid(grdViewOrcamentos)
            grdViewOrcamentos.BestFitColumns()

            'Produtos Procura
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "tipo_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tipo", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "descricao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "valor_unitario", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubTotal", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "total_produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "valor_ipi", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Ipi", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "total_geral", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Geral", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosProcura, grdControlProdutosProcura, False, "numero_serie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Série", DevExpress.Data.SummaryItemType.Sum, False)
            ' The product-search grid repeats the product-line columns, adds tipo_produto and
            ' numero_serie, and has no check column; codigo_produto comes first with True as the
            ' third argument. The helper is replaced again before its CarregaFonteGrid call.
            utilitarios = New cls_utilitarios
            utilitarios.CarregaFonteGrid(grdViewProdutosProcura)
            grdViewProdutosProcura.BestFitColumns()

            'Faturamento
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' As in the launched-payments grid, id passes False in the Editavel position and has
            ' an empty caption.
            CriaColunaGridGeral(grdViewFaturamento, grdControlFaturamento, False, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            utilitarios.CarregaFonteGrid(grdViewFaturamento)
            grdViewFaturamento.BestFitColumns()

            ' Releasing the helper here means that the next run of this method goes through the
            ' IsNothing check at the top and builds a new one.
            utilitarios = Nothing

        Catch ex As Exception
            ' Any exception from the blocks above lands here. It is recorded through
            ' GravaErroGeral with Err.Number, Err.Description and the exception itself, and the
            ' grids after the failing call stay without their setup.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the product lines of the budget whose number is shown in lblNumeroOrcamento to the
    ''' products grid. When the label text is not numeric, for example empty, nothing happens and
    ''' the grid keeps its current data source.
    ''' </summary>
    Public Sub CarregaProdutoGridLancamento()

        Try
            If IsNumeric(lblNumeroOrcamento.Text) Then

                ' orcamento is a form field. An existing instance is reused with whatever other
                ' properties it already holds, and only the two set below are overwritten.
                If IsNothing(orcamento) Then
                    orcamento = New cls_orcamento
                End If

                ' Idloja and the budget number are set before the load call. That call takes no
                ' arguments here, so these instance properties are what this method hands it.
                orcamento.IdLojaCadastro = Idloja
                ' The label text is assigned directly and relies on VB implicit conversion to the
                ' type of NumeroOrcamento. IsNumeric above has already rejected text such as "" or
                ' "abc", while "125" passes.
                orcamento.NumeroOrcamento = lblNumeroOrcamento.Text

                Try
                    ' The result becomes the DataSource, so the columns created by
                    ' CriaEstruturaGrid show it by field name. BestFitColumns then sizes the
                    ' product columns to the loaded rows, which the structure method does not do
                    ' for this grid.
                    grdControlProdutos.DataSource = orcamento.CarregaProdutoLancamento
                    grdViewProdutos.BestFitColumns()
                Catch ex As Exception
                    ' A load failure is handled here, not by the outer Catch. The field is cleared
                    ' and the message is shown in a critical box titled "Gw". Return then leaves
                    ' the method, so the grid keeps its previous data source and the error is not
                    ' passed to GravaErroGeral.
                    orcamento = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Return
                End Try

                ' The field is also cleared after a successful load. orcamento is therefore
                ' Nothing after every load attempt, and the next call builds a new cls_orcamento.
                orcamento = Nothing

            End If

        Catch ex As Exception
            ' Catches failures outside the load itself, such as creating the instance or assigning
            ' its properties, and records them through GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
#End Region

End Class
