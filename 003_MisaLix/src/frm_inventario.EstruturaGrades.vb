' Builds the columns, cell editors and view options of seven DevExpress grids on the inventory
' form, all from the single routine CriaEstruturaGrid. Each grid block first creates its columns
' through CriaColunaGridGeral. It then finds some of those columns by the same text, attaches
' repository items (text, memo or button editors) to them, and finally sets view options. Partway
' through, the routine also sets the counting date, calls the loaders for the pending and
' completed inventory lists, and moves focus to the stock sector description box. Every step
' shares one Try block, so the first exception skips the rest of the setup and goes to
' GravaErroGeral.
Imports MisaLix.MdlFuncoesGerais
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Needs the grid views and grid controls named here to exist already, because it only adds
    ''' columns and editors to them. The column blocks, editor assignments and view options run in a
    ''' fixed order inside one Try. A failure partway, such as a column lookup that finds nothing,
    ''' leaves every later grid without its columns, and the form still carries on.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try
            '=================================================================================================
            'INICIALIZA AS TABELAS
            '=================================================================================================

            CriaColunaGridGeral(grdViewInventario, grdControlInventario, True, "Id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True)
            ' The preceding Id call is the only one in this grid that passes True as the third
            ' argument together with the full nineteen-argument list. The same pattern opens every
            ' grid block below, so the first column of each grid is created differently from the
            ' others. The calls pass between four and nineteen arguments, so every parameter after
            ' the column text is optional.
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Código", FormatType.Numeric, False, False, "", False, True) '2
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Descrição", FormatType.Custom, False, False, "", False, True, True, True) '3
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Fator", FormatType.None, False, False, "", False, True) '4
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Est. Ant. Compra", FormatType.Numeric, False, False, "", False, False) '6
            ' Qtd. Compra, Est. Atual Compra, Qtd. Venda, Est. Atual Venda and Obs. Produto are
            ' the only columns of this grid that pass True in the sixth argument. Of these, Qtd.
            ' Compra and Qtd. Venda later receive their own text editors with KeyPress handlers.
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Qtd. Compra", FormatType.Numeric, True, False, "", False, True) '7
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Est. Atual Compra", FormatType.Numeric, True, False, "", False, False) '8
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Dif. Compra", FormatType.Numeric, False, False, "", False, False) '9
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Unid. Compra", FormatType.None, False, False, "", False, True) '11

            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Est. Ant. Venda", FormatType.Numeric, False, False, "", False, False) '12
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Qtd. Venda", FormatType.Numeric, True, False, "", False, True) '13
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Est. Atual Venda", FormatType.Numeric, True, False, "", False, False) '14
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Dif. Venda", FormatType.Numeric, False, False, "", False, True) '15
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Unid. Venda", FormatType.None, False, False, "", False, True) '17

            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Total", FormatType.Numeric, False, False, "", False, True) '18
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Tipo Qtd.", FormatType.Numeric, False, False, "", False, False) '19
            ' Setor Estoque is created with FormatType.Custom here but with FormatType.None in the
            ' pending and completed list grids. It receives the memo editor further down.
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Setor Estoque", FormatType.Custom, False, False, "", False, True) '20

            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Grupo", FormatType.Custom, False, False, "", False, False, True) '21
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "SubGrupo", FormatType.Custom, False, False, "", False, False, True) '22
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Observação", FormatType.None, False, False, "", False, False, True, True) '23
            CriaColunaGridGeral(grdViewInventario, grdControlInventario, False, "Obs. Produto", FormatType.None, True, False, "", False, True, True, True) '23


            ' Two separate text-edit repository items are created so that Qtd. Venda and Qtd.
            ' Compra each raise their own KeyPress handler. A single shared item would send the
            ' keystrokes of both columns to the same handler.
            Dim objTextEditItem As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim coQtdCompra As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

            ' These handlers fire for keys typed while a cell of that column is being edited, not
            ' for key presses anywhere on the grid.
            AddHandler objTextEditItem.KeyPress, AddressOf txtQtdVendaObs_KeyPress
            AddHandler coQtdCompra.KeyPress, AddressOf txtQtdCompraObj_KeyPress

            ' These lookups use the same text that was passed to CriaColunaGridGeral above. If a
            ' column is renamed in only one place, the lookup finds no column, the assignment
            ' throws, and the Catch ends the whole setup here.
            grdViewInventario.Columns("Qtd. Venda").ColumnEdit = objTextEditItem
            grdViewInventario.Columns("Qtd. Compra").ColumnEdit = coQtdCompra

            ' One memo editor instance is shared by three columns: Setor Estoque in this grid, and
            ' Data and Setor Estoque in the pending-list grid. Together with RowAutoHeight, it
            ' lets long text wrap onto several lines and the row grow to fit.
            Dim ObjColunaEditarSetorEstoque As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

            grdViewInventario.Columns("Setor Estoque").ColumnEdit = ObjColunaEditarSetorEstoque

            ' These lines hide the group-by panel, let rows grow to the height of wrapped memo
            ' text, and fit the columns into the visible width. BestFitColumns runs last so that
            ' it sizes the columns with their final editors already attached.
            grdViewInventario.OptionsView.ShowGroupPanel = False
            grdViewInventario.OptionsView.RowAutoHeight = True
            grdViewInventario.OptionsView.ColumnAutoWidth = True
            grdViewInventario.BestFitColumns()
            '=================================================================================================
            'GRID DE LISTA DOS INVENTÁRIOS PENDENTES
            '=================================================================================================

            CriaColunaGridGeral(grdViewListaInventarioPendentes, grdControlListaInventarioPendentes, True, "Nº de Inventário", FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0, True, False, False, True) '0
            ' Data is created with only the view, control, flag and text, which leaves every other
            ' setting at CriaColunaGridGeral's defaults. It then takes the shared memo editor so
            ' that its text wraps the same way as Setor Estoque.
            CriaColunaGridGeral(grdViewListaInventarioPendentes, grdControlListaInventarioPendentes, False, "Data") '0
            grdViewListaInventarioPendentes.Columns("Data").ColumnEdit = ObjColunaEditarSetorEstoque

            CriaColunaGridGeral(grdViewListaInventarioPendentes, grdControlListaInventarioPendentes, False, "Operador", FormatType.None, False, False, "", False, True) '0
            CriaColunaGridGeral(grdViewListaInventarioPendentes, grdControlListaInventarioPendentes, False, "Setor Estoque", FormatType.None, False, False, "", False, True) '2
            grdViewListaInventarioPendentes.Columns("Setor Estoque").ColumnEdit = ObjColunaEditarSetorEstoque

            ' These are the same view options as in the main grid, again applied after the memo
            ' editors are attached, so the best-fit sizing sees them.
            grdViewListaInventarioPendentes.OptionsView.ShowGroupPanel = False
            grdViewListaInventarioPendentes.OptionsView.RowAutoHeight = True
            grdViewListaInventarioPendentes.OptionsView.ColumnAutoWidth = True
            grdViewListaInventarioPendentes.BestFitColumns()


            '=================================================================================================
            'GRID DE PRODUTOS DO INVENTARIO SELECIONADO
            '=================================================================================================

            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True) '0
            ' In this grid the column texts are 'Qtd Compra', 'Qtd Venda' and 'Qtd Total', with no
            ' dot, unlike 'Qtd. Compra' in the main grid. Any code that reads this grid by column
            ' name must use these exact spellings.
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Descrição", FormatType.Custom, False, False, "", False, True, True, True) '1
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Fator", FormatType.Numeric, False, False, "", False, True) '2
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Est. Ant. Compra", FormatType.Numeric, False, False, "", False, False) '4
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Qtd Compra", FormatType.Numeric, False, False, "", False, True) '5
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Dif. Compra", FormatType.Numeric, False, False, "", False, False) '6
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Unid. Compra", FormatType.None, False, False, "", False, True) '7
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Est. Ant. Venda", FormatType.Numeric, False, False, "", False, False) '12
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Qtd Venda", FormatType.Numeric, False, False, "", False, True) '9
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Dif. Venda", FormatType.Numeric, False, False, "", False, False) '10
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Unid. Venda", FormatType.None, False, False, "", False, True) '11
            CriaColunaGridGeral(grdViewProdutosInventarioSelecionado, grdControlProdutosInventarioSelecionado, False, "Qtd Total", FormatType.Numeric, False, False, "", False, True) '11


            ' No repository editor is attached in this grid, so each column keeps whatever editor
            ' CriaColunaGridGeral set up for it.
            grdViewProdutosInventarioSelecionado.OptionsView.ShowGroupPanel = False
            grdViewProdutosInventarioSelecionado.OptionsView.RowAutoHeight = True
            grdViewProdutosInventarioSelecionado.OptionsView.ColumnAutoWidth = True
            grdViewProdutosInventarioSelecionado.BestFitColumns()



            '=================================================================================================
            'GRID DE LISTA DOS INVENTÁRIOS REALIZADOS
            '=================================================================================================

            CriaColunaGridGeral(grdViewInventarioRealizados, grdControlInventarioRealizados, True, "id", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True) '0
            ' Unlike the grids before it, this one sets no OptionsView values and does not call
            ' BestFitColumns, so it keeps whatever view options it already had. Data Finalizado,
            ' like Data in the pending list, uses the short four-argument form.
            CriaColunaGridGeral(grdViewInventarioRealizados, grdControlInventarioRealizados, False, "Nº Inventário", FormatType.Numeric, False, False, "", False, True) '1
            CriaColunaGridGeral(grdViewInventarioRealizados, grdControlInventarioRealizados, False, "Data Contagem", FormatType.DateTime, False, False, "", False, True) '3
            CriaColunaGridGeral(grdViewInventarioRealizados, grdControlInventarioRealizados, False, "Data Finalizado") '4
            CriaColunaGridGeral(grdViewInventarioRealizados, grdControlInventarioRealizados, False, "Operador", FormatType.None, False, False, "", False, True) '5
            CriaColunaGridGeral(grdViewInventarioRealizados, grdControlInventarioRealizados, False, "Setor Estoque", FormatType.None, False, False, "", False, True) '6

            '=================================================================================================
            'GRID DE PRODUTOS DO INVENTARIO REALIZADO SELECIONADO
            '=================================================================================================

            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False) '0
            ' The Código call above passes sixteen arguments, ending before the last three
            ' settings that the other grids' first columns pass. Those three are therefore left at
            ' their defaults for this grid.
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Descrição", FormatType.Custom, False, False, "", False, True, True, True) '1
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Est. Ant. Compra", FormatType.Numeric, False, False, "", False, False) '2
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Est. Atual Compra", FormatType.Numeric, False, False, "", False, True) '4
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Dif. Compra", FormatType.Numeric, False, False, "", False, False) '6
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Unid. Compra", FormatType.None, False, False, "", False, True) '7
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Fator", FormatType.Numeric, False, False, "", False, True) '8
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Est. Ant. Venda", FormatType.Numeric, False, False, "", False, False) '9
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Est. Atual Venda", FormatType.Numeric, False, False, "", False, True) '9
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Dif. Venda", FormatType.Numeric, False, False, "", False, False) '10
            CriaColunaGridGeral(grdViewProdutoInventarioRealizados, grdControlProdutosInventarioRealizados, False, "Unid. Venda", FormatType.None, False, False, "", False, True) '12

            ' This grid sets RowAutoHeight and ColumnAutoWidth but leaves ShowGroupPanel
            ' untouched, whereas the first three grids turn the group panel off.
            grdViewProdutoInventarioRealizados.OptionsView.RowAutoHeight = True
            grdViewProdutoInventarioRealizados.OptionsView.ColumnAutoWidth = True
            grdViewProdutoInventarioRealizados.BestFitColumns()

            ' The counting date picker starts at the current date and time each time the grids are
            ' built.
            dtpDataContagem.DateTime = Date.Now

            ' The two list loaders are called only after the pending and completed list grids have
            ' their columns. At this point the two favorites grids below have no columns yet.
            CarregaInformacoesGrdListaInventarioPendentes()
            CarregaListaInventarioRealizados()

            ' This puts the input focus on the stock sector description box once the inventory
            ' grids and lists are set up.
            txtDescricaoSetorEstoque.Select()

            '=================================================================================================
            'GRID DE PRODUTOS DOS FAVORITOS
            '=================================================================================================

            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, True, "Código", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False) '0
            ' The favorites grid mixes lower-case texts, such as 'data atualização' and
            ' 'operador', with capitalised ones. Any lookup by text must use them exactly as
            ' written here.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Titulo", FormatType.Custom, False, False, "", False, True, True, True) '1
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "data atualização", FormatType.DateTime, False, False, "", False, True) '2
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "operador", FormatType.Custom, False, False, "", False, True) '2
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Setor", FormatType.Custom, False, False, "", False, True)
            ' Excluir and Carrega Favorito pass True in the sixth argument, as does the Excluir
            ' column of the favorite-products grid. All three receive button editors below.
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Excluir", FormatType.Custom, True, False, "", False, True) '2
            CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Carrega Favorito", FormatType.Custom, True, False, "", False, True) '2

            ' A new RepositoryItemButtonEdit comes with one default button, which Buttons(0)
            ' reconfigures here. The Left glyph and the tooltip mark it as the load action.
            ' HideTextEditor shows only the button with no text box, so the cell accepts no typed
            ' input and a click raises ButtonClick.
            Dim objCanSelecionarProdutoFavor As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

            objCanSelecionarProdutoFavor.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left
            objCanSelecionarProdutoFavor.Buttons(0).ToolTip = "Carrega produtos do favorito."
            objCanSelecionarProdutoFavor.TextEditStyle = TextEditStyles.HideTextEditor
            ' btnCarregaFavorito_ButtonClick is attached to this one editor instance, so a click
            ' in any Carrega Favorito cell routes there.
            AddHandler objCanSelecionarProdutoFavor.ButtonClick, AddressOf btnCarregaFavorito_ButtonClick

            grdViewFavoritos.Columns("Carrega Favorito").ColumnEdit = objCanSelecionarProdutoFavor

            ' The delete editor uses the Right glyph, so it looks different from the load button.
            ' It is a separate instance from objColunaExcluir further down, so the favorites list
            ' and the favorite products each call their own delete handler.
            Dim objColunaExcluirFavorito As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

            objColunaExcluirFavorito.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            objColunaExcluirFavorito.Buttons(0).ToolTip = "Exclui o produto dessa lista de favoritos"
            objColunaExcluirFavorito.TextEditStyle = TextEditStyles.HideTextEditor
            AddHandler objColunaExcluirFavorito.ButtonClick, AddressOf btnExcluirFavorito_ButtonClick

            grdViewFavoritos.Columns("Carrega Favorito").ColumnEdit = objCanSelecionarProdutoFavor
            ' Carrega Favorito is placed at position 0 first, and then Excluir at position 1,
            ' giving the order load, delete at the left edge. With 30 and 20 pixel widths, the
            ' buttons stay narrow. In the reverse order, the later index-0 assignment would shift
            ' Excluir to position 2.
            grdViewFavoritos.Columns("Carrega Favorito").VisibleIndex = 0
            grdViewFavoritos.Columns("Carrega Favorito").Width = 30

            ' Excluir receives the delete editor only here, after its button and handler are fully
            ' configured above.
            grdViewFavoritos.Columns("Excluir").ColumnEdit = objColunaExcluirFavorito
            grdViewFavoritos.Columns("Excluir").VisibleIndex = 1
            grdViewFavoritos.Columns("Excluir").Width = 20
            '=================================================================================================
            'GRID DE PRODUTOS FAVORITOS
            '=================================================================================================

            CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False) '0
            ' Excluir is created third among this grid's columns but is moved below to visible
            ' position 0 with a width of 20 pixels, so the delete button sits at the left edge of
            ' each row.
            CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Descrição", FormatType.Custom, False, False, "", False, True, True, True) '1
            CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Excluir", FormatType.Custom, True, False, "", False, True) '2
            CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Fator", FormatType.None, False, False, "", False, True) '3
            CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und.Compra", FormatType.None, False, False, "", False, True) '5
            CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und.Venda", FormatType.None, False, False, "", False, True) '9

            ' A third, separate button editor sends this grid's delete clicks to
            ' btnExcluirProdutoFavorito_ButtonClick rather than to the favorites-list delete
            ' handler.
            Dim objColunaExcluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

            objColunaExcluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            objColunaExcluir.Buttons(0).ToolTip = "Exclui o produto dessa lista de favoritos"
            objColunaExcluir.TextEditStyle = TextEditStyles.HideTextEditor
            AddHandler objColunaExcluir.ButtonClick, AddressOf btnExcluirProdutoFavorito_ButtonClick

            ' This grid sets no view options after its columns, so only the Excluir position and
            ' width are adjusted here.
            grdViewProdutosFavoritos.Columns("Excluir").ColumnEdit = objColunaExcluir
            grdViewProdutosFavoritos.Columns("Excluir").VisibleIndex = 0
            grdViewProdutosFavoritos.Columns("Excluir").Width = 20


            ' Normal completion leaves the routine here; the Catch below runs only when a step
            ' above throws.
            Exit Sub

        Catch ex As Exception
            ' The error is passed to GravaErroGeral together with VB's Err number, Err description
            ' and the exception itself. It is not rethrown, so the caller continues with whichever
            ' grids were configured before the failure.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
