' Sets up the screen that manages boletos. It lays out three DevExpress grids: one for generating
' remittances, one for the results of a return file, and one for anticipations. It also resets the
' form and fills its combos and default values. NovoForm is the entry point for a fresh screen and
' calls DadosPadroes before OcultaCamposAntecipacao, because the second one reads the filter text
' that the first one sets. The financeiro field is shared state, but it only lives inside
' DadosPadroes: it is created there and set back to Nothing on both the success and the error
' path.
Imports GwEnum.GwFinanceiro
Imports GwFinanceiro
Imports GwCadastro.Financeiro
Imports tabelas = GwOffice.Models
Imports System.Data.Odbc
Imports System.Data
Imports Ionic.Zip
Imports Boleto.Net

Partial Public Class frm_financeiro_gestor_boletos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds a value only while DadosPadroes runs. Both exits of that method reset it to Nothing,
    ''' so code that runs after DadosPadroes finds this field empty and must create its own
    ''' instance.
    ''' </summary>
    Private financeiro As GwFinanceiro.cls_financeiro_contas
    Dim banco As cls_cadastro_bancos

#Region "Estruturas"
    ''' <summary>
    ''' Adds every column to the boletos, retorno and antecipação grids in a fixed order, then
    ''' best-fits each grid. The calls differ mainly in field name, format type, format string,
    ''' caption and a few flags. In each grid the first call is the only one with True as its third
    ''' argument and Count as its summary type; all the others use Sum.
    ''' </summary>
    Public Sub CriaEstruturaGridBoletos()
        Try

            ' The check editor compares cell values with the strings "1" and "0". The bound column
            ' must therefore hold that text, not Boolean values, or the box will not show as
            ' ticked or cleared.
            Dim check As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            check.ValueChecked = "1"
            check.ValueUnchecked = "0"
            check.ValueGrayed = ""

            ' This must stay the first column added to the boletos grid, because the checkbox
            ' editor is later attached by index 0 rather than by field name.
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, True, "excluido", DevExpress.Utils.FormatType.Custom, True, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Ctrl", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "banco", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Carteira", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "nome_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "sobrenome_razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "boleto_ocorrencia", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "boleto_instrucao1", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Instrução 1", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "boleto_instrucao2", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Instrução 2", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "data_emissao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Emissão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "Vencimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Vencimento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Money columns pass "{0:c2}", which formats with the current culture's currency
            ' symbol and two decimals. For example, 1234.5 is shown as the local currency form of
            ' 1,234.50.
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "valor_bruto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Bruto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Identical to the Acréscimo call above except for the twelfth argument, which is True
            ' here. Any change to how the Total column behaves should be made in that argument
            ' only.
            CriaColunaGridGeral(grdViewBoletos, grdControlBoletos, False, "liquido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' Attaches the checkbox by position. Inserting another CriaColunaGridGeral call for
            ' this grid ahead of "excluido" would move the checkbox onto the wrong field.
            grdViewBoletos.Columns(0).ColumnEdit = check

            ' Column widths are fitted once, after all columns exist. At this point the grid may
            ' still have no data source, so widths follow the captions until the grid is fitted
            ' again.
            grdViewBoletos.BestFitColumns()

            ' The retorno grid uses its own set of fields, separate from the boletos grid. The two
            ' grids share no column objects, so editing one list does not affect the other.
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, True, "seu_numero", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Conta", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "razao_social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "status", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Status", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "valor_documento", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Título", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "outros_debitos", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Outros Débitos", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "outros_creditos", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Outros Créditos", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "valor_iof", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Iof", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "mora_juros", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Mora Juros", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "abatimento", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Abatimento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "despesas_cobranca", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tarifa", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "valor_recebido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Recebido", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "vencimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Vencimento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "data_credito", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Crédito", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "carteira", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Carteira", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' This is the only retorno column whose tenth argument is False; the neighbouring
            ' columns pass True there. Keep that difference if the call is copied or rearranged.
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "codigo_ocorrencia", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cód.Ocorrência", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewRetorno, grdControlRetorno, False, "descricao_ocorrencia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição Ocorrência", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewRetorno.BestFitColumns()

            ' The antecipação grid starts with the id column, just as the boletos grid starts with
            ' "excluido". No editor is assigned to it afterwards, so no column-position dependency
            ' exists here.
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Conta", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            ' The nome_fantasia and sobrenome_razao calls pass True in the twelfth argument, the
            ' same flag the boletos Total column sets.
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "nome_fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "sobrenome_razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Dates in this grid use FormatType.DateTime, while the date columns in the other two
            ' grids pass FormatType.None.
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "data_vencimento", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Vencimento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Antecipação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_lote", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Lote", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_bruto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Bruto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_adicional", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto Adicional", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' "{0:P}" is the .NET percent format. It multiplies by 100 and appends the percent
            ' sign, so a stored 0.025 shows as about 2.50 %. The column must therefore hold a
            ' fraction, not a value already multiplied by 100.
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_porcentagem", DevExpress.Utils.FormatType.Numeric, False, True, "{0:P}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "%", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAntecipacao, grdControlAntecipacao, False, "antecipada_liquido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Liquido", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewAntecipacao.BestFitColumns()
        Catch ex As Exception
            ' Any failing call aborts the rest of the method. Grids later in the sequence then
            ' stay without columns, and the user only sees the exception message.
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try

    End Sub

#End Region

#Region "Novo / Cancela"

    ''' <summary>
    ''' Resets the whole screen for a new operation. Combos and defaults are filled first, results
    ''' from earlier runs are cleared, the remittance tab is selected, and visibility is recomputed
    ''' from the fresh defaults.
    ''' </summary>
    Public Sub NovoForm()

        Try

            ' Must run before OcultaCamposAntecipacao, because it sets cboFiltroAntecipacao to
            ' "PENDENTES". With that value, all three anticipation filter fields are hidden.
            DadosPadroes()
            OcultaCamposOpcaoProcura()

            ' Unbinds the grids and clears the return-file label, so results from the previous run
            ' do not stay on screen after the reset.
            grdControlBoletos.DataSource = Nothing
            lblArquivoRetorno.Text = ""
            grdControlRetorno.DataSource = Nothing

            tabGeral.SelectedTabPage = abaGeraRemessa

            ' Resets the anticipation dates and criterion before the visibility pass. Fields that
            ' become visible later therefore start from today's date and an empty criterion.
            NovaAntecipacao()
            OcultaCamposAntecipacao()

            ' Moves the cursor to the search option combo, which DadosPadroes has just set to "Por
            ' Período".
            cboOpcaoProcura.Focus()
            OcultaBotoes("")

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub
#End Region

#Region "Abas"

    '---Aba Antecipação
    Public Sub OcultaCamposAntecipacao()
        ' Hides all three anticipation fields first and then shows only the ones the filter needs.
        ' Switching from PERIODO to Nº LOTE, for example, hides the dates instead of leaving them
        ' on screen.
        Try

            lciDataInicialAntecipacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciDataFinalAntecipacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciCriterioAntecipacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' The comparison is exact text. It must match the items added in DadosPadroes,
            ' including capital letters and accents such as "Nº" and "RAZÃO". Any other text,
            ' including a combo that has not yet been filled, leaves all three fields hidden.
            Select Case cboFiltroAntecipacao.Text

                ' These filters need no extra input, so the fields hidden above stay hidden.
                Case "TODOS", "PENDENTES", "FINALIZADOS"

                ' Only the period filter needs a start and an end date.
                Case "PERIODO"
                    lciDataInicialAntecipacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataFinalAntecipacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' All four criteria share the single text field. Which one applies is known only
                ' from the combo text, not from the field itself.
                Case "Nº LOTE", "Nº CONTA", "FANTASIA", "RAZÃO"
                    lciCriterioAntecipacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Both anticipation dates get DateTime.Now, including the time of day, whereas DadosPadroes
    ''' strips the time from dtpInicial and dtpFinal with .Date. Filters that compare against these
    ''' values see that difference.
    ''' </summary>
    Public Sub NovaAntecipacao()
        Try

            dtpInicialAntecipacao.EditValue = DateTime.Now
            dtpDataFinalAntecipacao.EditValue = DateTime.Now
            txtCriterioAntecipacao.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

#End Region

#Region "Botoes"
    ''' <summary>
    ''' Hides the form instead of closing it. The instance and its current grid contents stay
    ''' available when the form is shown again, and focus goes to frm_principal.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Hide()

        ConfiguracaoSistema.Utilitarios.FocaFormulario(frm_principal)
    End Sub

#End Region

#Region "Valores Padrao"

    ''' <summary>
    ''' Fills every combo and default value, loads the list of homologated banks for the current
    ''' store, and shows the default folder. It is called from NovoForm each time the screen is
    ''' reset.
    ''' </summary>
    Public Sub DadosPadroes()
        Try

            'Retorno
            Dim ds_retorno As New DataTable

            'Antecipacao
            cboFiltroAntecipacao.Properties.Items.Clear()
            ' The preceding Clear keeps repeated calls from NovoForm from adding the same eight
            ' filter options again.
            cboFiltroAntecipacao.Properties.Items.Add("TODOS")
            cboFiltroAntecipacao.Properties.Items.Add("PENDENTES")
            cboFiltroAntecipacao.Properties.Items.Add("FINALIZADOS")
            cboFiltroAntecipacao.Properties.Items.Add("PERIODO")
            cboFiltroAntecipacao.Properties.Items.Add("Nº LOTE")
            cboFiltroAntecipacao.Properties.Items.Add("Nº CONTA")
            cboFiltroAntecipacao.Properties.Items.Add("FANTASIA")
            cboFiltroAntecipacao.Properties.Items.Add("RAZÃO")

            ' The text must match one of the items exactly, because OcultaCamposAntecipacao
            ' switches on this string.
            cboFiltroAntecipacao.Text = "PENDENTES"

            ' A fresh instance is created on each call and released at the end of the method, so
            ' no data from an earlier run is carried over.
            financeiro = New GwFinanceiro.cls_financeiro_contas

            'Homologados
            financeiro.Boleto.IdLojaCadastro = CInt(idloja)

            Dim lista_homologados As List(Of tabelas.gw_banco)

            ' cadastroDllGlobal is replaced by a new instance every time this method runs, so
            ' other code that uses that name gets the new object afterwards.
            cadastroDllGlobal = New GwCadastro.Operacoes

            ' The bank list is filtered by the same store id, here converted with CLng instead of
            ' CInt.
            lista_homologados = cadastroDllGlobal.Financeiro.Banco.GetListagemBancos(CLng(idloja))

            ' Clearing the items does not change the Text. If the list comes back empty, the loop
            ' never runs and the combo keeps the text it had before.
            cboHomologados.Properties.Items.Clear()

            ' If the listing is Nothing, For Each raises a NullReferenceException. The Catch
            ' reports it, and the date and search defaults below are then left unset.
            For Each homologado As tabelas.gw_banco In lista_homologados

                cboHomologados.Properties.Items.Add(homologado.nome_instituicao)
                ' Text is overwritten on each pass, so the bank selected at the end is the last
                ' one in the list. With banks A, B and C, the combo shows C.
                cboHomologados.Text = homologado.nome_instituicao

            Next

            'Datas
            dtpInicial.EditValue = DateTime.Now.Date
            ' .Date drops the time, so a filter by period starts at midnight of the chosen day.
            dtpFinal.EditValue = DateTime.Now.Date

            'Procura
            cboOpcaoProcura.Properties.Items.Clear()
            ' The Clear above stops these four search options from piling up when the screen is
            ' reset again.
            cboOpcaoProcura.Properties.Items.Add("Por Período")
            cboOpcaoProcura.Properties.Items.Add("Nº Ctrl")
            cboOpcaoProcura.Properties.Items.Add("Fantasia")
            cboOpcaoProcura.Properties.Items.Add("Razão")

            cboOpcaoProcura.Text = "Por Período"

            ' The value is assigned without an explicit conversion, unlike the CInt used for the
            ' Boleto store id above, so it relies on Visual Basic's implicit conversion.
            financeiro.DadosGerais.IdLojaCadastro = idloja

            ' When the default folder cannot be loaded, the label is cleared instead of keeping
            ' the path from an earlier call.
            If financeiro.CarregaVariavelPastaPadrao Then
                lblDiretorioPadrao.Text = financeiro.DadosGerais.PastaPadrao
            Else
                lblDiretorioPadrao.Text = ""
            End If

            ' Releases the instance on the normal path. The Catch does the same, so the field is
            ' Nothing after every call, whatever the outcome.
            financeiro = Nothing

        Catch ex As Exception
            ' Reset before the message box, so the field is already Nothing while the error is
            ' being shown.
            financeiro = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub


#End Region

End Class
