' Shows a product's stock ledger for one stock sector and date range in a master grid with two
' detail views (entries and exits) and a chart. On load the form builds the grid columns, clears
' the inputs, and then does one of two things. If FormFichaTecnica names one of the two analytic
' modes, it copies sector, product and dates from frm_cotacao_compras and loads at once; otherwise
' it waits for input. Typing a product code runs PesquisaProduto, which fills lblDescricao, and
' CarregaFichaKardex accepts a load only when that label is filled. CarregaFichaKardex then passes
' the inputs to cls_estoque_ficha_kardex and binds the returned data. The unit option decides
' which quantity columns exist, and exibirTodosProdutoGrid decides whether printing expands detail
' rows.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.Utils

Public Class frm_ficha_kardex
    ''' <summary>
    ''' Query object reused across loads; CarregaFichaKardex overwrites every property it sets
    ''' before each call, so no stale parameter carries over.
    ''' </summary>
    Dim fichaKardex As New cls_estoque_ficha_kardex
    ''' <summary>
    ''' Detail views for entry and exit movements; their columns are added by
    ''' utilitarios.CriaColunasSubGrid under the names "Entrada" and "Saida", and they receive the
    ''' same bold font and CarregaFonteGrid treatment as the master view.
    ''' </summary>
    Dim grdViewEntrada As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFichaKardex)
    Dim grdViewSaida As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlFichaKardex)
    ''' <summary>
    ''' Shared helper used for sub-grid columns, the progress bar, grid fonts, and as the argument
    ''' handed to fichaKardex.CarregaFichaKardex.
    ''' </summary>
    Dim utilitarios As New cls_utilitarios
    ''' <summary>
    ''' In this form the dictionary is only cleared, in Novo.
    ''' </summary>
    Dim listaProduto As New Dictionary(Of String, String)
    ''' <summary>
    ''' Lookup object used by PesquisaProduto to turn the typed code into the description shown in
    ''' lblDescricao.
    ''' </summary>
    Dim produto As New cls_produto_venda
    ''' <summary>
    ''' Set by the ribbon check box handler and read only by Imprimir, where it chooses whether
    ''' detail views print expanded.
    ''' </summary>
    Dim exibirTodosProdutoGrid As Boolean = False


    ''' <summary>
    ''' Builds the master columns through CriaColunaGridGeral, then the entry and exit sub-grid
    ''' columns, then applies fonts. Load calls it, and so does every change of optUnidade, so the
    ''' quantity columns follow the unit selected at that moment. Any error is logged with the
    ''' exception object itself, whereas most other handlers here pass Nothing.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try

            'Estrutura da grid da ficha kardex 
            Dim fonteNegrito As Font = New Font(grdViewFichaKardex.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            'Cria as colunas da ficha kardex pai 
            CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, True, "data", FormatType.None, False, False, "", False, True, False, False, "", False, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, True)

            ' The date column is the only master column created with True as the third argument.
            ' The operation description column differs from the rest only in the twelfth flag. Its
            ' field name is also the one the RowCellStyle handler checks for inventory rows.
            CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "descricao_operacao", FormatType.None, False, False, "", False, True, False, True, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", DevExpress.Data.SummaryItemType.Sum, False)

            ' Chooses the quantity columns by unit: index 0 adds five sale-unit columns ending
            ' with und_venda, and index 1 adds the five purchase-unit equivalents ending with
            ' und_compra. Index 2 adds eight columns, pairing purchase and sale quantities and
            ' adding fator_compra, but has no unit column. Any other index, such as -1 with
            ' nothing selected, adds no quantity columns. Field names must match the columns of
            ' the bound table for values to appear.
            Select Case optUnidade.SelectedIndex
                Case 0  'UNIDADE DE VENDA
                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_venda_anterior", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Anterior", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "operador", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operação", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "qtdinformada_fator_venda", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Operação", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_venda_atual", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "und_venda", FormatType.None, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False)


                ' Same captions as case 0, but bound to the *_fator_compra fields and und_compra.
                Case 1  '--UNIDADE DE COMPRA
                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_compra_anterior", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Anterior", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "operador", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operação", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "qtdinformada_fator_compra", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Operação", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_compra_atual", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "und_compra", FormatType.None, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und", DevExpress.Data.SummaryItemType.Sum, False)

                ' Captions carry a "Compra" or "Venda" suffix here because both unit families are
                ' shown side by side.
                Case 2 'Ambos

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_compra_anterior", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Anterior Compra", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "fator_compra", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fator", DevExpress.Data.SummaryItemType.Sum, False)


                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_venda_anterior", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Anterior Venda", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "operador", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operação", DevExpress.Data.SummaryItemType.Sum, False)

                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "qtdinformada_fator_compra", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Operação Compra", DevExpress.Data.SummaryItemType.Sum, False)


                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "qtdinformada_fator_venda", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Operação Venda", DevExpress.Data.SummaryItemType.Sum, False)


                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_compra_atual", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque Compra", DevExpress.Data.SummaryItemType.Sum, False)


                    CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "estoque_fator_venda_atual", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque Venda", DevExpress.Data.SummaryItemType.Sum, False)

            End Select


            ' These four columns are added whatever unit is selected. They share a flag pattern
            ' that differs from the quantity columns in the tenth, eleventh and fourteenth
            ' arguments, and the last one has an empty caption.
            CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "setor_estoque", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Setor Estoque", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "descricao", FormatType.None, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "codigo_produto", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewFichaKardex, grdControlFichaKardex, False, "Ordenação", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The same four appearance fonts are set on all three views. Even rows get a beige
            ' background on screen, which Imprimir turns off for print through
            ' EnableAppearanceEvenRow.
            grdViewFichaKardex.Appearance.HeaderPanel.Font = fonteNegrito
            grdViewFichaKardex.Appearance.Row.Font = fonteNegrito
            grdViewFichaKardex.Appearance.FooterPanel.Font = fonteNegrito
            grdViewFichaKardex.Appearance.GroupFooter.Font = fonteNegrito
            grdViewFichaKardex.Appearance.EvenRow.BackColor = Color.Beige
            ' Runs before any data is bound; CarregaFichaKardex calls BestFitColumns again after
            ' binding so widths fit the loaded values.
            grdViewFichaKardex.BestFitColumns()

            ' Entry detail columns use display captions rather than the snake_case field names of
            ' the master view. Only "Data" is created with True in the fourth argument, and "Qtd
            ' Entrada" alone has True in the tenth.
            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", True, "Data", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Setor", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Nº Referência", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Fator", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Qtd Entrada", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Und", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Data Operação", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewEntrada, grdControlFichaKardex, "Entrada", False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            grdViewEntrada.Appearance.HeaderPanel.Font = fonteNegrito
            grdViewEntrada.Appearance.Row.Font = fonteNegrito
            grdViewEntrada.Appearance.FooterPanel.Font = fonteNegrito
            grdViewEntrada.Appearance.GroupFooter.Font = fonteNegrito
            grdViewEntrada.BestFitColumns()

            ' Exit detail columns mirror the entry set one for one, with "Qtd Saída" in place of
            ' "Qtd Entrada".
            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", True, "Data", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)


            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Setor", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Nº Referência", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Fator", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Qtd Saída", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Und", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Data Operação", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            utilitarios.CriaColunasSubGrid(grdViewSaida, grdControlFichaKardex, "Saida", False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            grdViewSaida.Appearance.HeaderPanel.Font = fonteNegrito
            grdViewSaida.Appearance.Row.Font = fonteNegrito
            grdViewSaida.Appearance.FooterPanel.Font = fonteNegrito
            grdViewSaida.Appearance.GroupFooter.Font = fonteNegrito
            grdViewSaida.BestFitColumns()
            ' The global is set to this form's value before the three CarregaFonteGrid calls, so
            ' they run with it in place; LimparCampos assigns the same value.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.FICHA_KARDEX
            ' utilitarios is created at declaration, so this recreates it only if it has been set
            ' to Nothing since.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            utilitarios.CarregaFonteGrid(grdViewFichaKardex)
            utilitarios.CarregaFonteGrid(grdViewEntrada)
            utilitarios.CarregaFonteGrid(grdViewSaida)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the screen for a new query. It clears the points of the chart's first three series,
    ''' so the chart must have at least three series; an exception there skips every later step.
    ''' LimparCampos empties the product code, which fires EditValueChanged and runs
    ''' PesquisaProduto. Because the empty text is not numeric, that handler clears the label, grid
    ''' and chart a second time.
    ''' </summary>
    Private Sub Novo()
        Try
            crtKardex.Series(0).Points.Clear()
            crtKardex.Series(1).Points.Clear()
            crtKardex.Series(2).Points.Clear()

            LimparCampos()
            listaProduto.Clear()
            grdControlFichaKardex.DataSource = Nothing
            txtDescricaoSetorEstoque.Enabled = True
            txtCodigoProduto.Enabled = True

            lblDescricao.Text = ""
            txtDescricaoSetorEstoque.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' In the two analytic modes opened from frm_cotacao_compras, inputs and grid are cleared
    ''' before closing; in the normal mode the form simply closes. Both the Escape key and the back
    ''' button come here.
    ''' </summary>
    Private Sub Voltar()
        Try
            If FormFichaTecnica = "Produto Analitico Cotacao" Or FormFichaTecnica = "Produto Analitico Pedidos Pendentes" Then
                LimparCampos()
                grdControlFichaKardex.DataSource = Nothing

            Else
                'Else dos ifs do form ficha kardex analitico cotacao
            End If
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Resets sector, code and description, and sets both dates to today with the time stripped by
    ''' .Date. A load straight after a reset therefore covers a single day, which passes the
    ''' start-not-after-end check because equal dates are accepted.
    ''' </summary>
    Private Sub LimparCampos()
        Try
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.FICHA_KARDEX

            lblDescricao.Text = ""
            txtDescricaoSetorEstoque.Text = ""
            txtCodigoProduto.Text = ""
            lblDescricao.Text = ""
            dtpDataInicial.EditValue = Date.Now.Date
            dtpDataFinal.EditValue = Date.Now.Date

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every edit of the code box, so typing "12" queries for "1" and then for "12".
    ''' Non-numeric text, including empty, clears label, grid and chart. Otherwise produto is given
    ''' the store and code and asked to load. On True only the label changes and the grid keeps its
    ''' data; on False everything is cleared as for bad input. A filled lblDescricao is what
    ''' CarregaFichaKardex takes as proof of a valid product.
    ''' </summary>
    Private Sub PesquisaProduto()
        Try
            If IsNumeric(txtCodigoProduto.Text) = False Then
                lblDescricao.Text = ""
                grdControlFichaKardex.DataSource = Nothing
                crtKardex.Series(0).Points.Clear()
                crtKardex.Series(1).Points.Clear()
                crtKardex.Series(2).Points.Clear()
                Exit Sub
            End If
            produto.IdLojaCadastro = Idloja
            produto.CodigoProduto = txtCodigoProduto.Text
            If produto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, "") = True Then
                lblDescricao.Text = produto.DescricaoProduto
                Exit Sub
            Else
                lblDescricao.Text = ""
                grdControlFichaKardex.DataSource = Nothing
                crtKardex.Series(0).Points.Clear()
                crtKardex.Series(1).Points.Clear()
                crtKardex.Series(2).Points.Clear()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the master grid with its detail views. Detail rows print expanded only when the
    ''' ribbon check box stored in exibirTodosProdutoGrid is ticked. With imprimirGrafico True the
    ''' chart is passed to FormataImpressaoRelatorio and the fourth argument is False; with False no
    ''' chart is passed and that argument is True. The title holds the product description and
    ''' sector, and the subtitle holds both dates as the editors' values turn into text.
    ''' </summary>
    Private Sub Imprimir(ByVal imprimirGrafico As Boolean)
        Try

            ' An empty grid prints nothing and gives no message.
            If grdViewFichaKardex.RowCount <= 0 Then
                Exit Sub
            End If
            grdViewFichaKardex.OptionsPrint.ExpandAllGroups = True
            grdViewFichaKardex.OptionsPrint.UsePrintStyles = True
            If exibirTodosProdutoGrid = True Then
                grdViewFichaKardex.OptionsPrint.ExpandAllDetails = True
            Else
                grdViewFichaKardex.OptionsPrint.ExpandAllDetails = False
            End If

            grdViewFichaKardex.OptionsPrint.PrintDetails = True
            grdViewFichaKardex.OptionsPrint.EnableAppearanceEvenRow = False
            grdViewFichaKardex.OptionsPrint.UsePrintStyles = True
            grdViewFichaKardex.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewFichaKardex.AppearancePrint.FooterPanel.BackColor = Color.White
            grdViewFichaKardex.OptionsPrint.PrintFooter = True


            ' Columns are refitted right before printing so the printed widths match the current
            ' data.
            grdViewFichaKardex.BestFitColumns()

            If imprimirGrafico = True Then

                FormataImpressaoRelatorio(grdControlFichaKardex, "Ficha Kardex (" & lblDescricao.Text & ")" & vbCrLf & "Setor: " & txtDescricaoSetorEstoque.Text, "Período Data inicial: " & dtpDataInicial.EditValue & " Data final: " & dtpDataFinal.EditValue, False, "", Nothing, crtKardex, Nothing, False, 100, 40, 0, 0)
            Else
                FormataImpressaoRelatorio(grdControlFichaKardex, "Ficha Kardex (" & lblDescricao.Text & ")" & vbCrLf & "Setor: " & txtDescricaoSetorEstoque.Text, "Período Data inicial: " & dtpDataInicial.EditValue & " Data final: " & dtpDataFinal.EditValue, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)


            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Checks inputs in a fixed order: sector text, numeric code, filled description label, start
    ''' date, end date, and start not after end. The first failure shows a message, moves focus to
    ''' the offending field and stops. For example, start 10/05 with end 01/05 is rejected, while
    ''' equal dates pass. On success the form is disabled while the ledger loads and the result is
    ''' bound to the grid.
    ''' </summary>
    Private Sub CarregaFichaKardex()
        Try
            If txtDescricaoSetorEstoque.Text = "" Then
                MsgBox("Selecione o setor para a análise!", vbCritical, "Gw")
                txtDescricaoSetorEstoque.Focus()
                Exit Sub
            End If

            If IsNumeric(txtCodigoProduto.Text) = False Then
                MsgBox("Necessário informar o código do produto,operação cancelada!", vbCritical, "Gw")
                txtCodigoProduto.Focus()
                Exit Sub
            End If

            If lblDescricao.Text = "" Then
                MsgBox("Selecione o produto para análise!", vbCritical, "Gw")
                txtCodigoProduto.Select()
                Exit Sub
            End If

            If IsDate(dtpDataInicial.EditValue) = False Then
                MsgBox("Data inicial inválida,operação cancelada!", vbCritical, "Gw")
                dtpDataInicial.Focus()
                Exit Sub
            Else
                'Verificação se a data final existe
                txtCodigoProduto.Focus()
                ' The end date is tested through its Text, while the comparison below converts
                ' both editors' EditValue.
                If IsDate(dtpDataFinal.Text) = False Then
                    MsgBox("Data final inválida,operação cancelada!", vbCritical, "Gw")
                    dtpDataFinal.Focus()
                    Exit Sub
                Else
                    'Verificação se a data inicial não é maior que a data final 
                    If CDate(dtpDataInicial.EditValue) > CDate(dtpDataFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final,operação cancelada!", vbCritical, "Gw")
                        dtpDataInicial.Focus()
                        Exit Sub
                    End If
                    dtpDataFinal.Focus()
                End If
            End If

            ' Disabling the form makes the form-level KeyDown handler ignore F3, Esc and F5 until
            ' the load finishes. DoEvents lets the progress bar paint before the blocking query
            ' starts.
            Me.Enabled = False
            utilitarios.BarraProgressoInicializa(Me)
            My.Application.DoEvents()

            fichaKardex.IdLojaCadastro = Idloja
            fichaKardex.CodigoProduto = txtCodigoProduto.Text
            fichaKardex.DataInicial = dtpDataInicial.EditValue
            fichaKardex.DataFinal = dtpDataFinal.EditValue
            fichaKardex.SetorEstoque = txtDescricaoSetorEstoque.Text
            ' Only index 0 maps to VENDA; every other index, including 2 ("Ambos"), sends COMPRA,
            ' even though the grid then shows both unit families.
            fichaKardex.UnidadeSelecao = IIf(optUnidade.SelectedIndex = 0, UnidadeProduto.VENDA, UnidadeProduto.COMPRA)
            ' This inner Try guarantees the form is re-enabled and the progress bar closed when
            ' the query fails; without it a failure would leave the window disabled. The failure
            ' is shown to the user rather than logged.
            Try
                ' The returned object becomes the DataSource as is, so the master columns only
                ' show values for field names that exist in it.
                grdControlFichaKardex.DataSource = fichaKardex.CarregaFichaKardex(utilitarios)

                grdViewFichaKardex.BestFitColumns()

                utilitarios.BarraProgressoFecha()
                Me.Enabled = True
            Catch ex As Exception
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            Try

            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid data without the rows of one product in one sector. A row is kept when
    ''' either its code or its sector differs; for example, removing (10, A) from (10, A), (10, B),
    ''' (11, A) keeps the last two. Rows whose "Data" cell is not a date are dropped as well. The
    ''' result is grouped by sector, then description, and all groups are expanded.
    ''' </summary>
    Private Sub RetiraProdutoSetorDaLista(ByVal vCodigo As Double, ByVal vSetorEstoque As String)
        Try
            Dim tblAux As New DataTable
            tblAux = GeraTable()
            For i As Integer = 0 To grdViewFichaKardex.RowCount - 1
                If IsDate(grdViewFichaKardex.GetRowCellValue(i, "Data")) Then
                    If grdViewFichaKardex.GetRowCellValue(i, "Código") <> vCodigo Or grdViewFichaKardex.GetRowCellValue(i, "SetorEstoque") <> vSetorEstoque Then
                        ' Values are read by the field names defined in GeraTable and added in the
                        ' same order as its columns, because Rows.Add fills columns positionally.
                        tblAux.Rows.Add(grdViewFichaKardex.GetRowCellValue(i, "Data"), grdViewFichaKardex.GetRowCellValue(i, "Setor da Operação"), grdViewFichaKardex.GetRowCellValue(i, "Entrada"), grdViewFichaKardex.GetRowCellValue(i, "Saída"), grdViewFichaKardex.GetRowCellValue(i, "Qtd. Est. Venda"), grdViewFichaKardex.GetRowCellValue(i, "Und. Venda"), grdViewFichaKardex.GetRowCellValue(i, "Fator"), grdViewFichaKardex.GetRowCellValue(i, "Qtd. Est. Compra"), grdViewFichaKardex.GetRowCellValue(i, "Und. Compra"), grdViewFichaKardex.GetRowCellValue(i, "Operador"), grdViewFichaKardex.GetRowCellValue(i, "Código"), grdViewFichaKardex.GetRowCellValue(i, "Descrição"), grdViewFichaKardex.GetRowCellValue(i, "SetorEstoque"))
                    End If
                End If
            Next
            ' The old source is released before the new table is bound.
            grdControlFichaKardex.DataSource = Nothing
            grdControlFichaKardex.DataSource = tblAux
            grdViewFichaKardex.BestFitColumns()
            ' Grouping is set after binding because the columns it addresses by field name come
            ' from the newly bound table.
            grdViewFichaKardex.Columns("SetorEstoque").GroupIndex = 0
            grdViewFichaKardex.Columns("Descrição").GroupIndex = 1
            grdViewFichaKardex.ExpandAllGroups()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Defines the thirteen-column layout used by RetiraProdutoSetorDaLista; column order here must
    ''' match the argument order of its Rows.Add call. On error it logs the failure and returns
    ''' Nothing.
    ''' </summary>
    Private Function GeraTable() As DataTable
        Try
            Dim tblAux As New DataTable

            tblAux.Columns.Add("Data", GetType(Date))
            tblAux.Columns.Add("Setor da Operação", GetType(String))
            tblAux.Columns.Add("Entrada", GetType(Double))
            tblAux.Columns.Add("Saída", GetType(Double))
            tblAux.Columns.Add("Qtd. Est. Venda", GetType(Double))
            tblAux.Columns.Add("Und. Venda", GetType(String))
            tblAux.Columns.Add("Fator", GetType(Double))
            tblAux.Columns.Add("Qtd. Est. Compra", GetType(Double))
            tblAux.Columns.Add("Und. Compra", GetType(String))
            tblAux.Columns.Add("Operador", GetType(String))
            tblAux.Columns.Add("Código", GetType(Double))
            tblAux.Columns.Add("Descrição", GetType(String))
            tblAux.Columns.Add("SetorEstoque", GetType(String))
            Return tblAux
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Toggled by the hide-chart button. Always becomes Never, and any other visibility state
    ''' becomes Always. Errors are swallowed silently.
    ''' </summary>
    Public Sub OcultarGrafico()
        Try
            If LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the font dialog modally, then reapplies the stored font to all three views after it
    ''' closes, however it was closed.
    ''' </summary>
    Public Sub AlteraFonteGrid()
        Try
            frm_controle_fonte.ShowDialog()

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            utilitarios.CarregaFonteGrid(grdViewFichaKardex)
            utilitarios.CarregaFonteGrid(grdViewEntrada)
            utilitarios.CarregaFonteGrid(grdViewSaida)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Columns are built before anything else so the immediate loads in the analytic modes have a
    ''' grid to fill. Setting txtCodigoProduto.Text fires PesquisaProduto, which may rewrite
    ''' lblDescricao. The label is assigned from frm_cotacao_compras afterwards, so the copied
    ''' description is what remains. CarregaFichaKardex still applies its full validation to the
    ''' copied values.
    ''' </summary>
    Private Sub frm_requisicao_mercadoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CriaEstruturaGrid()
            LimparCampos()
            If FormFichaTecnica = "Produto Analitico Cotacao" Then
                'Form ficha kardex analitico cotacao
                Me.ControlBox = False
                txtDescricaoSetorEstoque.Text = frm_cotacao_compras.txtDescricaoEstoque.Text
                txtCodigoProduto.Text = frm_cotacao_compras.CodigoProduto
                lblDescricao.Text = frm_cotacao_compras.DescricaoProduto
                ' The other form's picker Text is assigned to EditValue here, so the date's form
                ' depends on how that text converts.
                dtpDataInicial.EditValue = frm_cotacao_compras.dtpInicioAnaliticoCotacao.Text
                dtpDataFinal.EditValue = frm_cotacao_compras.dtpFinalAnaliticoCotacao.Text
                CarregaFichaKardex()

            ElseIf FormFichaTecnica = "Produto Analitico Pedidos Pendentes" Then

                Me.ControlBox = False
                txtDescricaoSetorEstoque.Text = frm_cotacao_compras.txtDescricaoEstoque.Text
                txtCodigoProduto.Text = frm_cotacao_compras.CodigoProduto
                lblDescricao.Text = frm_cotacao_compras.DescricaoProduto
                dtpDataInicial.EditValue = frm_cotacao_compras.dtpInicioAnaliticaPedidosPendentes.Text
                dtpDataFinal.EditValue = frm_cotacao_compras.dtpFinalAnaliticoPedidosPendentes.Text
                CarregaFichaKardex()

            Else
                'Else dos ifs do form ficha kardex analitico cotacao
                Me.ControlBox = True
                txtDescricaoSetorEstoque.Select()
            End If
            ' The company caption is refreshed on every load, whatever the mode.
            lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' One form-wide key map: F3 resets, Escape goes back, and F5 loads. Each key is tested
    ''' separately, and nothing runs while the form is disabled by a load in progress.
    ''' </summary>
    Private Sub frm_requisicao_mercadoria_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If Me.Enabled = False Then
                'Janela desabilitada pois uma parte do programa esta em execução ao acessar essa tela exemplo:carregando uma notinha de entrada
                Exit Sub
            End If
            If e.KeyCode = Keys.F3 Then
                Novo()
            End If
            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
            If e.KeyCode = Keys.F5 Then
                CarregaFichaKardex()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    Private Sub btnPesquisa_Click(sender As Object, e As EventArgs) Handles btnPesquisa.Click
        CarregaFichaKardex()
    End Sub
    ''' <summary>
    ''' F2 opens the sector picker in the "ESTOQUE FICHA KARDEX" mode with the restrict flag set.
    ''' This handler does not write the sector text itself; it only returns focus to the field after
    ''' the dialog closes.
    ''' </summary>
    Private Sub txtDescricaoSetorEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoSetorEstoque.KeyDown
        Try
            'Chama busca pelo setor 
            If e.KeyCode = Keys.F2 Then
                ConfiguracaoSistema.Operacoes.EstoqueSetorRestringir = True
                FormSetorEstoque = "ESTOQUE FICHA KARDEX"
                frm_seleciona_setor_estoque.ShowDialog()
                txtDescricaoSetorEstoque.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        'Evento que verifica se houve alteração para carregar a descrição do produto
        PesquisaProduto()
    End Sub
    ''' <summary>
    ''' F2 opens the product lookup only after a sector has been entered, since CarregaFichaKardex
    ''' needs one too. The lookup runs in the "PRODUTO FICHA KARDEX" mode.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                If txtDescricaoSetorEstoque.Text = "" Then
                    MsgBox("favor informar o setor de estoque. operação cancelada.", vbCritical, "gw")
                    txtDescricaoSetorEstoque.Focus()
                    Exit Sub
                End If
                FormConsultaPadrao = "PRODUTO FICHA KARDEX"
                frm_consulta_padrao.ShowDialog()
                txtCodigoProduto.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Each typed character is replaced by what SomenteNumeros returns, filtering keystrokes before
    ''' the IsNumeric checks in PesquisaProduto and CarregaFichaKardex.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Prints with the chart; btnImprimirSemGrafico prints the same grid without it.
    ''' </summary>
    Private Sub btnImprimirFichaKardex_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirFichaKardex.ItemClick
        Imprimir(True)
    End Sub
    ''' <summary>
    ''' Enter in the end-date field starts the same load as F5 and the load buttons.
    ''' </summary>
    Private Sub dtpDataFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDataFinal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CarregaFichaKardex()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub grdControlFichaKardex_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFichaKardex.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        Imprimir(False)
    End Sub
    Private Sub btnCarregar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarregar.ItemClick
        CarregaFichaKardex()
    End Sub
    ''' <summary>
    ''' Paints operation-description cells dark red with white text when their first ten characters
    ''' match one of the three inventory spellings. "Inventário geral" matches, while "Inventario"
    ''' with an unaccented lower-case spelling does not. Group rows (negative handles) are skipped.
    ''' Any error, such as CStr failing on a DBNull cell, is swallowed and the cell keeps its
    ''' default look.
    ''' </summary>
    Private Sub grdViewFichaKardex_RowCellStyl(sender As Object, e As RowCellStyleEventArgs) Handles grdViewFichaKardex.RowCellStyle
        Try

            If grdViewFichaKardex.RowCount <= 0 Then
                Exit Sub
            End If
            If e.RowHandle < 0 Then
                Exit Sub
            End If
            If e.Column.FieldName = "descricao_operacao" Then
                If Mid(CStr(e.CellValue), 1, 10) = "Inventário" Or _
                            Mid(CStr(e.CellValue), 1, 10) = "inventário" Or _
                            Mid(CStr(e.CellValue), 1, 10) = "INVENTARIO" Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnOcultarGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick
        OcultarGrafico()
    End Sub
    ''' <summary>
    ''' Selects the whole text of the bar editor as soon as it is shown, so typing replaces the old
    ''' value.
    ''' </summary>
    Private Sub BarEditItem1_ShownEditor(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarEditItem1.ShownEditor
        e.Item.Manager.ActiveEditor.SelectAll()
    End Sub
    ''' <summary>
    ''' PostEditor commits the check box to its bar item before the value is read. The Checked state
    ''' then decides how Imprimir expands detail rows. Errors are ignored.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit4_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemCheckEdit4.EditValueChanged
        Try
            rbcontrolFichaKardex.Manager.ActiveEditItemLink.PostEditor()
            Dim vCheck1 As DevExpress.XtraEditors.CheckEdit = sender
            exibirTodosProdutoGrid = vCheck1.Checked
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFontGrid_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFontGrid.ItemClick
        AlteraFonteGrid()
    End Sub

    ''' <summary>
    ''' Only rebuilds the columns; already loaded data is not reloaded, and the new unit reaches the
    ''' query only at the next CarregaFichaKardex.
    ''' </summary>
    Private Sub optUnidade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optUnidade.SelectedIndexChanged
        CriaEstruturaGrid()
    End Sub
End Class
