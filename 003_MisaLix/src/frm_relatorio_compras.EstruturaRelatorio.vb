' Builds the columns of grdViewCompras and of its "Boletos" sub-grid, grdViewBoletos, to suit the
' report focused in grdViewRelatorios. The focused row's "Comando" text is matched against fixed
' report names to set a few Boolean flags. _exibirProduto picks one of two column lists, and the
' other flags, plus the chkExibirBonificada check box, are passed into the calls that create
' individual columns. Main-grid columns go through CriaColunaGridGeral and sub-grid columns
' through utilitarios.CriaColunasSubGrid, so utilitarios must exist before the sub-grid part runs.
' Both views then get the same bold 8-point font and are best-fitted, the sub-grid's RowCellStyle
' handler is re-attached, and any exception goes to GravaErroGeral.
Partial Public Class frm_relatorio_compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes no arguments and returns nothing. Everything it needs comes from form state: the
    ''' focused row of grdViewRelatorios, the chkExibirBonificada check box and the utilitarios
    ''' field. Its only effects are on grdViewCompras and grdViewBoletos, so any caller that changes
    ''' the selected report or the check box must run it again for the grids to follow.
    ''' </summary>
    Public Sub CriaEstruturaRelatorioSelecionado()

        ' Everything, including the early exits, runs inside this Try. A failure in any column
        ' call stops the rest of the layout and is handed to the Catch at the end; it never
        ' reaches the caller.
        Try

            ' An empty report list means there is nothing to build. Returning here leaves both
            ' grids exactly as they were, columns and handlers included.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub

            ' GetFocusedDataRow yields Nothing when the focused row is not backed by a DataRow,
            ' for example a group row. The next check returns in that case, again leaving both
            ' grids untouched.
            Dim _linha As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(_linha) Then Exit Sub

            ' The report is identified by the text of its "Comando" column, not by position or id.
            ' A DBNull value becomes an empty string through ToString, which matches no Case below
            ' and so leaves every flag False, giving the supplier column list. A row without a
            ' "Comando" column throws, and the Catch logs it.
            Dim _relatorio = _linha("Comando").ToString

            Dim _fontFiltro As System.Drawing.Font
            ' One font, built from the family of the report grid's row font at size 8 in bold, is
            ' shared by four appearance areas of each of the two grids further down. Changing it
            ' here restyles both views at once.
            _fontFiltro = New System.Drawing.Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, System.Drawing.FontStyle.Bold)

            ' utilitarios is created on first need and kept on the form, so the CriaColunasSubGrid
            ' calls at the end have an instance even on the first run. Later runs reuse the same
            ' object.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            ' All flags start False. A report name not listed in the Select Case, or listed
            ' without raising a flag, therefore gets the supplier column list, and every
            ' flag-driven column argument receives False.
            Dim _exibirProduto = False
            Dim _exibirBonificada = False
            Dim _filtroPagamento = False
            Dim _exibirPlano = False
            Dim _exibirPeriodoBoleto = False
            Dim _exibirSerie = False
            Dim _filtroData = False
            Dim _linkFornecedor = False

            ' Each Case only raises flags; the explicit False on _exibirProduto matches its
            ' starting value, so no Case lowers anything. Matching is on the report text as
            ' stored. Renaming a report in the data without changing its Case here makes it fall
            ' back to the defaults.
            Select Case _relatorio

                ' Worked case: _exibirProduto stays False, so the supplier list is built.
                ' _exibirPeriodoBoleto and _exibirSerie become True, so Nº Nota and Série receive
                ' True, while Data Compra, Plano1 to Plano4, Pago and Líquido receive False.
                Case "Compras por Fornecedor"
                    _exibirProduto = False
                    _exibirPeriodoBoleto = True
                    _exibirSerie = True

                ' Raises nothing beyond the defaults. This report gets the same column arguments
                ' as an unmatched name: the supplier list with Nº Nota, Série, Data Compra, Plano1
                ' to Plano4, Pago and Líquido all receiving False.
                Case "Compras por Fornecedor Listagem"
                    _exibirProduto = False

                ' Same flags as "Compras por Fornecedor", so the two reports produce identical
                ' column layouts here despite their different names. In particular _exibirPlano
                ' stays False.
                Case "Compras por Fornecedor e Centro de Custo"
                    _exibirProduto = False
                    _exibirPeriodoBoleto = True
                    _exibirSerie = True

                ' Differs from "Compras por Fornecedor" only by _filtroData, which turns the
                ' argument of the supplier list's Data Compra column to True.
                Case "Compras por Fornecedor e Data de Compra"
                    _exibirProduto = False
                    _filtroData = True
                    _exibirPeriodoBoleto = True
                    _exibirSerie = True

                ' Raises the most flags of any case. It is the only case that sets
                ' _filtroPagamento, so Pago and Líquido receive True for this report alone. Nº
                ' Nota, Série and Data Compra also receive True, and Plano1 to Plano4 stay False.
                Case "Compras por Fornecedor e Situação de Pagamento"
                    _exibirProduto = False
                    _filtroPagamento = True
                    _filtroData = True
                    _exibirPeriodoBoleto = True
                    _exibirSerie = True

                ' Only case that sets _linkFornecedor, so the product list's Fornecedor column
                ' receives True here alone. It is also the only product report with
                ' _exibirPeriodoBoleto, making it the only one where the product list's Nº Nota
                ' receives True. _exibirSerie is raised, but the product list has no Série column,
                ' so that flag has no effect here.
                Case "Compras por Produto"
                    _exibirProduto = True
                    _linkFornecedor = True
                    _filtroData = True
                    _exibirPeriodoBoleto = True
                    _exibirSerie = True

                ' Sets only _exibirProduto, like "Análise de Média de Preço por Produto" and
                ' "Compras por Produto e Grupo e SubGrupo". The three reports therefore get
                ' identical product layouts, with Nº Nota, Fornecedor, Data Compra and Plano1 to
                ' Plano4 receiving False.
                Case "Compras por Produto Listagem"
                    _exibirProduto = True

                ' Only case that sets _exibirPlano, so Plano1 to Plano4 receive True for this
                ' report alone. Without _filtroData or _exibirPeriodoBoleto, Data Compra and Nº
                ' Nota receive False.
                Case "Compras por Produto e Centro de Custo"
                    _exibirPlano = True
                    _exibirProduto = True

                ' Data Compra receives True here. Nº Nota and Fornecedor stay False, because only
                ' "Compras por Produto" raises their flags.
                Case "Compras por Produto e Data de Compra"
                    _exibirProduto = True
                    _filtroData = True

                ' Same flags as "Compras por Produto Listagem", so the same product layout.
                Case "Análise de Média de Preço por Produto"
                    _exibirProduto = True

                ' Also the plain product layout; Grupo and SubGrupo are part of the product list
                ' for every product report, not just this one.
                Case "Compras por Produto e Grupo e SubGrupo"
                    _exibirProduto = True

            End Select

            ' Read after the Select Case, so the Bonificada column follows the check box for every
            ' report, in both column lists. The box is only sampled here, so a later change to it
            ' shows up only when this method runs again.
            _exibirBonificada = chkExibirBonificada.Checked

            ' _exibirProduto chooses between two column lists. Supplier list: id, Fantasia, Razão,
            ' Nº Nota, Série, Bonificada, Data Compra, Plano1 to Plano4, V.Produto, Frete, V.St,
            ' Acréscimo, Desconto, Total, Pago, Líquido, Empresa. Product list: it drops Fantasia,
            ' Razão, Série, Frete, V.St, Pago and Líquido, and adds Código, Descrição, Grupo,
            ' SubGrupo, Fornecedor, V.Unitário, Qtd and Und.
            If _exibirProduto = False Then
                ' Calls run in the order written, so moving a call changes the order in which
                ' columns are created. The id column is the only one with True as the third
                ' argument and VisibleAlways as the group-footer mode, and its other arguments
                ' also break the shared pattern. Copy one of the later calls, not this one, when
                ' adding an ordinary column.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, True, _
                                    "id", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    False, _
                                    "", _
                                    False, _
                                    False, _
                                    False, _
                                    False, _
                                    "", _
                                    False, _
                                    0, _
                                    False, _
                                    True, _
                                    False, _
                                    True, _
                                    True, _
                                    True, _
                                    False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Fantasia and Razão, like Descrição in the product list, are the only main-grid
                ' columns passing True as the twelfth argument. Their tenth argument is a constant
                ' True, so it does not depend on the report.
                CriaColunaGridGeral(grdViewCompras, _
                                   grdControlCompras, _
                                   False, _
                                   "Fantasia", _
                                   DevExpress.Utils.FormatType.None, _
                                   False, _
                                   True, _
                                   "", _
                                   False, _
                                   True, _
                                   True, _
                                   True, _
                                   "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                   DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Same arguments as Fantasia apart from the column name; both are created for
                ' every supplier report.
                CriaColunaGridGeral(grdViewCompras, _
                                   grdControlCompras, _
                                   False, _
                                   "Razão", _
                                   DevExpress.Utils.FormatType.None, _
                                   False, _
                                   True, _
                                   "", _
                                   False, _
                                   True, _
                                   True, _
                                   True, _
                                   "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                   DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                ' The tenth argument is the position where calls vary by report. Here it takes
                ' _exibirPeriodoBoleto, which four supplier reports raise: "Compras por
                ' Fornecedor" and its "Centro de Custo", "Data de Compra" and "Situação de
                ' Pagamento" variants. It is False for "Compras por Fornecedor Listagem" and for
                ' unmatched names.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Nº Nota", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPeriodoBoleto, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' _exibirSerie is raised by exactly the same four supplier cases as
                ' _exibirPeriodoBoleto. In this list, Série and Nº Nota therefore always receive
                ' the same value.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Série", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirSerie, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Takes the check-box value captured above, so this column's argument is
                ' independent of the chosen report.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Bonificada", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirBonificada, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' _filtroData is True among supplier reports only for "Compras por Fornecedor e
                ' Data de Compra" and "Compras por Fornecedor e Situação de Pagamento".
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Data Compra", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _filtroData, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' _exibirPlano is raised only by a product report, so in this supplier list Plano1
                ' to Plano4 always receive False. They are created anyway and share the same
                ' arguments.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano1", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano2", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano3", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano4", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' The monetary columns from V.Produto to Líquido share the "{0:c2}" format:
                ' currency with two decimals in the current culture, so 1234.5 shows as $1,234.50
                ' under en-US. They also pass True as the ninth argument, where text columns pass
                ' False. Every column passes SummaryItemType.Sum near the end of its argument
                ' list.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "V.Produto", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Frete and V.St, which follows, exist only in the supplier list; product reports
                ' have no matching columns.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Frete", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "V.St", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Acréscimo, Desconto and Total are created with identical arguments in both
                ' lists, so a change to one copy usually needs the same change in the other.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Acréscimo", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Desconto", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Total", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Pago and Líquido receive _filtroPagamento, which only "Compras por Fornecedor e
                ' Situação de Pagamento" raises. They are the only flag-driven monetary columns.
                CriaColunaGridGeral(grdViewCompras, _
                                        grdControlCompras, _
                                        False, _
                                        "Pago", _
                                        DevExpress.Utils.FormatType.Numeric, _
                                        False, _
                                        True, _
                                        "{0:c2}", _
                                        True, _
                                        _filtroPagamento, _
                                        True, _
                                        False, _
                                        "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                        grdControlCompras, _
                                        False, _
                                        "Líquido", _
                                        DevExpress.Utils.FormatType.Numeric, _
                                        False, _
                                        True, _
                                        "{0:c2}", _
                                        True, _
                                        _filtroPagamento, _
                                        True, _
                                        False, _
                                        "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                        DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Empresa closes both lists, and its tenth argument is a constant False, unlike
                ' the other text columns, which pass True there or pass a flag.
                CriaColunaGridGeral(grdViewCompras, _
                                            grdControlCompras, _
                                            False, _
                                            "Empresa", _
                                            DevExpress.Utils.FormatType.None, _
                                            False, _
                                            True, _
                                            "", _
                                            False, _
                                            False, _
                                            True, _
                                            False, _
                                            "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Else

                ' Identical to the supplier list's id call, so both lists start with the same
                ' first column.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, True, _
                                    "id", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    False, _
                                    "", _
                                    False, _
                                    False, _
                                    False, _
                                    False, _
                                    "", _
                                    False, _
                                    0, _
                                    False, _
                                    True, _
                                    False, _
                                    True, _
                                    True, _
                                    True, _
                                    False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Código starts the product-specific columns. It is numeric-typed, with a constant
                ' True in the tenth position and False in the twelfth.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Código", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Like Fantasia and Razão in the supplier list, Descrição passes True as the
                ' twelfth argument.
                CriaColunaGridGeral(grdViewCompras, _
                                   grdControlCompras, _
                                   False, _
                                   "Descrição", _
                                   DevExpress.Utils.FormatType.None, _
                                   False, _
                                   True, _
                                   "", _
                                   False, _
                                   True, _
                                   True, _
                                   True, _
                                   "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                   DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                ' Grupo and SubGrupo, which follows, are created for every product report with
                ' constant arguments.
                CriaColunaGridGeral(grdViewCompras, _
                                   grdControlCompras, _
                                   False, _
                                   "Grupo", _
                                   DevExpress.Utils.FormatType.None, _
                                   False, _
                                   True, _
                                   "", _
                                   False, _
                                   True, _
                                   True, _
                                   False, _
                                   "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                   DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                   grdControlCompras, _
                                   False, _
                                   "SubGrupo", _
                                   DevExpress.Utils.FormatType.None, _
                                   False, _
                                   True, _
                                   "", _
                                   False, _
                                   True, _
                                   True, _
                                   False, _
                                   "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                   DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' In the product list, _exibirPeriodoBoleto is True only for "Compras por
                ' Produto", so Nº Nota receives True for that report alone.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Nº Nota", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPeriodoBoleto, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Same check-box-driven argument as the supplier list's Bonificada column.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Bonificada", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirBonificada, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' _linkFornecedor is raised only by "Compras por Produto". This column exists only
                ' in the product list, and its tenth argument is False for every other product
                ' report.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Fornecedor", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _linkFornecedor, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                ' _filtroData is True among product reports for "Compras por Produto" and "Compras
                ' por Produto e Data de Compra".
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                   False, _
                                   "Data Compra", _
                                   DevExpress.Utils.FormatType.None, _
                                   False, _
                                   True, _
                                   "", _
                                   False, _
                                   _filtroData, _
                                   True, _
                                   False, _
                                   "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                   DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Plano1 to Plano4 receive True only for "Compras por Produto e Centro de Custo",
                ' the sole case raising _exibirPlano.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano1", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano2", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano3", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Plano4", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    _exibirPlano, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                ' V.Unitário uses the same "{0:c2}" currency format as V.Produto, but it passes
                ' False as the ninth argument, where the other monetary columns pass True.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "V.Unitário", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    False, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' "{0:n3}" gives three decimals with group separators, so 1234.5 shows as
                ' 1,234.500 under en-US. Like V.Unitário, Qtd passes False as the ninth argument.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Qtd", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:n3}", _
                                    False, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                ' Und is a plain text column created for every product report.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Und", _
                                    DevExpress.Utils.FormatType.None, _
                                    False, _
                                    True, _
                                    "", _
                                    False, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' From here on, the product list repeats the supplier list's V.Produto, Acréscimo,
                ' Desconto and Total calls unchanged.
                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "V.Produto", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Acréscimo", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)


                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Desconto", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                CriaColunaGridGeral(grdViewCompras, _
                                    grdControlCompras, _
                                    False, _
                                    "Total", _
                                    DevExpress.Utils.FormatType.Numeric, _
                                    False, _
                                    True, _
                                    "{0:c2}", _
                                    True, _
                                    True, _
                                    True, _
                                    False, _
                                    "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

                ' Last column of the product list, with the same constant-False tenth argument as
                ' the supplier list's Empresa.
                CriaColunaGridGeral(grdViewCompras, _
                                            grdControlCompras, _
                                            False, _
                                            "Empresa", _
                                            DevExpress.Utils.FormatType.None, _
                                            False, _
                                            True, _
                                            "", _
                                            False, _
                                            False, _
                                            True, _
                                            False, _
                                            "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, _
                                            DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            End If

            If _exibirProduto = False Then

            Else

            End If

            ' Fonts are applied after all columns exist and before BestFitColumns. The widths are
            ' thus measured with the bold 8-point font; reversing the order would size the columns
            ' for the previous font.
            grdViewCompras.Appearance.HeaderPanel.Font = _fontFiltro
            grdViewCompras.Appearance.Row.Font = _fontFiltro
            grdViewCompras.Appearance.FooterPanel.Font = _fontFiltro
            grdViewCompras.Appearance.GroupFooter.Font = _fontFiltro
            ' Resizes each column to its content in the font just set; its result depends on the
            ' rows bound at this moment.
            grdViewCompras.BestFitColumns()

            ' Clearing first keeps repeated runs from adding a second copy of each sub-grid
            ' column.
            grdViewBoletos.Columns.Clear()
            ' Each CriaColunasSubGrid call names the sub-grid level "Boletos" and attaches it to
            ' grdControlCompras. As in the main grid, the id column is the only one with True as
            ' the fourth argument.
            utilitarios.CriaColunasSubGrid(grdViewBoletos, grdControlCompras, "Boletos", True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, True, False, False, True, True, True, False, False, False, True, False, False, False, False, True, True, True, False, False)
            ' Situação, Vencimento and Valor pass the same arguments after the 0, apart from
            ' Valor's format; Nº Duplicata differs from them in several of those positions.
            utilitarios.CriaColunasSubGrid(grdViewBoletos, grdControlCompras, "Boletos", False, "Situação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewBoletos, grdControlCompras, "Boletos", False, "Nº Duplicata", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            utilitarios.CriaColunasSubGrid(grdViewBoletos, grdControlCompras, "Boletos", False, "Vencimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            ' Valor is the only sub-grid column with the "{0:c2}" currency format and True right
            ' after it, matching the main grid's monetary columns.
            utilitarios.CriaColunasSubGrid(grdViewBoletos, grdControlCompras, "Boletos", False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            ' The same font object as the main grid, so both views keep one look; best-fitting
            ' again comes after the font for the same reason as above.
            grdViewBoletos.Appearance.HeaderPanel.Font = _fontFiltro
            grdViewBoletos.Appearance.Row.Font = _fontFiltro
            grdViewBoletos.Appearance.FooterPanel.Font = _fontFiltro
            grdViewBoletos.Appearance.GroupFooter.Font = _fontFiltro
            grdViewBoletos.BestFitColumns()
            ' Removing before adding keeps exactly one subscription of grdViewBoletos_RowCellStyl
            ' however many times this method runs. RemoveHandler for a delegate that was never
            ' added does nothing, so the first run needs no special case.
            RemoveHandler grdViewBoletos.RowCellStyle, AddressOf grdViewBoletos_RowCellStyl
            AddHandler grdViewBoletos.RowCellStyle, AddressOf grdViewBoletos_RowCellStyl

        Catch ex As Exception
            ' Err.Number and Err.Description come from the Visual Basic error object, which the
            ' Catch fills from ex, and are passed with ex to GravaErroGeral. The method then
            ' returns normally, so callers never see the exception, and the grids keep whatever
            ' columns were created before the failure.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
