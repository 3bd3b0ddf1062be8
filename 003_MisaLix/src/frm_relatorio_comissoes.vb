' Windows form that lists commission, repique and delivery-fee reports together with saved
' favorites, lets the user pick companies and a period, and shows the chosen report in a grouped
' grid and a bar chart. The focused row of the report list drives everything: its Comando text
' picks which result columns are built, how the result is grouped and which column the chart sums.
' A Status of "Manual" marks a saved favorite, whose stored grid layout is applied after
' generation. Load builds the list and company grids, fills them, prepares the result columns and
' sets both dates to today. GerarRelatorio copies the filters into a cls_rpt_financeiro_comissoes
' instance, binds its result, draws the chart, then groups and sorts the grid. The two helper
' fields are created on demand and set back to Nothing after each operation.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts

Public Class frm_relatorio_comissoes

#Region "Declaracoes "

    ''' <summary>
    ''' Report source, created on demand by CarregaRelatorios and GerarRelatorio and set back to
    ''' Nothing when they finish, so each run starts from a new instance.
    ''' </summary>
    Private relatorio As cls_rpt_financeiro_comissoes
    ''' <summary>
    ''' Helper for the company list, the progress bar and favorite layouts; like relatorio it is
    ''' created when needed and released after each operation, on the error paths as well.
    ''' </summary>
    Private utilitarios As cls_utilitarios

#End Region

    ''' <summary>
    ''' Resets the filter panel to its starting state; Load calls it last, so the initial date
    ''' editor gets focus after the grids are already filled.
    ''' </summary>
    Public Sub NovoForm()
        Try

            'Seta as datas como data atual
            dtpinicial.EditValue = Date.Now().Date()
            ' Both ends default to today, so a run without changes covers a single day.
            dtpfinal.EditValue = Date.Now().Date()

            'Coloca o painel de filtro em posicao expandida
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded

            'focu campo inicial
            Me.dtpinicial.Select()
        Catch ex As Exception
            ' Errors in this form's setup methods go to GravaErroGeral with the Err number and
            ' description instead of a message box.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the columns of the report list and of the company grid through CriaColunaGridGeral;
    ''' it has to run before the loaders bind data, and CarregaRelatorios relies on the Status
    ''' column created here to sort the list.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try

            'Declaracao de fontre que sera usado
            Dim font As New Font(Me.grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            'Cria os campos do grid de relatórios
            'Descrição
            Call CriaColunaGridGeral(Me.grdViewRelatorios, Me.grdControlRelatorios, True, "Descrição", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, True, True, True, "", False, 0, False, False, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Status
            Call CriaColunaGridGeral(Me.grdViewRelatorios, Me.grdControlRelatorios, False, "Status", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, False, True, True, "", False, 0, False, False, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            'Comando
            Call CriaColunaGridGeral(Me.grdViewRelatorios, Me.grdControlRelatorios, False, "Comando", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, False, True, True, "", False, 0, False, False, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Atribui a font do grid
            Me.grdViewRelatorios.Appearance.HeaderPanel.Font = font
            ' One bold 8pt font, named after the view's current row font, is shared by the header,
            ' the rows and both footer kinds.
            Me.grdViewRelatorios.Appearance.Row.Font = font
            Me.grdViewRelatorios.Appearance.FooterPanel.Font = font
            Me.grdViewRelatorios.Appearance.GroupFooter.Font = font

            'Faz autoresize
            Me.grdViewRelatorios.BestFitColumns()


            'Cria os campos do grid de empresas
            'Check
            Dim ricCheck As New RepositoryItemCheckEdit
            ' The check column stores string flags, "1" for checked, "0" for unchecked and an
            ' empty string for grayed; GerarRelatorio hands this grid view to the report filter as
            ' EmpresasSelecionadas.
            ricCheck.ValueChecked = "1"
            ricCheck.ValueUnchecked = "0"
            ricCheck.ValueGrayed = ""
            Call CriaColunaGridGeral(Me.grdViewEmpresas, Me.grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom,
                                     True, True, "", False, True, True, False, "", False, 0, False, False, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Columns(0) is the check column only because it is the first column created on this
            ' view; adding a column before it would attach the check editor to a different column.
            Me.grdViewEmpresas.Columns(0).ColumnEdit = ricCheck

            'Identificação
            Call CriaColunaGridGeral(Me.grdViewEmpresas, Me.grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "", False, True, True, False, "", False, 0, False, False, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Nome Fantasia
            Call CriaColunaGridGeral(Me.grdViewEmpresas, Me.grdControlEmpresas, False, "Nome Fantasia", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, True, True, True, "", False, 0, False, False, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Atribui a font do grid
            Me.grdViewEmpresas.Appearance.HeaderPanel.Font = font
            ' Same shared bold font as the report list, so both filter grids look alike.
            Me.grdViewEmpresas.Appearance.Row.Font = font
            Me.grdViewEmpresas.Appearance.FooterPanel.Font = font
            Me.grdViewEmpresas.Appearance.GroupFooter.Font = font

            'Faz autoresize
            Me.grdViewEmpresas.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the report list for the licensed store (mdllicenca.Idloja) and sorts it by Status
    ''' descending; it is also called after a favorite is saved or deleted so the list shows the
    ''' change.
    ''' </summary>
    Public Sub CarregaRelatorios()
        Try

            'Valida se objeto foi instanciado
            If IsNothing(Me.relatorio) Then
                ' Created only if missing and released at the end, so the next caller builds its
                ' own instance.
                Me.relatorio = New cls_rpt_financeiro_comissoes
            End If

            'Seta filtro
            relatorio.Filtro.IdLojaCadastro = mdllicenca.Idloja
            'Carrega relatório
            Me.grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis
            'Ordena
            Me.grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            'faz autoresize
            Me.grdViewRelatorios.BestFitColumns()

            'Libera objeto
            relatorio = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the company selection grid; its check column is what later tells the report which
    ''' companies to include.
    ''' </summary>
    Public Sub CarregaEmpresas()
        Try
            'Valida se objeo foi instanciado
            If IsNothing(Me.utilitarios) Then
                ' Same lazy creation as in the other methods; the field is cleared again once the
                ' grid is bound.
                Me.utilitarios = New cls_utilitarios
            End If

            'Carrega as empresas
            Me.grdControlEmpresas.DataSource = Me.utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            'Faz autoresize
            Me.grdViewEmpresas.BestFitColumns()

            'Libera objejo
            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the result grid columns for the focused report: the Select Case turns the Comando
    ''' text into one flag per optional column, and every column is then created with its flag
    ''' passed to CriaColunaGridGeral. Load calls it once and GerarRelatorio calls it again before
    ''' binding data. Nothing is built when the list is empty or no row is focused.
    ''' </summary>
    Public Sub CriaEstruturaRelatorioSelecionado()
        Try
            'Se não possuir dados no grid encerra
            If Me.grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            'Obtem registro corrente
            Dim drwRelatorio As DataRow = Me.grdViewRelatorios.GetFocusedDataRow

            'Se não vier registro encerra
            If IsNothing(drwRelatorio) Then
                Exit Sub
            End If

            'Obtem comando
            Dim comandoGeracaoRelatorio As String = drwRelatorio("Comando").ToString()

            'Cria fontre que será usado
            Dim font As New Font(Me.grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            'Seta flags dos campos que deverão ser exibidos
            Dim flgComissao As Boolean = False
            ' All flags start False, so a Comando matched by no Case still gets the full column
            ' set, with False for every optional flag.
            Dim flgData As Boolean = False
            Dim flgModulo As Boolean = False
            Dim flgIdentificacao As Boolean = False
            Dim flgDescricao As Boolean = False
            Dim flgValorItem As Boolean = False
            Dim flgRepique As Boolean = False
            Dim flgTaxa As Boolean = False
            Dim flgTotal As Boolean = False
            Dim flgCliente As Boolean = False
            Dim flgDia As Boolean = False
            Dim flgNumeroFechamento As Boolean = False
            Dim flgSetor As Boolean = False
            Dim flgPorcentagem As Boolean = False
            Dim flgDesconto As Boolean = False
            Dim flgLiquido As Boolean = False
            Dim flgNumeroPedido As Boolean = False
            Dim flgAtendente As Boolean = False
            Dim flgFonteRepique As Boolean = False

            ' Each Case must match the Comando text exactly as stored; the same texts are repeated
            ' in GerarRelatorio and MontaGrafico, so a new report needs a matching Case in all
            ' three switches.
            Select Case comandoGeracaoRelatorio

                ' Example: this report sets the attendant, commission, date, module,
                ' identification, description and item-value flags; the last two are cleared again
                ' after the Select.
                Case "Comissão por Atendente"
                    flgAtendente = True
                    flgComissao = True
                    flgData = True
                    flgModulo = True
                    flgIdentificacao = True
                    flgDescricao = True
                    flgValorItem = True

                ' Adds the repique, fee and total flags to the attendant set, so the Repique, Taxa
                ' and Total columns get True.
                Case "Comissão,Repique e Taxa de Entrega por Atendente"
                    flgAtendente = True
                    flgRepique = True
                    flgTaxa = True
                    flgTotal = True
                    flgComissao = True
                    flgData = True
                    flgModulo = True
                    flgIdentificacao = True
                    flgDescricao = True
                    flgValorItem = True

                ' Per-sector variant: sector, percentage, discount and net flags, without the
                ' date, module and identification ones.
                Case "Comissão por Atendente e Setor"
                    flgAtendente = True
                    flgSetor = True
                    flgPorcentagem = True
                    flgDesconto = True
                    flgLiquido = True


                ' Same as the previous case plus the repique and total flags.
                Case "Comissão e Repique por Atendente e Setor"
                    flgAtendente = True
                    flgRepique = True
                    flgTotal = True
                    flgSetor = True
                    flgPorcentagem = True
                    flgDesconto = True
                    flgLiquido = True


                ' Repique reports add the Fonte Repique flag, the column GerarRelatorio uses as an
                ' inner group.
                Case "Repique por Atendente"
                    flgRepique = True
                    flgComissao = True
                    flgData = True
                    flgFonteRepique = True

                ' Listagem cases set the same flags as their grouped counterparts; they differ
                ' only in GerarRelatorio, which applies no grouping to them.
                Case "Repique Listagem"
                    flgRepique = True
                    flgComissao = True
                    flgData = True
                    flgFonteRepique = True

                ' Fee reports use the order number flag instead of the module and description
                ' ones.
                Case "Taxa de Entrega por Entregador"
                    flgTaxa = True
                    flgComissao = True
                    flgData = True
                    flgIdentificacao = True
                    flgNumeroPedido = True

                ' Flat list with the same flags as Taxa de Entrega por Entregador.
                Case "Taxa de Entrega Listagem"
                    flgTaxa = True
                    flgComissao = True
                    flgData = True
                    flgIdentificacao = True
                    flgNumeroPedido = True

                ' Same as Comissão por Atendente plus the Dia flag; GerarRelatorio makes Dia the
                ' top group for this report.
                Case "Comissão Por Dia"
                    flgAtendente = True
                    flgComissao = True
                    flgData = True
                    flgModulo = True
                    flgIdentificacao = True
                    flgDescricao = True
                    flgValorItem = True
                    flgDia = True

                ' Like the per-day case, with Nº Fechamento in place of Dia.
                Case "Comissão Nº Fechamento"
                    flgAtendente = True
                    flgComissao = True
                    flgData = True
                    flgModulo = True
                    flgIdentificacao = True
                    flgDescricao = True
                    flgValorItem = True
                    flgNumeroFechamento = True

                ' Repique per day: Dia plus Fonte Repique, matching the three group levels set in
                ' GerarRelatorio.
                Case "Repique Por Dia"
                    flgRepique = True
                    flgComissao = True
                    flgData = True
                    flgDia = True
                    flgFonteRepique = True

                ' Repique per closing number, built like the per-day case with Nº Fechamento
                ' instead of Dia.
                Case "Repique Nº Fechamento"
                    flgRepique = True
                    flgComissao = True
                    flgData = True
                    flgNumeroFechamento = True
                    flgFonteRepique = True

                ' Fee per day keeps the order number and identification flags of the fee reports
                ' and adds Dia.
                Case "Taxa Por Dia"
                    flgTaxa = True
                    flgComissao = True
                    flgData = True
                    flgIdentificacao = True
                    flgDia = True
                    flgNumeroPedido = True

                ' Fee per closing number, the fee set plus Nº Fechamento.
                Case "Taxa Nº Fechamento"
                    flgTaxa = True
                    flgComissao = True
                    flgData = True
                    flgIdentificacao = True
                    flgNumeroFechamento = True
                    flgNumeroPedido = True

                ' The only case that sets flgCliente, enabling the Cliente column that
                ' GerarRelatorio uses as the top group.
                Case "Taxa por Cliente"
                    flgTaxa = True
                    flgComissao = True
                    flgData = True
                    flgCliente = True
                    flgNumeroPedido = True

            End Select


            'Cria os campos do grid de comissão
            flgDescricao = False
            ' flgDescricao and flgValorItem are forced to False after the Select, so whatever a
            ' case set, the Descrição and Valor Produto columns get False; further down, the
            ' Comissão column takes flgAtendente and Nº Pedido takes flgComissao in the position
            ' where the other columns pass their own flag.
            flgValorItem = False

            'Código
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, True, "Código", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "", False, True, True, False, "", True, 0, False, True, False,
                                     True, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Muito Cuidado temos que atribuir no máximo um campo como grupo por padrão atribui o campo código como grupo principal
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Nome", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, True, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Número de pedido
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Nº Pedido", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "", flgNumeroPedido, flgComissao, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count, False)

            'Data
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Data", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgData, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Modulo
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Módulo", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgModulo, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Identificação
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Identificação", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "", False, flgIdentificacao, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Descrição
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Descrição", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgDescricao, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Valor
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Valor Produto", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgValorItem, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Taxa
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Taxa", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgTaxa, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Repique
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Repique", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgRepique, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Comissão
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Comissão", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgAtendente, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Total
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Total", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgTotal, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Dia
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Dia", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgDia, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


            'Numero Fechamento
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Nº Fechamento", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "", False, flgNumeroFechamento, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Setor
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Setor", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgSetor, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Porcentage
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Porcentagem", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:p2}", False, flgPorcentagem, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Desconto
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Desconto", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgDesconto, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Líquido
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Líquido", DevExpress.Utils.FormatType.Numeric,
                                     False, True, "{0:c2}", True, flgLiquido, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Cliente
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Cliente", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgCliente, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Fonte Repique
            Call CriaColunaGridGeral(Me.grdViewComissao, Me.grdControlComissao, False, "Fonte Repique", DevExpress.Utils.FormatType.None,
                                     False, True, "", False, flgFonteRepique, True, False, "", True, 0, True, False, False,
                                     False, True, True, False, False, False, False, True, True, True, True,
                                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Atribui a font do grid
            Me.grdViewComissao.Appearance.HeaderPanel.Font = font
            ' Result grid uses the same bold 8pt font on header, rows and both footer kinds.
            Me.grdViewComissao.Appearance.Row.Font = font
            Me.grdViewComissao.Appearance.FooterPanel.Font = font
            Me.grdViewComissao.Appearance.GroupFooter.Font = font

            'Faz autoresize
            Me.grdViewComissao.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the grids get their columns before data is bound, the result columns are
    ''' built once the report list has a focused row, and NovoForm runs last to set the dates and
    ''' focus.
    ''' </summary>
    Private Sub frm_relatorio_comissoes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CarregaRelatorios()
        CriaEstruturaRelatorioSelecionado()
        CarregaEmpresas()
        NovoForm()

    End Sub

    ''' <summary>
    ''' Keys are ignored while the form is disabled, which GerarRelatorio does for the length of a
    ''' run, so F5 cannot start a second run on top of the first.
    ''' </summary>
    Private Sub frm_relatorio_comissoes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If

        ' F5 generates the focused report and Escape closes the form.
        If e.KeyCode = Keys.F5 Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    Private Sub btnGerarRelatorio_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarRelatorio.ItemClick
        GerarRelatorio()
    End Sub

    ''' <summary>
    ''' Runs the focused report: validates both dates, disables the form, copies dates, helper,
    ''' company view and Comando into relatorio.Filtro, rebuilds the result columns, binds
    ''' relatorio.GerarRelatorio and draws the chart. It then applies grouping per Comando, the
    ''' saved layout for favorites, best fit and the group sort from Ordenacao. Both helper fields
    ''' are released at the end, whether the inner block succeeds or fails.
    ''' </summary>
    Public Sub GerarRelatorio()
        ' The first step moves focus to the title box so that a date still being typed is posted
        ' to EditValue before IsDate checks it.
        Try

            'Garante loste de fcous nos dados de filtro
            Me.txtTitulo.Focus()

            'Validações
            If Not IsDate(Me.dtpinicial.EditValue) Then
                ' IsDate rejects empty or unparsable values; the run stops before the form is
                ' disabled, so nothing has to be undone.
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If Not IsDate(Me.dtpfinal.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Se não possuir dados no grid encerra
            If Me.grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If


            'Obtem registro corrente
            Dim drwRelatorio As DataRow = Me.grdViewRelatorios.GetFocusedDataRow

            'Se não vier registro encerra
            If IsNothing(drwRelatorio) Then
                Exit Sub
            End If

            'Desabilita o form
            Me.Enabled = False

            'Valida se objeo foi instanciado
            If IsNothing(Me.utilitarios) Then
                ' The end of this method sets both fields back to Nothing, so each run normally
                ' creates new instances here.
                Me.utilitarios = New cls_utilitarios
            End If

            'Valida se objeto foi instanciado
            If IsNothing(Me.relatorio) Then
                Me.relatorio = New cls_rpt_financeiro_comissoes
            End If

            'Inicializa barra de progresso
            utilitarios.BarraProgressoInicializa(Me)

            'Seta filtros
            Me.relatorio.Filtro.DataInicial = CDate(Me.dtpinicial.EditValue)
            ' CDate is safe after the IsDate checks above; the filter is handed the company grid
            ' view itself rather than a list of codes.
            Me.relatorio.Filtro.DataFinal = CDate(Me.dtpfinal.EditValue)
            Me.relatorio.Filtro.Utilitarios = utilitarios
            Me.relatorio.Filtro.EmpresasSelecionadas = Me.grdViewEmpresas
            ' ComandoAgrupamento carries the same Comando text that the switches in this form use.
            Me.relatorio.Filtro.ComandoAgrupamento = drwRelatorio("Comando").ToString()

            ' Columns are rebuilt before binding so the result lands in the layout chosen for this
            ' Comando, and MontaGrafico runs before the grouping below is applied; any failure in
            ' this block re-enables the form and shows the message instead of logging it.
            Try
                'Cria estrutura da comissao selecionado
                Me.CriaEstruturaRelatorioSelecionado()

                'Gera relatório 
                Me.grdControlComissao.DataSource = Me.relatorio.GerarRelatorio

                'Monta grafico
                MontaGrafico()

                'Oculta painel de grupo
                Me.grdViewComissao.OptionsView.ShowGroupPanel = False

                ' Grouping per report, with GroupIndex 0 as the outermost group; the two Listagem
                ' reports set no grouping and keep the group panel hidden.
                Select Case drwRelatorio("Comando").ToString()

                    ' Single level by attendant name; groups are left as the grid creates them.
                    Case "Comissão por Atendente"
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 0
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True

                    Case "Comissão,Repique e Taxa de Entrega por Atendente"
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 0
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True

                    ' Sector reports group by Setor and expand every group; the multi-level
                    ' reports expand only their first one or two levels.
                    Case "Comissão por Atendente e Setor"
                        Me.grdViewComissao.Columns("Setor").GroupIndex = 0
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandAllGroups()

                    Case "Comissão e Repique por Atendente e Setor"
                        Me.grdViewComissao.Columns("Setor").GroupIndex = 0
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandAllGroups()


                    ' Two levels: attendant, then repique source within each attendant; only level
                    ' 0 is expanded, so the source groups start collapsed.
                    Case "Repique por Atendente"
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 0
                        Me.grdViewComissao.Columns("Fonte Repique").GroupIndex = 1
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)

                    ' No grouping: rows are listed flat.
                    Case "Repique Listagem"

                    ' Fee per deliverer groups by Nome, the same column the attendant reports use.
                    Case "Taxa de Entrega por Entregador"
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 0
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True

                    Case "Taxa de Entrega Listagem"

                    ' Day first, attendant inside each day; only the day level is expanded.
                    Case "Comissão Por Dia"
                        Me.grdViewComissao.Columns("Dia").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)

                    ' Closing number first, attendant inside each closing.
                    Case "Comissão Nº Fechamento"
                        Me.grdViewComissao.Columns("Nº Fechamento").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)

                    ' Three levels; expanding levels 0 and 1 shows the Fonte Repique groups but
                    ' leaves their rows collapsed.
                    Case "Repique Por Dia"
                        Me.grdViewComissao.Columns("Dia").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.Columns("Fonte Repique").GroupIndex = 2
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)
                        Me.grdViewComissao.ExpandGroupLevel(1)


                    ' Same three-level layout as Repique Por Dia, keyed by closing number.
                    Case "Repique Nº Fechamento"
                        Me.grdViewComissao.Columns("Nº Fechamento").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.Columns("Fonte Repique").GroupIndex = 2
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)
                        Me.grdViewComissao.ExpandGroupLevel(1)

                    ' Day then name, one expanded level.
                    Case "Taxa Por Dia"
                        Me.grdViewComissao.Columns("Dia").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)

                    Case "Taxa Nº Fechamento"
                        Me.grdViewComissao.Columns("Nº Fechamento").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)

                    ' Client first, then name; only the client level is expanded.
                    Case "Taxa por Cliente"
                        Me.grdViewComissao.Columns("Cliente").GroupIndex = 0
                        Me.grdViewComissao.Columns("Nome").GroupIndex = 1
                        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
                        Me.grdViewComissao.ExpandGroupLevel(0)
                End Select

                'Se Layout  favorito aplica
                If drwRelatorio("Status").ToString() = "Manual" Then
                    ' Favorites (Status Manual) load the layout saved under their Descrição for
                    ' this section, after the default grouping has been set.
                    Me.utilitarios.IdlojaCadastro = mdllicenca.Idloja
                    Me.utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_COMISSAO,
                                                             drwRelatorio("Descrição").ToString(), grdViewComissao)
                End If

                'Coloca o painel de filtro em posicao retraida
                Me.nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed

                'Faz autoresize
                Me.grdViewComissao.BestFitColumns()

                'Encerra objeto
                Me.utilitarios.BarraProgressoFecha()

                'Calcula ordenação
                Call Ordenacao()

            Catch ex As Exception
                ' Error path: restores the enabled state, closes the progress bar and drops both
                ' helper objects, because Exit Sub skips the normal release below.
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                relatorio = Nothing
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            ' The form comes back only after chart, grouping, layout and sort are done.
            Me.Enabled = True

            'Libera Objetos
            relatorio = Nothing
            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same save path as pressing Enter in the title box.
    ''' </summary>
    Private Sub btnGeraRelatorioBarra_Click(sender As System.Object, e As System.EventArgs) Handles btnGeraRelatorioBarra.Click

        SalvaRelatorio()

    End Sub

    ''' <summary>
    ''' Saves the current result grid layout as a favorite named by the title box, storing the
    ''' focused report's Comando with it, then reloads the report list and clears the title.
    ''' </summary>
    Public Sub SalvaRelatorio()
        Try

            'Validaes
            If Trim(txtTitulo.Text) = "" Then
                ' Trim makes a title of only spaces count as empty.
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Se não possuir dados no grid encerra
            If Me.grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            'Obtem registro corrente
            Dim drwRelatorio As DataRow = Me.grdViewRelatorios.GetFocusedDataRow

            'Valida reltório selecionado
            If IsNothing(drwRelatorio) Then
                ' Reached when the list has rows but none is focused.
                MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


            'Valida se objeto foi instanciado
            If IsNothing(Me.utilitarios) Then
                Me.utilitarios = New cls_utilitarios
            End If

            ' The store id is set before every favorite call so the layout is filed under the
            ' licensed store.
            Me.utilitarios.IdlojaCadastro = mdllicenca.Idloja

            'Chama a funcao que salva o layout do grid
            Try
                ' A failure here is shown to the user and ends the method before the list reload
                ' and the success message.
                Me.utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_COMISSAO,
                                                       txtTitulo.Text, grdViewComissao, drwRelatorio("Comando").ToString())
            Catch ex As Exception
                Me.utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            utilitarios = Nothing

            'Recarrega relatório
            CarregaRelatorios()

            'Limpa título
            txtTitulo.Text = ""

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A single click only clears the previous result and fills the title; generation needs a
    ''' double-click, Enter or F5.
    ''' </summary>
    Private Sub grdControlRelatorios_Click(sender As Object, e As System.EventArgs) Handles grdControlRelatorios.Click
        CarregaRelatorioSelecionado()
    End Sub

    ''' <summary>
    ''' Double-click runs the focused report.
    ''' </summary>
    Private Sub grdControlRelatorios_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub

    ''' <summary>
    ''' Enter runs the focused report; Delete removes it only when it is a favorite, which
    ''' ExcluiRelatorioFavorito checks.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Delete Then
            ExcluiRelatorioFavorito()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the title box saves the favorite.
    ''' </summary>
    Private Sub txtTitulo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub

    ''' <summary>
    ''' Clears the result data and chart first, so no result of another report stays on screen; for
    ''' a favorite the title box gets its Descrição, which SalvaRelatorio would then use as the
    ''' name, and for any other row it is emptied.
    ''' </summary>
    Public Sub CarregaRelatorioSelecionado()
        Try

            'Zera dados de relatorio
            ZeraRelatorio()

            'Se não possuir dados no grid encerra
            If Me.grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            'Obtem registro corrente
            Dim drwRelatorio As DataRow = Me.grdViewRelatorios.GetFocusedDataRow

            'Se não vier registro encerra
            If IsNothing(drwRelatorio) Then
                Exit Sub
            End If

            'Se favorito exibe descrição
            If drwRelatorio("Status").ToString() = "Manual" Then
                Me.txtTitulo.Text = drwRelatorio("Descrição").ToString()
            Else
                Me.txtTitulo.Text = ""
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favorite after confirmation; rows whose Status is not Manual are ignored
    ''' without any message.
    ''' </summary>
    Public Sub ExcluiRelatorioFavorito()
        Try
            'Se não possuir dados no grid encerra
            If Me.grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            'Obtem registro corrente
            Dim drwRelatorio As DataRow = Me.grdViewRelatorios.GetFocusedDataRow

            'Se não vier registro encerra
            If IsNothing(drwRelatorio) Then
                Exit Sub
            End If

            If drwRelatorio("Status").ToString() = "Manual" Then
                ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt does
                ' not delete.
                If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    'Valida se objeto foi instanciado
                    If IsNothing(Me.utilitarios) Then
                        Me.utilitarios = New cls_utilitarios
                    End If

                    Me.utilitarios.IdlojaCadastro = mdllicenca.Idloja

                    Try
                        ' Favorites are identified by section and Descrição, the same key
                        ' GerarRelatorio uses to load their layout.
                        Me.utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_COMISSAO,
                                                               drwRelatorio("Descrição").ToString())

                        'Recarrega relatório
                        CarregaRelatorios()

                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                        utilitarios = Nothing

                    Catch ex As Exception
                        ' On failure the helper is dropped and the list is not reloaded.
                        utilitarios = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    'Metodo que monta o grafico
    Public Sub MontaGrafico()
        ' Any failure ends the method and clears the chart series, so the previous chart
        ' does not stay on screen.
        Try

            'Declaracao de objetos
            Dim dtbConsulta As New DataTable
            ' Sums the value column of the result grid per group key into a two-column table,
            ' sorts it by value ascending and adds one single-point bar series per key to
            ' chcGrafico. The key and value columns come from the Comando text, following the same
            ' cases as the other switches.
            Dim dtvConsulta As DataView
            Dim dtbConsultaOrdenada As DataTable

            Dim dtbRelatorioFinanceiroDiario As New DataTable

            Dim flagAdiciona As Boolean = False

            'Declaraca de variaveis de controle
            Dim colunaagrupamento As String = ""
            Dim colunaValor As String = ""

            Dim drwRelatorio As DataRow = Me.grdViewRelatorios.GetFocusedDataRow

            'Valida envio da linha
            If IsNothing(drwRelatorio) Then
                ' Without a focused report there is no Comando to pick columns from, so the chart
                ' is left as it is.
                Exit Sub
            End If

            'Obtem Qaual será o valor em cima do grupo
            If Me.grdViewComissao.GroupCount > 0 Then
                colunaagrupamento = Me.grdViewComissao.GroupPanelText(0).ToString()
            Else
                ' With no grouped columns the key falls back to Nome; the cases below that set
                ' their own key override this value.
                colunaagrupamento = "Nome"
            End If

            'Obtem qual é o campo de valor
            Select Case drwRelatorio("Comando").ToString()

                ' Example: Comissão por Atendente sums the Comissão column per key chosen above.
                Case "Comissão por Atendente"
                    colunaValor = "Comissão"

                Case "Comissão,Repique e Taxa de Entrega por Atendente"
                    colunaValor = "Total"

                ' Sector reports chart the Líquido value per Setor.
                Case "Comissão por Atendente e Setor"
                    colunaValor = "Líquido"
                    colunaagrupamento = "Setor"

                Case "Comissão e Repique por Atendente e Setor"
                    colunaValor = "Líquido"
                    colunaagrupamento = "Setor"

                ' Repique reports sum the Repique column.
                Case "Repique por Atendente"
                    colunaValor = "Repique"

                Case "Repique Listagem"
                    colunaValor = "Repique"

                Case "Taxa de Entrega por Entregador"
                    colunaValor = "Taxa"

                Case "Taxa de Entrega Listagem"
                    colunaValor = "Taxa"

                ' Per-day and per-closing reports put the day or the closing number on the
                ' category axis.
                Case "Comissão Por Dia"
                    colunaValor = "Comissão"
                    colunaagrupamento = "Dia"

                Case "Comissão Nº Fechamento"
                    colunaValor = "Comissão"
                    colunaagrupamento = "Nº Fechamento"

                Case "Repique Por Dia"
                    colunaValor = "Repique"
                    colunaagrupamento = "Dia"

                Case "Repique Nº Fechamento"
                    colunaValor = "Repique"
                    colunaagrupamento = "Nº Fechamento"

                Case "Taxa Por Dia"
                    colunaValor = "Taxa"
                    colunaagrupamento = "Dia"


                Case "Taxa Nº Fechamento"
                    colunaValor = "Taxa"
                    colunaagrupamento = "Nº Fechamento"

                Case "Taxa por Cliente"
                    colunaValor = "Taxa"
                    colunaagrupamento = "Cliente"

            End Select


            'Cria estrutura de dados
            dtbConsulta.Columns.Add(colunaagrupamento, GetType(System.String))
            ' The key column is text and the value column Double, so values read from the grid as
            ' strings are converted when stored.
            dtbConsulta.Columns.Add(colunaValor, GetType(System.Double))

            'Preenche dados em dtbConsulta
            For i As Integer = 0 To grdViewComissao.RowCount - 1

                ' Linear search over the keys collected so far; for n grid rows and k distinct
                ' keys this costs about n times k comparisons.
                flagAdiciona = False
                For q As Integer = 0 To dtbConsulta.Rows.Count - 1
                    Try

                        ' Keys are compared as strings. Example: rows Ana 10, Bia 5, Ana 2.5 give
                        ' the entries Ana 12.5 and Bia 5.
                        If dtbConsulta.Rows(q)(colunaagrupamento).ToString() = Me.grdViewComissao.GetRowCellValue(i,
                                                                                                    colunaagrupamento).ToString() Then
                            ' A failed conversion throws here; the empty Catch swallows it and the
                            ' search goes on with the next entry.
                            dtbConsulta.Rows(q)(colunaValor) = CDbl(dtbConsulta.Rows(q)(colunaValor)) + CDbl(Me.grdViewComissao.GetRowCellValue(i, colunaValor).ToString())
                            flagAdiciona = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next

                ' No entry matched, so the row starts a new entry with its own value.
                If flagAdiciona = False Then
                    dtbConsulta.Rows.Add(Me.grdViewComissao.GetRowCellValue(i, colunaagrupamento).ToString(),
                                         Me.grdViewComissao.GetRowCellValue(i, colunaValor).ToString())

                End If

            Next

            'Coloca dtbConsulta em ordem crescente do valor
            dtvConsulta = New DataView(dtbConsulta)
            ' Ascending by value, so the smallest total is added to the chart first.
            dtvConsulta.Sort = " " + colunaValor + " ASC"
            dtbConsultaOrdenada = dtvConsulta.ToTable

            Dim areaGrupo, areaSaida, areaSaldo As Series

            areaGrupo = New Series(colunaagrupamento, ViewType.Bar)
            areaGrupo.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]

            areaSaida = New Series("Saída", ViewType.Bubble)
            areaSaldo = New Series("Saldo", ViewType.Bubble)

            'Essa precauin evita duplicação de itens caso ocorra reload do grafico
            Me.chcGrafico.Series.Clear()

            'Preenche o grafico
            For i As Integer = 0 To dtbConsultaOrdenada.Rows.Count - 1

                'Cria instancia e preenche serie
                areaGrupo = New Series(colunaagrupamento, ViewType.Bar)

                ' Each key becomes its own series with a single bar point; rows with an empty key
                ' are skipped.
                If Not dtbConsultaOrdenada.Rows(i)(colunaagrupamento).ToString() = "" Then
                    areaGrupo.Points.Add(New SeriesPoint(dtbConsultaOrdenada.Rows(i)(colunaagrupamento).ToString(), New Double() {CDbl(dtbConsultaOrdenada.Rows(i)(colunaValor).ToString())}))
                    areaGrupo.LabelsVisibility = DevExpress.Utils.DefaultBoolean.[True]

                    Me.chcGrafico.Series.Add(areaGrupo)
                End If

                areaGrupo = Nothing

            Next

            'Oculta legenda
            Me.chcGrafico.Legend.Visible = False

            'Libera objetos
            dtbConsulta = Nothing

        Catch ex As Exception
            Me.chcGrafico.Series.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Highlights favorites in the report list: rows whose Status is Manual get a dark green
    ''' background with white text.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try

            'Se não possuir dados no grid encerra
            If Me.grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            'Valida se clicando no cabecalho ou linha de totalizao do grid  
            If e.RowHandle < 0 Then
                ' Negative row handles belong to rows that are not data rows, which keep the
                ' default style.
                Exit Sub
            End If

            If Me.grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString() = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnImprimirSemGrafico_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        ImprimirRelatorio(False)
    End Sub

    Private Sub btnImprimirComGrafico_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirComGrafico.ItemClick
        ImprimirRelatorio(True)
    End Sub

    Private Sub btnExpandir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Me.grdViewComissao.ExpandAllGroups()
    End Sub

    Private Sub btnContrair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Me.grdViewComissao.CollapseAllGroups()

    End Sub

    ''' <summary>
    ''' Opens the column chooser and shows the group panel so columns can be dragged in or out of
    ''' grouping.
    ''' </summary>
    Private Sub btnCampos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        Me.grdViewComissao.ColumnsCustomization()
        Me.grdViewComissao.OptionsView.ShowGroupPanel = True
    End Sub

    ''' <summary>
    ''' Toggles the chart area, see OcultarGrafico.
    ''' </summary>
    Private Sub btnOcultarGrafico_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick
        OcultarGrafico()
    End Sub

    ''' <summary>
    ''' Prints the result grid through FormataImpressaoRelatorio, with the report Descrição as title
    ''' and the period as subtitle; the chart control is passed only when imprimirGrafico is True.
    ''' Nothing is printed for an empty result or without a focused report.
    ''' </summary>
    Public Sub ImprimirRelatorio(imprimirGrafico As Boolean)
        Dim strFiltroUtilizado As String

        Dim drwRelatorio As DataRow

        Try

            'Se não possuir itens no grid sai
            If Me.grdViewComissao.RowCount <= 0 Then
                Exit Sub
            End If

            ' Printing uses a regular 8pt font in the row font's family, unlike the bold font on
            ' screen.
            Dim font As New Font(Me.grdViewComissao.Appearance.Row.Font.Name, 8, FontStyle.Regular)

            'Seta fontres de impressao
            Me.grdViewComissao.OptionsPrint.ExpandAllGroups = False
            ' Groups print in their current expanded or collapsed state because ExpandAllGroups is
            ' off, and footers print on white.
            Me.grdViewComissao.OptionsPrint.PrintDetails = True
            Me.grdViewComissao.OptionsPrint.UsePrintStyles = True


            Me.grdViewComissao.AppearancePrint.GroupFooter.BackColor = Color.White
            Me.grdViewComissao.AppearancePrint.GroupFooter.Font = font
            Me.grdViewComissao.AppearancePrint.FooterPanel.Font = font
            Me.grdViewComissao.AppearancePrint.Row.Font = font
            Me.grdViewComissao.AppearancePrint.FooterPanel.BackColor = Color.White

            'Verifica relatório selecionado 
            drwRelatorio = Me.grdViewRelatorios.GetFocusedDataRow()

            If IsNothing(drwRelatorio) Then
                Exit Sub
            End If

            'Carrega filtros
            strFiltroUtilizado = ""

            ' The subtitle concatenates both editor values as text; the chart variant appends a
            ' line break followed by strFiltroUtilizado, which is always empty here.
            If Not imprimirGrafico Then
                FormataImpressaoRelatorio(Me.grdControlComissao, drwRelatorio("Descrição").ToString(),
                                          "Período " & Me.dtpinicial.EditValue & " à " & Me.dtpfinal.EditValue, False,
                                          "",
                                          Me.grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                FormataImpressaoRelatorio(Me.grdControlComissao, drwRelatorio("Descrição").ToString(),
                                           "Período " & Me.dtpinicial.EditValue & " à " & Me.dtpfinal.EditValue & vbCrLf & strFiltroUtilizado, False,
                                           "",
                                           Me.grdViewEmpresas, Me.chcGrafico, Nothing, False, 100, 40, 0, 0)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the result grid and the chart; failures are ignored.
    ''' </summary>
    Public Sub ZeraRelatorio()
        Try

            Me.grdControlComissao.DataSource = Nothing
            'Zera series do grafico
            Me.chcGrafico.Series.Clear()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds a Sum group summary over Total and, when Total is not itself grouped and the view has
    ''' groups, sorts the groups ascending by that sum; any error, such as a missing Total column,
    ''' is swallowed.
    ''' </summary>
    Public Sub Ordenacao()
        Try

            Dim summary As GridSummaryItem
            Dim column As GridColumn = Me.grdViewComissao.Columns("Total")
            summary = Me.grdViewComissao.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", column,
                                              "{0:c2}")


            ' Sort groups by a group summary value.
            If column.GroupIndex < 0 And Me.grdViewComissao.GroupCount > 0 Then
                ' The first SortInfo entry is taken as the group column to sort; example: Comissão
                ' Por Dia groups Dia then Nome, so the day groups are ordered by their Total sum,
                ' smallest first.
                Dim colGroup As GridColumn = Me.grdViewComissao.SortInfo(0).Column
                Me.grdViewComissao.GroupSummarySortInfo.Add(summary, DevExpress.Data.ColumnSortOrder.Ascending, colGroup)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the chart's layout item: Always becomes Never, and any other visibility state
    ''' becomes Always.
    ''' </summary>
    Public Sub OcultarGrafico()
        Try

            If Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
