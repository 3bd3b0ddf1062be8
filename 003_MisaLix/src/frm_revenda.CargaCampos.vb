' Sets up and runs the reseller maintenance screen. It defines the columns of three grids, fills
' the lookup combos, clears the editor groups, fills address fields from a postal-code lookup and
' switches ribbon groups by tab. It loads either the reseller list or the history list, and copies
' one reseller record into the editors. The form fields revenda, utilitarios, cadastroContato and
' cadastroCliente are shared between methods. Each is created on first need and set back to
' Nothing after a successful use, so the next call starts with a fresh instance. Choosing a row
' flows through preencheDadosLista, then PreencheDadosFormulario, then CarregaListaContato for
' that reseller.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class frm_revenda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the column sets of the reseller, contact and history grids through
    ''' CriaColunaGridGeral. In each grid the first call passes True as the third argument and every
    ''' later call passes False, so any new first column must take over that True. The order of the
    ''' calls is the order in which the columns are created.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            ' All three views are emptied before any column is defined, so every run of this
            ' method rebuilds them from an empty column set and can be repeated safely.
            grdViewRevendas.Columns.Clear()
            grdViewContatos.Columns.Clear()
            grdViewHistorico.Columns.Clear()

            ' This key column differs from the other reseller columns beyond its third argument.
            ' It passes False at the fourteenth argument, its later flags follow another pattern,
            ' and it passes an empty string where the others pass their label. When adding an
            ' ordinary column, copy one of the later calls, not this one.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, True,
                                                "Código", DevExpress.Utils.FormatType.Numeric, False, True, "",
                                                False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' From here to the end of the reseller grid, each call changes only the field name,
            ' the format type and the label near the end. The one exception is the twelfth
            ' argument, described at the fantasia call.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "tipo_empresa", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tipo Empresa", DevExpress.Data.SummaryItemType.Sum, False)

            ' fantasia and razao are the only columns, in all three grids, that pass True as the
            ' twelfth argument. Every other call passes False there.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "fantasia", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "razao", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "cep", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cep", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "endereco", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Endereço", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "numero", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Número", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "complemento", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Complemento", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "referencia", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Referência", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "bairro", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Bairro", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "cidade", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cidade", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "estado", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estado", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "uf", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Uf", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "dddfixo", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "DDD Fixo", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "telefone", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Telefone", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "dddcel", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "DDD Cel.", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "celular", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Celular", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "email", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Email", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "observacao", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "latlog", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Lat./Log", DevExpress.Data.SummaryItemType.Sum, False)

            ' desativado is the only reseller column besides Código created with the Numeric
            ' format type. PreencheDadosFormulario later uses the same value to drive a check box.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "desativado", DevExpress.Utils.FormatType.Numeric, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desativado", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "cnpj", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "CNPJ", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "inscricao_estadual", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Inscrição Estadual", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "inscricao_municipal", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Inscrição Municipal", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "plano1", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Plano 1", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                                                "plano2", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Plano 2", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                            "plano3", DevExpress.Utils.FormatType.None, False, True, "",
                            False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Plano 3", DevExpress.Data.SummaryItemType.Sum, False)

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                            "plano4", DevExpress.Utils.FormatType.None, False, True, "",
                            False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Plano 4", DevExpress.Data.SummaryItemType.Sum, False)

            ' tabela_preco closes the reseller grid. It matches the field that
            ' PreencheDadosFormulario writes into cboTabelaPreco as text.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewRevendas, grdControlRevendas, False,
                            "tabela_preco", DevExpress.Utils.FormatType.None, False, True, "",
                            False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tabela de Preço", DevExpress.Data.SummaryItemType.Sum, False)

            ''  FIM DO GRID DE REVENDAS

            ''  COMEÇO DO GRID DE CONTATOS

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, True,
                                                "idContato", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The contact and history calls pass an empty string where the reseller calls pass a
            ' label. How those columns are headed is therefore left entirely to
            ' CriaColunaGridGeral.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "Nome", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "Cargo Empresa", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "DDD", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "Telefone", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "Ramal", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "Email", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewContatos, grdControlContatos, False,
                                                "Rede Social", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ''  FIM DO GRID DE CONTATOS

            ''  COMEÇO DO GRID DE HISTÓRICO

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, True,
                                                "Código", DevExpress.Utils.FormatType.Numeric, False, True, "",
                                                False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The history grid repeats the reseller's type, trade name and company name under
            ' capitalised names. Its Código key call above uses the same flags as the contact key,
            ' except that it passes True as the tenth argument.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False,
                                                "Tipo Empresa", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False,
                                                "Fantasia", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False,
                                                "Razao", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' This is the only column that passes the DateTime FormatType member. The value
            ' reaches CriaColunaGridGeral as it stands.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False,
                                                 "Data Alteração", DevExpress.Utils.FormatType.DateTime, False, True, "",
                                                 False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Operador is the last history column. It uses the same flag set as the other history
            ' columns.
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False,
                                                "Operador", DevExpress.Utils.FormatType.None, False, True, "",
                                                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ''  FIM DO GRID DE HISTÓRICO

        Catch ex As Exception
            ' Any failure while building columns ends the method at that point. The columns
            ' created so far stay in place, and the error is sent to the shared error log rather
            ' than shown to the user.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the reseller grid's contents with the result of a search. The search uses the text
    ''' typed in txtPalavraPesquisa and the option chosen in cboOpcao, which CarregaCombos fills, so
    ''' that method should run first.
    ''' </summary>
    Public Sub CarregaListaRevendas()
        Try
            ' The grid is unbound before loading. If the search then fails, the grid stays empty
            ' instead of showing rows from an earlier search.
            grdControlRevendas.DataSource = Nothing

            ' A new instance gets the store id from Idloja. If revenda already holds an instance,
            ' for example one left behind by a failed load, it keeps whatever idLoja it already
            ' carries.
            If IsNothing(revenda) Then
                revenda = New cls_revenda() With {.idLoja = Idloja}
            End If
            Try
                ' Whatever CarregaListaRevendas returns is bound directly. preencheDadosLista
                ' later expects a DataRow with a column named Código, so the result must be
                ' DataRow based for row selection to work.
                grdControlRevendas.DataSource = revenda.CarregaListaRevendas(txtPalavraPesquisa.Text, cboOpcao.Text)
            Catch ex As Exception
                ' A load failure is shown to the user instead of being logged. Exit Sub skips the
                ' reset below, so revenda stays assigned and is reused by the next call.
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try
            ' Clearing the shared field only after a successful load means the next search always
            ' builds a new cls_revenda with the current Idloja.
            revenda = Nothing

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the company-type, contact-type, search-option, price-table and state combos. Each uses
    ''' one of three helper objects, created on demand and released at the end.
    ''' </summary>
    Public Sub CarregaCombos()
        Try
            ' Each helper is created only if missing. An instance left over from a run that failed
            ' part-way is reused rather than replaced.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios()
            End If

            If IsNothing(cadastroContato) Then
                cadastroContato = New cls_cadastro_contato()
            End If

            If IsNothing(cadastroCliente) Then
                cadastroCliente = New cls_cadastro_cliente()
            End If

            utilitarios.CarregaTipoFiscal(cboTipoEmpresa)
            cadastroContato.CarregaTipoContatoCombo(cboTipoContato)
            ' cboOpcao is the combo whose text CarregaListaRevendas sends as the search option.
            utilitarios.CarregaOpcoesProcuraCadastroCombo(cboOpcao)
            ' The store id has to be on cadastroCliente before CarregaTabelaPrecoCombo runs,
            ' because it is set on the same object that then fills the price tables.
            cadastroCliente.idLojaCadastro = mdlLicenca.Idloja
            cadastroCliente.CarregaTabelaPrecoCombo(cboTabelaPreco)
            ' Right after filling, the first price table becomes the current choice.
            ' limpaDadosGerais restores the same choice.
            cboTabelaPreco.SelectedIndex = 0
            utilitarios.CarregaEstadosCombo(cboEstado)

            ' The helpers are released only when every load has succeeded. After an exception they
            ' remain assigned, and the next call reuses them.
            cadastroContato = Nothing
            utilitarios = Nothing
            cadastroCliente = Nothing

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the contact editor fields to blank values. The contact type goes back to its first
    ''' entry.
    ''' </summary>
    Public Sub limpaCamposContato()
        Try
            ' The id box receives the number 0, which VB turns into the text "0". It gets a zero
            ' value, not an empty string like the other fields.
            txtidContato.Text = 0
            txtNomeContato.Text = ""
            ' Index 0 is the first contact type that CarregaTipoContatoCombo put in the combo.
            cboTipoContato.SelectedIndex = 0
            txtDDDContato.Text = ""
            txtTelefoneContato.Text = ""
            txtRamalContato.Text = ""
            txtEmailContato.Text = ""
            txtRedeSocialContato.Text = ""

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks only the four plan boxes. limpaDadosGerais leaves them alone, so resetting the whole
    ''' form takes both calls.
    ''' </summary>
    Public Sub limpaPlanos()
        Try
            txtPlano1.Text = ""
            txtPlano2.Text = ""
            txtPlano3.Text = ""
            txtPlano4.Text = ""

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the reseller's own editors: code, contact data, address, tax ids, flag and notes. It
    ''' does not touch the plan boxes, the contact editors or lblLatLong, all of which
    ''' PreencheDadosFormulario also writes.
    ''' </summary>
    Public Sub limpaDadosGerais()
        Try
            ' An empty code box is the state these editors are left in after clearing.
            ' PreencheDadosFormulario later fills the same box from revenda.id.
            txtCodigoRevenda.Text = ""
            cboTipoEmpresa.SelectedIndex = 0
            txtFantasia.Text = ""
            txtRazao.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtDDDCelular.Text = ""
            txtCelular.Text = ""
            txtEmail.Text = ""
            cboTabelaPreco.SelectedIndex = 0
            ' Clearing the check box sets the reseller back to active. PreencheDadosFormulario
            ' sets it from revenda.desativado.
            chkDesativado.Checked = False
            txtCEP.Text = ""
            txtEndereco.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            txtReferencia.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            ' The state combo goes back to its first entry, as CarregaEstadosCombo ordered the
            ' states, rather than to no selection.
            cboEstado.SelectedIndex = 0
            txtCNPJ.Text = ""
            txtInscricaoEstadual.Text = ""
            txtInscricaoMunicipal.Text = ""
            txtObservacao.Text = ""

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed postal code with cls_utilitarios and copies the street, district, city
    ''' and state it returns into the address editors.
    ''' </summary>
    Public Sub ConsultaCEPRevenda()
        Try
            If (IsNothing(utilitarios)) Then
                utilitarios = New cls_utilitarios()
            End If

            ' ConsultaCep is given the raw text of txtCEP and the results are read from properties
            ' of the same object afterwards. The call therefore has to finish before the four
            ' reads below.
            utilitarios.ConsultaCep(txtCEP.Text)

            txtEndereco.Text = utilitarios.Endereco
            txtBairro.Text = utilitarios.Bairro
            txtCidade.Text = utilitarios.Cidade
            ' The state is applied through EditValue, whereas PreencheDadosFormulario writes
            ' cboEstado.Text. Number, complement and reference are not touched, so what the user
            ' typed there is kept.
            cboEstado.EditValue = utilitarios.Estado

            ' The helper is released only after a successful lookup. If the lookup throws, the
            ' error is logged, the address fields keep their previous values and utilitarios stays
            ' assigned.
            utilitarios = Nothing
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts the ribbon and reloads data whenever the tab selection is handled. The third page
    ''' (index 2) is the history view and every other page is the reseller view.
    ''' </summary>
    Public Sub selecionaAbaTabRevenda()
        Try
            ' Index 2 is zero-based, so it is the third tab page. On that page only the
            ' restore-deleted group is shown, and new, save and delete are hidden.
            If tabControlRevenda.SelectedTabPageIndex = 2 Then
                rpgNovo.Visible = False
                rpgGravar.Visible = False
                rpgExcluir.Visible = False
                rpgVoltarExcluido.Visible = True
                ' The history list is loaded only when the third page is selected. Moving between
                ' the other pages reloads the reseller list instead.
                CarregaListaHistorico()
            Else
                rpgNovo.Visible = True
                rpgGravar.Visible = True
                rpgExcluir.Visible = True
                rpgVoltarExcluido.Visible = False
                ' Every page except the third reruns the reseller search with the current search
                ' text and option. Switching back from history therefore refreshes the grid.
                CarregaListaRevendas()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one reseller by code and copies every field of it into the editors, including plans
    ''' and lat/long, then loads its contacts. The code arrives as a Double: preencheDadosLista
    ''' passes a string such as "15", which VB turns into 15.0 before the call.
    ''' </summary>
    Public Sub PreencheDadosFormulario(ByVal codigoRevenda As Double)
        Try
            ' Unlike CarregaListaRevendas, this path creates cls_revenda without setting idLoja,
            ' so the lookup runs with the instance's own value.
            If IsNothing(revenda) Then
                revenda = New cls_revenda()
            End If
            Try
                ' The id must be set before PesquisarRevenda. The properties read below are only
                ' meaningful after that call has run for this id.
                revenda.id = codigoRevenda
                revenda.PesquisarRevenda()

                ' The code box is filled first because the contact load at the end reads its id
                ' from this text box, not from revenda.
                txtCodigoRevenda.Text = revenda.id
                cboTipoEmpresa.Text = revenda.tipo_empresa
                txtFantasia.Text = revenda.fantasia
                txtRazao.Text = revenda.razao
                txtCEP.Text = revenda.cep
                txtEndereco.Text = revenda.endereco
                txtNumero.Text = revenda.numero
                txtComplemento.Text = revenda.complemento
                txtReferencia.Text = revenda.referencia
                txtBairro.Text = revenda.bairro
                txtCidade.Text = revenda.cidade
                ' cboEstado.Text is set twice. The second assignment, from revenda.uf, replaces
                ' the first, so the combo ends up showing the uf value.
                cboEstado.Text = revenda.estado
                cboEstado.Text = revenda.uf
                txtDDD.Text = revenda.dddfixo
                txtTelefone.Text = revenda.telefone
                txtDDDCelular.Text = revenda.dddcel
                txtCelular.Text = revenda.celular
                txtEmail.Text = revenda.email
                txtObservacao.Text = revenda.observacao
                lblLatLong.Text = revenda.latlog
                ' The value goes straight to Checked. When it is not already a Boolean, VB
                ' converts it, so a numeric 0 clears the box and any other number checks it.
                chkDesativado.Checked = revenda.desativado
                txtCNPJ.Text = revenda.cnpj
                txtInscricaoEstadual.Text = revenda.inscricao_estadual
                txtInscricaoMunicipal.Text = revenda.inscricao_municipal
                txtPlano1.Text = revenda.plano1
                txtPlano2.Text = revenda.plano2
                txtPlano3.Text = revenda.plano3
                txtPlano4.Text = revenda.plano4
                cboTabelaPreco.Text = revenda.tabela_preco

                ' Contacts are loaded with the text of txtCodigoRevenda, for example "15". This
                ' works only because that box was set from revenda.id earlier in this block.
                CarregaListaContato(txtCodigoRevenda.Text)

            Catch ex As Exception
                ' If the lookup or any assignment fails, the user sees the message, and editors
                ' already written keep their new values while the rest keep old ones. revenda also
                ' stays assigned for the next call.
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try
            ' The shared instance is released after a complete load, so the next call builds a new
            ' one.
            revenda = Nothing

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused reseller of the grid into the editors by taking its Código value and
    ''' handing it to PreencheDadosFormulario.
    ''' </summary>
    Public Sub preencheDadosLista()
        Try
            ' With no rows there is nothing to focus, so the method does nothing.
            If grdViewRevendas.RowCount > 0 Then
                Dim row As DataRow
                ' GetFocusedDataRow gives Nothing when the focused row is not a data row, such as
                ' a group row, or when the grid is not bound to DataRow based data. The check
                ' below covers both cases.
                row = grdViewRevendas.GetFocusedDataRow()
                If Not IsNothing(row) Then
                    ' The key is read by the column name Código and passed as text. If that text
                    ' cannot be turned into a Double, the conversion throws before
                    ' PreencheDadosFormulario starts, and the catch below logs it.
                    PreencheDadosFormulario(row("Código").ToString())
                End If
            End If
        Catch ex As Exception
            ' Errors are only logged here. A conversion failure or a missing Código column leaves
            ' the editors as they were, with no message to the user.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
