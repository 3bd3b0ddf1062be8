' Sets up the columns of nine DevExpress grid views on this form in a single pass, from
' grdViewProdutosTransferencia through grdViewProdutosFavoritos. Every column comes from a shared
' helper that takes a long list of positional flags, so within a grid the only thing that
' separates one column from another is which arguments differ from its neighbours. Seven grids go
' through MdlFuncoesGerais.CriaColunaGridGeral with 33 arguments, and the two request grids go
' through utilitarios.CriaColunaGridGeral with 24. Once a grid has its columns it gets view
' options and a best fit; the first grid also gets two key-handling editors, and the two favourite
' grids share one bold font. One Try wraps all of it, so a single failing call stops the setup of
' every grid that follows and passes the error to GravaErroGeral.
Partial Public Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes no input and returns nothing; all its work changes the grid views and controls
    ''' declared elsewhere in this partial class. The order of calls inside a grid decides the order
    ''' its columns are created in. For each view, the option settings and BestFitColumns come only
    ''' after all of its columns exist, because fitting can only measure columns that are already
    ''' there.
    ''' </summary>
    Private Sub CriaEstruturaGrid()


        ' One Try covers all nine grids, not one per grid, so an exception anywhere skips every
        ' remaining call below it.
        Try


            ' First column of grdViewProdutosTransferencia. This call is the only one in the grid
            ' that passes True as the third argument, and the first column of every other grid
            ' below does the same. It also departs from the later columns in the tenth (False),
            ' fourteenth (False), sixteenth (False), seventeenth (True) and nineteenth (True)
            ' arguments.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Código sets the baseline that most later columns in the file copy: sixth to ninth
            ' False, False, empty, False; tenth and eleventh True; twelfth False; fourteenth True;
            ' sixteenth True; then the fixed tail. The comments that follow name only the places
            ' where a column departs from this line.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Differs from Código only in FormatType.Custom and True as the twelfth argument. The
            ' same twelfth-argument True recurs on the Descrição, Empresa, Setor and Titulo
            ' columns of the other grids, and on a few date and number columns.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            ' Matches the Código template exactly except for the caption.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)



            ' Est. Ant. Compra, and Est. Ant. Venda below, pass False as the tenth argument, the
            ' same value used by the Id, Grupo, SubGrupo and company-code columns. The quantity
            ' and unit columns around them pass True there.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Est. Ant. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Qtd. Compra and Qtd. Venda are the only columns in this grid with True as the sixth
            ' argument. They are also the two columns that receive the KeyPress editors further
            ' down, which find them by these exact caption strings.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The unit column uses FormatType.None so its text is passed through without numeric
            ' formatting, while the quantity column beside it is Numeric.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Und. Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The Venda block mirrors the Compra block column for column; only the captions
            ' change.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Est. Ant. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Qtd. Venda", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Und. Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Follows the Código template, so unlike Qtd. Compra and Qtd. Venda it passes False as
            ' the sixth argument and gets no custom editor below.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Qtd. Transferência", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' "{0:c2}" is a .NET composite format that shows the value as currency with two
            ' decimals in the current culture; for example, 12.5 displays as R$ 12,50 under pt-BR
            ' or $12.50 under en-US.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Total repeats the currency format and is the only column in this file with True as
            ' the ninth argument. Every call passes SummaryItemType.Sum and
            ' GroupFooterShowMode.VisibleIfExpanded, so those two arguments alone do not set Total
            ' apart from the rest.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            ' The company columns use FormatType.None in this grid but FormatType.Custom in the
            ' selected-pending and completed product grids further down; the twelfth argument is
            ' True in all of them.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Empresa de Saída", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Empresa de Entrada", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Grupo and SubGrupo pass False as the tenth argument, like the Est. Ant. columns, and
            ' False as the twelfth.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "Grupo", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferencia, grdControlProdutosTransferencia, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)



            ' Two separate editor instances are created so each quantity column can send KeyPress
            ' to its own handler. A single shared instance would deliver every key typed in either
            ' column to all the handlers attached to it. A new pair is built each time this method
            ' runs.
            Dim repositorioItemEdit As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Dim repIte As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

            ' The handler is attached before the editor is assigned to a column. Every key typed
            ' while editing a Qtd. Venda cell then passes through txtQtdVendaObs_KeyPress, where a
            ' KeyPress handler can block the character by setting e.Handled.
            AddHandler repositorioItemEdit.KeyPress, AddressOf txtQtdVendaObs_KeyPress

            ' The Qtd. Compra editor gets the other handler, so the two columns can apply
            ' different key rules.
            AddHandler repIte.KeyPress, AddressOf txtQtdCompraObj_KeyPress

            ' Columns(...) finds the column by the same string that was given to
            ' CriaColunaGridGeral. These assignments must therefore stay after the creation calls,
            ' and they stop matching if a caption is renamed in only one of the two places.
            grdViewProdutosTransferencia.Columns("Qtd. Venda").ColumnEdit = repositorioItemEdit

            grdViewProdutosTransferencia.Columns("Qtd. Compra").ColumnEdit = repIte

            ' RowAutoHeight lets a row grow taller to fit its cell content. ColumnAutoWidth makes
            ' the columns share the view's width, so the widths chosen by the best fit below are
            ' scaled into the available space instead of causing a horizontal scroll.
            grdViewProdutosTransferencia.OptionsView.RowAutoHeight = True
            grdViewProdutosTransferencia.OptionsView.ColumnAutoWidth = True
            ' BestFitColumns sizes the columns from whatever the view holds at this moment; rows
            ' loaded later are not measured unless it is called again.
            grdViewProdutosTransferencia.BestFitColumns()


            ' First column of grdViewTransferenciasPendentes. Its arguments match the Id column of
            ' the selected-pending product grid except for the tenth, which is True here, and it
            ' is Numeric.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, True, "Nº de Transferência", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Data casts -1 to FormatType instead of using a named member. Data da Operação and
            ' Data Operação below use the same cast, while Data da Transferência and Data
            ' Solicitação pass FormatType.DateTime, so the helper receives different format types
            ' for these two sets of date columns.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, False, "Data", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Operador is None here and in the completed-transfer and favourite grids, but Numeric
            ' in the request grid.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, False, "Empresa de Saída", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The Setor columns use the same arguments as the Empresa columns beside them,
            ' including True as the twelfth argument.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, False, "Setor de Saída", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, False, "Empresa de Entrada", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasPendentes, grdControlTransferenciasPendentes, False, "Setor de Entrada", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            ' These settings are repeated for every view because each GridView has its own
            ' OptionsView; setting them on one view does not carry over to another.
            grdViewTransferenciasPendentes.OptionsView.RowAutoHeight = True
            grdViewTransferenciasPendentes.OptionsView.ColumnAutoWidth = True
            grdViewTransferenciasPendentes.BestFitColumns()


            ' This Id differs from the pending grid's first column only by False as the tenth
            ' argument. Compared with the Id of grdViewProdutosTransferencia, it has True as the
            ' fourteenth argument and False as the seventeenth.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' This grid has no Fator, stock, purchase or sale columns. The quantity appears once
            ' in Qtd. Transferência, and its kind is held in the Custom-format Tipo Qtd. column.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, False, "Qtd. Transferência", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, False, "Tipo Qtd.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Here the company columns pass FormatType.Custom rather than None, unlike in the
            ' first grid and the pending grid.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, False, "Empresa de Saída", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciaPendenteSelecionada, grdControlProdutosTransferenciaPendenteSelecionada, False, "Empresa de Entrada", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The same view settings and fit as the other grids, applied after this view's seven
            ' columns exist.
            grdViewProdutosTransferenciaPendenteSelecionada.OptionsView.RowAutoHeight = True
            grdViewProdutosTransferenciaPendenteSelecionada.OptionsView.ColumnAutoWidth = True
            grdViewProdutosTransferenciaPendenteSelecionada.BestFitColumns()


            ' The first column is captioned lowercase "id", unlike "Id" in the product grids; its
            ' arguments follow the same pattern as the selected-pending Id.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Here Nº de Transferência is not the first column; it follows the Código template but
            ' with True as the twelfth argument, unlike the pending grid where it comes first.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Nº de Transferência", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The two date columns get different format types: DateTime for the transfer date and
            ' the -1 cast for the operation date.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Data da Transferência", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Data da Operação", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The company-code columns, whose captions are written without accents, pass False as
            ' the tenth argument, while the named Empresa column after each passes True. The order
            ' is: code, Empresa, Setor for Saída, then the same three for Entrada.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Codigo Empresa Saida", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Empresa de Saída", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Setor de Saída", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Codigo Empresa Entrada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Empresa de Entrada", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewTransferenciasRealizadas, grdControlTransferenciasRealizadas, False, "Setor de Entrada", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The view settings and fit come after all ten columns of
            ' grdViewTransferenciasRealizadas.
            grdViewTransferenciasRealizadas.OptionsView.RowAutoHeight = True
            grdViewTransferenciasRealizadas.OptionsView.ColumnAutoWidth = True
            grdViewTransferenciasRealizadas.BestFitColumns()


            ' The completed-transfer product grid copies the selected-pending product grid column
            ' for column, including Custom on the company columns; only the view and control
            ' differ.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, False, "Qtd. Transferência", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, False, "Tipo Qtd.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, False, "Empresa de Saída", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosTransferenciasRealizadas, grdControlProdutosTransferenciasRealizadas, False, "Empresa de Entrada", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            ' Applied after this grid's last column, as in the other grids.
            grdViewProdutosTransferenciasRealizadas.OptionsView.RowAutoHeight = True
            grdViewProdutosTransferenciasRealizadas.OptionsView.ColumnAutoWidth = True
            grdViewProdutosTransferenciasRealizadas.BestFitColumns()



            ' The two request grids use utilitarios.CriaColunaGridGeral, which ends at the
            ' twenty-fourth argument and takes no group-footer, summary-type or later arguments.
            ' Nº Solicitação passes False as both the fourteenth and sixteenth arguments, where
            ' the columns after it pass True.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, True, "Nº Solicitação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False)
            ' Data Solicitação passes FormatType.DateTime; the operation date below uses the -1
            ' cast and True as the twelfth argument.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Solicitação", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Operação", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' Operador and Loja are Numeric in this grid. In the request product grid, Loja is
            ' None.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Operador", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Loja", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' Setor Estoque here is Numeric with False as the tenth argument, while the column of
            ' the same caption in the request product grid is None with True there.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Setor Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' Observação passes False as the tenth argument, like the hidden-style Id columns.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Observação", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)

            ' The product grid's "id" passes False as both the tenth and fourteenth arguments.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' Descrição uses FormatType.None in this grid, not Custom as in the transfer product
            ' grids.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' tipoUnidade, Est. Ant. Compra and Est. Ant. Venda pass False as the tenth argument.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "tipoUnidade", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Est. Ant. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' Unlike the editable product grid, Qtd. Compra and Qtd. Venda here pass False as the
            ' sixth argument and receive no editors.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Und. Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Est. Ant. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Und. Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' No view settings or best fit follow for either request grid, so those views keep
            ' whatever options were set outside this method.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Loja", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)

            ' One bold 8-point font is used for both favourite views. Its family is read from
            ' grdViewFavoritos' current row font before that font is replaced further down, and
            ' the same Font object is assigned to both views.
            Dim fonte As New System.Drawing.Font(grdViewFavoritos.Appearance.Row.Font.Name, 8.0F, System.Drawing.FontStyle.Bold)

            ' Favoritos' Código passes False as the tenth argument and True as the fourteenth, the
            ' same pattern as the Id columns of the product grids.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Titulo uses FormatType.Custom and True as the twelfth argument, like the Descrição
            ' columns.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Titulo", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The date column here uses FormatType.None, neither DateTime nor the -1 cast used by
            ' the other date columns, and its caption is lowercase.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "data atualização", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Setor", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Excluir in this grid passes True as the sixth argument and False as the tenth; in
            ' the favourite product grid, Excluir passes False as the sixth.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Excluir", DevExpress.Utils.FormatType.None, True, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Carrega Favorito passes False as the tenth argument, like Excluir.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Carrega Favorito", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The fonts are set after the columns exist and before BestFitColumns, so the fit
            ' measures text in the bold 8-point font. Moving the fit above these lines would size
            ' the columns for the previous font.
            grdViewFavoritos.Appearance.HeaderPanel.Font = fonte
            grdViewFavoritos.Appearance.Row.Font = fonte
            grdViewFavoritos.Appearance.FooterPanel.Font = fonte
            ' No RowAutoHeight or ColumnAutoWidth is set for the favourite views here, so the
            ' fitted widths stay as measured rather than being scaled to the view.
            grdViewFavoritos.BestFitColumns()


            ' This Código passes True as the tenth argument, unlike Código in the Favoritos grid.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Excluir passes False as the sixth argument here.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Excluir", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The quantity and unit columns follow the Código template and, unlike in
            ' grdViewProdutosTransferencia, get no editors.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und. Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Qtd. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und. Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' This reuses the Font object created for Favoritos, so both favourite grids display
            ' in the same bold size.
            grdViewProdutosFavoritos.Appearance.HeaderPanel.Font = fonte
            grdViewProdutosFavoritos.Appearance.Row.Font = fonte
            grdViewProdutosFavoritos.Appearance.FooterPanel.Font = fonte
            ' Fit last, after the font change, for the same reason as in Favoritos.
            grdViewProdutosFavoritos.BestFitColumns()
        Catch ex As Exception
            ' In a VB Catch block, Err.Number and Err.Description are filled from ex, so
            ' GravaErroGeral receives the same failure in both forms. Nothing is rethrown, so the
            ' method returns normally, and every grid after the failing call is left without its
            ' columns and options.
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try


    End Sub

End Class
