' Builds the column layouts of five DevExpress grids on the support-service form and fills the
' technician status combo with its default entries. Each grid is a view/control pair: history,
' products, PCs, pending and agenda. CriaGrid sends every column through the shared helper
' CriaColunaGridGeral. It finishes each grid with a best fit and turns on checkbox row selection
' for the agenda grid only. Neither method reads or binds rows, so both only set the shape and
' starting state that later data loading relies on.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports GwCadastro
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI
Imports GwGestorDll
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Security
Imports ACBrLib.NFe
Imports ACBrLib.Core
Imports DevExpress.XtraReports.Parameters
Imports GwEnum.Enums
Imports System.Math
Imports GwFiscal.local_funcoes_sped_fiscal
Imports MeltaNo.local_funcoes_venda
Imports GwEstoque
Imports DevExpress.XtraScheduler
Imports GwCompras
Imports DevExpress.XtraCharts
Imports GwFiscal.local_reforma_tributaria
Imports GwUtilitarios.local_Util
Imports GwEnum
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds every grid column by calling CriaColunaGridGeral once per column, always passing the
    ''' grid view with its matching grid control. The grids are built in this order: history,
    ''' products, PCs, pending, agenda. Within one grid, the calls run in the order the columns are
    ''' meant to appear. BestFitColumns closes each grid's block, so widths are measured only after
    ''' all of that grid's columns exist. Calling CriaGrid twice would send each column through the
    ''' helper again.
    ''' </summary>
    Public Sub CriaGrid()
        ' A single Try covers all five grids. An exception in any helper call skips every later
        ' column and grid, including the agenda selection setup. The user then sees only the
        ' message box.
        Try

            'GRIDHISTORICO
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, True, "numero_os", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0.0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nº Atendimento", SummaryItemType.Count, True, True, 0)
            ' The history block opens with numero_os, the only call in this grid that passes True
            ' as the third argument and SummaryItemType.Count. Every later column passes False and
            ' Sum. The same split repeats in each grid. This column and solucao pass True as the
            ' twelfth argument, where the other history columns pass False.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "ocorrencia", FormatType.None, False, True, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "solucao", FormatType.None, False, True, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solução", SummaryItemType.Sum, False, True, 0)
            ' The field string here is nome_tecnico. The pending grid shows the same "Nome
            ' Técnico" caption over a different field string.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "nome_tecnico", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Técnico", SummaryItemType.Sum, False, True, 0)
            ' datahora_iniciado and datahora_finalizado use FormatType.Custom. Besides these two,
            ' only the PCs datahora column and the pending datahora_iniciado column pass Custom.
            ' Every other non-numeric column passes None.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "datahora_iniciado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Inicio Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "datahora_finalizado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Final Atendimento", SummaryItemType.Sum, False, True, 0)
            ' tempo_atendimento is passed FormatType.None and a Sum summary like the text columns,
            ' with no numeric format of its own.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "tempo_atendimento", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Tempo Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solicitante", SummaryItemType.Sum, False, True, 0)
            ' modulo, sub_modulo and sistema close the history layout. The same three field
            ' strings and captions appear in the pending grid, and sistema also appears in the
            ' agenda grid.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "sub_modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sub-Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "sistema", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sistema", SummaryItemType.Sum, False, True, 0)

            ' The best fit runs only after the eleven history calls above. A column added after
            ' this line would keep whatever width the helper gives it.
            grdViewHistorico.BestFitColumns()

            'GRIDPRODUTOS
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Códgio", SummaryItemType.Sum, True, True, 0)
            ' The products block starts with codigo_produto. Unlike the first column of the other
            ' four grids, it passes SummaryItemType.Sum instead of Count. Its ninth argument is
            ' also False where those grids pass True.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Descrição", SummaryItemType.Sum, False, True, 0)
            ' qtd is the only products column besides the code that passes FormatType.Numeric.
            ' Descriptive fields such as grupo and subgrupo pass None.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "qtd", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Qtd", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und_venda", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Und", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "grupo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Grupo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "subgrupo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "SubGrupo", SummaryItemType.Sum, False, True, 0)

            ' Fits the six products columns. The PCs grid begins right after with its own
            ' view/control pair.
            grdViewProdutos.BestFitColumns()
            'GRIDPCS
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, True, "pc", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0.0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Pc", SummaryItemType.Count, True, True, 0)
            ' The PCs block opens with pc, which passes True as the third argument and a Count
            ' summary. Every column after it, from nome_maquina through chave_sat, passes False
            ' and Sum with otherwise identical flags. Only the field string, caption and format
            ' type differ between these calls.
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "nome_maquina", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Maquina", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "ip_cliente", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ip", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "identificacao1", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Identificação 1", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "identificacao2", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Identificação 2", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "versao", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Versão", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "vencimento", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Vencimento", SummaryItemType.Sum, False, True, 0)
            ' datahora is the only date-time column in the PCs grid and the only one here using
            ' FormatType.Custom.
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "datahora", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ultima Tentativa", SummaryItemType.Sum, False, True, 0)
            ' The mod_ columns each get their own caption and share the same argument list. Adding
            ' another one means copying one of these calls and changing only the field string and
            ' caption.
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_balcao", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Balcão", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_delivery", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Delivery", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_delivery_lancamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Delivery Lançamento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_mesa", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Mesa", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_mesa_lancamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Mesa Lançamento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_cartao", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Cartão", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_cartao_lancamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Cartão Lançamento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_backlight", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Office Light", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_backoffice", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Office Full", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_tablet", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Tablet/Comanda", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_web", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ecommerce", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_terminal", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Terminal", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_multempresa", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Mult-Empresa", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_consulta_preco", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Consulta Preço", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_orcamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Orçamento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_suporte", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Suporte", SummaryItemType.Sum, False, True, 0)
            ' The field string here starts with gw_mod_ rather than mod_. It is passed exactly as
            ' written, so the prefix must not be changed to match its neighbours.
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "gw_mod_gwfast", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Gw Fast", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "mod_bilheteiro", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Bilheteria", SummaryItemType.Sum, False, True, 0)
            ' sat_contingencia, modo_gerencial, nfe and chave_sat follow the mod_ columns with the
            ' same argument list. chave_sat is the last PCs column.
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "sat_contingencia", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sat Contingência", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "modo_gerencial", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Gerencial", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "nfe", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "NFe", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPcs, grdControlPcs, False, "chave_sat", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Chave Sat", SummaryItemType.Sum, False, True, 0)

            ' The PCs grid holds about thirty columns, so this fit runs over many columns at once.
            ' It still only fits the columns created above.
            grdViewPcs.BestFitColumns()

            ' The pending grid has no marker comment. It opens with numero_os using the same
            ' argument pattern as the PCs pc column: ninth argument True and a Count summary.
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, True, "numero_os", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0.0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nº Atendimento", SummaryItemType.Count, True, True, 0)
            ' fantasia and razao appear only in the pending and agenda grids. The history grid has
            ' no client name columns.
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Fantasia", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Razão Social", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solicitante", SummaryItemType.Sum, False, True, 0)
            ' ocorrencia passes True as the twelfth argument, as it does in the history and agenda
            ' grids.
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "ocorrencia", FormatType.None, False, True, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", SummaryItemType.Sum, False, True, 0)
            ' The field string is nome_operador, while the caption "Nome Técnico" matches the
            ' history grid's nome_tecnico column.
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "nome_operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Técnico", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "datahora_iniciado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Inicio Atendimento", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "sub_modulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sub-Módulo", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewPendente, grdControlPendente, False, "sistema", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sistema", SummaryItemType.Sum, False, True, 0)
            ' Fits the ten pending columns before the agenda grid is built.
            grdViewPendente.BestFitColumns()

            ' The agenda block opens with id, passing Count like the other grids' first columns.
            ' Its tenth argument is False, where every other column in the file passes True at
            ' that position.
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, True, "id", FormatType.Numeric, False, True, "", True, False, True, False, "", True, 0.0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Id", SummaryItemType.Count, True, True, 0)
            ' hora_previsao passes FormatType.None, unlike the date-time columns of the other
            ' grids that pass Custom.
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "hora_previsao", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Hora Previsão", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nome Fantasia", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "nome_tecnico", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Técnico", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "solicitante", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Solicitante", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "sistema", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Sistema", SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "ocorrencia", FormatType.None, False, True, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Ocorrência", SummaryItemType.Sum, False, True, 0)
            ' numero_os comes last in the agenda grid, passes FormatType.Numeric, and passes True
            ' as the twelfth argument like ocorrencia. Here it gets a Sum summary instead of the
            ' Count it gets as the first column elsewhere.
            CriaColunaGridGeral(grdViewAgenda, grdControlAgenda, False, "numero_os", FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "Nº Os", SummaryItemType.Sum, False, True, 0)
            ' MultiSelect has to be on for the checkbox mode on the next line to let the user tick
            ' more than one row.
            grdViewAgenda.OptionsSelection.MultiSelect = True
            ' CheckBoxRowSelect makes the grid show a checkbox selector column that the view
            ' manages itself, apart from the columns built above. Ticked rows are read through the
            ' view's selection, not through a data field.
            grdViewAgenda.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            ' Fits the agenda columns after the selection mode is set. This is the last step of
            ' CriaGrid.
            grdViewAgenda.BestFitColumns()

        Catch ex As Exception
            ' Any failure in the grid build ends up here. The message text is shown with a
            ' critical icon and the title "Gw", and nothing is thrown further, so the form keeps
            ' running with whatever columns were already created.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the technician status combo to its two fixed entries and selects LIVRE. It can be
    ''' called again to restore that default state.
    ''' </summary>
    Public Sub DadosPadroes()
        Try
            ' Clearing first keeps repeated calls from adding AUSENTE and LIVRE a second time. The
            ' list always ends with exactly these two items in this order.
            cboStatusTecnico.Properties.Items.Clear()
            cboStatusTecnico.Properties.Items.Add("AUSENTE")
            cboStatusTecnico.Properties.Items.Add("LIVRE")
            ' Setting Text to LIVRE picks the second item as the starting status. The string must
            ' match the added item exactly, or the combo would show text that is not in its list.
            cboStatusTecnico.Text = "LIVRE"
        Catch ex As Exception
            ' As in CriaGrid, errors are shown in a "Gw" message box and swallowed. If Clear
            ' succeeded before a failure, the combo could be left with fewer than two items.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
