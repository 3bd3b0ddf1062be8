' Builds the column layout, cell editors and view options for the form's grids in one
' top-to-bottom pass. Each grid goes through a run of CriaColunaGridGeral calls, then optional
' editor assignments, OptionsView settings and BestFitColumns. Button columns get a
' RepositoryItemButtonEdit whose ButtonClick runs a form handler. Columns for the
' "compras_autorizacao" permission of PerfildoOperadorLogado are created only when
' VerificaPermissaoUsuario grants it, and later lookups of them repeat that check. Some memo
' editors are shared by several grids, one grid's layout comes from CriaEstruturaProdutosCotacao,
' and any exception ends the pass in GravaErroGeral.
Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Grid sections run strictly in order, and each one looks up columns by the same caption text
    ''' it just passed to CriaColunaGridGeral. If a lookup such as Columns("Excluir") runs before
    ''' its column exists, or the text differs by one accent or space, the lookup finds nothing and
    ''' the next property access throws. Several button editors used here (btnRetornarCotacao,
    ''' btnAutorizaTodos, btnRetornaAutorizacaoTodos) are not declared in this method, so every call
    ''' adds another ButtonClick handler to those same objects; after a second call one click would
    ''' run the handler twice.
    ''' </summary>
    Private Sub CriaEstruturaGrid()

        ' One Try covers every grid, so the first failure stops everything after it. Grids
        ' configured above the failing line keep their columns, while every grid below it is left
        ' with no columns or options from this method, and the form shows no message of its own
        ' beyond what GravaErroGeral does.
        Try

            '-------- ESTRUTURA DA GRID DE COTACOES PENDENTES DE ENVIO---------''

            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, True, "Nº da Cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The Data column of the pending-quotation grid is created here with the same argument
            ' pattern used for Data columns in other grids; it gets no editor of its own, so it
            ' shows the cell value as bound.
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Operador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Excluir and Carregar are created as ordinary columns and only become buttons further
            ' down, when a RepositoryItemButtonEdit is assigned to each through Columns("Excluir")
            ' and Columns("Carregar"). The captions here are the keys for those lookups and must
            ' stay identical.
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Excluir", DevExpress.Utils.FormatType.None, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True,
True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Carregar", DevExpress.Utils.FormatType.None, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Envio Email, Total Envio, Preenchido and Pendente share one argument pattern and
            ' receive no editor, width or position change below, so they keep the creation order
            ' and the width BestFitColumns gives them.
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Envio Email", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Total Envio", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Preenchido", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesPendentes, grdControlCotacoesPendentes, False, "Pendente", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'add botao de exclusao
            Dim btnExcluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            ' The button's look is chosen by casting a plain number to ButtonPredefines rather
            ' than naming an enum member, so changing the number changes the icon shown in the
            ' cell. Each RepositoryItemButtonEdit starts with one default button, which is why
            ' Buttons(0) is always present to be configured.
            btnExcluir.Buttons(0).Kind = CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnExcluir.Buttons(0).ToolTip = "Exclui a cotação."
            ' HideTextEditor leaves only the button visible in the cell; the cell value is neither
            ' shown nor editable, so the click is the only interaction the column offers.
            btnExcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' btnExcluir is a new local instance on each call, so this handler is attached once to
            ' this editor only. The handler receives the click for the focused row and has to find
            ' the row itself from the view.
            AddHandler btnExcluir.ButtonClick, AddressOf btnExcluirCotacao_ButtonClick

            'add botao de carregamento
            Dim btnCarregar As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            ' Same construction as the delete button, with a different numeric kind and tooltip;
            ' the two editors are separate instances, so changing one never alters the other.
            btnCarregar.Buttons(0).Kind = CType(3, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnCarregar.Buttons(0).ToolTip = "Carrega a Cotação Pendente."
            btnCarregar.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' btnCarregaCotacao_ButtonClick runs when the button in any row of the Carregar column
            ' is clicked; the editor is shared by all rows of that column.
            AddHandler btnCarregar.ButtonClick, AddressOf btnCarregaCotacao_ButtonClick

            ' Assigning ColumnEdit swaps the column's default editor for the button; without this
            ' line the Excluir column would show its plain cell value and clicking would not call
            ' btnExcluirCotacao_ButtonClick.
            grdViewCotacoesPendentes.Columns("Excluir").ColumnEdit = btnExcluir
            ' Excluir was the fifth column created and Carregar the sixth; setting VisibleIndex 0
            ' and then 1 moves them to the first two positions, pushing Nº da Cotação, Data and
            ' the rest to the right in their creation order.
            grdViewCotacoesPendentes.Columns("Excluir").VisibleIndex = 0
            ' Fixed widths of 50 and 60 are set before BestFitColumns and ColumnAutoWidth take
            ' effect for this grid, so the final on-screen width also depends on those two
            ' settings below.
            grdViewCotacoesPendentes.Columns("Excluir").Width = 50

            grdViewCotacoesPendentes.Columns("Carregar").ColumnEdit = btnCarregar
            grdViewCotacoesPendentes.Columns("Carregar").VisibleIndex = 1
            grdViewCotacoesPendentes.Columns("Carregar").Width = 60

            ' RowAutoHeight lets a row grow taller to fit its content, and ColumnAutoWidth True
            ' stretches or shrinks the columns to fill the view's width, so this grid never
            ' scrolls horizontally.
            grdViewCotacoesPendentes.OptionsView.RowAutoHeight = True
            grdViewCotacoesPendentes.OptionsView.ColumnAutoWidth = True
            ' BestFitColumns sizes columns from their current content; called here, while the grid
            ' has no data from this method, it sizes mainly from captions.
            grdViewCotacoesPendentes.BestFitColumns()

            '-------- ESTRUTURA DA GRID DE PRODUTOS DA COTACAO PENDENTE---------''
            CriaColunaGridGeral(grdViewProdutosCotacaoPendente, grdControlProdutosCotacaoPendente, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' Código and Descrição of the pending-quotation product grid follow the hidden-looking
            ' Id column; Descrição differs from its neighbours only in the seventh argument, and
            ' gets a memo editor just below.
            CriaColunaGridGeral(grdViewProdutosCotacaoPendente, grdControlProdutosCotacaoPendente, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewProdutosCotacaoPendente, grdControlProdutosCotacaoPendente, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
            True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2

            'DETALHAMENTO NA TABELA
            Dim memoDescriocao As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            ' memoDescriocao is a single RepositoryItemMemoEdit that is later also assigned to the
            ' Descrição columns of grdViewProdutosPedidos,
            ' grdViewProdutosAnaliticosPedidosPendentes and grdViewProdutosCotacoesAutorizadas.
            ' Any property set on it changes all four columns at once. The memo editor wraps long
            ' descriptions, and with RowAutoHeight the row grows to show every line.
            grdViewProdutosCotacaoPendente.Columns("Descrição").ColumnEdit = memoDescriocao

            ' "{0:n3}" shows three decimals with the current culture's group and decimal
            ' separators: 2.5 displays as 2.500 and 1234.5 as 1,234.500 under a culture that uses
            ' a comma for thousands. Qtd. also passes True right after the format string, the same
            ' value the quantity and money columns in other grids pass there.
            CriaColunaGridGeral(grdViewProdutosCotacaoPendente, grdControlProdutosCotacaoPendente, False, "Qtd.", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True,
True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            ' Und. and Setor de Estoque use the plain text pattern; Setor de Estoque passes True
            ' in the twelfth argument, matching Operador and Setor de Estoque in the
            ' pending-quotation grid above.
            CriaColunaGridGeral(grdViewProdutosCotacaoPendente, grdControlProdutosCotacaoPendente, False, "Und.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True,
True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosCotacaoPendente, grdControlProdutosCotacaoPendente, False, "Setor de Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' RowAutoHeight is what lets the memo editor on Descrição show wrapped text; with it
            ' off, rows keep a single-line height and the extra lines are cut off.
            grdViewProdutosCotacaoPendente.OptionsView.RowAutoHeight = True
            grdViewProdutosCotacaoPendente.OptionsView.ColumnAutoWidth = True
            ' The product grid is fitted after the memo editor is assigned, so BestFitColumns
            ' measures with the editors the columns will actually use.
            grdViewProdutosCotacaoPendente.BestFitColumns()

            '-------- ESTRUTURA DA GRID DE SOLICIAÇõES PENDENTES---------''

            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1


            ' The check box editor for the solicitation grid's Check column is configured before
            ' it is assigned, and the column it is assigned to was created just above with the
            ' same "Check" caption.
            Dim chk As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

            ' Ticking a box stores the string "1" in the cell and unticking stores "0", so any
            ' code reading the Check column has to compare against those strings rather than
            ' Boolean True or False.
            chk.ValueChecked = "1"
            chk.ValueUnchecked = "0"
            chk.ValueGrayed = ""


            ' The check editor is attached immediately after its column is created and before the
            ' remaining columns, so Check stays first in this grid without needing a VisibleIndex
            ' change.
            grdViewSolicitacoesPendentes.Columns("Check").ColumnEdit = chk
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Nº de Solicitação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' The solicitation grid's Data column is created like the other Data columns, then
            ' given its own memo editor just below so long date text can wrap.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3

            'muda configuracao da coluna data
            Dim memoData As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            ' memoData is used only by this column; unlike memoDescriocao, changing it affects no
            ' other grid.
            grdViewSolicitacoesPendentes.Columns("Data").ColumnEdit = memoData

            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True,
True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            ' Idloja is created with False in the tenth argument, the same value the Id columns of
            ' other grids pass there, while the visible text columns around it pass True.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Idloja", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Loja", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Setor de Estoque is created here and receives memoSetorEstoque below; the same
            ' caption is reused in the product grid of the solicitation, which shares that editor.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Setor de Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7


            ' memoSetorEstoque is one instance that is also assigned to Setor de Estoque in
            ' grdViewProdutosSolicitacaoPendente, so both columns change together if its settings
            ' change.
            Dim memoSetorEstoque As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewSolicitacoesPendentes.Columns("Setor de Estoque").ColumnEdit = memoSetorEstoque


            ' ShowGroupPanel False hides the area for dragging columns to group by, and
            ' ShowAutoFilterRow adds a row at the top where typing in a column filters the rows by
            ' that text.
            grdViewSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
            ' RowAutoHeight is needed here because Data and Setor de Estoque both use memo editors
            ' that can wrap onto several lines.
            grdViewSolicitacoesPendentes.OptionsView.RowAutoHeight = True
            grdViewSolicitacoesPendentes.OptionsView.ColumnAutoWidth = True
            grdViewSolicitacoesPendentes.OptionsView.ShowAutoFilterRow = True

            ' Fitting runs after all columns and their editors exist, so every column created
            ' above is included in the sizing.
            grdViewSolicitacoesPendentes.BestFitColumns()


            '-------- ESTRUTURA DA GRID DE PRODUTOS DA SOLICITACAO PENDENTE---------''

            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' Código through Setor de Estoque of the solicitation's product grid follow the Id
            ' column in the same order; their captions differ from the pending-quotation product
            ' grid (Unid. here, Und. there), so code that reads columns by name must use each
            ' grid's own text.
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' "Qtd. Est. Ant." and "Qtd. Solicitada" pair a Custom format type with "{0:n3}", so
            ' 12 shows as 12.000; the quantity columns of other grids pair the same format string
            ' with Numeric.
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Qtd. Est. Ant.", DevExpress.Utils.FormatType.Custom, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Custom, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Unid.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5


            ' Reuses memoSetorEstoque from the solicitation grid instead of creating a new editor,
            ' so both Setor de Estoque columns share one configuration.
            grdViewProdutosSolicitacaoPendente.Columns("Setor de Estoque").ColumnEdit = memoSetorEstoque

            ' Same option set as the solicitation grid: no group panel, auto row height for the
            ' wrapped sector text, columns filling the width, and a filter row at the top.
            grdViewProdutosSolicitacaoPendente.OptionsView.ShowGroupPanel = False
            grdViewProdutosSolicitacaoPendente.OptionsView.RowAutoHeight = True
            grdViewProdutosSolicitacaoPendente.OptionsView.ColumnAutoWidth = True
            grdViewProdutosSolicitacaoPendente.OptionsView.ShowAutoFilterRow = True

            ' After this fit the method hands the quotation product grid to
            ' CriaEstruturaProdutosCotacao; if that call throws, the supplier, order, favourites
            ' and authorized grids below are all left unconfigured.
            grdViewProdutosSolicitacaoPendente.BestFitColumns()

            'estrutura da grid da cotacao de compras
            'aqui a estrutura esta em outro procedimento, pois varia conforme a cotacao.

            CriaEstruturaProdutosCotacao()

            '-------- ESTRUTURA DA GRID DE FORNECEDORES DE UM PRODUTO NA COTACAO---------''

            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The supplier grid for a product in the quotation is built only after
            ' CriaEstruturaProdutosCotacao returns, starting with Id and Código before the name
            ' columns.
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
             True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            ' Fantasia is created first and then given rchFantasia, the memo editor that the
            ' supplier-price grids for the quotation and for pending orders reuse for their own
            ' Fantasia columns.
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
            True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2

            'aumenta detalhes
            Dim rchFantasia As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            ' rchFantasia is shared with grdViewFornecedoresCotacao and
            ' grdViewFornecedoresPedidosPendentes; one instance drives all three Fantasia columns.
            grdViewCotacaoFornecedores.Columns("Fantasia").ColumnEdit = rchFantasia


            ' "{0:c2}" shows a currency value with two decimals using the current culture's symbol
            ' and separators, so 150 displays as 150.00 preceded by that symbol, and 1234.5 as
            ' 1,234.50 under a comma-for-thousands culture.
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Valor Mínimo", DevExpress.Utils.FormatType.Custom, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            ' Total and Diferença use Numeric as the format type with the same currency string as
            ' Valor Mínimo, which uses Custom; the displayed text for a given value comes out the
            ' same.
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Diferença", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            ' Forma Pagamento passes True right after the format type, like the button columns
            ' elsewhere, but receives a memo editor below rather than a button.
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Forma Pagamento", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6

            Dim memoFormaPagto As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            ' memoFormaPagto is its own instance, so settings on it affect only this column.
            grdViewCotacaoFornecedores.Columns("Forma Pagamento").ColumnEdit = memoFormaPagto

            ' Previsão de Entrega is the only column of this grid created with the DateTime format
            ' type.
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Previsão de Entrega", DevExpress.Utils.FormatType.DateTime, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Razão", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True,
True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '8

            ' Razão and Telefone each get a separate memo editor, rchRAzao and rchTelefone, unlike
            ' Fantasia, which shares rchFantasia with other grids.
            Dim rchRAzao As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewCotacaoFornecedores.Columns("Razão").ColumnEdit = rchRAzao

            CriaColunaGridGeral(grdViewCotacaoFornecedores, grdControlCotacaoFornecedores, False, "Telefone", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '9

            Dim rchTelefone As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            grdViewCotacaoFornecedores.Columns("Telefone").ColumnEdit = rchTelefone

            ' RowAutoHeight is needed because five columns of this grid (Fantasia, Forma
            ' Pagamento, Razão, Telefone and the memo-less others beside them) can hold wrapped
            ' text through memo editors.
            grdViewCotacaoFornecedores.OptionsView.ShowGroupPanel = False
            grdViewCotacaoFornecedores.OptionsView.RowAutoHeight = True
            ' ColumnAutoWidth False keeps each column at its own width, so this supplier grid
            ' scrolls sideways when its ten columns are wider than the view, instead of squeezing
            ' them.
            grdViewCotacaoFornecedores.OptionsView.ColumnAutoWidth = False
            grdViewCotacaoFornecedores.OptionsView.ShowAutoFilterRow = True

            ' Fitting runs after ColumnAutoWidth is turned off, so the widths it chooses stay as
            ' they are instead of being stretched to the view's width.
            grdViewCotacaoFornecedores.BestFitColumns()

            'ESTRUTURA DA GRID COM A LISTA DE FORNECEDORES

            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' The Fantasia column is given rchFantasia right after it is created, reusing the
            ' editor built for grdViewCotacaoFornecedores.
            grdViewFornecedoresCotacao.Columns("Fantasia").ColumnEdit = rchFantasia

            ' Data and V. Unitário of this supplier-price grid use the same captions as three of
            ' the columns of tableComprasProduto created further down.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '9
            ' V. Unitário uses "{0:c2}"; a value of 3.5 displays as 3.50 with the culture's
            ' currency symbol.
            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "V. Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '10



            grdViewFornecedoresCotacao.OptionsView.ShowGroupPanel = False
            grdViewFornecedoresCotacao.OptionsView.RowAutoHeight = True
            ' Unlike the supplier grid above, this one stretches its three columns to the view's
            ' width.
            grdViewFornecedoresCotacao.OptionsView.ColumnAutoWidth = True
            grdViewFornecedoresCotacao.OptionsView.ShowAutoFilterRow = True
            grdViewFornecedoresCotacao.BestFitColumns()

            '-------- ESTRUTURA DA GRID DE COTACOES FINALIZADA---------''

            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The finalized-quotation grid starts with Id and Nº da cotação; Retornar and, with
            ' permission, Autoriza and Ret. Autor. are moved in front of them further down.
            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Nº da cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            ' Total passes True after its format string like the other money totals; ShowFooter is
            ' turned on for this grid below.
            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Comprador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3

            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Setor de Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            ' Autorizado passes False in the tenth argument, the value the Id columns also pass,
            ' while the visible text columns around it pass True.
            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Autorizado", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Retornar is created as a plain column and becomes a button when btnRetornarCotacao
            ' is assigned to it a few lines down.
            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Retornar", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7

            ' btnRetornarCotacao is not created in this method; it is an existing object, so its
            ' button kind, tooltip and handler are set on that same instance each time the method
            ' runs.
            btnRetornarCotacao.Buttons(0).Kind = CType(7, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnRetornarCotacao.Buttons(0).ToolTip = "Retorna a cotação que esta finalizada para pendente levando somente os itens que não foram finalizados."
            btnRetornarCotacao.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' Because btnRetornarCotacao outlives this method, a second run would attach
            ' btnRetornarCotacao_ButtonClick a second time and one click would then call it twice.
            AddHandler btnRetornarCotacao.ButtonClick, AddressOf btnRetornarCotacao_ButtonClick

            ' Retornar is moved to position 0 before the permission block, so when Autoriza and
            ' Ret. Autor. are placed at 1 and 2 the order reads Retornar, Autoriza, Ret. Autor.;
            ' without permission Retornar stays alone in front.
            grdViewCotacoesFinalizada.Columns("Retornar").VisibleIndex = 0
            grdViewCotacoesFinalizada.Columns("Retornar").ColumnEdit = btnRetornarCotacao

            ' When the operator's profile lacks "compras_autorizacao", Autoriza and Ret. Autor.
            ' are never created, so every later use of Columns("Autoriza") or Columns("Ret.
            ' Autor.") in this grid sits inside the same check.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") = True Then

                ' Autoriza is created only inside the permission block; the width set for it after
                ' BestFitColumns depends on this column existing.
                CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Autoriza", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7


                'botao
                btnAutorizaTodos.Buttons(0).Kind = CType(3, DevExpress.XtraEditors.Controls.ButtonPredefines)
                ' btnAutorizaTodos, like btnRetornarCotacao, is an object that exists outside this
                ' method, so its settings and handler are applied to the same instance on every
                ' run.
                btnAutorizaTodos.Buttons(0).ToolTip = "Autoriza todos os pedidos que estão sem autorização dessa cotação."
                btnAutorizaTodos.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                ' A repeated run would add btnAutorizaTodos_ButtonClick again to the same editor,
                ' so one click would call it once per run.
                AddHandler btnAutorizaTodos.ButtonClick, AddressOf btnAutorizaTodos_ButtonClick

                ' VisibleIndex 1 puts Autoriza right after Retornar, which already holds position
                ' 0.
                grdViewCotacoesFinalizada.Columns("Autoriza").VisibleIndex = 1
                grdViewCotacoesFinalizada.Columns("Autoriza").ColumnEdit = btnAutorizaTodos

                ' Ret. Autor. is the third permission-only column of the finalized-quotation grid,
                ' placed at position 2 below.
                CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Ret. Autor.", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '8

                ' btnRetornaAutorizacaoTodos is also an outside instance; its kind is set from a
                ' number cast to ButtonPredefines, the same number used for the other
                ' return-authorization buttons.
                btnRetornaAutorizacaoTodos.Buttons(0).Kind = CType(6, DevExpress.XtraEditors.Controls.ButtonPredefines)
                btnRetornaAutorizacaoTodos.Buttons(0).ToolTip = "Retorna para pendente todos os itens que foram autorizados da cotação."
                btnRetornaAutorizacaoTodos.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                AddHandler btnRetornaAutorizacaoTodos.ButtonClick, AddressOf btnRetornaAutorizacaoTodos_ButtonClick

                ' Position 2 follows Autoriza at 1, giving the three button columns the first
                ' three places.
                grdViewCotacoesFinalizada.Columns("Ret. Autor.").VisibleIndex = 2
                grdViewCotacoesFinalizada.Columns("Ret. Autor.").ColumnEdit = btnRetornaAutorizacaoTodos

                'FIM - DO CRIA COLUNA PERMISSã DE AUTORIZAcãO
            End If

            ' Data is created after the permission block, so it is the last column in creation
            ' order whether or not the permission columns exist.
            CriaColunaGridGeral(grdViewCotacoesFinalizada, grdControlCotacoesFinalizadas, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '10

            ' BestFitColumns is called before the fixed widths below, so those widths replace the
            ' fitted ones for Retornar and Autoriza.
            grdViewCotacoesFinalizada.BestFitColumns()
            ' ShowFooter shows the footer row under the grid, where footer summaries of columns
            ' such as Total appear.
            grdViewCotacoesFinalizada.OptionsView.ShowFooter = True
            grdViewCotacoesFinalizada.OptionsView.ShowGroupPanel = False
            grdViewCotacoesFinalizada.OptionsView.RowAutoHeight = True
            ' ColumnAutoWidth False keeps the fitted and fixed widths as set; with True the view
            ' would rescale Retornar and Autoriza to fill the width.
            grdViewCotacoesFinalizada.OptionsView.ColumnAutoWidth = False
            grdViewCotacoesFinalizada.OptionsView.ShowAutoFilterRow = True

            'necessario apos configurar o filtro
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") = True Then

                ' Retornar gets width 25 only when the operator has the permission; otherwise it
                ' keeps the width BestFitColumns gave it. Ret. Autor. gets no fixed width and
                ' keeps its fitted one.
                grdViewCotacoesFinalizada.Columns("Retornar").Width = 25

                ' Autoriza exists only with the permission, so this line has to stay inside the
                ' check; outside it, Columns("Autoriza") finds no column when the permission is
                ' missing and the width assignment throws.
                grdViewCotacoesFinalizada.Columns("Autoriza").Width = 20
                'FIM - DO CRIA COLUNA PERMISSã DE AUTORIZAcãO
            End If

            '-------- ESTRUTURA DA GRID DE PEDIDOS PENDENTES---------''


            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Nº da cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' Same permission check as the finalized-quotation grid; Autoriza and Ret. Autor. are
            ' created between Nº da cotação and Código only when it passes.
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") = True Then
                CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Autoriza", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
             True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1

                ' btnAutorizaPedido is a fresh local editor, so unlike btnAutorizaTodos its
                ' handler is attached once per instance even if the method runs again.
                Dim btnAutorizaPedido As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                btnAutorizaPedido.Buttons(0).Kind = CType(3, DevExpress.XtraEditors.Controls.ButtonPredefines)
                btnAutorizaPedido.Buttons(0).ToolTip = "Autoriza o pedido."
                btnAutorizaPedido.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                AddHandler btnAutorizaPedido.ButtonClick, AddressOf btnAutorizaPedido_ButtonClick

                ' No VisibleIndex is set here, so Autoriza shows in creation order, right after Nº
                ' da cotação.
                grdViewPedidosPendentes.Columns("Autoriza").ColumnEdit = btnAutorizaPedido

                'coluna retorna autorização
                CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Ret. Autor.", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '27
                ' btnRetornaAutorizacao is also local; it shares the numeric button kind with the
                ' other return-authorization buttons but calls
                ' btnRetornaAutorizacaoPedido_ButtonClick.
                Dim btnRetornaAutorizacao As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                btnRetornaAutorizacao.Buttons(0).Kind = CType(6, DevExpress.XtraEditors.Controls.ButtonPredefines)
                btnRetornaAutorizacao.Buttons(0).ToolTip = "Retorna os pedidos autorizados para não autorizados."
                btnRetornaAutorizacao.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                AddHandler btnRetornaAutorizacao.ButtonClick, AddressOf btnRetornaAutorizacaoPedido_ButtonClick
                grdViewPedidosPendentes.Columns("Ret. Autor.").ColumnEdit = btnRetornaAutorizacao

            End If

            ' Código is created after the permission block; without permission it directly follows
            ' Nº da cotação.
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' Fantasia passes True where most calls pass an empty string, the same argument
            ' pattern as Fantasia in the favourite-supplier and completed-order grids.
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, True, True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True,
       True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Data", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Comprador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Total uses "{0:c2}" and passes True after the format string; with ShowFooter on for
            ' this grid, the footer row is shown below its rows.
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '12
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Autorizado", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '13
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Data Autorização", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '14
            ' Data Autorização and Diretor Responsavel use the Custom format type with no format
            ' string, so they show the cell value as text.
            CriaColunaGridGeral(grdViewPedidosPendentes, grdControlPedidosPendentes, False, "Diretor Responsavel", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '15

            grdViewPedidosPendentes.OptionsView.ShowFooter = True
            grdViewPedidosPendentes.OptionsView.ShowGroupPanel = False
            grdViewPedidosPendentes.OptionsView.ShowAutoFilterRow = True
            grdViewPedidosPendentes.OptionsView.RowAutoHeight = True
            ' ColumnAutoWidth False, set before fitting, keeps the fitted widths and lets this
            ' wide grid scroll sideways.
            grdViewPedidosPendentes.OptionsView.ColumnAutoWidth = False


            ' Fitting runs before the Autoriza width below, so that one column ends at 30 while
            ' all others keep their fitted widths.
            grdViewPedidosPendentes.BestFitColumns()


            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") = True Then
                ' Guarded by the permission check for the same reason as the finalized-quotation
                ' grid: without it, Autoriza does not exist here and the lookup would throw.
                grdViewPedidosPendentes.Columns("Autoriza").Width = 30
            End If
            '-------- ESTRUTURA DA GRID PRODUTOS DO PEDIDO---------''
            CriaColunaGridGeral(grdViewProdutosPedidos, grdControlProdutosPedidos, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The order-products grid starts with Id and Código; Descrição below reuses
            ' memoDescriocao.
            CriaColunaGridGeral(grdViewProdutosPedidos, grdControlProdutosPedidos, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewProdutosPedidos, grdControlProdutosPedidos, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' Reusing memoDescriocao ties this Descrição column to the same editor settings as the
            ' other product grids that share it.
            grdViewProdutosPedidos.Columns("Descrição").ColumnEdit = memoDescriocao
            ' Qtd. Compra, vl. Unit. and Total all pass True after their format string; Qtd.
            ' Compra shows three decimals, so 4 displays as 4.000, and the two money columns show
            ' two decimals with the currency symbol.
            CriaColunaGridGeral(grdViewProdutosPedidos, grdControlProdutosPedidos, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewProdutosPedidos, grdControlProdutosPedidos, False, "vl. Unit.", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosPedidos, grdControlProdutosPedidos, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5

            ' ShowFooter makes the footer row visible under the order products.
            grdViewProdutosPedidos.OptionsView.ShowFooter = True
            grdViewProdutosPedidos.OptionsView.ShowGroupPanel = False
            grdViewProdutosPedidos.OptionsView.RowAutoHeight = True
            grdViewProdutosPedidos.OptionsView.ColumnAutoWidth = True
            grdViewProdutosPedidos.OptionsView.ShowAutoFilterRow = True

            ' With ColumnAutoWidth True, the fitted widths here are rescaled to fill the view.
            grdViewProdutosPedidos.BestFitColumns()


            '-------- ESTRUTURA DA GRID DE PRODUTOS ANALITICOS POR COTACAO---------''

            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, True, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The analytic product grid per quotation lists each product's stock movement; its
            ' quantity columns below all use "{0:n3}" and pass True after the format string.
            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            ' Est. Inicial, Qtd. Venda(-), Qtd. Compras(+) and Est. Final(=) are only displayed
            ' here; this method does not compute them, so the values come from whatever data is
            ' bound later.
            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Est. Inicial", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Qtd. Venda(-)", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Qtd. Compras(+)", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Est. Final(=)", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5

            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Und. Compra", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Ficha Kardex passes True right after the format type, like the other button columns,
            ' and receives btnFichaKardex below.
            CriaColunaGridGeral(grdViewProdutosAnaliticosCotacao, grdControlProdutosAnaliticosCotacao, False, "Ficha Kardex", DevExpress.Utils.FormatType.None, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7

            ' btnFichaKardex is a new local editor; the pending-orders analytic grid gets its own
            ' instance with a separate handler.
            Dim btnFichaKardex As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnFichaKardex.Buttons(0).Kind = CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnFichaKardex.Buttons(0).ToolTip = "Carrega a Ficha Kardex."
            btnFichaKardex.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' btnFichaKardexAnaliticoCotacao_ButtonClick is wired only to this grid's button, so
            ' clicks in the pending-orders analytic grid go to a different handler.
            AddHandler btnFichaKardex.ButtonClick, AddressOf btnFichaKardexAnaliticoCotacao_ButtonClick

            ' No VisibleIndex is set, so Ficha Kardex stays last, after Und. Compra, in creation
            ' order.
            grdViewProdutosAnaliticosCotacao.Columns("Ficha Kardex").ColumnEdit = btnFichaKardex

            grdViewProdutosAnaliticosCotacao.OptionsView.ShowFooter = True
            grdViewProdutosAnaliticosCotacao.OptionsView.ShowGroupPanel = False
            grdViewProdutosAnaliticosCotacao.OptionsView.RowAutoHeight = True
            ' ColumnAutoWidth False with fitting after it keeps each of the eight columns at its
            ' content width and lets the grid scroll sideways.
            grdViewProdutosAnaliticosCotacao.OptionsView.ColumnAutoWidth = False
            grdViewProdutosAnaliticosCotacao.OptionsView.ShowAutoFilterRow = True

            grdViewProdutosAnaliticosCotacao.BestFitColumns()


            '-------- ESTRUTURA DA GRID DE PRODUTOS ANALITICOS POR PEDIDOS PENDENTEs---------''

            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
 True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
 True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            ' Descrição here reuses memoDescriocao, so this grid's descriptions wrap the same way
            ' as in the other product grids sharing it.
            grdViewProdutosAnaliticosPedidosPendentes.Columns("Descrição").ColumnEdit = memoDescriocao
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Est. Inicial", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Qtd. Venda(-)", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Qtd. Compras(+)", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Est. Final(=)", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Und. Compra", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Same column set as the quotation analytic grid, ending with its own Ficha Kardex
            ' button column.
            CriaColunaGridGeral(grdViewProdutosAnaliticosPedidosPendentes, grdControlProdutosAnaliticosPedidosPendentes, False, "Ficha Kardex", DevExpress.Utils.FormatType.None, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            ' A separate editor instance from btnFichaKardex, so each analytic grid's button calls
            ' its own handler.
            Dim btnFichaKardexPedidosPendentes As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

            btnFichaKardexPedidosPendentes.Buttons(0).Kind = CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnFichaKardexPedidosPendentes.Buttons(0).ToolTip = "Carrega a Ficha Kardex."
            btnFichaKardexPedidosPendentes.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' btnFichaKardexPedidosPendentes_ButtonClick handles clicks only from this grid's
            ' Ficha Kardex column.
            AddHandler btnFichaKardexPedidosPendentes.ButtonClick, AddressOf btnFichaKardexPedidosPendentes_ButtonClick


            ' Assigned after the column exists; Ficha Kardex stays last in this grid since its
            ' position is not changed.
            grdViewProdutosAnaliticosPedidosPendentes.Columns("Ficha Kardex").ColumnEdit = btnFichaKardexPedidosPendentes

            grdViewProdutosAnaliticosPedidosPendentes.OptionsView.ShowFooter = True
            grdViewProdutosAnaliticosPedidosPendentes.OptionsView.ShowGroupPanel = False
            grdViewProdutosAnaliticosPedidosPendentes.OptionsView.RowAutoHeight = True
            grdViewProdutosAnaliticosPedidosPendentes.OptionsView.ColumnAutoWidth = False
            grdViewProdutosAnaliticosPedidosPendentes.OptionsView.ShowAutoFilterRow = True

            ' Fitting follows the option changes, so the widths it sets are kept as they are with
            ' ColumnAutoWidth off.
            grdViewProdutosAnaliticosPedidosPendentes.BestFitColumns()


            '-------- ESTRUTURA DA GRID DE FORNECEDORES DE PEDIDOS---------''
            CriaColunaGridGeral(grdViewFornecedoresPedidosPendentes, grdControlFornecedoresPedidosPendentes, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            'aumenta detalhes
            grdViewFornecedoresPedidosPendentes.Columns("Fantasia").ColumnEdit = rchFantasia

            ' Data and V. Unitário repeat the layout of the quotation supplier-price grid,
            ' Fantasia included, which also shares rchFantasia.
            CriaColunaGridGeral(grdViewFornecedoresPedidosPendentes, grdControlFornecedoresPedidosPendentes, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '11
            CriaColunaGridGeral(grdViewFornecedoresPedidosPendentes, grdControlFornecedoresPedidosPendentes, False, "V. Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '12

            grdViewFornecedoresPedidosPendentes.OptionsView.ShowGroupPanel = False
            grdViewFornecedoresPedidosPendentes.OptionsView.RowAutoHeight = True
            ' This three-column grid stretches to the view's width, matching the quotation
            ' supplier-price grid.
            grdViewFornecedoresPedidosPendentes.OptionsView.ColumnAutoWidth = True
            grdViewFornecedoresPedidosPendentes.OptionsView.ShowAutoFilterRow = True
            grdViewFornecedoresPedidosPendentes.BestFitColumns()

            '----------ESTRUTURA DA GRID DE COMPRAS DO PRODUTO NO FORNECEDOR----------''
            tableComprasProduto = New DataTable

            ' tableComprasProduto is replaced with a new empty DataTable on each run, dropping any
            ' table the field held before. Data is typed as String, so sorting on it compares text
            ' character by character: "10/5" sorts before "2/5" because '1' comes before '2'. V.
            ' Unitário is Double, so it sorts and sums as a number. Fantasia, Data and V. Unitário
            ' match captions of the supplier-price grids above.
            tableComprasProduto.Columns.Add("Código", GetType(String))
            tableComprasProduto.Columns.Add("Fantasia", GetType(String))
            tableComprasProduto.Columns.Add("Data", GetType(String))
            tableComprasProduto.Columns.Add("V. Unitário", GetType(Double))

            '----------ESTRUTURA DA GRID DE FAVORITOS DISPONIVEIS-------------------''
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, True, "Carrega Favorito", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' Titulo, Operador and Data follow the button column; Carrega Favorito is pinned to
            ' position 0 below.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Titulo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3


            '----COLUNA BOTAO DE CARREGAMENTO -------------

            Dim btnCarregaFavoritos As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            ' The button kind is again a number cast to ButtonPredefines; this one differs from
            ' every other number used in this method, so this button looks unlike the others.
            btnCarregaFavoritos.Buttons(0).Kind = CType(-1, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnCarregaFavoritos.Buttons(0).ToolTip = "Carrega os produtos e fornecedores do favorito na cotação."
            btnCarregaFavoritos.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ' btnCarregaFavoritos_ButtonClick runs when a row's button is clicked;
            ' btnCarregaFavoritos is local, so the handler is attached once per instance.
            AddHandler btnCarregaFavoritos.ButtonClick, AddressOf btnCarregaFavoritos_ButtonClick

            ' Carrega Favorito was already created first; setting VisibleIndex 0 keeps it in front
            ' explicitly.
            grdViewFavoritos.Columns("Carrega Favorito").VisibleIndex = 0
            grdViewFavoritos.Columns("Carrega Favorito").ColumnEdit = btnCarregaFavoritos

            ' Only ColumnAutoWidth is set for this grid; group panel, filter row and row height
            ' keep the view's defaults.
            grdViewFavoritos.OptionsView.ColumnAutoWidth = True
            grdViewFavoritos.BestFitColumns()

            '---------ESTRUTURA DA GRID DE FAVORITOS SELECIONADO PRODUTOS--------------''
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' Excluir is the second column created for the favourite products but is moved to
            ' position 0 below, ahead of Id.
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' "{0:n4}" shows four decimals, so 1.5 displays as 1.5000; this is the only grid in
            ' this method using four decimals for a quantity.
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, False, "Unid", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            ' Obs passes True right after the format type and True in the twelfth argument, and
            ' gets no editor here.
            CriaColunaGridGeral(grdViewFavoritosProdutos, grdControlFavoritosProdutos, False, "Obs", DevExpress.Utils.FormatType.None, True, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5

            'add botao de exclusao
            Dim btnExcluirProduto As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            ' A new local delete button for favourite products, separate from the
            ' pending-quotation delete button even though both use the same numeric kind.
            btnExcluirProduto.Buttons(0).Kind = CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnExcluirProduto.Buttons(0).ToolTip = "Excluir o produto da lista de favoritos."
            btnExcluirProduto.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnExcluirProduto.ButtonClick, AddressOf btnExcluirProduto_ButtonClick

            ' VisibleIndex 0 puts the delete button before Id, Código and the rest.
            grdViewFavoritosProdutos.Columns("Excluir").VisibleIndex = 0
            grdViewFavoritosProdutos.Columns("Excluir").ColumnEdit = btnExcluirProduto

            ' RowAutoHeight is on for this grid although no memo editor is assigned to its columns
            ' here.
            grdViewFavoritosProdutos.OptionsView.RowAutoHeight = True
            grdViewFavoritosProdutos.BestFitColumns()


            '---------ESTRUTURA DA GRID DE FAVORITOS SELECIONADO FORNECEDORES--------------''
            CriaColunaGridGeral(grdViewFavoritosFornecedores, grdControlFavoritosFornecedores, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The favourite-supplier grid mirrors the favourite-product grid: Id, then an Excluir
            ' column that becomes a button and moves to the front.
            CriaColunaGridGeral(grdViewFavoritosFornecedores, grdControlFavoritosFornecedores, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            CriaColunaGridGeral(grdViewFavoritosFornecedores, grdControlFavoritosFornecedores, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            ' Fantasia passes True where most calls pass an empty string, matching Fantasia in the
            ' pending and completed order grids.
            CriaColunaGridGeral(grdViewFavoritosFornecedores, grdControlFavoritosFornecedores, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, True, True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewFavoritosFornecedores, grdControlFavoritosFornecedores, False, "Razão", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3

            'add botao de exclusao
            Dim btnExcluirFornecedor As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            ' Separate delete button instance with its own tooltip and handler, so deleting a
            ' supplier and deleting a product go through different code.
            btnExcluirFornecedor.Buttons(0).Kind = CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnExcluirFornecedor.Buttons(0).ToolTip = "Exclui o fornecedor da lista de favoritos."
            btnExcluirFornecedor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnExcluirFornecedor.ButtonClick, AddressOf btnExcluirFornecedor_ButtonClick

            ' Excluir moves to position 0 in the supplier favourites, matching the product
            ' favourites grid.
            grdViewFavoritosFornecedores.Columns("Excluir").VisibleIndex = 0
            grdViewFavoritosFornecedores.Columns("Excluir").ColumnEdit = btnExcluirFornecedor

            '---------ESTRUTURA DA GRID DE COTACOES AUTORIZADAS---------------''
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The authorized-quotation grid has Id, Nº da cotação and Total in the same pattern as
            ' the finalized grid, followed by Comprador and Diretor.
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Nº da cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Comprador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Diretor", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Setor de Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Autorizado", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Data is the last column created before fitting; with the permission, Ret. Autor. is
            ' added after the fit and moved to the front.
            CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7

            ' BestFitColumns runs before the permission block, so Ret. Autor., created afterwards,
            ' is not fitted and takes only the width 10 set below.
            grdViewCotacoesAutorizadas.BestFitColumns()

            'coluna retorna autorização
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "compras_autorizacao") = True Then
                ' The editor is created before its column, which is fine because it is only
                ' assigned once Columns("Ret. Autor.") exists a few lines later.
                Dim btnRetornaAutorizacaoTodosAutorizados As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                ' Ret. Autor. exists in this grid only with the "compras_autorizacao" permission;
                ' the three lines that use it stay inside the same block.
                CriaColunaGridGeral(grdViewCotacoesAutorizadas, grdControlCotacoesAutorizadas, False, "Ret. Autor.", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '27
                btnRetornaAutorizacaoTodosAutorizados.Buttons(0).Kind = CType(6, DevExpress.XtraEditors.Controls.ButtonPredefines)
                btnRetornaAutorizacaoTodosAutorizados.Buttons(0).ToolTip = "Retorna Todos os pedidos autorizados da cotação."
                btnRetornaAutorizacaoTodosAutorizados.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                ' btnRetornaAutorizacaoTodosAutorizados is local, so its handler is attached once
                ' to this one editor.
                AddHandler btnRetornaAutorizacaoTodosAutorizados.ButtonClick, AddressOf btnRetornaAutorizacaoTodosAutorizados_ButtonClick
                ' Position 0 puts the return-authorization button ahead of Id and Nº da cotação.
                grdViewCotacoesAutorizadas.Columns("Ret. Autor.").VisibleIndex = 0
                grdViewCotacoesAutorizadas.Columns("Ret. Autor.").ColumnEdit = btnRetornaAutorizacaoTodosAutorizados
                ' Width 10 is set directly because this column was added after BestFitColumns and
                ' would otherwise keep its default width.
                grdViewCotacoesAutorizadas.Columns("Ret. Autor.").Width = 10
            End If
            '---------ESTRUTURA DA GRID DE PRODUTOS COTACOES AUTORIZADAS------------''
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The authorized-quotation product grid lists Código and Descrição after Id; Descrição
            ' gets the shared memoDescriocao below.
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' Reusing memoDescriocao makes four product grids share one description editor.
            grdViewProdutosCotacoesAutorizadas.Columns("Descrição").ColumnEdit = memoDescriocao

            ' Qtd. Cotada and Qtd. Pendente show three decimals; V. Unitario and Total show
            ' currency with two decimals, and only Total passes True after the format string.
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Qtd. Cotada", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Unid.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "V. Unitario", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Qtd. Pendente", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            'FORNECEDOR, PREVISAO RECEBIMENTO,  FUNÇÕES DE PERIODO ANALITICOS PARA ESSA GRID
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Fornecedor", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '8
            ' Previsão uses the DateTime format type with no format string.
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Previsão", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '9
            ' Setor Estoque passes False in the tenth argument, like Id, while Fornecedor and
            ' Previsão pass True there.
            CriaColunaGridGeral(grdViewProdutosCotacoesAutorizadas, grdControlProdutosCotacoesAutorizadas, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '10

            ' ColumnAutoWidth False with RowAutoHeight lets this eleven-column grid keep content
            ' widths and scroll sideways, with rows growing for the wrapped descriptions.
            grdViewProdutosCotacoesAutorizadas.OptionsView.ColumnAutoWidth = False
            grdViewProdutosCotacoesAutorizadas.OptionsView.RowAutoHeight = True
            ' Fitting runs after both options are set, so the content widths it chooses are kept.
            grdViewProdutosCotacoesAutorizadas.BestFitColumns()

            '---------ESTRUTURA DA GRID DE COTACOES REALIZADAS--------------''
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The completed-quotation grid follows the finalized grid's column set without the
            ' permission columns, and adds Diretor Responsavel.
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Nº da cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Comprador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Setor de Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Autorizado", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' Retornar becomes a button below through a local editor, unlike the finalized grid,
            ' which reuses the outside btnRetornarCotacao.
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Retornar", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Diretor Responsavel", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '8


            ' btnRetornarCotacaoPedidoRealizado is local and has its own handler, so returning a
            ' completed quotation is kept apart from returning a finalized one.
            Dim btnRetornarCotacaoPedidoRealizado As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnRetornarCotacaoPedidoRealizado.Buttons(0).Kind = CType(7, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnRetornarCotacaoPedidoRealizado.Buttons(0).ToolTip = "Retorna todos os pedido dessa cotação para não finalizado."
            btnRetornarCotacaoPedidoRealizado.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnRetornarCotacaoPedidoRealizado.ButtonClick, AddressOf btnRetornarCotacaoPedidoRealizado_ButtonClick

            ' Retornar moves to position 0; with no permission columns in this grid, it is the
            ' only column moved.
            grdViewCotacoesRealizados.Columns("Retornar").VisibleIndex = 0
            grdViewCotacoesRealizados.Columns("Retornar").ColumnEdit = btnRetornarCotacaoPedidoRealizado

            ' Data is created after the button setup and so comes last among the
            ' completed-quotation columns.
            CriaColunaGridGeral(grdViewCotacoesRealizados, grdControlCotacoesRealizados, False, "Data", True, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '9

            ' BestFitColumns is called before the options and before the Retornar width, so that
            ' width replaces the fitted one.
            grdViewCotacoesRealizados.BestFitColumns()
            grdViewCotacoesRealizados.OptionsView.ShowFooter = True
            grdViewCotacoesRealizados.OptionsView.ShowGroupPanel = False
            grdViewCotacoesRealizados.OptionsView.RowAutoHeight = True
            ' ColumnAutoWidth False keeps the fixed Retornar width from being rescaled to fill the
            ' view.
            grdViewCotacoesRealizados.OptionsView.ColumnAutoWidth = False
            grdViewCotacoesRealizados.OptionsView.ShowAutoFilterRow = True
            ' Unlike the finalized grid, Retornar here is set to 25 whatever the operator's
            ' permission, because this column does not depend on it.
            grdViewCotacoesRealizados.Columns("Retornar").Width = 25

            '---------ESTRUTURA DA GRID DE PEDIDOS REALIZADOS--------------''
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Nº da cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' Retornar is created second, after Nº da cotação, and moved to position 0 once its
            ' button editor is set.
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Retornar", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
            True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '1

            ' A local editor with the same numeric kind as the other return buttons but its own
            ' handler for returning a single completed order.
            Dim btnRetornaPedidoFinalizado As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnRetornaPedidoFinalizado.Buttons(0).Kind = CType(7, DevExpress.XtraEditors.Controls.ButtonPredefines)
            btnRetornaPedidoFinalizado.Buttons(0).ToolTip = "Retorna o pedido que esta finalizado para pendente."
            btnRetornaPedidoFinalizado.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnRetornaPedidoFinalizado.ButtonClick, AddressOf btnRetornaPedidoFinalizado_ButtonClick

            ' Retornar at position 0 puts the button ahead of Nº da cotação, which was created
            ' first.
            grdViewPedidosRealizados.Columns("Retornar").VisibleIndex = 0
            grdViewPedidosRealizados.Columns("Retornar").ColumnEdit = btnRetornaPedidoFinalizado

            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Nº de Pedido", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
            True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            ' Fantasia and Código of the completed orders follow Nº de Pedido; Comprador passes
            ' True in the twelfth argument, like Comprador in the pending-order grid.
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Fantasia", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, True, True, 0, True, False, False, False, True, True, False, False, False, False, True,
            True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '3
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Comprador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Previsão", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            ' Total in currency with True after the format string; ShowFooter is turned on for
            ' this grid below.
            CriaColunaGridGeral(grdViewPedidosRealizados, grdControlPedidosRealizados, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '12

            ' Here BestFitColumns runs before the OptionsView changes, the same order as the
            ' completed-quotation grid.
            grdViewPedidosRealizados.BestFitColumns()
            grdViewPedidosRealizados.OptionsView.ShowFooter = True
            grdViewPedidosRealizados.OptionsView.ShowGroupPanel = False
            grdViewPedidosRealizados.OptionsView.RowAutoHeight = True
            grdViewPedidosRealizados.OptionsView.ColumnAutoWidth = False
            grdViewPedidosRealizados.OptionsView.ShowAutoFilterRow = True

            '---------ESTRUTURA DA GRID DE PRODUTOS PEDIDOS REALIZADOS---------''
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The completed-order product grid carries Código Fornecedor, Nº da Cotação and Nº do
            ' Pedido after the money columns, all three with False in the tenth argument like Id.
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' Descrição passes True where most calls pass an empty string and gets no memo editor
            ' in this grid, unlike the other product grids that share memoDescriocao.
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, True, True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            ' vl. Unit., Qtd. Compra and Total pass True after their format strings; the unit
            ' price comes before the quantity here, the reverse of grdViewProdutosPedidos.
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "vl. Unit.", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '4
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '5
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Und.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Código Fornecedor", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Nº da Cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7
            CriaColunaGridGeral(grdViewProdutosPedidosRealizados, grdControlProdutosPedidosRealizados, False, "Nº do Pedido", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
                True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '7

            ' ShowFooter, hidden group panel, auto row height, width-filling columns and a filter
            ' row, then fitting last, the same order as the pending-order product grid.
            grdViewProdutosPedidosRealizados.OptionsView.ShowFooter = True
            grdViewProdutosPedidosRealizados.OptionsView.ShowGroupPanel = False
            grdViewProdutosPedidosRealizados.OptionsView.RowAutoHeight = True
            grdViewProdutosPedidosRealizados.OptionsView.ColumnAutoWidth = True
            grdViewProdutosPedidosRealizados.OptionsView.ShowAutoFilterRow = True
            grdViewProdutosPedidosRealizados.BestFitColumns()

            '---------ESTRUTURA DA GRID DE TOTAIS POR PRODUTO--------------''
            CriaColunaGridGeral(grdViewTotaisProdutoPedidosFornecedores, grdControlTotaisProdutoPedidosFornecedores, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, True, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '0
            ' The per-product totals grid has three columns: Id, Fantasia and a currency Total.
            CriaColunaGridGeral(grdViewTotaisProdutoPedidosFornecedores, grdControlTotaisProdutoPedidosFornecedores, False, "Fantasia", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, True, True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '2
            CriaColunaGridGeral(grdViewTotaisProdutoPedidosFornecedores, grdControlTotaisProdutoPedidosFornecedores, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True,
True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False) '6
            ' This grid is fitted before ColumnAutoWidth is turned on, so the fitted widths are
            ' then rescaled to fill the view.
            grdViewTotaisProdutoPedidosFornecedores.BestFitColumns()
            grdViewTotaisProdutoPedidosFornecedores.OptionsView.ColumnAutoWidth = True
            grdViewTotaisProdutoPedidosFornecedores.OptionsView.RowAutoHeight = True


        Catch ex As Exception
            ' Err.Number and Err.Description come from the Visual Basic Err object, which the
            ' Catch fills from the same exception passed as ex, so GravaErroGeral receives the
            ' failure both as code and text and as the exception object.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
