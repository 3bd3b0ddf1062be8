' Defines the columns of nine DevExpress grid views on the requisition form in one method. Each
' grid follows the same steps. Its columns are created by repeated CriaColunaGridGeral calls on
' its view and control pair. One shared bold font is then applied to the header, rows and footer,
' and BestFitColumns sizes the columns last. The products grid also gets two text editors, with
' key-press handlers, on its purchase and sale quantity columns. The grids are built in a fixed
' order inside a single Try, so an exception at any point is logged and every grid after that
' point is left unbuilt.
Imports GwDllEstoque
Imports GwDllEstoque.Negocio
Imports GwDllEstoque.Dados
Imports MisaLix.Login
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Works only through side effects on the form's grid views and returns nothing. Each call runs
    ''' CriaColunaGridGeral again for every column and creates new repository editors, so what a
    ''' second call does depends on how CriaColunaGridGeral handles a column that already exists.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        ' One Try covers all nine grids, not each grid separately. Moving a grid's block earlier
        ' or later changes which grids are still built when an earlier block throws.
        Try
            ' The font family is read from the products view's current row font, so whatever font
            ' that view has at this moment is used by all nine grids. The size is 8 and is
            ' measured in points, the default unit of this Font constructor. This single Font
            ' instance is assigned to 27 appearance properties below, so disposing or replacing it
            ' affects every grid at once.
            Dim FONTE As New System.Drawing.Font(grdViewProdutos.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ''''cria colunas
            ''''produtos
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The Id call before this one passed True as the third argument and False as the
            ' sixteenth. Every later column in this grid passes False and True in those positions.
            ' Each later grid repeats this split between its first call and the rest, so keep it
            ' when adding or reordering columns.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Descrição passes True as the twelfth argument, the same as the Estoque and Setor
            ' text columns further down. The numeric columns pass False there.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Und Selecao passes False as the tenth argument, like Id, Grupo and SubGrupo. Every
            ' other column in this grid passes True there, so changing that switch would separate
            ' it from the group it currently shares settings with.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und Selecao", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Fator is numeric and passes the same switches as the plain product columns. Only the
            ' caption and format decide how it differs from Código.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Fator", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Qtd. Compra and Qtd. Venda are the only product columns that pass True as the sixth
            ' argument. They are also the two columns that receive custom editors after all the
            ' columns exist.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd. Compra", FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The unit columns use FormatType.Custom, while the quantity columns next to them use
            ' FormatType.Numeric. The format argument is the only thing that differs between a
            ' quantity column and its unit column.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und. Compra", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd. Venda", FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The argument list is identical to Und. Compra except for the caption.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und. Venda", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' Total is set up the same way as Fator, as numeric with the plain switches. The
            ' shared SummaryItemType.Sum argument is the same value every column in the file
            ' passes.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The stock and sector columns that follow pass True as the twelfth argument, the same
            ' as Descrição, so they share its settings rather than the numeric columns' settings.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Estoque Saída", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)


            ' These calls are identical to Estoque Saída except for the caption.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Estoque Entrada", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' This is the last column of the product grid that passes True as the twelfth
            ' argument.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Setor Consumo/Perda", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' Grupo and SubGrupo pass False as the tenth argument, the same as Id and Und Selecao.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' This is the last column of the product grid. The editors are attached only after it,
            ' so every column already exists when the lookups run.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubGrupo", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' A new RepositoryItemTextEdit is made on each call to this method. The handler is
            ' attached before the item goes to a column, so the editors the grid builds from it
            ' send their key presses to that handler.
            Dim txtQtdVendaObs As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            ' The sale quantity column has its own KeyPress handler, separate from the purchase
            ' quantity one, so the two columns can filter keys differently.
            AddHandler txtQtdVendaObs.KeyPress, AddressOf txtQtdVendaObs_KeyPress

            ' This is a second, independent repository item. Sharing the first one would send both
            ' columns' key presses to one handler.
            Dim txtQtdCompraObs As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            ' The variable and the handler name differ in their last letters. Match them exactly
            ' as written when renaming.
            AddHandler txtQtdCompraObs.KeyPress, AddressOf txtQtdCompraObj_KeyPress

            ' The column is looked up by the text "Qtd. Venda", so this only works because that
            ' column was created above. If the lookup fails, the exception goes to the Catch, and
            ' every grid from Realizadas onward is left without columns.
            grdViewProdutos.Columns("Qtd. Venda").ColumnEdit = txtQtdVendaObs
            grdViewProdutos.Columns("Qtd. Compra").ColumnEdit = txtQtdCompraObs

            ' The header, row and footer fonts all point to the same FONTE object set up at the
            ' start.
            grdViewProdutos.Appearance.HeaderPanel.Font = FONTE
            grdViewProdutos.Appearance.Row.Font = FONTE
            grdViewProdutos.Appearance.FooterPanel.Font = FONTE

            ' Best fit runs after the fonts are set, so the widths are measured with the bold
            ' 8-point face. Swapping these steps would size the columns for the old font. Rows
            ' loaded later do not resize the columns unless this is called again.
            grdViewProdutos.BestFitColumns()



            ' The Realizadas grid's first column, Nº Ctrl, also passes True as the seventh
            ' argument and False as the twentieth. No other column in this grid does that.
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, True, "Nº Ctrl", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The three stock and sector columns copy their argument lists from the products grid,
            ' including True as the twelfth argument.
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Estoque Saída", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Estoque Entrada", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Setor Consumo/Perda", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Data Requisição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Operador", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Data Operação is set up the same way as Operador, as an unformatted text column with
            ' the twelfth argument True.
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Data Operação", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Excluído passes False as the twelfth argument, unlike the text columns around it.
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Excluído", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Observação", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Operador Solicitante is the last Realizadas column. The fonts and best fit for this
            ' grid follow it.
            Call CriaColunaGridGeral(grdViewRealizadas, grdControlRealizadas, False, "Operador Solicitante", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)


            ' This applies the same shared font to this grid's three appearance areas as on the
            ' products grid.
            grdViewRealizadas.Appearance.HeaderPanel.Font = FONTE
            grdViewRealizadas.Appearance.Row.Font = FONTE
            grdViewRealizadas.Appearance.FooterPanel.Font = FONTE

            ' The Realizadas widths are sized once, here, with the bold font already in place.
            grdViewRealizadas.BestFitColumns()


            ' In the RealizadasProduto grid, the first column Código passes True as the seventh
            ' argument. This matches Nº Ctrl in the Realizadas grid, not the Código column of the
            ' products grid.
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, True, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, False, "Descrição", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, False, "Fator", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The quantity columns here pass False as the sixth argument, unlike the matching
            ' columns in the products grid, and they get no custom editor.
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, False, "Qtd. Compra", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, False, "Und. Compra", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, False, "Qtd. Venda", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRealizadasProduto, grdControlRealizadasProduto, False, "Und. Venda", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewRealizadasProduto.Appearance.HeaderPanel.Font = FONTE
            grdViewRealizadasProduto.Appearance.Row.Font = FONTE
            grdViewRealizadasProduto.Appearance.FooterPanel.Font = FONTE

            ' This is the best fit for the RealizadasProduto grid, after its fonts are set.
            grdViewRealizadasProduto.BestFitColumns()




            '''''''''''GRid requisições pendentes
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, True, "Nº de Requisição", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' This is the only Data column in the file that passes FormatType.DateTime.
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, False, "Data", FormatType.DateTime, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Tipo da Operação passes False as the twelfth argument, while the sector columns
            ' after it pass True.
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, False, "Tipo da Operação", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, False, "Setor de Origem", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, False, "Setor de Destino", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Retorno is the last column of the pending requisitions grid.
            Call CriaColunaGridGeral(grdViewRequisicoesMercadoriaPendentes, grdControlRequisicoesMercadoriaPendentes, False, "Retorno", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewRequisicoesMercadoriaPendentes.Appearance.HeaderPanel.Font = FONTE
            grdViewRequisicoesMercadoriaPendentes.Appearance.Row.Font = FONTE
            grdViewRequisicoesMercadoriaPendentes.Appearance.FooterPanel.Font = FONTE

            ' The pending requisitions grid is sized here, after its fonts are set.
            grdViewRequisicoesMercadoriaPendentes.BestFitColumns()


            ' This grid uses the same seven captions as RealizadasProduto, in the same order. Here
            ' Código passes False as the seventh argument.
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Descrição passes FormatType.Custom and False as the twelfth argument. The products
            ' grid's Descrição passes None and True.
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, False, "Descrição", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, False, "Fator", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, False, "Qtd. Compra", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, False, "Und. Compra", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The quantity columns pass False as the sixth argument, the same as in the other
            ' product-detail grids. Only the main products grid passes True there.
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, False, "Qtd. Venda", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosRequisicoesSelecionada, grdControlProdutosRequisicoesSelecionada, False, "Und. Venda", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewProdutosRequisicoesSelecionada.Appearance.HeaderPanel.Font = FONTE
            grdViewProdutosRequisicoesSelecionada.Appearance.Row.Font = FONTE
            grdViewProdutosRequisicoesSelecionada.Appearance.FooterPanel.Font = FONTE
            ' The fonts are set just above, so the best fit here measures with the shared bold
            ' font, the same as in every other grid.
            grdViewProdutosRequisicoesSelecionada.BestFitColumns()

            ' In the pending requests grid, only the first column, Nº de Solicitação, passes False
            ' as the sixteenth argument.
            Call CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, True, "Nº de Solicitação", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The format is passed as the integer -1 converted to FormatType. Visual Basic does
            ' not check enum conversions, so CriaColunaGridGeral receives -1 as is rather than one
            ' of the named members used elsewhere.
            Call CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Data", CType(-1, FormatType), False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Setor de Estoque", FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Observação passes FormatType.Custom, while the Observação column in the Realizadas
            ' grid passes FormatType.None.
            Call CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Observação", FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewSolicitacoesPendentes.Appearance.HeaderPanel.Font = FONTE
            grdViewSolicitacoesPendentes.Appearance.Row.Font = FONTE
            grdViewSolicitacoesPendentes.Appearance.FooterPanel.Font = FONTE

            ' The pending requests grid is sized after its fonts are set.
            grdViewSolicitacoesPendentes.BestFitColumns()

            ' This is the only grid whose first call passes False as the third argument. Like
            ' every other grid's first column, it still passes False as the sixteenth. Id also
            ' passes False as the tenth argument.
            Call CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Every column from Código to Obs passes True as the seventh argument. That sets this
            ' grid apart from the others, where at most one column does.
            Call CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Descrição", FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Qtd passes FormatType.Custom, while the quantity columns in the other grids pass
            ' Numeric.
            Call CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Qtd", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Und Venda", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Obs passes False as the tenth argument, the same as Id, and no other column here
            ' does.
            Call CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Obs", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewProdutosSolicitacoesPendentes.Appearance.HeaderPanel.Font = FONTE
            grdViewProdutosSolicitacoesPendentes.Appearance.Row.Font = FONTE
            grdViewProdutosSolicitacoesPendentes.Appearance.FooterPanel.Font = FONTE

            ' The product list of the pending requests grid is sized here.
            grdViewProdutosSolicitacoesPendentes.BestFitColumns()

            ' In the favorites grid, the first column, Código, passes True as the third argument
            ' and False as the tenth and sixteenth.
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, True, "Código", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Titulo", FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "data atualização", FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "operador", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Setor", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Excluir and Carrega Favorito pass True as the sixth argument and False as the tenth.
            ' This is the same sixth-argument setting that the products grid uses for its quantity
            ' columns.
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Excluir", FormatType.Custom, True, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Carrega Favorito", FormatType.Custom, True, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' The shared font is applied to the favorites grid in the same way as the earlier
            ' grids.
            grdViewFavoritos.Appearance.HeaderPanel.Font = FONTE
            grdViewFavoritos.Appearance.Row.Font = FONTE
            grdViewFavoritos.Appearance.FooterPanel.Font = FONTE

            ' The favorites grid is sized after its font change.
            grdViewFavoritos.BestFitColumns()

            ' Código is the first column of the favorite products grid. Unlike the favorites grid
            ' above, it passes True as the tenth argument.
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Descrição", FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' Excluir here uses the same argument list as Excluir in the favorites grid, with True
            ' as the sixth argument and False as the tenth.
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Excluir", FormatType.Custom, True, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Qtd. Compra", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The unit columns in this grid pass FormatType.None. The other product grids pass
            ' Custom for the same captions.
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und. Compra", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Qtd. Venda", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und. Venda", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' These are the last font assignments. After this line, all nine views hold references
            ' to the one FONTE object.
            grdViewProdutosFavoritos.Appearance.HeaderPanel.Font = FONTE
            grdViewProdutosFavoritos.Appearance.Row.Font = FONTE
            grdViewProdutosFavoritos.Appearance.FooterPanel.Font = FONTE

            ' This is the last statement in the Try. Reaching it means every grid received its
            ' columns, fonts and widths.
            grdViewProdutosFavoritos.BestFitColumns()

        Catch ex As Exception
            ' Inside a Catch, the Visual Basic runtime fills Err from the caught exception, so the
            ' number and description describe ex. The exception is not rethrown, so the caller
            ' returns normally even when some grids were not built.
            Call MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

End Class
