' Sets up and fills the purchase-note entry screen: it builds the columns of five grids, loads
' pending purchase orders and the items of the focused order, fills the purchase and sale unit
' lists, and fills the product fields when a product code is typed. Data comes from the shared
' objects PedidosCompra, UnidadeCompraVenda and Produto. Each one is given Idloja and any other
' inputs through its properties before its load method is called, because the call reads them. The
' selection dialogs are opened modally, and the form passes its identity to them through global
' variables that are cleared once the dialog closes. Every method sends its exceptions to
' GravaErroGeral instead of letting them reach the caller.
Imports System.Data.SqlClient
Imports GwDllEstoque


Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Extensions


Partial Public Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the columns of five grid views, each paired with its own grid control, by calling
    ''' CriaColunaGridGeral once per column. Columns appear in call order. After each group,
    ''' BestFitColumns sizes the widths to the content. If any call throws, the calls after it are
    ''' skipped, so the grids after the failing one get no columns.
    ''' </summary>
    Private Sub CriaEstruturaGrid()
        Try
            ' Item grid of the note. The first call for each grid passes True as the third
            ' argument and differs from the calls after it in several flags, while the later calls
            ' in a group share one flag pattern apart from caption, format type and format string.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "id", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, False, "", True, 0, False, True, False, False, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Cód.Int", DevExpress.Utils.FormatType.None, False, True, False, False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Cód.For", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Estoque", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "{0:c4}" shows the unit value as currency with four decimals, so 1.5 is shown as
            ' 1.5000 in the current culture's currency format. The money columns below use
            ' "{0:c2}" for two decimals.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, False, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubTotal", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Valor Ipi", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Valor St", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The factor uses "{0:n2}", a plain number with two decimals, with no currency symbol,
            ' so 12 is shown as 12.00.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und.Compra", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und.Venda", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano1", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano2", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano3", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano4", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Widths are fitted once this grid's columns exist. The loaders below fit them again
            ' after binding data, so the widths follow the loaded rows.
            grdViewProdutos.BestFitColumns()

            ' Installment grid with four columns: id, number, due date and value. The value is
            ' shown as currency with two decimals.
            Call CriaColunaGridGeral(grdViewDuplicata, grdControlDupliacata, True, "id", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewDuplicata, grdControlDupliacata, False, "Nº Duplicata", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewDuplicata, grdControlDupliacata, False, "Vencimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewDuplicata, grdControlDupliacata, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewDuplicata.BestFitColumns()

            ' Grid of pending notes, keyed by the control number column created first.
            Call CriaColunaGridGeral(grdViewNfPendente, grdControlNfPendente, True, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewNfPendente, grdControlNfPendente, False, "Operador", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewNfPendente, grdControlNfPendente, False, "Data", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewNfPendente, grdControlNfPendente, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewNfPendente, grdControlNfPendente, False, "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewNfPendente, grdControlNfPendente, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewNfPendente.BestFitColumns()

            ' Grid of pending purchase orders. The caption "Nº Pedido" is the same string that
            ' CarregaListaPedidosPendentesProduto reads from the focused row. If the text is
            ' changed here or in the loaded data, that lookup fails and the error goes to
            ' GravaErroGeral.
            Call CriaColunaGridGeral(grdViewPedidoPendentes, grdControlPedidosPendentes, True, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewPedidoPendentes, grdControlPedidosPendentes, False, "Fornecedor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewPedidoPendentes, grdControlPedidosPendentes, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewPedidoPendentes, grdControlPedidosPendentes, False, "Comprador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewPedidoPendentes, grdControlPedidosPendentes, False, "Autorização", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewPedidoPendentes, grdControlPedidosPendentes, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewPedidoPendentes.BestFitColumns()

            ' Grid of items for the selected pending order. Here the unit value uses two decimals
            ' rather than four, and quantity uses "{0:n3}", so 2.5 is shown as 2.500.
            Call CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutosPendentes, grdControlProdutosPendentes, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewProdutosPendentes.BestFitColumns()


        Catch ex As Exception
            ' This handler passes Nothing in place of the exception object, unlike the other
            ' handlers in this file, which pass ex.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the items of the pending order focused in the orders grid into the items grid. When
    ''' the orders grid is empty or has no focused data row, nothing is assigned, so the items grid
    ''' keeps whatever it showed before.
    ''' </summary>
    Private Sub CarregaListaPedidosPendentesProduto()
        Try
            Dim dr As DataRow
            ' RowCount is checked first, and GetFocusedDataRow can still return Nothing (for
            ' example, when the focus is not on a data row), so both guards are needed before
            ' reading a column.
            If grdViewPedidoPendentes.RowCount > 0 Then
                dr = grdViewPedidoPendentes.GetFocusedDataRow
                If Not IsNothing(dr) Then

                    ' The store and order number must be set on PedidosCompra before the load
                    ' call, because the load reads these properties. The order number is passed as
                    ' text taken from the "Nº Pedido" cell.
                    PedidosCompra.IdLojaCadastro = Idloja
                    PedidosCompra.numeroPedido = dr.Item("Nº Pedido").ToString
                    ' Replaces the data source as a whole. BestFitColumns is called afterwards so
                    ' the widths fit the rows that were just loaded.
                    grdControlProdutosPendentes.DataSource = PedidosCompra.CarregaListaPedidosPendentesProduto
                    grdViewProdutosPendentes.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the pending-orders grid from PedidosCompra for the current store. It does not clear or
    ''' reload the items grid, so after a reload the items shown can belong to an order chosen
    ''' earlier, until CarregaListaPedidosPendentesProduto runs again.
    ''' </summary>
    Private Sub CarregaListaPedidosPendentes()
        Try
            PedidosCompra.IdLojaCadastro = Idloja
            grdControlPedidosPendentes.DataSource = PedidosCompra.CarregaListaPedidoCompraAgrupado()
            grdViewPedidoPendentes.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaNfePendente()

    End Sub

    ''' <summary>
    ''' Fills both unit combos from the sale-unit list of the current store. Both combos are cleared
    ''' first, so calling this again replaces the items instead of adding them twice. With
    ''' DisableTextEditor the user can only pick a listed unit and cannot type one.
    ''' </summary>
    Public Function DadosPadroes()
        Try
            Dim Dt As New DataTable
            Dim i As Integer
            cmbUndCompra.Properties.Items.Clear()
            cmbUndVenda.Properties.Items.Clear()
            cmbUndCompra.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            cmbUndVenda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            UnidadeCompraVenda.idLojaCadastro = Idloja
            ' One table feeds both combos, so the purchase and sale unit lists always hold the
            ' same entries. An empty table leaves both combos empty.
            Dt = UnidadeCompraVenda.CarregaUnidadeVenda()

            ' Adds each row's "unidade" value to both combos in the table's order. For a 3-row
            ' table, i runs from 0 to 2 and each combo ends up with 3 items.
            For i = 0 To Dt.Rows.Count - 1
                cmbUndCompra.Properties.Items.Add(Dt.Rows(i).Item("unidade"))
                cmbUndVenda.Properties.Items.Add(Dt.Rows(i).Item("unidade"))
            Next

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Fills the product fields from the code typed in txtCodigoProduto. The ImportacaoXml flag
    ''' decides which fields may be overwritten or cleared, so values already brought in by an
    ''' import are kept.
    ''' </summary>
    Private Sub ConsultaProduto()
        Try
            ' Only a numeric code triggers a lookup. Any other text, including an empty box, goes
            ' to the clearing branch below.
            If IsNumeric(txtCodigoProduto.Text) Then
                Produto.IdLojaCadastro = Idloja
                ' Loads the product's data into Produto's properties. The text " and producao='0'"
                ' is passed as an extra filter condition for that lookup.
                Produto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, " and producao='0'")
                If ImportacaoXml Then
                    ' During an XML import, a code that finds no description leaves every field as
                    ' the import filled it. Outside an import the method goes on and writes the
                    ' empty description into the form.
                    If Produto.DescricaoProduto = "" Then Exit Sub
                End If
                txtDescricaoProduto.Text = Produto.DescricaoProduto
                ' The purchase price is only copied when not importing, so an imported unit value
                ' is never overwritten.
                If Not ImportacaoXml Then txtValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(Produto.PrecoCompra)

                'Verifica se a nota esta associada a um fornecedor, para localizar o fator dele  TB_ProdudoRef
                If IsNumeric(txtCnpjFornecedor.Text) Then
                    Dim fatorFornecedor As String
                    ' ObterFatorFornecedor reads the store, supplier CNPJ and product code from
                    ' Produto, so all three must be set before the call.
                    Produto.IdLojaCadastro = Idloja
                    Produto.CnpjFornecedorReferencia = txtCnpjFornecedor.Text
                    Produto.CodigoProduto = txtCodigoProduto.Text
                    fatorFornecedor = Produto.ObterFatorFornecedor()

                    ' A non-numeric result, such as an empty string, falls back to the product's
                    ' own unit and factor, the same as having no supplier.
                    If IsNumeric(fatorFornecedor) Then

                        ' The text is compared with 0 through VB's implicit conversion, which the
                        ' IsNumeric check above guarantees will succeed. For example, "0" falls
                        ' back to the product's own factor, while "12" makes the factor 12 and
                        ' uses the supplier's purchase unit when one is set.
                        If fatorFornecedor <= 0 Then
                            txtFator.Text = Produto.FatorProduto
                            cmbUndCompra.Text = Produto.UnidadeCompra
                        Else
                            'Define a unidade de compra do fornecedor
                            If Produto.FornecedorUndCompra <> "" Then
                                cmbUndCompra.Text = Produto.FornecedorUndCompra
                            Else
                                cmbUndCompra.Text = Produto.UnidadeCompra
                            End If

                            txtFator.Text = fatorFornecedor
                        End If
                    Else
                        cmbUndCompra.Text = Produto.UnidadeCompra
                        txtFator.Text = Produto.FatorProduto
                    End If
                Else
                    cmbUndCompra.Text = Produto.UnidadeCompra
                    txtFator.Text = Produto.FatorProduto
                End If
                ' The fields from here on always come from the product record, whatever the
                ' supplier branch chose.
                cmbUndVenda.Text = Produto.UnidadeVenda
                txtGrupo.Text = Produto.Grupo
                txtSubGrupo.Text = Produto.SubGrupo
                txtPlano1.Text = Produto.DespesaPlano1
                txtPlano2.Text = Produto.DespesaPlano2
                txtPlano3.Text = Produto.DespesaPlano3
                txtPlano4.Text = Produto.DespesaPlano4
                ' The stock box is ticked only when ChkEstoque is exactly "1". Any other value,
                ' including empty, leaves it unticked.
                chkEstoque.Checked = IIf(Produto.ChkEstoque = "1", True, False)
            Else
                ' For manual entry, a non-numeric code clears every product field so that no
                ' values from an earlier product remain.
                If Not ImportacaoXml Then
                    chkEstoque.Checked = False
                    txtDescricaoProduto.Text = ""
                    txtValorUnitario.Text = ""
                    cmbUndCompra.Text = ""
                    txtFator.Text = ""
                    cmbUndVenda.Text = ""
                    txtGrupo.Text = ""
                    txtSubGrupo.Text = ""
                    txtPlano1.Text = ""
                    txtPlano2.Text = ""
                    txtPlano3.Text = ""
                    txtPlano4.Text = ""
                Else
                    ' During an import, only the stock box and the factor are reset, so the
                    ' imported description, price, units, group and plans are kept.
                    chkEstoque.Checked = False
                    txtFator.Text = ""
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the group/subgroup selector modally. FormularioSolicitadoPadrao is set first so the
    ''' dialog can tell which screen called it.
    ''' </summary>
    Private Sub AbreFormGrupoSubGrupo()
        Try
            FormularioSolicitadoPadrao = "COMPRAS ENTRADA DE NOTA FISCAL"
            frm_selecao_grupo_subgrupo.ShowDialog()
            ' ShowDialog blocks until the dialog closes, so this reset runs afterwards and later
            ' callers do not see this screen's identifier.
            FormularioSolicitadoPadrao = ""
            txtGrupo.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the account-plan selector for the product plans (the default) or for the supplier
    ''' plans. The two branches differ only in the FormSelecionaPlanoConta value and in which field
    ''' gets focus afterwards.
    ''' </summary>
    Private Sub AbrePlanoContaProduto(Optional SetorProduto As Boolean = True)
        Try
            If SetorProduto Then
                FormChamadaPlanoConta = "gw_planodespesa"
                FormSelecionaPlanoConta = "COMPRAS ENTRADA NOTA FISCAL PRODUTO"
                frm_seleciona_plano_conta.ShowDialog()
                ' Only FormChamadaPlanoConta is cleared after the dialog closes.
                ' FormSelecionaPlanoConta keeps the value set above until the next call changes
                ' it.
                FormChamadaPlanoConta = ""
                txtPlano1.Select()
            Else
                FormChamadaPlanoConta = "gw_planodespesa"
                FormSelecionaPlanoConta = "COMPRAS ENTRADA NOTA FISCAL FORNECEDOR"
                frm_seleciona_plano_conta.ShowDialog()
                FormChamadaPlanoConta = ""
                ' Focus goes back to the first supplier plan field, which matches the supplier
                ' context passed to the dialog.
                txtPlanoConta1Fornecedor.Select()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
