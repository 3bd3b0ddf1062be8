' Backs the production form's deletion, printing, field-reset and grid-loading actions by driving
' a shared cadastroProducao object: each routine first sets that object's properties (store,
' production number, sector), then calls the matching load, delete or report method. Printing
' builds DevExpress XtraReports whose data comes from cadastroProducao, chooses a subreport, and
' resolves a per-store logo from a local cache, a web download or a bundled fallback image. The
' product grid is a master-detail view: products of the current production, each expandable into
' the ingredients of its technical sheet. Every routine catches its own exceptions and passes
' Err.Number and Err.Description to GravaErroGeral instead of rethrowing, so callers never see a
' failure.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI
Imports GwDllEstoque
Imports System.IO


Partial Public Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

    'Objetos
    Private Sub ExcluirProdutoProducao()
        ' Deletes only when the product grid has rows and a focused row exists; otherwise it
        ' silently does nothing.
        Try
            Dim iRow As DataRow
            Dim vMensagem() As String
            If grdViewProdutoProducao.RowCount > 0 Then
                iRow = grdViewProdutoProducao.GetFocusedDataRow
                If Not IsNothing(iRow) Then
                    ' ReDim to index 6 gives seven pieces (0 through 6), which String.Concat joins
                    ' in order into the confirmation text, e.g. code 101 and description "Bolo"
                    ' give "...produto : 101 Bolo da produção Nº: 15 ?".
                    ReDim vMensagem(6)
                    vMensagem(0) = "Deseja realmente excluir o produto : "
                    vMensagem(1) = iRow.Item("Código").ToString
                    vMensagem(2) = " "
                    vMensagem(3) = iRow.Item("Descrição").ToString
                    vMensagem(4) = " da produção Nº: "
                    vMensagem(5) = txtNumeroProducao.Text
                    vMensagem(6) = " ?"
                    ' vbDefaultButton2 makes "No" the default button, so pressing Enter cancels
                    ' the deletion.
                    Dim result As MsgBoxResult = MsgBox(String.Concat(vMensagem), vbQuestion + vbYesNo + vbDefaultButton2, "Gw")
                    If result = MsgBoxResult.Yes Then

                        ' ExcluirProduto reads its inputs from cadastroProducao's properties, so
                        ' the store, cash register number and production number are assigned
                        ' immediately before the call; the focused row's values are used only in
                        ' the message.
                        cadastroProducao.idLojaCadastro = Idloja
                        cadastroProducao.numeroCaixa = NumeroCaixa
                        cadastroProducao.numeroProducao = txtNumeroProducao.Text
                        cadastroProducao.ExcluirProduto()

                        ' Both grids are reloaded so the removed product disappears from the
                        ' production's list and the pending list reflects the change; the product
                        ' entry fields are then cleared.
                        CarregaInformacoesGridProdutoProducao()
                        CarregaInformacoesGridProducaoPendente()
                        LimparCamposProdutos()
                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is not rethrown; only the VB Err number and description are recorded.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' ImprimirReceita selects the recipe layout: it swaps the ingredients subreport class and
    ''' hides the cost fields, while False prints the cost version.
    ''' </summary>
    Private Sub ImprimirProducao(ByVal ImprimirReceita As Boolean)
        Try
            Dim report = New relatorio_estoque_producao_produto
            ' This table is handed to CarregaInformacoesRelatorioProducao on the pending-tab path,
            ' and each call's returned table becomes the input of the next call.
            Dim dt As New DataTable
            dt.Columns.Add("numero_producao", GetType(Double))
            dt.Columns.Add("codigo_produto", GetType(Double))
            dt.Columns.Add("nome_operador", GetType(String))
            dt.Columns.Add("descricao_produto", GetType(String))
            dt.Columns.Add("und", GetType(String))
            dt.Columns.Add("preco_compra", GetType(Double))
            dt.Columns.Add("TotalCusto", GetType(Double))
            dt.Columns.Add("qtd", GetType(Double))

            ' Tab page index 1 is treated as the pending list: every row handle from 0 to RowCount
            ' - 1 is printed together, not just the focused one.
            If TabControlProdutoProducao.SelectedTabPageIndex = 1 Then
                'Verifica se tem produção a ser pesquisada
                If grdViewProducaoPendente.RowCount <= 0 Then
                    ' With no pending rows, the method returns before any report is created or
                    ' shown.
                    Exit Sub
                End If
                'Carrega as produção selecionada
                If grdViewProducaoPendente.RowCount > 0 Then
                    For i As Integer = 0 To grdViewProducaoPendente.RowCount - 1
                        dt = cadastroProducao.CarregaInformacoesRelatorioProducao(grdViewProducaoPendente.GetRowCellValue(i, "Nº de Produção"), dt)
                    Next
                End If
            Else
                'Verifica se tem produção a ser pesquisada
                If Not IsNumeric(txtNumeroProducao.Text) Then
                    ' A non-numeric production number, such as an empty box, ends the method
                    ' without printing.
                    Exit Sub
                End If
                ' On this path Nothing is passed instead of the prepared table, and dt is replaced
                ' by whatever the call returns.
                dt = cadastroProducao.CarregaInformacoesRelatorioProducao(txtNumeroProducao.Text, Nothing)
            End If
            ' Both branches attach their subreport to the same subReportProducaoProdutoInsumos
            ' control; only the subreport class differs.
            If ImprimirReceita = False Then
                Dim subreportProducaoProdutoInsumos As New relatorio_estoque_producao_produto_insumos
                report.subReportProducaoProdutoInsumos.ReportSource = subreportProducaoProdutoInsumos
                report.subReportProducaoProdutoInsumos.Visible = True
            Else
                Dim subreportProducaoProdutoInsumos As New relatorio_estoque_producao_produto_receita_insumos
                report.subReportProducaoProdutoInsumos.ReportSource = subreportProducaoProdutoInsumos
                report.subReportProducaoProdutoInsumos.Visible = True
            End If
            ' The print tool keeps a reference to this report, so the DataSource and field
            ' settings made afterwards still apply.
            Dim printTool As New ReportPrintTool(report)
            report.DataSource = dt


            report.Empresa.Value = NomeFantasia
            report.DataImpressao.Value = DateTime.Now

            ' For a recipe print (ImprimirReceita = True), totals, the cost label, the cost total
            ' and the unit are hidden; the quantity label and value are always shown.
            report.cbbTotais.Visible = Not ImprimirReceita
            report.lblPrecoCustoProduto.Visible = Not ImprimirReceita
            report.lblQuantidade.Visible = True
            report.txtCustoTotal.Visible = Not ImprimirReceita
            ' cbbQuantidade takes the place of the cost total: a recipe print hides txtCustoTotal
            ' and so shows cbbQuantidade, while a cost print does the reverse.
            If report.txtCustoTotal.Visible Then
                report.cbbQuantidade.Visible = False
            Else
                report.cbbQuantidade.Visible = True
            End If
            report.txtQtd.Visible = True

            report.txtUnd.Visible = Not ImprimirReceita
            ' Empresa and DataImpressao are filled in code, so the parameters panel and the
            ' parameter prompt are both disabled.
            printTool.AutoShowParametersPanel = False
            report.RequestParameters = False
            report.txtVersao.Text = NomeVersaoGw

            ' The logo is cached per store as TempImg\<Idloja>.jpg under the startup folder. Once
            ' that file exists it is reused without a download; otherwise a download from
            ' ServidorBancoGw on PortaWamp is attempted, and logo_gestor.png is used if it fails.
            If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    report.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    report.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                report.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If


            ' Opens the ribbon preview dialog, from which the user prints or exports.
            report.ShowRibbonPreviewDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the finalized-production report for the single production number given, with its
    ''' ingredients subreport.
    ''' </summary>
    Private Sub imprimirFinalizacaoProducao(ByVal vNumeroProducao As Double)
        Try
            Dim report As New relatorio_estoque_producao_produto_finalizada
            Dim subreportProducaoProdutoInsumos As New relatorio_estoque_producao_Insumos_finalizada
            report.subReportProducaoProduto.ReportSource = subreportProducaoProdutoInsumos
            report.subReportProducaoProduto.Visible = True
            ' The DataSource is cleared here and bound later to the table loaded for
            ' vNumeroProducao.
            report.DataSource = Nothing


            Dim dtExportacao As New System.Data.DataTable
            dtExportacao.Columns.Add("numero_requisicao", GetType(System.String))
            dtExportacao.Columns.Add("datahora", GetType(System.DateTime))
            dtExportacao.Columns.Add("nome_operador", GetType(System.String))
            dtExportacao.Columns.Add("setor_origem", GetType(System.String))
            dtExportacao.Columns.Add("codigo_produto", GetType(System.Double))
            dtExportacao.Columns.Add("descricao_produto", GetType(System.String))
            dtExportacao.Columns.Add("preco_compra", GetType(System.Decimal))
            dtExportacao.Columns.Add("fator_compra", GetType(System.Double))
            dtExportacao.Columns.Add("ValorUnitarioVenda", GetType(System.Decimal))
            dtExportacao.Columns.Add("estoque_fator_venda_anterior", GetType(System.Decimal))
            dtExportacao.Columns.Add("estoque_fator_venda_atual", GetType(System.Decimal))
            dtExportacao.Columns.Add("qtdinformada_fator_venda", GetType(System.Decimal))
            dtExportacao.Columns.Add("Und_Venda", GetType(System.String))
            dtExportacao.Columns.Add("ValorEstoque", GetType(System.Decimal))
            dtExportacao.Columns.Add("nome_operadorsolicitante", GetType(System.String))
            dtExportacao.Columns.Add("data_base", GetType(System.DateTime))

            dtExportacao.Columns.Add("SomaValorEstoqueAnterior", GetType(System.Decimal))
            dtExportacao.Columns.Add("SomaValorEstoqueAtual", GetType(System.Decimal))
            dtExportacao.Columns.Add("SomaValorDiferenca", GetType(System.Decimal))
            dtExportacao.Columns.Add("SomaValorEstoque", GetType(System.Decimal))

            dtExportacao.Columns.Add("SomaValorEstoqueAnteriorHistorico", GetType(System.Decimal))
            dtExportacao.Columns.Add("SomaValorEstoqueAtualHistorico", GetType(System.Decimal))
            dtExportacao.Columns.Add("SomaValorEstoqueInformadoHistorico", GetType(System.Decimal))
            dtExportacao.Columns.Add("SomaCusto", GetType(System.Decimal))
            ' dtExportacao is replaced by the table returned for vNumeroProducao, and the report
            ' is bound to that returned table.
            dtExportacao = cadastroProducao.CarregaInformacoesRelatorioProducaoFinalizada(vNumeroProducao)

            Dim printTool As New ReportPrintTool(report)
            report.DataSource = dtExportacao

            ' Only the company parameter is set here; unlike ImprimirProducao, this report
            ' receives no print date.
            report.Empresa.Value = NomeFantasia

            printTool.AutoShowParametersPanel = False
            report.RequestParameters = False
            report.txtVersao.Text = NomeVersaoGw

            ' Uses the same logo cache, download and fallback sequence as ImprimirProducao.
            If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    report.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    report.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If

            Else
                report.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If

            report.ShowRibbonPreviewDialog()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the form holds data, meaning a numeric production number or
    ''' product code; otherwise it closes at once.
    ''' </summary>
    Private Sub Voltar()
        Try
            ' And binds tighter than Or, so the condition reduces to "either is numeric": "15" and
            ' "" prompts, while "" and "" closes without asking.
            If IsNumeric(txtNumeroProducao.Text) Or IsNumeric(txtCodigoProduto.Text) Or IsNumeric(txtNumeroProducao.Text) And IsNumeric(txtCodigoProduto.Text) Then
                Dim result As MsgBoxResult = MsgBox("Deseja realmente fechar esse formulário ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw")
                If result = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the production header: number and both stock sectors are emptied, and the production
    ''' date returns to today.
    ''' </summary>
    Private Sub LimparCampos()
        Try
            txtNumeroProducao.Text = ""
            dtgProducao.Text = Date.Now.Date
            txtCodigoSetorEstoqueSaida.Text = ""
            txtDescricaoEstoqueSaida.Text = ""
            txtCodigoSetorEstoqueEntrada.Text = ""
            txtDescricaoEstoqueEntrada.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the product entry fields and leaves the production header intact, so further
    ''' products can be added to the same production.
    ''' </summary>
    Private Sub LimparCamposProdutos()
        Try
            txtCodigoProduto.Text = ""
            txtDescricaoProduto.Text = ""
            txtDias.Text = ""
            ' The date editor is emptied through EditValue, not Text.
            dtpDataVencimento.EditValue = ""
            txtTipoQtd.Text = ""
            txtRendimentoReceita.Text = ""
            txtQuantidadeEstoqueAtual.Text = ""
            txtQuantidadeProducao.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The grid is unbound before rebinding, so the newly returned list replaces the old one for
    ''' the current store.
    ''' </summary>
    Private Sub CarregaInformacoesGridProducaoPendente()
        Try

            grdControlProducaoPendente.DataSource = Nothing

            cadastroProducao.idLojaCadastro = Idloja
            grdControlProducaoPendente.DataSource = cadastroProducao.CarregaListaProducaoPendente
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the products of the production focused in the pending grid, using that row's number
    ''' and destination sector as the query inputs.
    ''' </summary>
    Private Sub CarregaInformacoesGridProdutoProducaoSelecionada()
        Try
            If grdViewProducaoPendente.RowCount > 0 Then
                Dim iRow As DataRow = grdViewProducaoPendente.GetFocusedDataRow
                If Not IsNothing(iRow) Then
                    grdControlProdutoProducaoSelecionada.DataSource = Nothing
                    cadastroProducao.idLojaCadastro = Idloja
                    cadastroProducao.numeroProducao = iRow.Item("Nº de Produção").ToString
                    cadastroProducao.descricaoSetorEstoqueEntrada = iRow.Item("Setor de Destino")
                    grdControlProdutoProducaoSelecionada.DataSource = cadastroProducao.CarregaListaProdutoProducaoSelecionada
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-level DataSet: products of the current production, each with the ingredients of
    ''' its technical sheet, and binds it to a master-detail grid.
    ''' </summary>
    Private Sub CarregaInformacoesGridProdutoProducao()

        Try
            grdControlProdutoProducaoSelecionada.DataSource = Nothing

            Dim ds As New DataSet
            Dim dtProdutoProducao As New DataTable("Produto Produção")
            Dim dtProdutoFichaTecnica As New DataTable("Produto Ficha Tecnica")
            dtProdutoProducao.Columns.Add("Id", GetType(Double))
            dtProdutoProducao.Columns.Add("Código", GetType(Double))
            dtProdutoProducao.Columns.Add("Descrição", GetType(String))

            dtProdutoProducao.Columns.Add("Dias", GetType(String))
            dtProdutoProducao.Columns.Add("Vencimento", GetType(String))
            dtProdutoProducao.Columns.Add("Unid. V.", GetType(String))
            dtProdutoProducao.Columns.Add("Rendimento", GetType(Double))

            dtProdutoProducao.Columns.Add("Qtd. Estoque", GetType(Decimal))
            dtProdutoProducao.Columns.Add("Quantidade", GetType(Decimal))

            dtProdutoFichaTecnica.Columns.Add("Id", GetType(Double))
            dtProdutoFichaTecnica.Columns.Add("Código Master", GetType(Double))
            dtProdutoFichaTecnica.Columns.Add("Código", GetType(Double))
            dtProdutoFichaTecnica.Columns.Add("Descrição", GetType(String))
            dtProdutoFichaTecnica.Columns.Add("Grupo", GetType(String))
            dtProdutoFichaTecnica.Columns.Add("Subgrupo", GetType(String))
            dtProdutoFichaTecnica.Columns.Add("V. Unit.", GetType(Double))
            dtProdutoFichaTecnica.Columns.Add("Qtd. Bruta", GetType(Double))
            dtProdutoFichaTecnica.Columns.Add("Perda", GetType(Double))

            dtProdutoFichaTecnica.Columns.Add("Qtd. Líquida", GetType(Double))
            dtProdutoFichaTecnica.Columns.Add("Unidade", GetType(String))

            dtProdutoFichaTecnica.Columns.Add("Custo", GetType(Double))
            cadastroProducao.numeroProducao = txtNumeroProducao.Text
            ' The product table is replaced by the list returned for txtNumeroProducao; the
            ' ingredient table, by contrast, is threaded through the loop below.
            dtProdutoProducao = cadastroProducao.CarregaListaProdutoProducao()
            For k As Integer = 0 To dtProdutoProducao.Rows.Count - 1
                ' Each product's code, quantity and yield are passed together with the shared
                ' ingredient table, and the returned table feeds the next iteration, so ingredient
                ' rows from all products end up in one table.
                dtProdutoFichaTecnica = cadastroProducao.CarregaInsumosProdutoProducao(dtProdutoProducao.Rows(k).Item("Código"), dtProdutoProducao.Rows(k).Item("Quantidade"), dtProdutoProducao.Rows(k).Item("Rendimento"), dtProdutoFichaTecnica)
            Next
            ds.Tables.AddRange(New DataTable() {dtProdutoProducao, dtProdutoFichaTecnica})
            ' Relates column ordinal 1 of each table, which in the schemas above are "Código" and
            ' "Código Master". False means no constraints are created, so ingredient rows without
            ' a matching product do not raise errors. The relation name must equal the level node
            ' name used below.
            Dim rel As New DataRelation("Produto Ficha Tecnica", New DataColumn() {ds.Tables("Produto Produção").Columns(1)}, New DataColumn() {ds.Tables("Produto Ficha Tecnica").Columns(1)}, False)
            ds.Relations.Add(rel)
            grdControlProdutoProducao.DataSource = ds.Tables("Produto Produção")
            grdViewProdutoProducao.OptionsView.ShowFooter = True
            grdViewProdutoProducao.OptionsBehavior.Editable = True
            grdViewProdutoProducao.ExpandAllGroups()
            grdViewProdutoProducao.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = True
            grdViewProdutoProducao.Columns("Id").Visible = False
            ' The detail level is looked up by the relation name, so gv1 is added to the grid only
            ' the first time; later reloads reuse the existing node.
            Dim node As DevExpress.XtraGrid.GridLevelNode = grdControlProdutoProducao.LevelTree.Nodes("Produto Ficha Tecnica")
            If node Is Nothing Then
                grdControlProdutoProducao.ViewCollection.Add(gv1)

                node = grdControlProdutoProducao.LevelTree.Nodes.Add("Produto Ficha Tecnica", gv1)
            End If
            gv1.Name = "gv1"
            gv1.OptionsView.ShowFooter = True
            gv1.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = True
            gv1.OptionsBehavior.Editable = False
            gv1.OptionsView.ShowGroupPanel = False
            ' PopulateColumns recreates gv1's columns from the ingredient table, so every format
            ' and editor setting that follows must come after it.
            gv1.PopulateColumns(ds.Tables("Produto Ficha Tecnica"))
            gv1.Columns("Id").Visible = False
            gv1.Columns("Id").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Código Master").Visible = False
            gv1.Columns("Código Master").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Código").Visible = True
            gv1.Columns("Código").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Descrição").DisplayFormat.FormatType.ToString()
            ' A memo editor lets long descriptions, groups and subgroups wrap within the cell.
            gv1.Columns("Descrição").ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            gv1.Columns("Grupo").DisplayFormat.FormatType.ToString()
            gv1.Columns("Grupo").ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            gv1.Columns("Subgrupo").DisplayFormat.FormatType.ToString()
            gv1.Columns("Subgrupo").ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

            gv1.Columns("V. Unit.").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' c2 shows currency with two decimals, and n3 shows three decimals for quantities and
            ' loss.
            gv1.Columns("V. Unit.").DisplayFormat.FormatString = "{0:c2}"

            gv1.Columns("Qtd. Bruta").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Qtd. Bruta").DisplayFormat.FormatString = "{0:n3}"
            gv1.Columns("Perda").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Perda").DisplayFormat.FormatString = "{0:n3}"

            gv1.Columns("Qtd. Líquida").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Qtd. Líquida").DisplayFormat.FormatString = "{0:n3}"

            gv1.Columns("Unidade").DisplayFormat.FormatType.ToString()

            gv1.Columns("Custo").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            gv1.Columns("Custo").DisplayFormat.FormatString = "{0:c2}"

            ' All three total summaries sit in the Custo column's footer, but each sums its own
            ' field, so that single footer cell shows gross quantity, cost and net quantity
            ' totals.
            gv1.Columns("Custo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Qtd. Bruta", "Qtd. Bruta {0:n3}")
            gv1.Columns("Custo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Custo", "Custo {0:c2}")
            gv1.Columns("Custo").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Qtd. Líquida", "Qtd. Líquida {0:n3}")

            gv1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
            grdViewProdutoProducao.OptionsView.ShowGroupPanel = False


            ' Column fitting and expansion run after binding; the print options keep details and
            ' groups expanded when the grid is printed.
            grdViewProdutoProducao.BestFitColumns()
            grdViewProdutoProducao.ExpandAllGroups()
            grdViewProdutoProducao.OptionsPrint.ExpandAllDetails = True
            grdViewProdutoProducao.OptionsPrint.ExpandAllGroups = True
            ExpandAllRows(grdViewProdutoProducao)
            ' The delete column is narrowed last, after fitting, so BestFitColumns does not widen
            ' it again.
            grdViewProdutoProducao.Columns("Excluir").Width = 40
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

End Class
