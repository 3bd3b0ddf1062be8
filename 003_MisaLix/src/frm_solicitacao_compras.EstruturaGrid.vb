' Sets up the columns, in-cell editors and view options of seven DevExpress grid views on this
' form, all inside one method run in a fixed order. Each grid section follows the same pattern:
' add columns through CriaColunaGridGeral, look some of them up again by the same name string to
' attach an in-cell editor, set view options, then call BestFitColumns. Two multi-line memo
' editors are created once and shared by several grids. The four button editors each send their
' clicks to a different handler in this class. The order matters because a column must exist
' before it is looked up, a shared editor must be declared before any later grid reuses it, and
' fixed widths must be set after the best fit. Any exception goes to GravaErroGeral and stops the
' rest of the setup.
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_solicitacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the grid view and grid control fields of the form, so it can only run once they exist;
    ''' if any of them is Nothing, the exception ends the method in the Catch block and every grid
    ''' after that point stays without its columns. The method returns nothing and has no effect
    ''' outside these views, their columns and the editors it creates.
    ''' </summary>
    Private Sub CriaEstruturaGrid()
        Try
            '''Produtos da Solicitação'''
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Each call passes the view, the grid control that owns it, and a column name. That
            ' same name is the key for the Columns(...) lookups below. A column name used in a
            ' lookup must match its CriaColunaGridGeral call exactly, or the lookup finds no
            ' column and setting ColumnEdit throws.
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The Descrição column gets the memo editor created next, so it must be added before
            ' that lookup.
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            '''Configurações da coluna descrição'''
            Dim glueDescricao As New RepositoryItemMemoEdit()
            ' RepositoryItemMemoEdit shows multi-line text, and with RowAutoHeight set below, a
            ' row grows to show a long description instead of cutting it off. This one instance is
            ' reused later for Descrição in two more grids and for Titulo in the favourites grid,
            ' so changing its properties here changes how all of those columns look and edit.
            grdViewProdutosSolicitacao.Columns("Descrição").ColumnEdit = glueDescricao

            ' For the same caption, this grid passes FormatType.Numeric, while the pending and
            ' favourite product grids pass Custom.
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Unit and type columns take no custom editor and show with the grid's default editor.
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Unid.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Tipo", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' This column is added before its editor is attached on the lines that follow.
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Declared in this first section because the pending, pending-products, favourites and
            ' favourite-products grids reuse it later. VB needs a local declared before its first
            ' use, so this section must stay ahead of those.
            Dim glueSetorDescricao As New RepositoryItemMemoEdit()
            grdViewProdutosSolicitacao.Columns("Setor de Estoque").ColumnEdit = glueSetorDescricao
            ' Observação gets its own memo editor, which no other grid uses.
            CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Observação", DevExpress.Utils.FormatType.Custom, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim glueObservacao As New RepositoryItemMemoEdit()
            ' Attaching this editor depends on the Observação column added just above.
            grdViewProdutosSolicitacao.Columns("Observação").ColumnEdit = glueObservacao
            ' Only this grid turns the footer on here. The other six views keep whatever footer
            ' setting they already had.
            grdViewProdutosSolicitacao.OptionsView.ShowFooter = True
            ' Hiding the group panel removes the area where users drag column headers to group
            ' rows.
            grdViewProdutosSolicitacao.OptionsView.ShowGroupPanel = False
            ' Lets each row take the height its memo cells need, so wrapped Descrição, Setor de
            ' Estoque and Observação text is fully visible.
            grdViewProdutosSolicitacao.OptionsView.RowAutoHeight = True
            ' Columns are stretched or shrunk to fill the view's width, so this grid shows no
            ' horizontal scrollbar.
            grdViewProdutosSolicitacao.OptionsView.ColumnAutoWidth = True
            ' Runs after every column and editor is in place so it measures their final content.
            ' It measures only the rows loaded at the time of the call, and rows bound later do
            ' not trigger another fit.
            grdViewProdutosSolicitacao.BestFitColumns()
            '''Solicitações Pendentes'''
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, True, "Nº de Solicitação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Columns of the pending-requests grid follow the same pattern as the first grid, with
            ' their own names.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Data", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim glueData As New RepositoryItemMemoEdit()
            ' The Data column gets a memo editor of its own, used nowhere else.
            grdViewSolicitacoesPendentes.Columns("Data").ColumnEdit = glueData
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Setor de Estoque here reuses the shared memo editor from the first section on the
            ' next line, so that column must be added first.
            CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Setor de Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Same editor instance as in the first grid, so the same display settings apply in
            ' both.
            grdViewSolicitacoesPendentes.Columns("Setor de Estoque").ColumnEdit = glueSetorDescricao
            ' Unlike the first grid, this view and the three after it also switch on the
            ' auto-filter row a few lines below.
            grdViewSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
            grdViewSolicitacoesPendentes.OptionsView.RowAutoHeight = True
            grdViewSolicitacoesPendentes.OptionsView.ColumnAutoWidth = True
            ' Adds a row above the data where users type a value per column to filter the rows
            ' shown. The first grid does not turn it on here.
            grdViewSolicitacoesPendentes.OptionsView.ShowAutoFilterRow = True
            ' Fits the pending-requests columns after their editors and options are set, following
            ' the same rule as the first grid.
            grdViewSolicitacoesPendentes.BestFitColumns()
            '''Produtos da solicitação pendente'''
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Reuses the Descrição memo editor from the first grid, so wrapped description text
            ' looks the same in both grids.
            grdViewProdutosSolicitacaoPendente.Columns("Descrição").ColumnEdit = glueDescricao
            ' This call passes Custom as the format type for Qtd. Solicitada.
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Unid.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacaoPendente, grdControlProdutosSolicitacaoPendente, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Shared Setor de Estoque editor again, attached after its column is created just
            ' above.
            grdViewProdutosSolicitacaoPendente.Columns("Setor de Estoque").ColumnEdit = glueSetorDescricao
            grdViewProdutosSolicitacaoPendente.OptionsView.ShowGroupPanel = False
            grdViewProdutosSolicitacaoPendente.OptionsView.RowAutoHeight = True
            grdViewProdutosSolicitacaoPendente.OptionsView.ColumnAutoWidth = True
            ' The filter row behaves as in the pending-requests grid, letting users narrow the
            ' product list.
            grdViewProdutosSolicitacaoPendente.OptionsView.ShowAutoFilterRow = True
            ' Best fit for this grid happens only after its options are set, matching the other
            ' sections.
            grdViewProdutosSolicitacaoPendente.BestFitColumns()
            '''Favoritos Gerados'''
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Among all the calls in this method, only the button columns (Carrega Favorito, both
            ' Excluir columns and Retornar) pass True as the sixth argument.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Carrega Favorito", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' A new RepositoryItemButtonEdit comes with one default button, so Buttons.Item(0)
            ' exists without adding a button first.
            Dim gluebtnFavorito As New RepositoryItemButtonEdit()
            ' Plus only changes the glyph drawn on the button. What a click does is decided by the
            ' handler wired below.
            gluebtnFavorito.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus
            gluebtnFavorito.Buttons.Item(0).ToolTip = "Carrega produtos do favorito."
            ' With the text editor disabled, the cell shows just the button and users cannot type
            ' into it, so a click in the cell acts on the button.
            gluebtnFavorito.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Clicking the button in any row of this column raises ButtonClick on this editor and
            ' runs btnCarregaFavorito_ButtonClick.
            AddHandler gluebtnFavorito.ButtonClick, AddressOf btnCarregaFavorito_ButtonClick
            grdViewFavoritos.Columns("Carrega Favorito").ColumnEdit = gluebtnFavorito
            ' Column names only need to be unique within one view, so Excluir here and Excluir in
            ' the favourite-products grid do not clash.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim gluebtnExcluir As New RepositoryItemButtonEdit()
            ' Delete changes only the glyph on this button, not what a click does.
            gluebtnExcluir.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            gluebtnExcluir.Buttons.Item(0).ToolTip = "Exclui o favorito da lista."
            gluebtnExcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' This editor has its own instance and handler, so deleting a favourite and loading
            ' one never share a click path.
            AddHandler gluebtnExcluir.ButtonClick, AddressOf btnExcluirFavorito_ButtonClick
            grdViewFavoritos.Columns("Excluir").ColumnEdit = gluebtnExcluir

            ' Titulo is added before it takes the shared Descrição memo editor on the next line.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Titulo", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Long favourite titles wrap in the same memo editor used for product descriptions.
            grdViewFavoritos.Columns("Titulo").ColumnEdit = glueDescricao
            ' Date and operator columns of the favourites grid use the grid's default editor.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Data", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Operador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The shared Setor de Estoque editor is applied here as in the grids above.
            grdViewFavoritos.Columns("Setor de Estoque").ColumnEdit = glueSetorDescricao
            grdViewFavoritos.OptionsView.ShowGroupPanel = False
            grdViewFavoritos.OptionsView.RowAutoHeight = True
            grdViewFavoritos.OptionsView.ColumnAutoWidth = True
            grdViewFavoritos.OptionsView.ShowAutoFilterRow = True
            ' The fit runs before the two button columns are given their own widths.
            grdViewFavoritos.BestFitColumns()
            ' Set after BestFitColumns, because the fit would otherwise replace these values with
            ' content-based widths. The small numbers keep the button-only columns narrow next to
            ' the text columns.
            grdViewFavoritos.Columns("Carrega Favorito").Width = 25
            ' This width stays fixed for the same reason: the order after the fit must be kept if
            ' lines are moved.
            grdViewFavoritos.Columns("Excluir").Width = 20
            '''Produtos Favoritos'''
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' A separate button editor, so deleting a product from a favourite runs
            ' btnExcluirProduto_ButtonClick rather than the favourite-deletion handler.
            Dim gluebtnExcluirProduto As New RepositoryItemButtonEdit()
            gluebtnExcluirProduto.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            ' The tooltip text appears when the pointer rests on this delete button.
            gluebtnExcluirProduto.Buttons.Item(0).ToolTip = "Exclui o produto dessa lista de favoritos"
            ' As with the other button columns, typing is disabled so the cell only reacts to the
            ' button.
            gluebtnExcluirProduto.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Wires product-row clicks to their own handler, separate from the favourites grid.
            AddHandler gluebtnExcluirProduto.ButtonClick, AddressOf btnExcluirProduto_ButtonClick
            grdViewProdutoFavorito.Columns("Excluir").ColumnEdit = gluebtnExcluirProduto

            ' Code and Descrição follow the same layout as in the other product grids.
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Reuses the shared Descrição memo editor, so favourite products wrap text like the
            ' request grids do.
            grdViewProdutoFavorito.Columns("Descrição").ColumnEdit = glueDescricao
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Unid.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Unidade Selecionada is created with a numeric format type.
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Unidade Selecionada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoFavorito, grdControlProdutoFavorito, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fifth and last grid to reuse the Setor de Estoque memo editor. The two
            ' completed-request grids below do not use it.
            grdViewProdutoFavorito.Columns("Setor de Estoque").ColumnEdit = glueSetorDescricao

            grdViewProdutoFavorito.OptionsView.ShowGroupPanel = False
            grdViewProdutoFavorito.OptionsView.RowAutoHeight = True
            grdViewProdutoFavorito.OptionsView.ColumnAutoWidth = True
            ' Gives the favourite-products list its own filter row, like the grids above.
            grdViewProdutoFavorito.OptionsView.ShowAutoFilterRow = True
            ' Fits the columns before the button column's width is fixed on the next line.
            grdViewProdutoFavorito.BestFitColumns()
            ' Like the favourites buttons, this width is set after the fit so it is not
            ' overwritten.
            grdViewProdutoFavorito.Columns("Excluir").Width = 20


            ' Completed-requests grid. Its first column is keyed "id" in lower case, and any later
            ' lookup must use that exact spelling.
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Retornar is a button column of the same kind as the favourites buttons.
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Retornar", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim gluebtnRetornar As New RepositoryItemButtonEdit()
            ' Redo only sets the glyph. The return action itself lives in btnRetornar_ButtonClick.
            gluebtnRetornar.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Redo
            gluebtnRetornar.Buttons.Item(0).ToolTip = "Retorna uma solicitação finalizada. Caso não esteja sendo usada em uma cotação."
            gluebtnRetornar.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Every click on a Retornar button in this grid goes to this single handler.
            AddHandler gluebtnRetornar.ButtonClick, AddressOf btnRetornar_ButtonClick
            ' VisibleIndex 0 moves Retornar to the leftmost visible position and shifts any
            ' visible column already there one step right. Columns added later are placed after
            ' it.
            grdViewSolicitacoesRealizadas.Columns("Retornar").VisibleIndex = 0
            ' The editor is attached by the same "Retornar" key used on the line above.
            grdViewSolicitacoesRealizadas.Columns("Retornar").ColumnEdit = gluebtnRetornar
            ' The request-number and date columns use the grid's default editor.
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Nº da Solicitação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Finalização", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Loja and Setor Estoque are created with True as the twelfth argument, unlike the
            ' other columns of this grid.
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Loja", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Nº da Cotação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Operador Cotação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Cotação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' This key is "Setor Estoque", with no "de", unlike the "Setor de Estoque" columns in
            ' the other grids.
            CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' This grid sets no OptionsView values here, so it keeps the options it already had,
            ' such as its group panel, and has no filter row set up here.
            grdViewSolicitacoesRealizadas.BestFitColumns()

            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' No memo editor is attached to Descrição, Setor de Estoque or Observação in this
            ' grid, so these cells use the grid's default editor rather than the wrapping editor
            ' of the other product grids.
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Qtd. Est. Ant. is the one column that appears only in this grid, created with a
            ' numeric format.
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Est. Ant.", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Unid.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Tipo", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Setor de Estoque", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Observação", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' As with the grid above, the best fit is the only view setting made here, and it runs
            ' after all nine columns exist.
            grdViewProdutosSolicitacoesRealizadas.BestFitColumns()
        Catch ex As Exception
            ' Passes the VB error number as a string, the error description and the exception
            ' object to GravaErroGeral. No step after the failing line runs, so the grids after
            ' that point stay partly built.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Sub


End Class
