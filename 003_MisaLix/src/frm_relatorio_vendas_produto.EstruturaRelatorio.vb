' Builds the column layout of the product sales grid grdViewProdutos to suit the report focused in
' grdViewRelatorios. The report's description picks a set of local Boolean flags, which are passed
' into CriaColunaGridGeral one column at a time. Checkboxes on the form then add footer summaries
' to the Total column and choose how Qtd and Serviço are built. Last, a shared bold font is
' applied, the group panel is hidden for one report, and the columns are best-fitted. Any
' exception is handed to GravaErroGeral, so the caller never sees it.
Imports DevExpress.Utils
Partial Public Class frm_relatorio_vendas_produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Nothing is read from a database here. Only grid columns, summaries and appearance are set.
    ''' The report description is matched by exact text, so a renamed report or one with different
    ''' accents matches no case and gets only the columns whose setting does not depend on a flag.
    ''' </summary>
    Public Sub CriaEstruturaRelatorioSelecionado()
        Try

            ' With no reports listed there is nothing to focus, so the grid is left untouched
            ' instead of being given a default layout.
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            Dim dtrRelatorio As DataRow

            ' GetFocusedDataRow can return Nothing even when rows exist, for example when the
            ' focus is on a group row. The next check covers that case.
            dtrRelatorio = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(dtrRelatorio) Then
                Exit Sub
            End If

            Dim strRelatorio As String

            ' A DBNull description turns into an empty string here. That matches no Case below, so
            ' every flag stays False.
            strRelatorio = dtrRelatorio("Descrição").ToString

            ' A single Font instance is built from the report grid's row font name, at size 8 and
            ' bold. It is later given to four appearance areas of the product grid, so they all
            ' share one object.
            Dim NewFont As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            'cria colunas especificas
            Dim bImprimirPlanoGerencial As Boolean = False
            ' Each flag starts False. Only the Select Case below sets some of them True for the
            ' chosen report, and bExibirServico follows the checkbox. A report missing from the
            ' Select keeps all of them False.
            Dim bExibirListagemPorGrupo As Boolean = False
            Dim bExibirPorCliente As Boolean = False
            Dim bExibirPorModulo As Boolean = False
            Dim bExibirPorPeriodo As Boolean = False
            Dim bExibirVendedor As Boolean = False
            Dim bExibirNumPedido As Boolean = False
            Dim bExibirServico As Boolean = False
            Dim bExibirPorMes As Boolean = False
            Dim bExibirPorAnoMes As Boolean = False
            Dim bExibirPorDia As Boolean = False
            Dim bExibirPorHora As Boolean = False
            Dim bExibirNumCaixa As Boolean = False
            Dim bExibirNumFechamento As Boolean = False
            Dim bExibirSetorEmpresa As Boolean = False
            Dim bExibirTabelaPreco As Boolean = False

            ' Only one Case runs, and some reports set two flags. For example, "Venda de Produtos
            ' por Tabela de Preço e Cliente" sets both bExibirTabelaPreco and bExibirPorCliente,
            ' while the report without "e Cliente" sets only the first.
            Select Case strRelatorio
                Case "Venda de Produtos por Tabela de Preço e Cliente"
                    bExibirTabelaPreco = True
                    bExibirPorCliente = True
                Case "Venda de Produtos por Tabela de Preço"
                    bExibirTabelaPreco = True
                Case "Venda de Produtos por Período e Módulo"
                    bExibirPorPeriodo = True
                    bExibirPorModulo = True
                ' "Padrão" shares this branch, so the default report gets the same Grupo and
                ' SubGrupo setting as the grouped report.
                Case "Venda de Produtos por Grupo e SubGrupo", "Padrão"
                    bExibirListagemPorGrupo = True
                Case "Venda de Produtos por Módulo"
                    bExibirPorModulo = True
                Case "Venda de Produtos por Período"
                    bExibirPorPeriodo = True
                Case "Venda de Produtos por Vendedor/Atendente"
                    bExibirVendedor = True
                Case "Venda de Produtos por Cliente"
                    bExibirPorCliente = True
                ' bExibirPorMes feeds the "Ano" column and bExibirPorAnoMes feeds the "Mês"
                ' column. This report is the only one that sets either flag, so the two columns
                ' always change together.
                Case "Venda de Produtos por Ano/Mês"
                    bExibirPorMes = True
                    bExibirPorAnoMes = True
                Case "Venda de Produtos por Dia"
                    bExibirPorDia = True
                Case "Venda de Produtos por Hora"
                    bExibirPorHora = True
                Case "Venda de Produtos pelo Numero de Caixa"
                    bExibirNumCaixa = True
                Case "Venda de Produtos por Numero de Pedido"
                    bExibirNumPedido = True
                Case "Venda de Produtos por Numero de Fechamento"
                    bExibirNumFechamento = True
                Case "Venda de Produtos pelo Setor da Empresa"
                    bExibirSetorEmpresa = True
                ' The cost-centre report is the only one that sets bImprimirPlanoGerencial. That
                ' one flag drives all four Plano1 to Plano4 columns.
                Case "Venda de Produtos pelo Centro de Custo"
                    bImprimirPlanoGerencial = True
                Case "Listagem Abc de Venda"
                    bExibirListagemPorGrupo = False
            End Select

            ' Serviço follows the checkbox, not the report, so any report can include it.
            If chkExibirServico.Checked = True Then
                bExibirServico = True
            End If

            'cria colunas 
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, True)
            ' Descrição and the columns after it pass a fixed True or False in the tenth argument,
            ' or one of the report flags. Changing which flag a column takes there changes which
            ' reports affect that column.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Grupo and SubGrupo both take bExibirListagemPorGrupo. This is the only setting here
            ' that the grouped report and "Padrão" change.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo", FormatType.None, False, True, "", False, bExibirListagemPorGrupo, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubGrupo", FormatType.None, False, True, "", False, bExibirListagemPorGrupo, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "{0:c2}" formats the value as currency with two decimals in the current culture.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Valor Unitário", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The two Qtd calls differ only in the ninth argument: False when chkNaoCalcularQtd is
            ' checked, True otherwise. The money columns SubTotal to Total also pass True there.
            If chkNaoCalcularQtd.Checked = True Then
                ' "{0:n3}" shows three decimals with group separators. For example, 1234.5
                ' displays as 1,234.500 in an English culture and 1.234,500 in a Portuguese one.
                Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd", FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Else
                Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd", FormatType.Numeric, False, True, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            End If
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Código Cliente passes a fixed False where the other customer column takes
            ' bExibirPorCliente, so no report choice changes this setting.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Código Cliente", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Set by both the customer report and the price-table-and-customer report.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nome Cliente", FormatType.None, False, True, "", False, bExibirPorCliente, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Módulo", FormatType.None, False, True, "", False, bExibirPorModulo, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Período", FormatType.None, False, True, "", False, bExibirPorPeriodo, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Vendedor", FormatType.None, False, True, "", False, bExibirVendedor, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Ano and Mês pass FormatType.Numeric with an empty format string, so no decimals or
            ' currency pattern is requested for them.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Ano", FormatType.Numeric, False, True, "", False, bExibirPorMes, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Mês", FormatType.Numeric, False, True, "", False, bExibirPorAnoMes, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Dia", FormatType.Numeric, False, True, "", False, bExibirPorDia, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Hora", FormatType.Numeric, False, True, "", False, bExibirPorHora, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nº Caixa", FormatType.Numeric, False, True, "", False, bExibirNumCaixa, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nº Fechamento", FormatType.Numeric, False, True, "", False, bExibirNumFechamento, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nº Pedido", FormatType.Numeric, False, True, "", False, bExibirNumPedido, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Setor Empresa", FormatType.None, False, True, "", False, bExibirSetorEmpresa, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Plano1 to Plano4 differ only in their names. Each takes the same
            ' bImprimirPlanoGerencial flag.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano1", FormatType.None, False, True, "", False, bImprimirPlanoGerencial, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano2", FormatType.None, False, True, "", False, bImprimirPlanoGerencial, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano3", FormatType.None, False, True, "", False, bImprimirPlanoGerencial, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano4", FormatType.None, False, True, "", False, bImprimirPlanoGerencial, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' SubTotal, Desconto, Acréscimo and Total share the same settings: currency format and
            ' True in the ninth argument. Only Serviço among the money columns has a flag in the
            ' tenth.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubTotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' bExibirServico comes from chkExibirServico, not from the report chosen above.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Serviço", FormatType.Numeric, False, True, "{0:c2}", True, bExibirServico, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Nº Pessoas, Couvert Médio and Empresa pass a fixed False where other columns take a
            ' flag. The couvert figures appear through the Total column's summaries added below.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Nº Pessoas", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Couvert Médio", FormatType.Numeric, False, True, "{0:c2}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Empresa", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Both price-table reports set bExibirTabelaPreco. No other report sets it.
            Call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Tabela de Preço", FormatType.None, False, True, "", False, bExibirTabelaPreco, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' These summaries are added to the Total column's summary collection but aggregate
            ' other fields by name. Columns("Total") must find the Total column built above; if it
            ' returned Nothing, the Add call would throw and end in the Catch.
            If chkexibircouvert.Checked = True Then
                ' "{0:n0}" shows the summed head count with no decimals. For example, rows of 2
                ' and 3 people show "Nº Pessoas 5".
                grdViewProdutos.Columns("Total").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Nº Pessoas", "Nº Pessoas {0:n0}")
                ' Nº Pessoas uses Sum, while Couvert Médio uses Average. Per-row values are
                ' averaged, so rows of 10.00 and 12.00 show Couvert 11.00 in the
                ' current currency format.
                grdViewProdutos.Columns("Total").Summary.Add(DevExpress.Data.SummaryItemType.Average, "Couvert Médio", "Couvert {0:c2}")
            End If
            ' Cortesia and Líquido are summed by field name only. No column with either name is
            ' created in this method.
            If chkcortesia.Checked = True Then
                grdViewProdutos.Columns("Total").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Cortesia", "Cortesia {0:c2}")
                ' Checking both chkexibircouvert and chkcortesia adds all four summaries to Total,
                ' in the order they are added here.
                grdViewProdutos.Columns("Total").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "Líquido", "Líquido {0:c2}")
            End If

            ' Setting the fonts before BestFitColumns means column widths are measured with the
            ' bold size-8 font actually drawn, not the previous one.
            grdViewProdutos.Appearance.HeaderPanel.Font = NewFont
            grdViewProdutos.Appearance.Row.Font = NewFont
            grdViewProdutos.Appearance.FooterPanel.Font = NewFont
            grdViewProdutos.Appearance.GroupFooter.Font = NewFont

            ' "Listagem de taxas" matches no Case above, so all its flags are False. Its only
            ' special treatment is the hidden group panel.
            If strRelatorio = "Listagem de taxas" Then
                grdViewProdutos.OptionsView.ShowGroupPanel = False
            End If

            ' This runs last so widths account for the columns, summaries and fonts set above.
            ' Moving it earlier would size columns for text that later changes.
            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            ' Err.Number and Err.Description are read from the VB Err object, which is filled in
            ' when the exception is caught. The error is only logged, so the grid may be left
            ' half-built.
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
