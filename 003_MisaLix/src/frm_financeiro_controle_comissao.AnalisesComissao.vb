' Builds and fills the form's commission grid with one of several financial reports, and runs one
' check that only reports success. Each report method calls a matching CriaGrid method, which
' defines the columns on grdViewComissao through CriaColunaGridGeral. It then creates a
' cls_financeiro_contas in the shared financeiro field and opens the progress bar held by
' utilComissao. Next it binds grdControlComissao to the query result and arranges grouping, sort
' order and column widths. On both the normal and the exception path the progress bar is closed
' and financeiro is set back to Nothing, and errors are shown in a critical message box instead of
' being rethrown.
Imports GwEnum

Partial Public Class frm_financeiro_controle_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Column layout shared by ComissaoGeradaPorDataConsultor and GeraComissaoPagaPorConsultorData.
    ''' codigo_cliente is the only column here created with True as the third argument,
    ''' GroupFooterShowMode.VisibleAlways and a Count summary. Every other column uses
    ''' VisibleIfExpanded with Sum. Only valor_comissao and valor_liberado get the {0:c2} currency
    ''' format. Unlike the other CriaGrid methods it does not call BestFitColumns itself and relies
    ''' on the caller's call after binding.
    ''' </summary>
    Public Sub CriaGridComissaoPaga()

        ' An exception from any column call is shown and swallowed here, so the calling report
        ' method still goes on to bind data onto whatever columns were created before the failure;
        ' the same holds for every CriaGrid method below.
        Try
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "codigo_cliente", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "tipo_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Produto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "previsao_compensacao", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Previsão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "valor_comissao", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Comissão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "pago", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Paga", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "valor_liberado", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Liberado", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Layout for AnaliseEntradaSaidaCliente: a leading Ano/Mês column with an always-visible group
    ''' footer, three plain numeric columns (Entrada, Saída, Saldo), three money columns formatted
    ''' as {0:c2}, and then mes and ano. The strings "ano" and "mes" passed here are the same ones
    ''' the caller later uses in Columns("ano") and Columns("mes").
    ''' </summary>
    Public Sub CriaGridAnaliseEntradaSaida()

        Try

            ' Ano/Mês is created with True as the third argument and VisibleAlways like the first
            ' column of the other layouts, but with a Sum summary instead of Count.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "Ano/Mês", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Ano/Mês", DevExpress.Data.SummaryItemType.Sum, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Entrada", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Entrada", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Saída", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Saída", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Saldo", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Saldo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Valor Entrada", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Entrada", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Valor Sáída", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Sáída", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Saldo Financeiro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Saldo Financeiro", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' mes and ano are the only columns in this layout passed False as the tenth argument;
            ' they exist so AnaliseEntradaSaidaCliente can group by ano and sort by mes. The ano
            ' column's caption is "Ano" while its name stays lowercase.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "mes", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "mes", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "ano", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ano", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' At this point no data is bound yet, so this fit only reflects headers; the caller
            ' fits the columns again once the query result is assigned.
            grdViewComissao.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Layout for VendaPorConsultorData: Ano/Mês, consultant code and name, quantity, a
    ''' currency-formatted Valor, and the mes and ano columns that the caller groups on.
    ''' </summary>
    Public Sub CriaGriVendaPorConsultorData()

        Try

            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "Ano/Mês", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Ano/Mês", DevExpress.Data.SummaryItemType.Sum, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "codigo", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Consultor", DevExpress.Utils.FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' As in the entry/exit layout, mes and ano are the only columns here with False as the
            ' tenth argument, and VendaPorConsultorData nests groups on both of them.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "mes", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "mes", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "ano", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ano", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewComissao.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Layout for ComissaoAdicionaisPorDataConsultor. Its first column, codigo_cliente, carries the
    ''' Count summary and the always-visible footer, and valor, adicional and saldo are the
    ''' currency-formatted columns.
    ''' </summary>
    Public Sub CriaGridComissaoAdicionais()

        Try

            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "codigo_cliente", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "nome_consultor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' The status column is shown under the caption "Desativado", so the header text
            ' differs from the column name.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "status", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desativado", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "adicional", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Adicional", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "saldo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Saldo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewComissao.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Layout for ChecagemComissoesPagasClientesDesativados, with column names containing spaces
    ''' and accents such as "Código Consultor" and "Valor Comissão". It creates no mes or ano
    ''' columns, because its caller applies no grouping.
    ''' </summary>
    Public Sub CriaGridComissaoPagasClientesDesativados()

        Try

            ' The consultant code column takes the role the client code has in the other
            ' commission layouts: True third argument, VisibleAlways footer and a Count summary.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "Código Consultor", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código Consultor", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Nome Consultor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Consultor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Código Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código Cliente", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Razão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Nº Conta", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Conta", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Data Desativacao", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Desativacao", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Data Pagamento", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Pagamento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Valor Comissão is the only column in this layout given the {0:c2} currency format.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Valor Comissão", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Comissão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)


            grdViewComissao.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub


    ''' <summary>
    ''' Lists paid commissions for deactivated clients. Unlike the other report methods it reads
    ''' neither txtCriterio nor the date pickers and does not pass utilComissao to the query.
    ''' </summary>
    Public Sub ChecagemComissoesPagasClientesDesativados()

        Try

            ' Columns are defined before the progress bar opens, so a layout error is reported by
            ' CriaGridComissaoPagasClientesDesativados' own handler while no bar is showing yet.
            CriaGridComissaoPagasClientesDesativados()
            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            ' The query result becomes the grid's data source directly; the columns created above
            ' show whatever of its data they match.
            grdControlComissao.DataSource = financeiro.ChecagemComissoesPagasClienteDesativado()

            ' Fitting again after binding sizes each column to the loaded values rather than only
            ' to its header.
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            ' The query object lives only for the length of this call; clearing the shared field
            ' keeps the next report from reusing an instance created for a different one.
            financeiro = Nothing
        Catch ex As Exception
            ' Closing the bar here as well keeps it from staying open when the query or the
            ' binding throws after BarraProgressoInicializa has run.
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Runs a check on deactivated clients that have billing, without touching the grid. The
    ''' success message is reached only if ChecagemClientesDesativadosFaturamento returns without
    ''' throwing; otherwise the error text is shown instead.
    ''' </summary>
    Public Sub ChecagemClientesDesativadosComFaturamento()

        Try

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            ' No result is read from this call and no utilComissao is passed, so the form only
            ' learns whether it finished or threw.
            financeiro.ChecagemClientesDesativadosFaturamento()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing

            ' The bar is closed and financeiro released before this modal message, so the bar is
            ' not left on screen while the user reads it.
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub


    ''' <summary>
    ''' Lists additional commissions for the consultant whose code is typed in txtCriterio; despite
    ''' the method's name, no date range is passed to the query.
    ''' </summary>
    Public Sub ComissaoAdicionaisPorDataConsultor()

        Try
            CriaGridComissaoAdicionais()

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            ' CLng runs after the progress bar is open, so empty or non-numeric text such as "abc"
            ' throws here and the catch block closes the bar. Numeric text such as "42" becomes
            ' 42.
            grdControlComissao.DataSource = financeiro.ComissaoAdicionaisPorConsultorData(CLng(txtCriterio.Text), utilComissao)

            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
        Catch ex As Exception
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Lists commissions generated for one consultant, using the code in txtCriterio and the period
    ''' between dtpInicial and dtpFinal, in the CriaGridComissaoPaga layout.
    ''' </summary>
    Public Sub ComissaoGeradaPorDataConsultor()

        Try
            CriaGridComissaoPaga()

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            ' The consultant code and both dates are converted inside the Try, so a conversion
            ' failure is reported in the message box like a query failure.
            grdControlComissao.DataSource = financeiro.ComissaoGeradasPorConsultorData(CLng(txtCriterio.Text), CDate(dtpInicial.EditValue), CDate(dtpFinal.EditValue), utilComissao)

            ' Grouping on fantasia puts each client's commission rows under one group header.
            ' GroupIndex 0 makes it the outermost, and here the only, group level.
            grdViewComissao.Columns("fantasia").GroupIndex = 0
            ' Groups start expanded so every row is visible without clicking; this also shows the
            ' footers of the other columns, which use VisibleIfExpanded.
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
        Catch ex As Exception
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Lists sales per consultant for the date range only; txtCriterio is not read, so every
    ''' consultant in the period is returned.
    ''' </summary>
    Public Sub VendaPorConsultorData()

        Try
            CriaGriVendaPorConsultorData()

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            grdControlComissao.DataSource = financeiro.VendaPorConsultorData(CDate(dtpInicial.EditValue), CDate(dtpFinal.EditValue), utilComissao)

            ' ano at GroupIndex 0 and mes at GroupIndex 1 nest month groups inside year groups.
            ' For example, rows from two consecutive years appear as two year headers, each
            ' holding its own month groups.
            grdViewComissao.Columns("ano").GroupIndex = 0
            grdViewComissao.Columns("mes").GroupIndex = 1
            grdViewComissao.ExpandAllGroups()
            ' Sorting mes ascending orders the month groups numerically inside each year, for
            ' example 1, 2, 11, 12, instead of following the order the rows came back in.
            grdViewComissao.Columns("mes").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
        Catch ex As Exception
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the entry/exit analysis for the date range, grouped by year only. mes is not a group
    ''' here, so its ascending sort orders the month rows inside each year group.
    ''' </summary>
    Public Sub AnaliseEntradaSaidaCliente()

        Try
            CriaGridAnaliseEntradaSaida()

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            ' Like VendaPorConsultorData this passes only the two dates and utilComissao;
            ' txtCriterio plays no part.
            grdControlComissao.DataSource = financeiro.AnaliseEntradaSaidaCliente(CDate(dtpInicial.EditValue), CDate(dtpFinal.EditValue), utilComissao)

            grdViewComissao.Columns("ano").GroupIndex = 0
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.Columns("mes").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
        Catch ex As Exception
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    ''' <summary>
    ''' Same flow and layout as ComissaoGeradaPorDataConsultor, with the same consultant code and
    ''' date range, but bound to ComissaoPagaPorConsultorData, so the two reports look identical and
    ''' differ only in which query fills them.
    ''' </summary>
    Public Sub GeraComissaoPagaPorConsultorData()

        Try
            CriaGridComissaoPaga()

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)

            grdControlComissao.DataSource = financeiro.ComissaoPagaPorConsultorData(CLng(txtCriterio.Text), CDate(dtpInicial.EditValue), CDate(dtpFinal.EditValue), utilComissao)

            ' Same fantasia grouping as the generated-commission report, so the two can be
            ' compared client by client.
            grdViewComissao.Columns("fantasia").GroupIndex = 0
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
        Catch ex As Exception
            ' Matches the cleanup of every other report method: close the bar, release the query
            ' object, then report the error text.
            utilComissao.BarraProgressoFecha()

            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub


End Class
