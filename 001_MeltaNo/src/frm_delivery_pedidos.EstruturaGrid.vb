' Sets up the column layouts and fonts of the form's grids, prepares the DadosRota and
' DadosEndereco tables behind the map, fills the search-option combo and loads the payment lines
' of the focused order. CriaEstruturaGrid creates each grid's columns in a fixed order because
' some editors are attached by column index right after the columns are created. IniciaMapa
' rebuilds DadosRota with the same column names as grdViewRuas and then starts the map load on a
' separate thread. CarregaFormasPagamentoPedido reads the order number from the focused row of
' grdViewPedidos and rebinds the payments grid. Each method catches its own exceptions and passes
' them to GravaErroGeral.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports System.Net.NetworkInformation
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports GMap.NET
Imports GMap.NET.Internals
Imports GMap.NET.MapProviders
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.ToolTips
Imports GMap.NET.WindowsForms.Markers


Partial Public Class frm_delivery_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Procedimentos"

    ''' <summary>
    ''' Handles one grid at a time. It adds that grid's columns through CriaColunaGridGeral, then
    ''' sets the view options, fonts and best-fit widths. The captions used here match the DataTable
    ''' column names built in IniciaMapa and CarregaFormasPagamentoPedido, so renaming a caption
    ''' means changing those places too.
    ''' </summary>
    Sub CriaEstruturaGrid()
        ' Any exception stops the rest of the setup. Grids handled after the failing call are left
        ' without their columns and options, and the error only reaches GravaErroGeral.
        Try
            'Rua
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, True, "Excluir", FormatType.Custom, True, False, "", False, True, False, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            ' The Excluir cell gets a button editor. A new RepositoryItemButtonEdit already holds
            ' one default button, Buttons(0), so that button is restyled instead of a new one
            ' being added.
            Dim repBtnExcluir As RepositoryItemButtonEdit
            repBtnExcluir = New RepositoryItemButtonEdit()
            repBtnExcluir.Buttons(0).Kind = ButtonPredefines.Right
            ' DisableTextEditor blocks typing in the cell, so the cell works only as a button
            ' whose click raises btnexcluir_ButtonClick.
            repBtnExcluir.TextEditStyle = TextEditStyles.DisableTextEditor
            AddHandler repBtnExcluir.ButtonClick, New ButtonPressedEventHandler(AddressOf btnexcluir_ButtonClick)
            ' Index 0 points to Excluir only because Excluir was the first column created for
            ' grdViewRuas. Adding a column before it would move the button editor onto that
            ' column.
            grdViewRuas.Columns(0).ColumnEdit = repBtnExcluir

            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Contador", FormatType.Numeric, False, False, "", False, False, False, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Nº Ctrl", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Nome", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Telefone", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Endereço", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Bairro", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRuas, grdControlRuas, False, "Cidade", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            ' With ColumnAutoWidth off, columns keep their own widths and the view scrolls
            ' sideways instead of squeezing them into the control. BestFitColumns comes last so it
            ' measures every column already created.
            grdViewRuas.OptionsView.ColumnAutoWidth = False
            grdViewRuas.OptionsView.ShowGroupPanel = False
            grdViewRuas.BestFitColumns()

            'Rota
            CriaColunaGridGeral(grdViewRota, grdControlRota, False, "Nº Ctrl", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRota, grdControlRota, False, "Nome", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRota, grdControlRota, False, "Telefone", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRota, grdControlRota, False, "Endereço", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRota, grdControlRota, False, "Bairro", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewRota, grdControlRota, False, "Cidade", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            grdViewRota.OptionsView.ColumnAutoWidth = False
            grdViewRota.OptionsView.ShowGroupPanel = False
            grdViewRota.BestFitColumns()

            'Pedidos
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, True, "Nº Pedido", FormatType.Numeric, False, False, "", False, False, True, False, "", False, False, 0, True, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Nº Ctrl", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Nome", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Telefone", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Data Pedido", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Entregador", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Saída", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Previsão", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Total Pedido", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Endereço", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Bairro", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Cidade", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Taxa", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Obs", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Terminal", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Código Cliente", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "Tempo Entrega", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)


            grdViewPedidos.OptionsView.ColumnAutoWidth = False
            grdViewPedidos.OptionsView.ShowGroupPanel = False

            ' One bold 10-point Font, built from the current row font's family, is shared by the
            ' header and row appearance of this grid and every grid configured after it, and also
            ' by the footer of grdViewPedidosTodos. Replacing or disposing fnt therefore affects
            ' all of them at once.
            Dim fnt As New Font(grdViewPedidos.Appearance.Row.Font.Name, 10, FontStyle.Bold)
            grdViewPedidos.Appearance.HeaderPanel.Font = fnt
            grdViewPedidos.Appearance.Row.Font = fnt

            ' Best fit runs after the font change so that widths are measured with the bold
            ' 10-point font.
            grdViewPedidos.BestFitColumns()

            '-------------TODOS------------------------------------------------------------------------------
            'Pedidos Todos
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, True, "Nº Pedido", FormatType.Numeric, False, False, "", False, False, True, False, "", False, True, 0, True, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Nº Ctrl", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Nome", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Telefone", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Data Pedido", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Entregador", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Saída", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Previsão", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "SubTotal", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Taxa", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Total", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Endereço", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Bairro", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Cidade", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Obs", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Terminal", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Código Cliente", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidosTodos, grdControlPedidosTodos, False, "Situação", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            grdViewPedidosTodos.OptionsView.ColumnAutoWidth = False
            grdViewPedidosTodos.OptionsView.ShowGroupPanel = False

            grdViewPedidosTodos.Appearance.HeaderPanel.Font = fnt
            grdViewPedidosTodos.Appearance.Row.Font = fnt

            ' Only this view also gets the shared bold font on its footer panel.
            grdViewPedidosTodos.Appearance.FooterPanel.Font = fnt

            grdViewPedidosTodos.BestFitColumns()
            '-------------TODOS------------------------------------------------------------------------------

            'grdViewProdutos
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", FormatType.None, True, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            ' The memo editor is attached by index 1, which is Descrição only while Código stays
            ' the single column created before it. Together with RowAutoHeight, this lets rows
            ' grow to fit long descriptions.
            Dim mmo As New RepositoryItemMemoEdit
            grdViewProdutos.Columns(1).ColumnEdit = mmo
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "V.Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd", FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            grdViewProdutos.OptionsView.RowAutoHeight = True
            grdViewProdutos.OptionsView.ShowGroupPanel = False

            grdViewProdutos.Appearance.HeaderPanel.Font = fnt
            grdViewProdutos.Appearance.Row.Font = fnt

            grdViewProdutos.BestFitColumns()

            'grdViewProdutosTodos
            CriaColunaGridGeral(grdViewProdutosTodos, grdControlProdutosTodos, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", False, True, 0, True, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutosTodos, grdControlProdutosTodos, False, "Descrição", FormatType.None, True, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutosTodos, grdControlProdutosTodos, False, "Und", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutosTodos, grdControlProdutosTodos, False, "V.Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutosTodos, grdControlProdutosTodos, False, "Qtd", FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutosTodos, grdControlProdutosTodos, False, "Total", FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            grdViewProdutosTodos.OptionsView.RowAutoHeight = True
            grdViewProdutosTodos.OptionsView.ShowGroupPanel = False

            grdViewProdutosTodos.Appearance.HeaderPanel.Font = fnt
            grdViewProdutosTodos.Appearance.Row.Font = fnt

            grdViewProdutosTodos.BestFitColumns()

            'grdviewpagamentos
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, True, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPagamentos, grdControlPagamentos, False, "Valor", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            grdViewPagamentos.OptionsView.ShowGroupPanel = False

            grdViewPagamentos.Appearance.HeaderPanel.Font = fnt
            grdViewPagamentos.Appearance.Row.Font = fnt

            grdViewPagamentos.BestFitColumns()


            'grdviewpagamentosTodos
            CriaColunaGridGeral(grdViewPagamentosTodos, grdControlPagamentosTodos, True, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPagamentosTodos, grdControlPagamentosTodos, False, "Valor", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", SummaryItemType.Sum)

            grdViewPagamentosTodos.OptionsView.ShowGroupPanel = False

            grdViewPagamentosTodos.Appearance.HeaderPanel.Font = fnt
            grdViewPagamentosTodos.Appearance.Row.Font = fnt

            grdViewPagamentosTodos.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Resets DadosRota and DadosEndereco to empty tables with a fixed schema, then starts the map
    ''' load. Columns are cleared as well as rows, so a repeated call rebuilds the schema instead of
    ''' throwing on duplicate column names.
    ''' </summary>
    Sub IniciaMapa()
        Try
            DadosRota.Columns.Clear()
            DadosRota.Rows.Clear()

            DadosEndereco.Columns.Clear()
            DadosEndereco.Rows.Clear()

            ' DadosEndereco holds a single string column, Endereço.
            DadosEndereco.Columns.Add("Endereço", GetType(String))

            ' DadosRota gets the same eight names, in the same order, as the columns
            ' CriaEstruturaGrid creates for grdViewRuas, including Excluir and Contador.
            DadosRota.Columns.Add("Excluir", GetType(Integer))
            DadosRota.Columns.Add("Contador", GetType(Integer))
            DadosRota.Columns.Add("Nº Ctrl", GetType(Double))
            DadosRota.Columns.Add("Nome", GetType(String))
            DadosRota.Columns.Add("Telefone", GetType(String))
            DadosRota.Columns.Add("Endereço", GetType(String))
            DadosRota.Columns.Add("Bairro", GetType(String))
            DadosRota.Columns.Add("Cidade", GetType(String))
            ' The schema is rebuilt before the thread starts, so
            ' CarregaMapaCentralizadoDadosDaEmpresa is launched against the new tables. The thread
            ' is not awaited and IsBackground stays at its default False, so IniciaMapa returns at
            ' once. An exception thrown inside that thread is not caught by this Try.
            Dim thread1 As New System.Threading.Thread(AddressOf CarregaMapaCentralizadoDadosDaEmpresa)
            thread1.Start()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaOpcaoProcura()
        Try
            ' Clearing first keeps repeated calls from duplicating the five search options.
            cboopcao.Items.Clear()
            cboopcao.Items.Add(("NOME"))
            cboopcao.Items.Add(("Nº CTRL"))
            cboopcao.Items.Add(("OPERADOR"))
            cboopcao.Items.Add(("ENTREGADOR"))
            cboopcao.Items.Add(("TELEFONE"))
            ' Setting Text to the exact spelling of an existing item preselects TELEFONE as the
            ' default search option after every call.
            cboopcao.Text = "TELEFONE"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the payment lines of the order focused in grdViewPedidos. The payments grid is always
    ''' rebound, so with no rows, no focused data row or no matching records it ends up empty rather
    ''' than keeping the previous order's lines.
    ''' </summary>
    Private Sub CarregaFormasPagamentoPedido()
        Try
            Dim tabela As New DataTable
            Dim tabela2 As New DataTable
            Dim linhapedido As DataRow
            Dim i As Integer

            ' These column names match the captions of the grdViewPagamentos columns created in
            ' CriaEstruturaGrid.
            tabela2.Columns.Add("Descrição", GetType(String))
            tabela2.Columns.Add("Valor", GetType(Double))

            If grdViewPedidos.RowCount > 0 Then
                ' GetFocusedDataRow returns Nothing when the focused row is not a data row. The
                ' check below turns that case into an empty payment list.
                linhapedido = grdViewPedidos.GetFocusedDataRow
                If IsNothing(linhapedido) = False Then
                    ' Selects the payment lines of this store and order number that are not marked
                    ' excluded. Both values are escaped with MySqlHelper.EscapeString before being
                    ' placed in the SQL text. For example, if the focused order has Nº Pedido 120
                    ' and two such lines, the grid shows two payment rows.
                    tabela = RealizaConecaoMysqlDinamicaDataTable("select descricao,valor from gw_caixa_detalha where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_pedido='" & MySqlHelper.EscapeString(linhapedido("Nº Pedido").ToString) & "'", 1, 30, True)
                    If tabela.Rows.Count > 0 Then
                        For i = 0 To tabela.Rows.Count - 1
                            ' Each source row is copied by position into tabela2, and valor goes
                            ' into the Double column. A value the DataTable cannot convert throws,
                            ' and the Catch handles it without rebinding the grid.
                            tabela2.Rows.Add(tabela.Rows(i)("descricao"), tabela.Rows(i)("valor"))
                        Next
                    End If
                End If
            End If
            ' Setting DataSource to Nothing first drops the previous binding so the new table is
            ' bound from scratch. Best fit then runs so the widths follow the new contents.
            grdControlPagamentos.DataSource = Nothing
            grdControlPagamentos.DataSource = tabela2
            grdViewPagamentos.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


#End Region

End Class
