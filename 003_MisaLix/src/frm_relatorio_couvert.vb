''' <summary>
''' Windows form that lists couvert report types and saved favorites, lets the user pick a date
''' range and companies, runs the chosen report into a grouped grid with a per-person summary, plots
''' people counts per grouping value on a chart, and prints, saves or deletes favorite layouts. On
''' load it sets default dates, builds the columns of the report and company grids, fills both grids
''' and prepares the result columns. GerarRelatorio then fills a cls_rpt_vendas_produtos filter from
''' the dates, the company grid and the focused report's Comando, binds the returned table, calls
''' MontaGrafico and applies grouping chosen by the report description. The fields relatorio and
''' utilitarios are created on demand and set back to Nothing when the operations using them finish,
''' while totalVenda and qtdTotal carry running sums between CustomSummaryCalculate calls. Rows
''' whose Status is Manual are favorites, and saving, loading and deleting them all use the
''' SetorRelatorioFavorito.COUVERT_MEDIO sector.
''' </summary>
Public Class frm_relatorio_couvert

    ''' <summary>
    ''' Created on demand by CarregaRelatorios and GerarRelatorio and set back to Nothing when they
    ''' finish, so each run starts from a new instance with a fresh filter.
    ''' </summary>
    Private relatorio As cls_rpt_vendas_produtos
    ''' <summary>
    ''' Follows the same on-demand pattern in CarregaEmpresas, GerarRelatorio, SalvaRelatorio and
    ''' ExcluiRelatorioFavorito; GerarRelatorio also hands this instance to the report filter.
    ''' </summary>
    Private utilitarios As cls_utilitarios
    ''' <summary>
    ''' Running sum of Total Venda for the summary being computed in
    ''' grdViewProdutos_CustomSummaryCalculate; cleared at Start and again after Finalize.
    ''' </summary>
    Private totalVenda As Decimal = 0
    ''' <summary>
    ''' Running sum of Qtd Pessoas, paired with totalVenda to give the value per person in group
    ''' summaries.
    ''' </summary>
    Private qtdTotal As Integer = 0

    ''' <summary>
    ''' Cria a estrutura das grids
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CriaEstruturaGrid()
        ' Must run before CarregaRelatorios and CarregaEmpresas: CarregaRelatorios looks up the
        ' Status column by name, and without it that lookup fails and the error goes to
        ' GravaErroGeral.
        Try
            'METODO UTILIZADO PARA FORMATAR A GRID 
            'NOME DA COLUNA DA GRID
            'TAMANHO DAS COLUNAS 
            'INVISIBILIDADE DA COLUNA NA GRID 
            'SOMA DA COLUNA QUANDO AGRUPAMENTO 
            Dim font8 As New Drawing.Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            'COLUNAS GRID RELATORIOS
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", Nothing, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Status and Comando differ from Descrição only in the third and tenth arguments; the
            ' table from RelatoriosDisponiveisCouvert must carry columns with these names, because
            ' the focused DataRow is read by them in several methods.
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", Nothing, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Comando", Nothing, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewRelatorios.Appearance.HeaderPanel.Font = font8
            grdViewRelatorios.Appearance.Row.Font = font8
            grdViewRelatorios.Appearance.FooterPanel.Font = font8
            grdViewRelatorios.Appearance.GroupFooter.Font = font8
            grdViewRelatorios.BestFitColumns()


            'COLUNAS GRID EMPRESAS
            Dim estruturaSelecaoEmpresa As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
            ' The check editor stores the strings "1" and "0" instead of Booleans; GerarRelatorio
            ' counts selected companies by comparing the Check cell text with "1", so these values
            ' and that comparison must change together.
            estruturaSelecaoEmpresa.ValueChecked = "1"
            estruturaSelecaoEmpresa.ValueUnchecked = "0"
            ' A grayed state is stored as an empty string, which the count in GerarRelatorio does
            ' not treat as selected.
            estruturaSelecaoEmpresa.ValueGrayed = ""

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Index 0 relies on Check being the first column added to this view.
            grdViewEmpresas.Columns(0).ColumnEdit = estruturaSelecaoEmpresa
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", Nothing, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewEmpresas.Appearance.HeaderPanel.Font = font8
            grdViewEmpresas.Appearance.Row.Font = font8
            grdViewEmpresas.Appearance.FooterPanel.Font = font8
            grdViewEmpresas.Appearance.GroupFooter.Font = font8
            grdViewEmpresas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega os relatorios disponiveis
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaRelatorios()
        Dim dtRelatorios As DataTable

        Try
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_vendas_produtos
            End If
            ' The store id is set on the filter before the query so RelatoriosDisponiveisCouvert
            ' receives it.
            relatorio.Filtro.IdLojaCadastro = Idloja
            dtRelatorios = relatorio.RelatoriosDisponiveisCouvert()

            grdControlRelatorios.DataSource = dtRelatorios
            ' Descending text order on Status keeps rows of the same status together.
            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewRelatorios.BestFitColumns()
            ' Released after use; GerarRelatorio creates a new instance when it needs one.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega as empresas disponiveis para analise 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaEmpresas()
        Dim dtEmpresas As DataTable

        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            ' The returned table is bound to the columns created in CriaEstruturaGrid, including
            ' the Check column read later when the report runs.
            dtEmpresas = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdControlEmpresas.DataSource = dtEmpresas
            grdViewEmpresas.BestFitColumns()
            ' Released after loading; the next caller creates its own instance.
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fecha a tela 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Oculta o grafico exibido 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub OcultarGrafico()
        Try
            ' Always becomes Never, and any other state, Never included, becomes Always, so each
            ' click flips the chart's layout item.
            If LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Catch ex As Exception
            'N° erro -> 0002 -> Não necessita gravação, porque usuário pode estar abrindo e fechando de forma sucessiva
        End Try
    End Sub

    ''' <summary>
    ''' Cria a estrutura de acordo com o relatorio selecionado 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CriaEstruturaRelatorioSelecionado()
        Dim drRelatorio As DataRow
        Dim descRelatorio As String
        Dim font8 As Drawing.Font

        Dim exibirAgrupamentoModulo As Boolean = False
        Dim exibirAgrupamentoPeriodo As Boolean = False
        Dim exibirAgrupamentoData As Boolean = False
        Dim exibirAgrupamentoAtendente As Boolean = False
        Dim exibirAgrupamentoCaixa As Boolean = False
        Dim exibirAgrupamentoNumFechamento As Boolean = False

        Try
            'carda verificação do dataRow selecionado
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            Else
                drRelatorio = grdViewRelatorios.GetFocusedDataRow
                If IsNothing(drRelatorio) Then
                    Exit Sub
                End If
            End If
            ' The description text is the key that decides which column gets the grouping flag
            ' below.
            descRelatorio = drRelatorio("Descrição").ToString

            'define informações basicas
            font8 = New Drawing.Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' At most one flag becomes True; "Couvert por Data, Módulo e Período" and favorite
            ' titles match no case, so for them all six stay False.
            Select Case descRelatorio
                Case "Couvert por Módulo" : exibirAgrupamentoModulo = True
                Case "Couvert por Período" : exibirAgrupamentoPeriodo = True
                Case "Couvert por Data" : exibirAgrupamentoData = True
                Case "Couvert por Atendente" : exibirAgrupamentoAtendente = True
                Case "Couvert por Caixa" : exibirAgrupamentoCaixa = True
                Case "Couvert por Nº Fechamento" : exibirAgrupamentoNumFechamento = True
            End Select

            'COLUNAS GRID PRODUTOS
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Módulo", Nothing, False, True, "", False, exibirAgrupamentoModulo, True, False, "", True, 0, False, True, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Período", Nothing, False, True, "", False, exibirAgrupamentoPeriodo, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Data", Nothing, False, True, "", False, exibirAgrupamentoData, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Atendente", Nothing, False, True, "", False, exibirAgrupamentoAtendente, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nº Caixa", Nothing, False, True, "", False, exibirAgrupamentoCaixa, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nº Fechamento", Nothing, False, True, "", False, exibirAgrupamentoNumFechamento, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "{0:c2}" is the .NET currency format with two decimals, used by both Total Venda and
            ' Couvert.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd Pessoas", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Couvert", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Empresa gets False in the flag position; GerarRelatorio groups by it only when more
            ' than one company is checked.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Empresa", Nothing, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewProdutos.Appearance.HeaderPanel.Font = font8
            grdViewProdutos.Appearance.Row.Font = font8
            grdViewProdutos.Appearance.FooterPanel.Font = font8
            grdViewProdutos.Appearance.GroupFooter.Font = font8

            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Executa o relatorio conforme a seleção realizada 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GerarRelatorio()
        Dim drRelatorio As DataRow
        Dim qtdEmpresasSelecinadas As Double
        Dim v As Integer
        Dim h As Integer

        Try
            'valida entrada de dados
            txtTitulo.Focus()
            ' Both dates must be valid before anything changes; a failure shows a message while
            ' the form is still enabled.
            If Not IsDate(dtpInicial.EditValue) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not IsDate(dtpFinal.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' An empty list or no focused row ends the method silently, before the form is
            ' disabled.
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            Else
                drRelatorio = grdViewRelatorios.GetFocusedDataRow
                If IsNothing(drRelatorio) Then
                    Exit Sub
                End If
            End If
            ' The form stays disabled until the report finishes; the success path and the inner
            ' error handler both turn it back on.
            Enabled = False 'evita duplicidade de operações
            'inicializa utilitarios
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            'inicializa objeto para filtro
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_vendas_produtos
            End If
            'define propriedades do os filtros
            qtdEmpresasSelecinadas = 0
            ' The progress bar opened here is closed at the end of the inner block, whether the
            ' report succeeds or fails.
            utilitarios.BarraProgressoInicializa(Me)
            relatorio.Filtro.DataInicial = CDate(dtpInicial.EditValue)
            relatorio.Filtro.DataFinal = CDate(dtpFinal.EditValue)
            relatorio.Filtro.Utilitarios = utilitarios
            ' The company grid view itself is handed to the filter rather than a list of ids.
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas
            ' The focused row's Comando text goes to the filter; favorites carry the Comando that
            ' SalvaRelatorio stored with them.
            relatorio.Filtro.ComandoAgrupamento = drRelatorio("Comando").ToString

            Try
                'Cria a estrutura de acordo com o relatorio selecionado 
                CriaEstruturaRelatorioSelecionado()
                grdControlProdutos.DataSource = relatorio.GeraRelatorioCouvert()
                ' MontaGrafico reads grdViewProdutos before the grouping below is applied.
                MontaGrafico() 'Plota as informações no grafico 
                'define layout da gird
                For v = 0 To grdViewEmpresas.RowCount - 1
                    If grdViewEmpresas.GetRowCellValue(v, "Check").ToString = "1" Then
                        qtdEmpresasSelecinadas += 1
                    End If
                Next
                ' The group panel starts hidden and all groups collapsed; each matched description
                ' below turns the panel back on.
                grdViewProdutos.OptionsView.ShowGroupPanel = False
                grdViewProdutos.CollapseAllGroups()
                ' Example: "Couvert por Nº Fechamento" with three companies checked groups by
                ' Empresa then Nº Fechamento; with one or none checked it groups by Nº Fechamento
                ' alone.
                If drRelatorio("Descrição").ToString = "Couvert por Nº Fechamento" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Nº Fechamento").GroupIndex = 1
                    Else
                        grdViewProdutos.Columns("Nº Fechamento").GroupIndex = 0
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If
                If drRelatorio("Descrição").ToString = "Couvert por Caixa" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Nº Caixa").GroupIndex = 1
                    Else
                        grdViewProdutos.Columns("Nº Caixa").GroupIndex = 0
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If
                If drRelatorio("Descrição").ToString = "Couvert por Atendente" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Atendente").GroupIndex = 1
                    Else
                        grdViewProdutos.Columns("Atendente").GroupIndex = 0
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If
                If drRelatorio("Descrição").ToString = "Couvert por Módulo" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Módulo").GroupIndex = 1
                    Else
                        grdViewProdutos.Columns("Módulo").GroupIndex = 0
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If
                If drRelatorio("Descrição").ToString = "Couvert por Período" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Período").GroupIndex = 1
                    Else
                        grdViewProdutos.Columns("Período").GroupIndex = 0
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If
                If drRelatorio("Descrição").ToString = "Couvert por Data" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Data").GroupIndex = 1
                    Else
                        grdViewProdutos.Columns("Data").GroupIndex = 0
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If
                ' The three-level report groups by Data, Módulo and Período, under Empresa when
                ' more than one company is checked, and opens every level except the innermost;
                ' with Empresa present levels 0 to 2 open and Período stays closed.
                If drRelatorio("Descrição").ToString = "Couvert por Data, Módulo e Período" Then
                    If qtdEmpresasSelecinadas > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Data").GroupIndex = 1
                        grdViewProdutos.Columns("Módulo").GroupIndex = 2
                        grdViewProdutos.Columns("Período").GroupIndex = 3
                        grdViewProdutos.ExpandGroupLevel(0)
                        grdViewProdutos.ExpandGroupLevel(1)
                        grdViewProdutos.ExpandGroupLevel(2)
                    Else
                        grdViewProdutos.Columns("Data").GroupIndex = 0
                        grdViewProdutos.Columns("Módulo").GroupIndex = 1
                        grdViewProdutos.Columns("Período").GroupIndex = 2
                        grdViewProdutos.ExpandGroupLevel(0)
                        grdViewProdutos.ExpandGroupLevel(1)
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                End If

                'analisa se há configuração de layout favorito
                If drRelatorio("Status").ToString = "Manual" Then
                    utilitarios.IdlojaCadastro = Idloja
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.COUVERT_MEDIO, drRelatorio("Descrição").ToString, grdViewProdutos)
                    'realiza o collapso da grid no inicio 
                    grdViewProdutos.CollapseAllGroups()
                End If

                'fecha painel com os filtros selecionados 
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed


                'realiza o expandGroup apenas no primeiro nivel para que se saiba que há mais níveis 
                For h = 0 To grdViewProdutos.GroupCount - 1
                    grdViewProdutos.ExpandGroupRow(-h - 1)
                Next

                grdViewProdutos.BestFitColumns()
                utilitarios.BarraProgressoFecha()
            Catch exRelatorios As Exception
                ' A report error is shown to the user and not passed to GravaErroGeral; both
                ' objects are released so the next run starts fresh.
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                relatorio = Nothing
                utilitarios = Nothing
                MsgBox(exRelatorios.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            ' On success the form is re-enabled and both objects released, matching what the inner
            ' error handler does.
            Me.Enabled = True
            relatorio = Nothing
            utilitarios = Nothing

        Catch ex As Exception
            ' Errors outside the inner block, such as during filter setup, go to the general
            ' logger.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega as informações do grafico 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MontaGrafico()
        Dim drRelatorio As DataRow
        Dim campoAgrupamento As String
        Dim dtConsolidado As DataTable
        Dim dtResultado As DataTable
        Dim verifica As Boolean
        Dim serieGeral As DevExpress.XtraCharts.Series
        Dim serieSaidas As DevExpress.XtraCharts.Series
        Dim serieSaldo As DevExpress.XtraCharts.Series
        Dim intRowce As Integer
        Dim intCecliencar As Integer
        Dim e As Integer
        Try
            'Inicializa variaveis 
            dtConsolidado = New DataTable
            dtResultado = New DataTable
            verifica = False
            campoAgrupamento = ""

            'Carrega o dataRow com o relatorio selecionado 
            drRelatorio = grdViewRelatorios.GetFocusedDataRow
            ' With no focused report the chart is left as it is.
            If IsNothing(drRelatorio) Then
                Exit Sub
            End If
            ' Chooses the result column whose values become chart categories; anything not listed,
            ' such as "Couvert por Data, Módulo e Período" or a favorite title, falls back to
            ' Data.
            Select Case drRelatorio("Descrição").ToString
                Case "Couvert por Módulo" : campoAgrupamento = "Módulo"
                Case "Couvert por Período" : campoAgrupamento = "Período"
                Case "Couvert por Data" : campoAgrupamento = "Data"
                Case "Couvert por Atendente" : campoAgrupamento = "Atendente"
                Case "Couvert por Caixa" : campoAgrupamento = "Nº Caixa"
                Case "Couvert por Nº Fechamento" : campoAgrupamento = "Nº Fechamento"
                Case Else : campoAgrupamento = "Data"
            End Select

            'Cria colunas da tabela final 
            dtConsolidado.Columns.Add(campoAgrupamento, GetType(String))
            dtConsolidado.Columns.Add("Qtd Pessoas", GetType(Double))

            'carrega o grafico com apenas uma dimensão de informação que são as pessoas 
            dtResultado = CType(grdControlProdutos.DataSource, DataTable)

            'Agrupa os dados obtido no final 
            For intRowce = 0 To grdViewProdutos.RowCount - 1
                verifica = False
                For intCecliencar = 0 To dtConsolidado.Rows.Count - 1
                    ' A comparison that throws counts as no match, so that result row can end up
                    ' added as a new entry.
                    Try
                        If dtConsolidado.Rows(intCecliencar)(campoAgrupamento).ToString = grdViewProdutos.GetRowCellValue(intRowce, campoAgrupamento).ToString Then
                            dtConsolidado.Rows(intCecliencar)("Qtd Pessoas") = CDbl(dtConsolidado.Rows(intCecliencar)("Qtd Pessoas")) + CDbl(grdViewProdutos.GetRowCellValue(intRowce, "Qtd Pessoas").ToString)
                            verifica = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
                If Not verifica Then
                    ' The people count is passed as text and converted by the Double column type.
                    dtConsolidado.Rows.Add(grdViewProdutos.GetRowCellValue(intRowce, campoAgrupamento).ToString, grdViewProdutos.GetRowCellValue(intRowce, "Qtd Pessoas").ToString)
                End If
            Next

            'ordena o DATATABLE FINAL 
            Dim dtResultadoFiltros As New DataView(dtConsolidado)
            ' Ascending by people count, so in the example above Jantar 3 comes before Almoço 6.
            dtResultadoFiltros.Sort = " Qtd Pessoas ASC" 'Ordenação
            Dim intNome As DataTable
            intNome = dtResultadoFiltros.ToTable

            'monta o grafico de forma a usar o maximo da API 
            serieGeral = New DevExpress.XtraCharts.Series(campoAgrupamento, DevExpress.XtraCharts.ViewType.Bar)
            serieGeral.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            serieSaidas = New DevExpress.XtraCharts.Series("Saída", DevExpress.XtraCharts.ViewType.Bubble)
            serieSaldo = New DevExpress.XtraCharts.Series("Saldo", DevExpress.XtraCharts.ViewType.Bubble)


            ' Series are cleared before refilling, so repeated runs do not stack bars.
            chcGrafico.Series.Clear()
            ' Each consolidated row becomes its own Bar series holding one labelled point; rows
            ' with an empty key are skipped.
            For e = 0 To intNome.Rows.Count - 1
                serieGeral = New DevExpress.XtraCharts.Series(campoAgrupamento, DevExpress.XtraCharts.ViewType.Bar)
                If Not intNome.Rows(e)(campoAgrupamento).ToString = "" Then
                    serieGeral.Points.Add(New DevExpress.XtraCharts.SeriesPoint(intNome.Rows(e)(campoAgrupamento).ToString, CDbl(intNome.Rows(e)("Qtd Pessoas").ToString)))
                    serieGeral.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                    chcGrafico.Series.Add(serieGeral)
                End If
                serieGeral = Nothing
            Next

            ' The legend is hidden because every series carries the same name, the grouping field.
            chcGrafico.Legend.Visible = False
            dtConsolidado = Nothing
        Catch ex As Exception
            ' Any failure leaves an empty chart instead of being logged.
            chcGrafico.Series.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Chama tela para cadastros de novo formulario 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub NovoForm()
        Try
            ' Both dates default to today, so a report run straight away covers a single day.
            dtpInicial.EditValue = Date.Now.Date
            dtpFinal.EditValue = Date.Now.Date
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            dtpInicial.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Salva o relatorio como favorito 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SalvaRelatorio()
        Dim drRelatorio As DataRow
        Try
            'valida a inscricao de titulo 
            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'valida selecao da grid 
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            Else
                drRelatorio = grdViewRelatorios.GetFocusedDataRow
                If IsNothing(drRelatorio) Then
                    MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            utilitarios.IdlojaCadastro = Idloja
            Try
                ' The current grdViewProdutos layout is saved under the typed title with the
                ' focused row's Comando, in the COUVERT_MEDIO sector that GerarRelatorio loads
                ' from and ExcluiRelatorioFavorito deletes from.
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.COUVERT_MEDIO, txtTitulo.Text, grdViewProdutos, drRelatorio("Comando").ToString)
            Catch exDados As Exception
                utilitarios = Nothing
                MsgBox(exDados.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            utilitarios = Nothing
            ' The list is reloaded so the new favorite appears; the title box is cleared only
            ' after a successful save.
            CarregaRelatorios()
            txtTitulo.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exclui relatorio como favorito
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluiRelatorioFavorito()
        Dim drRelatorio As DataRow
        Try
            'valida selecao da grid 
            If grdViewRelatorios.RowCount > 0 Then
                drRelatorio = grdViewRelatorios.GetFocusedDataRow
                If Not IsNothing(drRelatorio) Then
                    ' Only Manual rows can be deleted; any other row is ignored without a message.
                    If drRelatorio("Status").ToString = "Manual" Then
                        ' DefaultButton2 makes No the default answer, so pressing Enter at the
                        ' prompt does not delete.
                        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                            If IsNothing(utilitarios) Then
                                utilitarios = New cls_utilitarios
                            End If
                            utilitarios.IdlojaCadastro = Idloja
                            Try
                                ' The favorite is deleted by its Descrição, the same key
                                ' GerarRelatorio passes when loading its layout.
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.COUVERT_MEDIO, drRelatorio("Descrição").ToString)
                                ' The list is reloaded before the success message so the deleted
                                ' row is already gone.
                                CarregaRelatorios()
                                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                                utilitarios = Nothing
                            Catch exDados As Exception
                                utilitarios = Nothing
                                MsgBox(exDados.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imprime o relatório carregado 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ImprimirRelatorio(ByVal imprimirGrafico As Boolean)
        Dim drRelatorio As DataRow
        Dim font8 As Drawing.Font

        Try
            ' Nothing is printed when the result grid has no rows.
            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            'DEFINE PARAMETROS BASICOS
            font8 = New Drawing.Font(grdViewProdutos.Appearance.Row.Font.Name, 8, FontStyle.Regular)
            ' With ExpandAllGroups off, printed groups follow the expand state shown on screen
            ' instead of all being opened.
            grdViewProdutos.OptionsPrint.ExpandAllGroups = False
            grdViewProdutos.OptionsPrint.PrintDetails = True
            grdViewProdutos.OptionsPrint.UsePrintStyles = True
            grdViewProdutos.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
            grdViewProdutos.AppearancePrint.GroupFooter.Font = font8
            grdViewProdutos.AppearancePrint.FooterPanel.Font = font8
            grdViewProdutos.AppearancePrint.Row.Font = font8
            grdViewProdutos.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White


            'nova forma 
            grdViewProdutos.OptionsPrint.ExpandAllGroups = False
            grdViewProdutos.OptionsPrint.UsePrintStyles = True
            ' These bold fonts are built from the regular fonts set just above, so this block must
            ' stay after them; the group row gets a bold copy of the 8-point footer font.
            grdViewProdutos.AppearancePrint.GroupRow.Font = New Drawing.Font(grdViewProdutos.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
            grdViewProdutos.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
            grdViewProdutos.AppearancePrint.GroupFooter.Font = New Drawing.Font(grdViewProdutos.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
            ' The footer font is replaced by a bold copy of itself.
            grdViewProdutos.AppearancePrint.FooterPanel.Font = New Drawing.Font(grdViewProdutos.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
            grdViewProdutos.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White

            drRelatorio = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(drRelatorio) Then
                Exit Sub
            End If

            ' The two calls differ only in passing chcGrafico instead of Nothing, which decides
            ' whether the chart goes into the print; the period text joins both dates as text.
            If Not imprimirGrafico Then
                ' Nome do relatório, Texto para o filtro, Gerenciar analise de fornecedores, filtro empresas utilizado, grid Empresas do database, Grid empresas em tela. 
                FormataImpressaoRelatorio(grdControlProdutos, drRelatorio("Descrição").ToString, "Período " & dtpInicial.EditValue & " à " & dtpFinal.EditValue, False, "", grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                ' Nome do relatório, Texto para o filtro, Gerenciar analise de fornecedores, filtro empresas utilizado, grid Empresas do database, Grid empresas em tela. 
                FormataImpressaoRelatorio(grdControlProdutos, drRelatorio("Descrição").ToString, "Período " & dtpInicial.EditValue & " à " & dtpFinal.EditValue, False, "", grdViewEmpresas, chcGrafico, Nothing, False, 100, 40, 0, 0)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_relatorio_couvert_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Order matters: the loads need the columns built by CriaEstruturaGrid, and
        ' CriaEstruturaRelatorioSelecionado needs a focused report row, which exists only after
        ' CarregaRelatorios.
        NovoForm() 'inicializa o operação 
        CriaEstruturaGrid() 'cria as estruturas da grifd 
        CarregaRelatorios() 'carrega os relatórios 
        CarregaEmpresas()
        CriaEstruturaRelatorioSelecionado()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GerarRelatorio()
    End Sub

    ''' <summary>
    ''' Grid de produtos 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grdViewProdutos_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles grdViewProdutos.CustomSummaryCalculate
        Dim currentView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim INTcOLUNASLEVANTADAS As Integer

        Try
            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If
            currentView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            INTcOLUNASLEVANTADAS = Convert.ToInt32(TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).Tag)
            ' For each summary the grid raises Start once, Calculate once per data row it covers,
            ' then Finalize.
            Select Case e.SummaryProcess
                Case DevExpress.Data.CustomSummaryProcess.Start
                    ' Each summary starts from zero, whatever the previous one left.
                    totalVenda = 0D
                    qtdTotal = 0
                Case DevExpress.Data.CustomSummaryProcess.Calculate
                    ' Adds each row's Total Venda and Qtd Pessoas to the shared accumulators.
                    totalVenda += CDec(currentView.GetRowCellValue(e.RowHandle, "Total Venda"))
                    qtdTotal += CInt(currentView.GetRowCellValue(e.RowHandle, "Qtd Pessoas"))
                Case DevExpress.Data.CustomSummaryProcess.Finalize
                    ' Group summary: a group with Total Venda 150 and 90 and Qtd Pessoas 6 and 4
                    ' gives 240 / 10 = 24.
                    If e.IsGroupSummary Then
                        e.TotalValue = totalVenda / qtdTotal
                    Else
                        ' The total summary uses the two columns' own summary values instead of
                        ' the accumulators; for sums of 1200 and 48 it gives 25, computed as
                        ' Decimal.
                        If e.IsTotalSummary Then
                            e.TotalValue = CDec(CDec(currentView.Columns("Total Venda").SummaryItem.SummaryValue) / CInt(currentView.Columns("Qtd Pessoas").SummaryItem.SummaryValue))
                        Else
                            e.TotalValue = 2
                        End If
                    End If
                    ' The accumulators are cleared here and again at Start, so no summary
                    ' depends on the previous one having reached Finalize.
                    totalVenda = 0
                    qtdTotal = 0
            End Select
        Catch ex As Exception
            'N° erro -> 0002 -> Não necessita gravação, porque usuário pode estar abrindo e fechando de forma sucessiva
        End Try
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        SalvaRelatorio()
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        ' Enter in the title box saves the favorite.
        If e.KeyCode = Keys.Enter Then SalvaRelatorio()
    End Sub

    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        ' Enter runs the focused report and Delete removes it when it is a favorite.
        If e.KeyCode = Keys.Enter Then GerarRelatorio()
        If e.KeyCode = Keys.Delete Then ExcluiRelatorioFavorito()
    End Sub

    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRelatorios.DoubleClick
        ' A double click on the report list runs the focused report.
        GerarRelatorio()
    End Sub

    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        ImprimirRelatorio(False)
    End Sub

    Private Sub btnImprimirComGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirComGrafico.ItemClick
        ImprimirRelatorio(True)
    End Sub

    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewProdutos.ExpandAllGroups()
    End Sub

    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewProdutos.CollapseAllGroups()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_relatorio_couvert_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Enabled Then Exit Sub 'Evita que a tela seja ativada enquanto o form ainda está disabled para interações com usuário 
        ' F5 runs the report and Escape closes the form.
        If e.KeyCode = Keys.F5 Then GerarRelatorio()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub

    Private Sub btnOcultarGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick
        OcultarGrafico()
    End Sub

    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If
            ' Negative handles belong to group and special rows, which are left unstyled.
            If e.RowHandle < 0 Then Exit Sub
            ' Favorites are shown in dark green with white text, matching the Manual status that
            ' GerarRelatorio and ExcluiRelatorioFavorito check.
            If grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
