' Builds a period listing of RPS items for one checked company, checks it for missing fiscal data
' and numbering gaps, and writes it to a fixed-layout text file with a history record. NovoForm
' sets up the item, alert, history and company grids at load. GerarPeriodo then fills the item
' grid from two MySQL tables, marking active rows "T" and rows from gw_produtos_excluidos "C", and
' fills the alert grid and the total labels. GeraArquivoRps reads back the item grid, not the
' database, so GerarPeriodo must run first; it logs each saved file to gw_rps_historico, which
' CarregaListaHitorico shows. NovoRps clears the results and unlocks the period and company inputs
' that GerarPeriodo locks.
Imports DevExpress.Utils

Public Class frm_relatorio_fiscal
    ''' <summary>
    ''' Returns at once while the form is disabled. GerarPeriodo disables the form for the whole
    ''' load and calls DoEvents inside its loops, so messages keep being processed during that time.
    ''' </summary>
    Private Sub frm_relatorio_fiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        Else
            ' F3, F5, F6 and Esc match the button
            ' captions. KeyPreview is on, so these fire even while a grid or editor has focus.
            If e.KeyCode = Keys.F3 Then
                NovoRps()
            End If
            If e.KeyCode = Keys.F5 Then
                ' F5 and F6 call the same routines as the ribbon buttons, so every validation
                ' inside them also applies to the keyboard path.
                GerarPeriodo()
            End If
            If e.KeyCode = Keys.F6 Then
                GeraArquivoRps()
            End If

            If e.KeyCode = Keys.Escape Then
                VoltaTela()
            End If
        End If
    End Sub
    ''' <summary>
    ''' All grid setup happens here, so the grids have no columns or data before the form loads.
    ''' </summary>
    Private Sub frm_relatorio_fiscal_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub
    ''' <summary>
    ''' Paints every cell of a row dark red with bold white text when that row's "Situação" is "C",
    ''' the value GerarPeriodo gives to rows from gw_produtos_excluidos. The status is looked up by
    ''' field name for each cell being drawn, so the whole row changes colour, not just the status
    ''' cell.
    ''' </summary>
    Private Sub grdViewLancamento_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewLancamento.RowCellStyle
        Dim valorCelula As Object = grdViewLancamento.GetRowCellValue(e.RowHandle, e.Column)
        ' Any exception raised while reading or comparing the value is swallowed and the cell
        ' keeps its default style. This handler runs on every repaint, so it must not show a
        ' message.
        Try
            If grdViewLancamento.GetRowCellValue(e.RowHandle, "Situação") = "C" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs once from Load. It sets the default period, builds the columns of all four grids, loads
    ''' the history and binds the company list. A failure anywhere is only logged, so the form can
    ''' open with grids partly configured.
    ''' </summary>
    Private Sub NovoForm()
        Try
            ' The default period runs from the first day of the current month through now. On the
            ' 20th the range is day 1 to day 20, and the end value carries the current time of
            ' day.
            dtpinicial.DateTime = New Date(Date.Now.Year, Date.Now.Month, 1)
            dtpfinal.DateTime = Date.Now
            '================COLUNAS GRID
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, True, "id", FormatType.Numeric, False, False, "", False, False, True, False, "", False, 0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Série Rps", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The order of these calls sets the column positions. GerarPeriodo sorts by
            ' Columns(2), which is "Numero Rps", the third column created here.
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Numero Rps", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Money and quantity columns take format strings: V.Unitário is currency with 2
            ' decimals, Qtd is a number with 3 decimals and Total is currency with 3 decimals.
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "V.Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Qtd", FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Total", FormatType.Numeric, False, False, "{0:c3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Emissão", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Situação", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Código Fiscal", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Alíquota %", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Iss Retido", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Cpf/Cnpj", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Nº Pedido", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Data Hora", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Nome Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewLancamento, grdControllancamento, False, "Nº Caixa", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' One 8-point font is shared by the header, rows and footer of the item, alert and
            ' history grids. It takes its family from the item grid's current row font.
            Dim fonte As Font = New Font(grdViewLancamento.Appearance.Row.Font.Name, 8)
            grdViewLancamento.Appearance.HeaderPanel.Font = fonte
            grdViewLancamento.Appearance.Row.Font = fonte
            grdViewLancamento.Appearance.FooterPanel.Font = fonte
            PadraoFiltro(grdViewLancamento)
            ' Auto column width is turned off before BestFitColumns. The many item columns then
            ' keep their fitted widths and the grid scrolls sideways instead of squeezing them.
            grdViewLancamento.OptionsView.ColumnAutoWidth = False
            grdViewLancamento.BestFitColumns()
            'ALERTAS
            CriaColunaGridGeral(grdViewAlerta, grdControlAlerta, True, "Alerta", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewAlerta.Appearance.HeaderPanel.Font = fonte
            grdViewAlerta.Appearance.Row.Font = fonte
            grdViewAlerta.Appearance.FooterPanel.Font = fonte
            PadraoFiltro(grdViewAlerta)
            grdViewAlerta.BestFitColumns()
            'Historico
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, True, "id", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Hora", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Inicial", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Final", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Id Empresa", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Nome Empresa", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Diretório Salvo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The history money columns use a 2-decimal currency format, while the item grid's
            ' Total uses 3 decimals.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Valor Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Valor Excluido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Valor Liquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Qtd Rps", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewHistorico.Appearance.HeaderPanel.Font = fonte
            grdViewHistorico.Appearance.Row.Font = fonte
            grdViewHistorico.Appearance.FooterPanel.Font = fonte
            PadraoFiltro(grdViewHistorico)
            ' Only the history grid gets the filter editor and the auto-filter row, on top of
            ' whatever PadraoFiltro sets.
            grdViewHistorico.OptionsFilter.AllowFilterEditor = True
            grdViewHistorico.OptionsView.ShowAutoFilterRow = True
            grdViewHistorico.BestFitColumns()
            ' The history is loaded here when the form opens and again after every export attempt
            ' in GeraArquivoRps.
            CarregaListaHitorico()
            ' The company grid's columns are built by hand instead of through CriaColunaGridGeral.
            ' "Check" is the only editable column. GerarPeriodo and GeraArquivoRps read "Check"
            ' and "Id" back by field name, and GeraArquivoRps also reads "Fantasia".
            With CType(grdControlEmpresa.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
                .Columns.Clear()
                Dim dd88 As DevExpress.XtraGrid.Columns.GridColumn = .Columns.AddField("Check")
                dd88.VisibleIndex = 0
                dd88.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                dd88.OptionsColumn.AllowEdit = True
                dd88.OptionsFilter.AllowFilter = False
                dd88.Width = 35
                dd88 = .Columns.AddField("Id")
                dd88.VisibleIndex = 1
                dd88.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                dd88.OptionsColumn.AllowEdit = False
                dd88.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
                dd88.OptionsFilter.AllowFilter = False
                dd88.Width = 20
                dd88.DisplayFormat.FormatType.ToString()
                dd88.OptionsColumn.AllowEdit = False
                dd88.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
                dd88.OptionsFilter.AllowFilter = False
                dd88 = .Columns.AddField("Fantasia")
                dd88.VisibleIndex = 2
                dd88.DisplayFormat.FormatType.ToString()
                dd88.OptionsColumn.AllowEdit = False
                dd88.OptionsFilter.AllowFilter = False
                dd88.Width = 115
            End With
            Dim Exclusao As ArrayList = New ArrayList
            ' The grid binds by field name, so the data returned by CarregaDadosEmpresaGrid must
            ' supply Check, Id and Fantasia fields.
            grdControlEmpresa.DataSource = CarregaDadosEmpresaGrid()
            ' The check editor stores "1" when ticked and "0" when cleared. GerarPeriodo and
            ' GeraArquivoRps both compare the Check cell to "1", so these values and those
            ' comparisons must change together. Columns(0) is the Check column, the first one
            ' added above.
            Dim editor = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
            editor.ValueChecked = "1"
            editor.ValueUnchecked = "0"
            editor.ValueGrayed = ""
            grdViewEmpresa.Columns(0).ColumnEdit = editor
        Catch ex As Exception
            ' Err still describes the exception caught here, so GravaErroGeral receives that
            ' exception's number and text.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()
    End Sub
    ''' <summary>
    ''' Shared by the close button and the Esc key.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Ribbon button that runs the same load as F5.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GerarPeriodo()
    End Sub
    ''' <summary>
    ''' Loads the RPS items of the chosen period for the single checked company. Rows come from
    ''' gw_produto_mov with status "T" and from gw_produtos_excluidos with status "C". Each row is
    ''' matched in code with its gw_produto record to get the fiscal code, rate and ISS retention.
    ''' Items whose product cannot be found are left out of the list and the totals and become
    ''' alerts. After binding, the list is sorted by RPS number to look for gaps, and then the alert
    ''' grid and the summary labels are filled.
    ''' </summary>
    Private Sub GerarPeriodo()
        Try
            Dim IdEmpresa As String
            Dim qtdSelectionada As Double
            Dim TotalNota, TotalNotaCancelada As Double
            Dim Tbdadosnota, TbResultado, TbAlerta, TbEmissor As DataTable
            Dim x As Integer
            IdEmpresa = ""
            ' Focus moves to the date editor first, so a Check value still being edited in the
            ' company grid is posted before the loop reads it.
            dtpinicial.Focus()
            ' Counts the checked companies and keeps the Id of the last one checked. The checks
            ' below require exactly one tick; for example, two ticks give qtdSelectionada = 2 and
            ' the run stops.
            For x = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(x)
                If grdViewEmpresa.GetRowCellValue(x, "Check") = "1" Then
                    qtdSelectionada = qtdSelectionada + 1
                    IdEmpresa = grdViewEmpresa.GetRowCellValue(x, "Id")
                End If
            Next
            If qtdSelectionada <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If qtdSelectionada > 1 Then
                MsgBox("Somente é possível gerar um arquivo por empresa!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The editors' text must parse as dates and the start must not be after the end. Each
            ' failure returns focus to the editor at fault.
            If IsDate(dtpinicial.Text) = False Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                dtpinicial.Focus()
                Exit Sub
            End If
            If IsDate(dtpfinal.Text) = False Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                dtpfinal.Focus()
                Exit Sub
            End If
            If dtpinicial.DateTime > dtpfinal.DateTime Then
                MsgBox("Data inicial superior a data final!", MsgBoxStyle.Critical, "Gw")
                dtpinicial.Focus()
                Exit Sub
            End If
            ' IdEmpresa is concatenated into the SQL text below, so it must be numeric. An empty
            ' Id taken from the grid stops the run here.
            If IsNumeric(IdEmpresa) = False Then
                MsgBox("Empresa selecionada inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The form and ribbon are disabled while loading and re-enabled at the end and in the
            ' Catch. The date editors and company grid stay locked until NovoRps.
            Me.Enabled = False
            RibbonControl1.Enabled = False
            TbEmissor = New DataTable
            TbResultado = New DataTable
            ' Column names and types must match the grid columns built in NovoForm. Situação holds
            ' "T" or "C", and Emissão is a Date so the export can format it.
            TbResultado.Columns.Add("id", GetType(Double))
            TbResultado.Columns.Add("Série Rps", GetType(String))
            TbResultado.Columns.Add("Numero Rps", GetType(Double))
            TbResultado.Columns.Add("Descrição", GetType(String))
            TbResultado.Columns.Add("V.Unitário", GetType(Double))
            TbResultado.Columns.Add("Qtd", GetType(Double))
            TbResultado.Columns.Add("Total", GetType(Double))
            TbResultado.Columns.Add("Emissão", GetType(Date))
            TbResultado.Columns.Add("Situação", GetType(String))
            TbResultado.Columns.Add("Código Fiscal", GetType(String))
            TbResultado.Columns.Add("Alíquota %", GetType(Double))
            TbResultado.Columns.Add("Iss Retido", GetType(String))
            TbResultado.Columns.Add("Cpf/Cnpj", GetType(String))
            TbResultado.Columns.Add("Nº Pedido", GetType(Double))
            TbResultado.Columns.Add("Data Hora", GetType(String))
            TbResultado.Columns.Add("Nome Operador", GetType(String))
            TbResultado.Columns.Add("Nº Caixa", GetType(Double))
            ' Holds the last RPS number seen by the gap check. A value of 0 means no row has been
            ' seen yet, which works because both queries only return rows with rps_numero > 0.
            Dim UltimoNumero As Double = 0
            TbAlerta = New DataTable
            Tbdadosnota = New DataTable
            TbAlerta.Columns.Add("Alerta", GetType(String))
            ' Selects the active movements of this store in the date range that carry an RPS
            ' number, ordered by that number.
            TbEmissor = RealizaConecaoMysqlDataTable("select * from gw_produto_mov where rps_numero>0 and idloja='" & IdEmpresa & "' and data_base>='" & FormataDataMysql(dtpinicial.DateTime) & "' and data_base<='" & FormataDataMysql(dtpfinal.DateTime) & "' order by rps_numero asc")
            ' The status item is shown only when there are active rows, and it is hidden again at
            ' the end of a successful load.
            If TbEmissor.Rows.Count > 0 Then
                barstatus.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                barstatus.Caption = "Carregando Rps"
                My.Application.DoEvents()
                ' The company grid and the date editors are locked only when this first query
                ' returns rows. They stay locked after the load so the checked company and the
                ' period still match the list at export time; NovoRps unlocks them.
                grdControlEmpresa.Enabled = False
                dtpinicial.Enabled = False
                dtpfinal.Enabled = False
                For x = 0 To TbEmissor.Rows.Count - 1
                    ' The status caption and EditValue show progress for each row. DoEvents lets
                    ' the bar repaint, since the loop runs on the UI thread.
                    barstatus.Caption = "Checando Produto " & TbEmissor.Rows(x).Item("codigo_produto")
                    barstatus.EditValue = x + 1
                    My.Application.DoEvents()
                    ' One query per movement row fetches the non-deleted product with that code in
                    ' the same store. The code is escaped with MySqlHelper.EscapeString before it
                    ' is concatenated, and only the first matching record is used.
                    Tbdadosnota = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & IdEmpresa & "' and codigo='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TbEmissor.Rows(x).Item("codigo_produto").ToString) & "'")
                    If Tbdadosnota.Rows.Count > 0 Then
                        ' The values follow TbResultado's column order. The fiscal code, rate and
                        ' retention come from the product record; the retention keeps only its
                        ' first character, or "" when it is empty. The movement columns used here
                        ' are descricao, total_produto and datahora_pedido, which are named
                        ' differently in the second table.
                        TbResultado.Rows.Add(TbEmissor.Rows(x).Item("id"), TbEmissor.Rows(x).Item("rps_serie"), TbEmissor.Rows(x).Item("rps_numero"), TbEmissor.Rows(x).Item("descricao"), TbEmissor.Rows(x).Item("unitario"), TbEmissor.Rows(x).Item("qtd"), TbEmissor.Rows(x).Item("total_produto"), TbEmissor.Rows(x).Item("data_base"), "T", Tbdadosnota.Rows(0).Item("iss_codigo_fiscal_proprio"), Tbdadosnota.Rows(0).Item("iss_aliquota"), IIf(Tbdadosnota.Rows(0).Item("iss_retido") <> "", Mid(Tbdadosnota.Rows(0).Item("iss_retido"), 1, 1), ""), TbEmissor.Rows(x).Item("cpf_cliente"), TbEmissor.Rows(x).Item("numero_pedido"), TbEmissor.Rows(x).Item("datahora_pedido"), TbEmissor.Rows(x).Item("nome_operador"), TbEmissor.Rows(x).Item("numero_caixa"))
                        ' TotalNota accumulates only the rows that made it into the list.
                        TotalNota = TotalNota + CDbl(TbEmissor.Rows(x).Item("total_produto"))
                        ' Each missing fiscal field adds its own alert, but the row still stays in
                        ' the list and in the exported file.
                        If Tbdadosnota.Rows(0).Item("iss_codigo_fiscal_proprio") = "" Then
                            TbAlerta.Rows.Add("Código Fiscal do Produto " & TbEmissor.Rows(x).Item("codigo_produto") & " Não foi Informado!")
                        End If
                        If CDbl(Tbdadosnota.Rows(0).Item("iss_aliquota")) <= 0 Then
                            TbAlerta.Rows.Add("Aliquota do Produto " & TbEmissor.Rows(x).Item("codigo_produto") & " Não foi Informada!")
                        End If
                        If Tbdadosnota.Rows(0).Item("iss_retido") = "" Then
                            TbAlerta.Rows.Add("ISS Retido " & TbEmissor.Rows(x).Item("codigo_produto") & " Não foi Informado!")
                        End If
                    Else
                        ' When the product is not found, an alert is added and the row is skipped
                        ' entirely. Its RPS number can then also show up later as a gap.
                        TbAlerta.Rows.Add("Produto Código " & TbEmissor.Rows(x).Item("codigo_produto") & " não foi encontrado verifique!")
                    End If
                Next
            End If
            ' Second pass, over gw_produtos_excluidos with the same filters. Its columns are named
            ' descricao_produto, total and datahora, and its rows get status "C".
            TbEmissor = RealizaConecaoMysqlDataTable("select * from gw_produtos_excluidos where rps_numero>0 and idloja='" & IdEmpresa & "' and data_base>='" & FormataDataMysql(dtpinicial.DateTime) & "' and data_base<='" & FormataDataMysql(dtpfinal.DateTime) & "' order by rps_numero asc")
            If TbEmissor.Rows.Count > 0 Then
                For x = 0 To TbEmissor.Rows.Count - 1
                    barstatus.Caption = "Checando Produto " & TbEmissor.Rows(x).Item("codigo_produto")
                    My.Application.DoEvents()
                    Tbdadosnota = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & IdEmpresa & "' and codigo='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(TbEmissor.Rows(x).Item("codigo_produto").ToString) & "'")
                    If Tbdadosnota.Rows.Count > 0 Then
                        TbResultado.Rows.Add(TbEmissor.Rows(x).Item("id"), TbEmissor.Rows(x).Item("rps_serie"), TbEmissor.Rows(x).Item("rps_numero"), TbEmissor.Rows(x).Item("descricao_produto"), TbEmissor.Rows(x).Item("unitario"), TbEmissor.Rows(x).Item("qtd"), TbEmissor.Rows(x).Item("total"), TbEmissor.Rows(x).Item("data_base"), "C", Tbdadosnota.Rows(0).Item("iss_codigo_fiscal_proprio"), Tbdadosnota.Rows(0).Item("iss_aliquota"), IIf(Tbdadosnota.Rows(0).Item("iss_retido") <> "", Mid(Tbdadosnota.Rows(0).Item("iss_retido"), 1, 1), ""), TbEmissor.Rows(x).Item("cpf_cliente"), TbEmissor.Rows(x).Item("numero_pedido"), TbEmissor.Rows(x).Item("datahora"), TbEmissor.Rows(x).Item("nome_operador"), TbEmissor.Rows(x).Item("numero_caixa"))
                        ' Cancelled amounts go into both totals, so TotalNota is the gross figure.
                        ' With 1000.00 active and 200.00 cancelled, the labels show 1200.00 total,
                        ' 200.00 excluded and 1000.00 net.
                        TotalNotaCancelada = TotalNotaCancelada + CDbl(TbEmissor.Rows(x).Item("total"))
                        TotalNota = TotalNota + CDbl(TbEmissor.Rows(x).Item("total"))
                        If Tbdadosnota.Rows(0).Item("iss_codigo_fiscal_proprio") = "" Then
                            TbAlerta.Rows.Add("Código Fiscal do Produto " & TbEmissor.Rows(x).Item("codigo_produto") & " Não foi Informado!")
                        End If
                        If CDbl(Tbdadosnota.Rows(0).Item("iss_aliquota")) <= 0 Then
                            TbAlerta.Rows.Add("Aliquota do Produto " & TbEmissor.Rows(x).Item("codigo_produto") & " Não foi Informada!")
                        End If
                        If Tbdadosnota.Rows(0).Item("iss_retido") = "" Then
                            TbAlerta.Rows.Add("ISS Retido " & TbEmissor.Rows(x).Item("codigo_produto") & " Não foi Informado!")
                        End If
                    Else
                        TbAlerta.Rows.Add("Produto Código " & TbEmissor.Rows(x).Item("codigo_produto") & " não foi encontrado verifique!")
                    End If
                Next
            End If
            ' Both passes end up in one grid, and the row style handler then paints the "C" rows.
            grdControllancamento.DataSource = TbResultado
            grdViewLancamento.BestFitColumns()
            ' Columns(2) is "Numero Rps". Sorting the view makes row handles 0 to DataRowCount-1
            ' follow ascending RPS number, which the gap check below depends on.
            grdViewLancamento.Columns(2).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            UltimoNumero = 0
            For x = 0 To grdViewLancamento.DataRowCount - 1
                grdViewLancamento.SelectRow(x)
                barstatus.Caption = "Checando Numero " & grdViewLancamento.GetRowCellValue(x, "Numero Rps")
                My.Application.DoEvents()
                ' Each number is expected to be the previous one plus one. With 5, 6, 8 the check
                ' at 8 expects 7, adds "Nº 7 Faltando verifique" and carries on from 8. With 5, 9
                ' only 6 is reported, not 7 and 8. A number that appears twice also raises an
                ' alert, as when an active and a cancelled row share it: 5, 5 reports 6.
                If UltimoNumero > 0 Then
                    UltimoNumero = UltimoNumero + 1
                    If UltimoNumero <> CDbl(grdViewLancamento.GetRowCellValue(x, "Numero Rps")) Then
                        TbAlerta.Rows.Add("Nº " & UltimoNumero & " Faltando verifique")
                        UltimoNumero = CDbl(grdViewLancamento.GetRowCellValue(x, "Numero Rps"))
                    End If
                Else
                    UltimoNumero = CDbl(grdViewLancamento.GetRowCellValue(x, "Numero Rps"))
                End If
            Next
            ' Net is gross minus cancelled, the same three figures GeraArquivoRps stores in the
            ' history.
            lbltotalrps.Text = FormataMoedaBrasil2CasasDecimais(TotalNota)
            lbltotalexcluido.Text = FormataMoedaBrasil2CasasDecimais(TotalNotaCancelada)
            lbltotalliquido.Text = FormataMoedaBrasil2CasasDecimais(TotalNota - TotalNotaCancelada)
            ' The alert grid is bound only after the gap check, so numbering alerts are included
            ' both in the grid and in the alert count.
            grdControlAlerta.DataSource = TbAlerta
            grdViewAlerta.BestFitColumns()
            lblalertas.Text = grdViewAlerta.RowCount
            ' Both counts are read from the views rather than the tables, so an active grid filter
            ' changes them.
            lblqtdrps.Text = grdViewLancamento.RowCount
            barstatus.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Enabled = True
            RibbonControl1.Enabled = True
        Catch ex As Exception
            ' Re-enables the form and ribbon so the screen stays usable after a failed load, then
            ' logs the error.
            Me.Enabled = True
            RibbonControl1.Enabled = True
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Ribbon button that runs the same export as F6.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        GeraArquivoRps()
    End Sub
    ''' <summary>
    ''' Writes the item grid to a text file made of one header line, one detail line per visible row
    ''' and a trailer. Values come from the grid cells, so the file reflects what GerarPeriodo
    ''' loaded. When the save succeeds, it records the run in gw_rps_historico and then reloads the
    ''' history grid.
    ''' </summary>
    Private Sub GeraArquivoRps()
        Try
            Dim arquivo_rps, CabecalhoRps, InformacoesRps As String
            Dim ValorRpsCancelado, ValorTotalRps As Double
            ' The export needs a loaded list and an ImEmpresa of exactly 8 characters, which goes
            ' into the header unchanged.
            If grdViewLancamento.RowCount <= 0 Then
                MsgBox("Não há nenhum item na lista,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Len(ImEmpresa) <> 8 Then
                MsgBox("Inscrição Municipal inválida!" & vbCrLf & "Im: " & ImEmpresa, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' Alerts do not block the export; the operator can confirm and continue.
            If grdViewAlerta.RowCount > 0 Then
                If MsgBox("Existe alerta(s) neste periodo você confirma mesmo assim a geração do RPS?", MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            Dim CaminhoSalvar As String = ""
            ' The folder dialog has its own Try, so a dialog failure shows a specific message
            ' instead of going to the general error log. Cancelling the dialog leaves
            ' CaminhoSalvar empty, and the export then returns silently below.
            Try
                fdbRps.Description = "Selecione uma pasta para geração do arquivo Rps"
                fdbRps.RootFolder = System.Environment.SpecialFolder.MyComputer
                fdbRps.ShowNewFolderButton = True
                If fdbRps.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    CaminhoSalvar = fdbRps.SelectedPath()
                End If
            Catch ex As Exception
                MsgBox("Ocorreu um erro ao selecionar o diretório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            If CaminhoSalvar = "" Then
                Exit Sub
            End If
            ' The name joins day, month, year, hour, minute and second with spaces and no zero
            ' padding. Two exports in the same second therefore get the same name.
            arquivo_rps = "RPS " & Date.Now.Day & " " & Date.Now.Month & " " & Date.Now.Year & " " & Date.Now.Hour & " " & Date.Now.Minute & " " & Date.Now.Second & ".txt"
            ' Header line: the literal "1002", the ImEmpresa value, then the start and end dates
            ' as returned by FormataDataMysql with "-" removed.
            CabecalhoRps = "1002" & ImEmpresa & Replace(FormataDataMysql(dtpinicial.DateTime), "-", "") & Replace(FormataDataMysql(dtpfinal.DateTime), "-", "") & vbCrLf
            InformacoesRps = ""
            Dim codigounidade, cpf_cnpj As String
            ' RowCount counts the rows the view shows, so rows hidden by a grid filter are not
            ' written. The trailer total is summed from the same rows.
            For x = 0 To grdViewLancamento.RowCount - 1
                grdViewLancamento.SelectRow(x)
                ' Code "1" is used for a valid 11-character document, "2" for any other valid
                ' document, and "3" with 14 zeros when validation fails. Valid documents go to
                ' PreecheCampos with width 14 and fill character "0".
                If ValidacaoCPFCNPJ(grdViewLancamento.GetRowCellValue(x, "Cpf/Cnpj").ToString) = True Then
                    If Len(grdViewLancamento.GetRowCellValue(x, "Cpf/Cnpj").ToString) = 11 Then
                        codigounidade = "1"
                        cpf_cnpj = PreecheCampos(grdViewLancamento.GetRowCellValue(x, "Cpf/Cnpj").ToString, 14, "0", False)
                    Else
                        codigounidade = "2"
                        cpf_cnpj = PreecheCampos(grdViewLancamento.GetRowCellValue(x, "Cpf/Cnpj").ToString, 14, "0", False)
                    End If
                Else
                    codigounidade = "3"
                    cpf_cnpj = PreecheCampos("0", 14, "0", False)
                End If
                ' Cell text is added to a Double through VB's implicit conversion.
                ' ValorRpsCancelado sums only the "C" rows, while ValorTotalRps sums every row
                ' written.
                If grdViewLancamento.GetRowCellValue(x, "Situação").ToString = "C" Then
                    ValorRpsCancelado = ValorRpsCancelado + grdViewLancamento.GetRowCellValue(x, "Total").ToString
                End If
                ValorTotalRps = ValorTotalRps + grdViewLancamento.GetRowCellValue(x, "Total").ToString
                ' Detail line, in order: the literal "3RPS-C", the series at width 5, the number
                ' at width 12, the first 8 characters of the emission date with "-" removed, the
                ' status letter, the total with "." removed at width 15, a zero field of width 15,
                ' the fiscal code as stored, the rate with "." removed at width 4, the retention
                ' letter, the document code and number, and the description without accents. If
                ' FormataMoedaMysql returns "12.50", the total field carries 1250.
                InformacoesRps = InformacoesRps & "3RPS-C" & PreecheCampos(grdViewLancamento.GetRowCellValue(x, "Série Rps").ToString, 5, "0", False) & PreecheCampos(grdViewLancamento.GetRowCellValue(x, "Numero Rps").ToString, 12, "0", False) & Mid(Replace(FormataDataMysql(grdViewLancamento.GetRowCellValue(x, "Emissão").ToString), "-", ""), 1, 8) & grdViewLancamento.GetRowCellValue(x, "Situação").ToString & PreecheCampos(Replace(FormataMoedaMysql(grdViewLancamento.GetRowCellValue(x, "Total").ToString), ".", ""), 15, "0", False) & PreecheCampos("0", 15, "0", False) & grdViewLancamento.GetRowCellValue(x, "Código Fiscal").ToString & PreecheCampos(Replace(FormataMoedaMysql(grdViewLancamento.GetRowCellValue(x, "Alíquota %").ToString), ".", ""), 4, "0", False) & grdViewLancamento.GetRowCellValue(x, "Iss Retido").ToString & codigounidade & cpf_cnpj & RemoveAcentos(grdViewLancamento.GetRowCellValue(x, "Descrição").ToString) & vbCrLf
            Next
            Dim InfoLancamento As String = ""
            ' Trailer record: "9", the row count padded to 7, the total, then 15 zeros. The total
            ' is ValorTotalRps, summed from the rows written above, and includes cancelled rows.
            InfoLancamento = "9" & PreecheCampos(grdViewLancamento.RowCount, 7, "0", False) & PreecheCampos(Replace(FormataMoedaMysql(ValorTotalRps), ".", ""), 15, "0", False) & PreecheCampos("0", 15, "0", False) & vbCrLf
            ' The history is written only when SalvaArquivoDiretorio reports success. The folder
            ' is stored with "\" turned into "/", and CarregaListaHitorico turns it back when
            ' showing the saved path.
            If SalvaArquivoDiretorio(CabecalhoRps & InformacoesRps & InfoLancamento, CaminhoSalvar & "\", arquivo_rps) = True Then
                ' Only the first checked company is recorded, because of the Exit For;
                ' GerarPeriodo already required exactly one.
                For y = 0 To grdViewEmpresa.DataRowCount - 1
                    grdViewEmpresa.SelectRow(y)
                    If grdViewEmpresa.GetRowCellValue(y, "Check") = "1" Then
                        ' The record holds the current operator, the period, the company, the
                        ' folder and file name, and the same gross, cancelled and net totals and
                        ' row count used for the file. The user name, company name and folder pass
                        ' through MySqlHelper.EscapeString.
                        RealizaConecaoMysqlDataTable("insert into gw_rps_historico (numero_caixa,idloja,datahora,codigo_operador,nome_operador,data_inicial,data_final,codigo_empresa_selecao,nome_empresa_selecao,caminho_salvo,nome_arquivo,rps_total,rps_excluido,rps_liquido,rps_qtd) values ('" & NumeroCaixa & "','" & Idloja & "','" & ObterDataHoraPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & FormataDataMysql(dtpinicial.DateTime) & "','" & FormataDataMysql(dtpfinal.DateTime) & "','" & grdViewEmpresa.GetRowCellValue(y, "Id").ToString & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(grdViewEmpresa.GetRowCellValue(y, "Fantasia").ToString) & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Replace(CaminhoSalvar, "\", "/")) & "','" & arquivo_rps & "','" & FormataMoedaMysql(ValorTotalRps) & "','" & FormataMoedaMysql(ValorRpsCancelado) & "','" & FormataMoedaMysql(ValorTotalRps - ValorRpsCancelado) & "','" & grdViewLancamento.RowCount & "')")
                        Exit For
                    End If
                Next
                MsgBox("Operação concluída com sucesso, Arquivo Salvo em:" & vbCrLf & CaminhoSalvar & "\" & arquivo_rps, MsgBoxStyle.Information, "Gw")
            End If
            ' The history reloads even when the save failed, so the grid always shows the table's
            ' current contents.
            CarregaListaHitorico()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the history grid from gw_rps_historico for the current Idloja, newest id first. It
    ''' lists every export of this store, not only those of the company currently checked.
    ''' </summary>
    Private Sub CarregaListaHitorico()
        Try
            Dim TbHistoricoGw, TbHistorico As DataTable
            TbHistoricoGw = New DataTable
            TbHistorico = New DataTable
            ' These columns match the history grid captions built in NovoForm.
            TbHistorico.Columns.Add("id", GetType(Double))
            TbHistorico.Columns.Add("Data Hora", GetType(String))
            TbHistorico.Columns.Add("Operador", GetType(String))
            TbHistorico.Columns.Add("Data Inicial", GetType(Date))
            TbHistorico.Columns.Add("Data Final", GetType(Date))
            TbHistorico.Columns.Add("Id Empresa", GetType(String))
            TbHistorico.Columns.Add("Nome Empresa", GetType(String))
            TbHistorico.Columns.Add("Diretório Salvo", GetType(String))
            TbHistorico.Columns.Add("Valor Total", GetType(Double))
            TbHistorico.Columns.Add("Valor Excluido", GetType(Double))
            TbHistorico.Columns.Add("Valor Liquido", GetType(Double))
            TbHistorico.Columns.Add("Qtd Rps", GetType(Double))
            TbHistoricoGw = RealizaConecaoMysqlDataTable("select * from gw_rps_historico where idloja='" & Idloja & "' order by id desc")
            If TbHistoricoGw.Rows.Count > 0 Then
                For x = 0 To TbHistoricoGw.Rows.Count - 1
                    ' Diretório Salvo joins the stored folder, with "/" turned back into "\", and
                    ' the file name into one full path.
                    TbHistorico.Rows.Add(TbHistoricoGw.Rows(x).Item("id"), TbHistoricoGw.Rows(x).Item("datahora"), TbHistoricoGw.Rows(x).Item("nome_operador"), TbHistoricoGw.Rows(x).Item("data_inicial"), TbHistoricoGw.Rows(x).Item("data_final"), TbHistoricoGw.Rows(x).Item("codigo_empresa_selecao"), TbHistoricoGw.Rows(x).Item("nome_empresa_selecao"), Replace(TbHistoricoGw.Rows(x).Item("caminho_salvo"), "/", "\") & "\" & TbHistoricoGw.Rows(x).Item("nome_arquivo"), TbHistoricoGw.Rows(x).Item("rps_total"), TbHistoricoGw.Rows(x).Item("rps_excluido"), TbHistoricoGw.Rows(x).Item("rps_liquido"), TbHistoricoGw.Rows(x).Item("rps_qtd"))
                Next
            End If
            ' An empty result still binds the new empty table, which clears rows left from an
            ' earlier load.
            grdControlHistorico.DataSource = TbHistorico
            grdViewHistorico.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        NovoRps()
    End Sub
    ''' <summary>
    ''' Clears the item and alert grids and the summary labels, and unlocks the date editors and
    ''' company grid that GerarPeriodo locked. The company checks, the dates and the history grid
    ''' are left as they are.
    ''' </summary>
    Private Sub NovoRps()
        Try
            dtpinicial.Enabled = True
            grdControlEmpresa.Enabled = True
            dtpfinal.Enabled = True
            grdControllancamento.DataSource = Nothing
            grdControlAlerta.DataSource = Nothing
            lbltotalrps.Text = "0,00"
            lbltotalexcluido.Text = "0,00"
            lbltotalliquido.Text = "0,00"
            lblalertas.Text = "0"
            lblqtdrps.Text = "0"
            dtpinicial.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the list on the current tab: items on tab 0, history otherwise.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ImprimeRelatorio(True)
    End Sub
    ''' <summary>
    ''' With ImprimirLista True it prints the item grid when tab 0 is selected and the history grid
    ''' otherwise; with False it prints the alert grid. An empty grid prints nothing. Each branch
    ''' sets print options to expand groups and print details, with white bold footers, before
    ''' calling FormataImpressaoRelatorio.
    ''' </summary>
    Private Sub ImprimeRelatorio(ImprimirLista As Boolean)
        Try
            If ImprimirLista = True Then
                If XtraTabControl1.SelectedTabPageIndex = 0 Then
                    If grdViewLancamento.RowCount <= 0 Then
                        Exit Sub
                    End If
                    grdViewLancamento.OptionsPrint.ExpandAllGroups = True
                    grdViewLancamento.OptionsPrint.ExpandAllDetails = False
                    grdViewLancamento.OptionsPrint.PrintDetails = True
                    grdViewLancamento.OptionsPrint.UsePrintStyles = True
                    grdViewLancamento.AppearancePrint.GroupFooter.BackColor = Color.White
                    ' New Font(font, style) builds a bold version of the current print font.
                    grdViewLancamento.AppearancePrint.GroupFooter.Font = New Font(grdViewLancamento.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                    grdViewLancamento.AppearancePrint.FooterPanel.Font = New Font(grdViewLancamento.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                    grdViewLancamento.AppearancePrint.FooterPanel.BackColor = Color.White
                    ' The item and alert reports get a period subtitle from the editors' text and
                    ' are passed the company grid; the history report gets neither.
                    FormataImpressaoRelatorio(grdControllancamento, "Listagem de Rps", "Periodo de " & dtpinicial.Text & " a " & dtpfinal.Text, True, "", grdViewEmpresa, Nothing, Nothing, False, 100, 40, 0, 0)
                Else
                    If grdViewHistorico.RowCount <= 0 Then
                        Exit Sub
                    End If
                    grdViewHistorico.OptionsPrint.ExpandAllGroups = True
                    grdViewHistorico.OptionsPrint.ExpandAllDetails = False
                    grdViewHistorico.OptionsPrint.PrintDetails = True
                    grdViewHistorico.OptionsPrint.UsePrintStyles = True
                    grdViewHistorico.AppearancePrint.GroupFooter.BackColor = Color.White
                    grdViewHistorico.AppearancePrint.GroupFooter.Font = New Font(grdViewLancamento.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                    grdViewHistorico.AppearancePrint.FooterPanel.Font = New Font(grdViewLancamento.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                    grdViewHistorico.AppearancePrint.FooterPanel.BackColor = Color.White
                    FormataImpressaoRelatorio(grdControlHistorico, "Listagem de Rps Gerado", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                End If
            Else
                If grdViewAlerta.RowCount <= 0 Then
                    Exit Sub
                End If
                grdViewAlerta.OptionsPrint.ExpandAllGroups = True
                grdViewAlerta.OptionsPrint.ExpandAllDetails = False
                grdViewAlerta.OptionsPrint.PrintDetails = True
                grdViewAlerta.OptionsPrint.UsePrintStyles = True
                grdViewAlerta.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewAlerta.AppearancePrint.GroupFooter.Font = New Font(grdViewAlerta.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewAlerta.AppearancePrint.FooterPanel.Font = New Font(grdViewAlerta.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewAlerta.AppearancePrint.FooterPanel.BackColor = Color.White
                FormataImpressaoRelatorio(grdControlAlerta, "Listagem de Alerta", "Periodo de " & dtpinicial.Text & " a " & dtpfinal.Text, True, "", grdViewEmpresa, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the alert list whatever tab is selected.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ImprimeRelatorio(False)
    End Sub
End Class
