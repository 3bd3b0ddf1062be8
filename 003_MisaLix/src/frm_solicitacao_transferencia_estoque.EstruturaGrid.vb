Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Partial Public Class frm_solicitacao_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Procedimento que cria a estrutura do Grid.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CriaEstruturaGrid()
        ' Every grid is built inside this one Try, so an exception at any step stops all the steps
        ' after it. The error is only logged by GravaErroGeral and is not rethrown, so the caller
        ' carries on with a partly built screen.
        Try


            ' Created on the first call and reused on later calls.
            If IsNothing(utilitarios) Then
                ' If utilitarios were left Nothing, the first call below would throw. The Catch
                ' would then skip every grid, including the favourites grids, even though those
                ' never use this instance.
                utilitarios = New cls_utilitarios
            End If

            'Aba nova solicitação'
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False)
            ' In every grid built in this method, only the first column created passes True as the
            ' third argument. Every later column, starting with this one, passes False. A new
            ' first column would break that pattern unless the True moved with it.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' The twelfth argument is True in only three kinds of column: the Descrição columns,
            ' Data Operação in the two request lists, and Titulo in the favourites list. Every
            ' other column passes False in that position.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' In this grid the tenth argument is False for id, the two Est. Ant. columns,
            ' TipoUnidade, Setor Estoque, Loja, Grupo and SubGrupo. The rest, such as Código and
            ' the quantities, pass True. The pending and completed product grids pass True there
            ' for Setor Estoque and Loja.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Est. Ant. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' In this grid the sixth argument is True only for the two quantity columns, which are
            ' the ones given custom editors below.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' In this grid the unit columns pass FormatType.None, as Descrição does. Code, factor,
            ' stock and quantity columns pass Numeric.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Und. Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Est. Ant. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Qtd. Venda", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Und. Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' Qtd. Solicitada is numeric like the other two quantities, but it passes False in the
            ' sixth position and gets no editor below. Keys typed in it go through neither
            ' KeyPress handler.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' TipoUnidade, Grupo and SubGrupo exist only in this grid, while the pending and
            ' completed product grids end at Setor Estoque and Loja. A lookup of these three
            ' captions works only on grdViewProdutosSolicitacao.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "TipoUnidade", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' Setor Estoque and Loja are FormatType.None in every product grid. The request lists
            ' are different: Loja is Numeric in both of them, and Setor Estoque is Numeric in the
            ' pending list.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Loja", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "Grupo", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacao, grdControlProdutosSolicitacao, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)

            ' Each quantity column gets its own editor instance so that sale and purchase
            ' quantities go through different KeyPress handlers. The pending and completed product
            ' grids keep their default editors for these columns.
            Dim repositoryItemTextEdit111 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
            ' The handler is attached to the repository item rather than to a control, so it runs
            ' for keys typed in any cell of the column that uses this item. Each run of this
            ' method creates a new item, so handlers never pile up on one editor.
            AddHandler repositoryItemTextEdit111.KeyPress, AddressOf Me.txtQtdVendaObs_KeyPress

            Dim repositoryItemTextEdit11 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
            ' Purchase quantity keys go to txtQtdCompraObj_KeyPress and sale quantity keys go to
            ' txtQtdVendaObs_KeyPress. Swapping the two ColumnEdit assignments below would send
            ' each column's keys to the other handler.
            AddHandler repositoryItemTextEdit11.KeyPress, AddressOf Me.txtQtdCompraObj_KeyPress

            ' The keys "Qtd. Venda" and "Qtd. Compra" must match the captions passed to
            ' CriaColunaGridGeral above exactly. If they don't, the lookup fails and the Catch
            ' skips all the grid setup after this point, including both favourites grids.
            Me.grdViewProdutosSolicitacao.Columns.Item("Qtd. Venda").ColumnEdit = repositoryItemTextEdit111
            ' The Qtd. Compra and Qtd. Venda columns of the favourite products grid are separate
            ' column objects. They get no editor from here and keep whatever CriaColunaGridGeral
            ' gave them.
            Me.grdViewProdutosSolicitacao.Columns.Item("Qtd. Compra").ColumnEdit = repositoryItemTextEdit11

            'Aba Solicitações a receber
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, True, "Nº Solicitação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Data Solicitação", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' Data Operação gets a FormatType cast from a plain number rather than a named member,
            ' and the completed list does the same. How this column is formatted therefore depends
            ' on how CriaColunaGridGeral handles that value.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Data Operação", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' Operador is Numeric in this list but FormatType.None in the completed list, so the
            ' two tabs may format the same operator value differently.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Operador", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Loja", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            ' Setor Estoque is created last in this list but second in the completed list. It is
            ' Numeric here and None there.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesPendentes, grdControlSolicitacoesPendentes, False, "Setor Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)

            ' The pending products grid repeats the new-request product columns up to Loja,
            ' without TipoUnidade, Grupo and SubGrupo and with no custom quantity editors. Its id
            ' column matches the new-request id column argument for argument.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Est. Ant. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Und. Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Est. Ant. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Qtd. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Und. Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesPendentes, grdControlProdutosSolicitacoesPendentes, False, "Loja", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)

            'Aba Transferencia realizadas'
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, True, "Nº Solicitação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False)
            ' In this list Setor Estoque sits between Nº Solicitação and Data Solicitação.
            ' Anything that relies on column position instead of caption sees a different layout
            ' here than in the pending list.
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Solicitação", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Data Operação", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewSolicitacoesRealizadas, grdControlSolicitacoesRealizadas, False, "Loja", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)

            ' Each column of the completed products grid is created with the same caption and
            ' arguments as the matching column of the pending products grid, in the same order.
            ' Changing only one of the two blocks makes the two tabs show the same products
            ' differently.
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0.0, False, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Est. Ant. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Und. Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Est. Ant. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Venda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Und. Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Qtd. Solicitada", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Setor Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutosSolicitacoesRealizadas, grdControlProdutosSolicitacoesRealizadas, False, "Loja", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False)

            'grd View Favortios
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The favourites grids use MdlFuncoesGerais.CriaColunaGridGeral, which takes nine more
            ' arguments than the utilitarios version, among them a group footer mode and a summary
            ' type. Every favourites column passes VisibleIfExpanded, SummaryItemType.Sum and
            ' False as the last argument.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Titulo", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' data atualização is the only DateTime column in the favourites grids. Their text
            ' columns use FormatType.Custom where the other tabs use None.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "data atualização", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "operador", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Setor", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            ' These two columns only host buttons. Their editors, positions and widths are set
            ' further down, after the button editors exist, so the column creation must stay
            ' before those lines.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Carrega Favorito is created after Excluir. The VisibleIndex assignments further
            ' down, not this creation order, decide which of the two buttons comes first.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewFavoritos, grdControlFavoritos, False, "Carrega Favorito", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            ' A new RepositoryItemButtonEdit starts with one default button, and that is the
            ' Buttons.Item(0) changed below. No other button is added, so each cell shows a single
            ' button.
            Dim RepositoryBtnCarregaFavorito As New RepositoryItemButtonEdit
            ' The load button takes Kind 3 while both delete editors take Kind 2, so load and
            ' delete buttons are drawn with different predefined kinds. The TextEditStyle value
            ' two lines down is the same for all three button editors in this method.
            RepositoryBtnCarregaFavorito.Buttons.Item(0).Kind = CType(3, ButtonPredefines)
            RepositoryBtnCarregaFavorito.Buttons.Item(0).ToolTip = "Carrega produtos do favorito."
            RepositoryBtnCarregaFavorito.TextEditStyle = CType(1, TextEditStyles)

            ' ButtonPressedEventArgs carries the pressed button, not a grid row. Any row the
            ' handler acts on has to come from grdViewFavoritos itself.
            AddHandler RepositoryBtnCarregaFavorito.ButtonClick, New ButtonPressedEventHandler(AddressOf btnCarregaFavorito_ButtonClick)


            ' The key must equal the caption used when the column was created. A mismatch throws,
            ' and the Catch then skips the delete editor and the whole favourite products grid.
            Me.grdViewFavoritos.Columns.Item("Carrega Favorito").ColumnEdit = RepositoryBtnCarregaFavorito

            Dim RepositoryBtnExcluirFavorito As RepositoryItemButtonEdit = New RepositoryItemButtonEdit()
            RepositoryBtnExcluirFavorito.Buttons.Item(0).Kind = CType(2, ButtonPredefines)
            RepositoryBtnExcluirFavorito.Buttons.Item(0).ToolTip = "Exclui o produto dessa lista de favoritos"
            RepositoryBtnExcluirFavorito.TextEditStyle = CType(1, TextEditStyles)

            ' Clicks on this button reach btnExcluirFavorito_ButtonClick. The editor takes effect
            ' in the grid only once it is assigned to the Excluir column below.
            AddHandler RepositoryBtnExcluirFavorito.ButtonClick, New ButtonPressedEventHandler(AddressOf btnExcluirFavorito_ButtonClick)

            Me.grdViewFavoritos.Columns.Item("Carrega Favorito").ColumnEdit = RepositoryBtnCarregaFavorito

            ' VisibleIndex is set for Carrega Favorito first and for Excluir second. This leaves
            ' the load button in the first position and the delete button right after it, so keep
            ' this order when editing these lines.
            Me.grdViewFavoritos.Columns.Item("Carrega Favorito").VisibleIndex = 0

            ' Widths of 30 and 20 pixels leave room for the button alone, with no text beside it.
            Me.grdViewFavoritos.Columns.Item("Carrega Favorito").Width = 30


            ' From this assignment on, Excluir cells use the delete button editor and send clicks
            ' to btnExcluirFavorito_ButtonClick. Before it, the column had only what
            ' CriaColunaGridGeral gave it.
            Me.grdViewFavoritos.Columns.Item("Excluir").ColumnEdit = RepositoryBtnExcluirFavorito

            ' Example: with Carrega Favorito already at 0, giving Excluir 1 places it second. The
            ' visible data columns, Código, Titulo and the others, then follow from position 2 on.
            Me.grdViewFavoritos.Columns.Item("Excluir").VisibleIndex = 1

            Me.grdViewFavoritos.Columns.Item("Excluir").Width = 20


            ' The products of a favourite have their own Excluir button column. It is moved to the
            ' first position and narrowed to 20 pixels at the end of this method.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The favourite products grid holds only Código, Descrição, the delete button and the
            ' purchase and sale quantity and unit columns. It has no stock, factor, store or
            ' sector columns.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The sixth argument is True here and on the four quantity and unit columns below,
            ' unlike Código and Descrição in this grid.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Qtd. Compra and Qtd. Venda are FormatType.Custom in this grid, while the same
            ' captions are Numeric in the three other product grids. They get no KeyPress editor
            ' like the ones attached in the new-request grid.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Qtd. Compra", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und. Compra", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Qtd. Venda", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewProdutosFavoritos, grdControlProdutosFavoritos, False, "Und. Venda", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' This is a separate editor from RepositoryBtnExcluirFavorito. Clicks in the product
            ' grid therefore reach btnExcluirProdutoFavorito_ButtonClick, while clicks in the list
            ' grid reach btnExcluirFavorito_ButtonClick.
            Dim RepositoryBtnExcluirProdutoFavorito As RepositoryItemButtonEdit = New RepositoryItemButtonEdit()
            ' Same Kind and TextEditStyle as RepositoryBtnExcluirFavorito, so the two delete
            ' buttons look alike even though they run different handlers.
            RepositoryBtnExcluirProdutoFavorito.Buttons.Item(0).Kind = CType(2, ButtonPredefines)
            RepositoryBtnExcluirProdutoFavorito.Buttons.Item(0).ToolTip = "Exclui o produto dessa lista de favoritos"
            RepositoryBtnExcluirProdutoFavorito.TextEditStyle = CType(1, TextEditStyles)

            AddHandler RepositoryBtnExcluirProdutoFavorito.ButtonClick, New ButtonPressedEventHandler(AddressOf btnExcluirProdutoFavorito_ButtonClick)

            ' This is assigned only to grdViewProdutosFavoritos. The Excluir column of
            ' grdViewFavoritos keeps RepositoryBtnExcluirFavorito, so each delete button stays
            ' bound to its own grid and handler.
            Me.grdViewProdutosFavoritos.Columns.Item("Excluir").ColumnEdit = RepositoryBtnExcluirProdutoFavorito

            ' Example: the visible columns were created as Código, Descrição, Excluir, Qtd. Compra
            ' and so on. Setting Excluir to 0 puts it in front, Código and Descrição each move one
            ' place right, and the quantity and unit columns keep their order after them.
            Me.grdViewProdutosFavoritos.Columns.Item("Excluir").VisibleIndex = 0

            Me.grdViewProdutosFavoritos.Columns.Item("Excluir").Width = 20

        Catch ex As Exception
            ' Visual Basic fills Err from the exception caught here, so Err.Number,
            ' Err.Description and ex all describe the same error when they reach GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the screen for a new request. It clears the fields and the product grids, makes store
    ''' and stock sector editable again, and returns to the first tab with focus on the request
    ''' date.
    ''' </summary>
    Public Sub Novo()

        ' A failure in any clearing step stops the steps after it, so the screen can be left
        ' partly reset. The error is only logged.
        Try

            ' LimparCampos runs before LimparCamposProduto, and both run before the grids are
            ' emptied. If either throws, the three product grids keep their rows, and store and
            ' sector stay in whatever enabled state they had.
            LimparCampos()
            LimparCamposProduto()
            ' Only the three product grids are emptied here. The pending, completed and favourite
            ' list grids keep whatever data they had.
            grdControlProdutosSolicitacao.DataSource = Nothing
            ' The pending and completed request lists keep their rows while their product grids
            ' are emptied. After Novo those tabs can therefore list requests while showing an
            ' empty products grid.
            grdControlProdutosSolicitacoesPendentes.DataSource = Nothing
            grdControlProdutosSolicitacoesRealizadas.DataSource = Nothing
            ' Store and stock sector are enabled again here so the new request can choose them.
            txtLojaTransferencia.Enabled = True
            txtDescricaoSetorEstoqueSolicitacao.Enabled = True
            TabControlSolicitacaoTransferencia.SelectedTabPageIndex = 0
            ' Focus only succeeds on a visible control, so the first tab page is selected before
            ' the request date is focused.
            dtpDataSolicitacao.Focus()

        Catch ex As Exception
            ' Same handling as in CriaEstruturaGrid: the error is logged and Novo returns
            ' normally. The caller gets no signal that the reset stopped partway.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
