' Supports the product registration form's product list and grid setup. CarregaListaProduto loads
' products for the current store and search criteria into the product grid and shows the row
' count. PosicionaPontoLista searches only the rows already loaded, so it can find a code only
' after a load. CriaColunasGrids defines the columns of every grid on the form through
' CriaColunaGridGeral. The remaining methods apply the stock/service/production checkbox rules,
' open the group/subgroup selection dialog through the shared FormularioSolicitadoPadrao value,
' and record a chosen image path in novaImagemProduto.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports Newtonsoft.Json


Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Selects and focuses the first product row whose "Código" cell text equals the given code. A
    ''' non-numeric code, an empty grid or a code with no matching row leaves the focus where it is.
    ''' The match compares strings, so a code of "007" does not match a cell that shows 7.
    ''' </summary>
    Private Sub PosicionaPontoLista(ByVal CodigoProdutoLista As String)
        Try
            If (IsNumeric(CodigoProdutoLista)) Then

                ' The loop uses positions 0 to RowCount - 1 as row handles. For example, with 3
                ' rows it checks handles 0, 1 and 2.
                If grdViewProdutos.RowCount > 0 Then
                    Dim Contador As Integer
                    For Contador = 0 To grdViewProdutos.RowCount - 1

                        ' The column is read by its field name "Código", which CriaColunasGrids
                        ' declares for the product grid. Renaming that column there would break
                        ' this lookup. Any exception raised while reading a cell ends the search
                        ' and goes to the handler below.
                        If grdViewProdutos.GetRowCellValue(Contador, "Código").ToString = CodigoProdutoLista Then
                            ' SelectRow highlights the row and FocusedRowHandle makes it the
                            ' current row, so both are set. Exit For stops at the first match, so
                            ' if a code appears twice, the earlier row wins.
                            grdViewProdutos.SelectRow(Contador)
                            grdViewProdutos.FocusedRowHandle = Contador
                            Exit For
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            ' The error is logged with the Err number, its description and the exception, and is
            ' not rethrown. The caller carries on with the focus unchanged.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the product grid from Produto.ConsultaProduto, passing the three search arguments
    ''' through unchanged. The form's store identifier is set on Produto before the query is issued.
    ''' </summary>
    Private Sub CarregaListaProduto(ByVal CampoProcura As Boolean, ByVal campoTabela As String, ByVal CriterioProcura As String)
        Try
            Produto.IdLojaCadastro = Idloja
            ' Assigning a new DataSource replaces whatever the grid showed before. Any previous
            ' focus is not restored here, which is why PosicionaPontoLista exists to position a
            ' row afterwards.
            grdControlProdutos.DataSource = Produto.ConsultaProduto(CampoProcura, campoTabela, CriterioProcura)
            ' The columns are fitted again after binding, because CriaColunasGrids fits them while
            ' the grid has no data.
            grdViewProdutos.BestFitColumns()
            ' Uses the row count the view reports after binding. For example, 25 returned products
            ' give the caption "Total Registro: 25".
            lblTotalProduto.Caption = "Total Registro: " & CStr(grdViewProdutos.RowCount)
        Catch ex As Exception
            ' Errors in the query or binding are only logged, so the grid can keep its previous
            ' source and the caption its previous total.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Declares the columns of every grid on the form with one CriaColunaGridGeral call per column,
    ''' passing view, control, field name, format type, format string and a long run of positional
    ''' flags. The third argument is True only on the first call for each grid and False on the
    ''' rest. Keep that pattern when adding columns, and keep each column's arguments aligned,
    ''' because only their position gives them meaning.
    ''' </summary>
    Private Sub CriaColunasGrids()
        Try
            'declara grid com produtos
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            ' "{0:c2}" shows the price as currency with two decimals in the current culture. For
            ' example, 12.5 displays as the local form of 12.50.
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Preço Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Und Venda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Setor Impressão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Data Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Produção", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewProdutos, Me.grdControlProdutos, False, "Ecommerce", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")


            ' This fit happens before any data is bound, so it sizes the columns by their captions
            ' only.
            Me.grdViewProdutos.BestFitColumns()

            'declara grid dos itens da ficha montada
            CriaColunaGridGeral(Me.grdViewMontagem, Me.grdControlMontagem, True, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewMontagem, Me.grdControlMontagem, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewMontagem, Me.grdControlMontagem, False, "Data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            Me.grdViewMontagem.BestFitColumns()

            '' nova montagem pizza
            CriaColunaGridGeral(Me.grdViewComboSubGrupoPrincipal, Me.grdControlComboSubGrupoPrincipal, True, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewComboSubGrupoPrincipal, Me.grdControlComboSubGrupoPrincipal, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewComboSubGrupoPrincipal, Me.grdControlComboSubGrupoPrincipal, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewComboSubGrupoPrincipal, Me.grdControlComboSubGrupoPrincipal, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            Me.grdViewComboSubGrupoPrincipal.BestFitColumns()

            ' The optional combo subgroup grid repeats the main grid's columns, except that it has
            ' no quantity column.
            CriaColunaGridGeral(Me.grdViewComboSubgrupoOpcional, Me.grdControlComboSubGrupoOpcional, True, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewComboSubgrupoOpcional, Me.grdControlComboSubGrupoOpcional, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewComboSubgrupoOpcional, Me.grdControlComboSubGrupoOpcional, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            Me.grdViewComboSubgrupoOpcional.BestFitColumns()

            '' nova area de fornecedor

            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, False, "Razão Social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, False, "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, False, "Código Referência", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            ' "Fator" is numeric but has no format string, so it shows with the grid's default
            ' numeric display.
            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewFornecedor, Me.grdControlFornecedor, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")

            Me.grdViewFornecedor.BestFitColumns()

            '' nova area tabela preco
            CriaColunaGridGeral(Me.grdViewTabelaPreco, Me.grdControlTabelaPreco, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewTabelaPreco, Me.grdControlTabelaPreco, False, "Tabela", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewTabelaPreco, Me.grdControlTabelaPreco, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            CriaColunaGridGeral(Me.grdViewTabelaPreco, Me.grdControlTabelaPreco, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")

            '' ADICIONA NOVA AREA CONTROLE DE PREÇO MARKUP
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMarkup, Me.grdControlMarkup, True, "Setor Markup", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", False, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", , True)
            ' "{0:p4}" is a percent format, which multiplies by 100. A stored 0.125 therefore
            ' displays as 12.5000 % with culture-dependent separators, so the values must be kept
            ' as fractions.
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMarkup, Me.grdControlMarkup, False, "%", DevExpress.Utils.FormatType.Numeric, False, True, "{0:p4}", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            ' "Valor" passes True in the ninth position, as does "Total" in the assembled grid
            ' below. All other columns in the markup grid pass False there.
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMarkup, Me.grdControlMarkup, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMarkup, Me.grdControlMarkup, False, "Setor", DevExpress.Utils.FormatType.None, False, True, "", False, True, False, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            Me.grdViewMarkup.BestFitColumns()

            'declara grid dos itens da ficha montada
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMontado, Me.grdControlMontado, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count)
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMontado, Me.grdControlMontado, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMontado, Me.grdControlMontado, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMontado, Me.grdControlMontado, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMontado, Me.grdControlMontado, False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            ' "Total" is currency-formatted with "{0:c2}" like "V.Unitário", and carries the same
            ' ninth-position True as "Valor" in the markup grid.
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewMontado, Me.grdControlMontado, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "")
            Me.grdViewMontado.BestFitColumns()


            ''PIZZA COM ADICIONAIS E BORDAS
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewPizzaMontagem, Me.grdControlPizzaMontagem, True, "subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubGrupo")
            Me.grdViewPizzaMontagem.BestFitColumns()

            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewPizzaAdicionais, Me.grdControlPizzaAdicionais, True, "subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubGrupo")
            Me.grdViewPizzaAdicionais.BestFitColumns()

            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewPizzaBorda, Me.grdControlPizzaBorda, True, "subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubGrupo")
            Me.grdViewPizzaBorda.BestFitColumns()

            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewPizzaMassa, Me.grdControlPizzaMassa, True, "subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubGrupo")
            Me.grdViewPizzaMassa.BestFitColumns()

            ' CRIA OS CAMPOS DO GRID DE TAMANHOS 
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewTamanhos, Me.grdControlTamanhos, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "id")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewTamanhos, Me.grdControlTamanhos, False, "codigo_mult", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewTamanhos, Me.grdControlTamanhos, False, "descricao_mult", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição")
            MdlFuncoesGerais.CriaColunaGridGeral(Me.grdViewTamanhos, Me.grdControlTamanhos, False, "titulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Título")
            Me.grdViewTamanhos.BestFitColumns()


        Catch ex As Exception
            ' An exception in any call skips every call after it, so later grids would get no
            ' columns. The error is only logged.
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Passes the requested sector to the selection dialog through the shared
    ''' FormularioSolicitadoPadrao. That value is set before the dialog opens and cleared to an
    ''' empty string after ShowDialog returns.
    ''' </summary>
    Private Sub AbreFormGrupoSubGrupoConsulta(ByVal SetorCarregaLista As String)
        Try
            FormularioSolicitadoPadrao = SetorCarregaLista
            ' ShowDialog blocks until the dialog closes, so the shared value stays set only while
            ' the dialog is open. Later openings of the dialog therefore do not see a stale
            ' sector.
            frm_selecao_grupo_subgrupo.ShowDialog()
            FormularioSolicitadoPadrao = ""
            ' The subgroup combo is reloaded after the dialog closes, so it reflects the data as
            ' it stands at that moment.
            CarregaSubGrupoCombo()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the stock, production and service checkboxes consistent and enables the ISS and
    ''' service sub-flag controls. Estoque is True when called for the stock box and False for the
    ''' service box. For example, calling with False while service is checked clears stock and
    ''' production and enables both ISS fields and the three sub-flags.
    ''' </summary>
    Private Sub RegraNegocioCheckBox(ByVal Estoque As Boolean)
        Try
            ' The ISS controls start disabled here, so the service branch below is the only path
            ' that can leave them enabled.
            txtCodigoIssFederal.Enabled = False
            btnAdicionaIssFederal.Enabled = False
            txtCodigoIssMunicipal.Enabled = False
            btnAdicionaIssMunicipal.Enabled = False
            If Estoque = True Then '' se quer marca o produto como estoque desmarca serviço

                If chkEstoque.Checked = True Then
                    chkServico.Checked = False
                    txtCodigoIssFederal.Enabled = False
                    btnAdicionaIssFederal.Enabled = False
                    txtCodigoIssMunicipal.Enabled = False
                    btnAdicionaIssMunicipal.Enabled = False
                End If
            Else

                ' Service excludes both stock and production. Production is cleared here, so the
                ' production check below cannot undo this branch.
                If chkServico.Checked = True Then
                    chkEstoque.Checked = False
                    chkProducao.Checked = False

                    txtCodigoIssFederal.Enabled = True
                    btnAdicionaIssFederal.Enabled = True
                    txtCodigoIssMunicipal.Enabled = True
                    btnAdicionaIssMunicipal.Enabled = True
                End If
            End If

            ' When production is checked, it overrides service on either path. For example,
            ' calling with True while production and service are both checked clears service, and
            ' the block below then disables and unchecks the three sub-flags.
            If chkProducao.Checked = True Then '' cria um controle aqui para habilitar o servico somente manualmente
                chkServico.Checked = False
                txtCodigoIssFederal.Enabled = False
                btnAdicionaIssFederal.Enabled = False
                txtCodigoIssMunicipal.Enabled = False
                btnAdicionaIssMunicipal.Enabled = False
            End If


            ' The sub-flags follow the final state of the service box, whatever the path above.
            If chkServico.Checked = True Then
                chkServicoGw.Enabled = True
                chkSoftwareGw.Enabled = True
                chkSoftwareCobrado.Enabled = True
            Else

                ' Each sub-flag is unchecked as well as disabled, so no hidden checked value
                ' remains once service is off.
                chkServicoGw.Enabled = False
                chkServicoGw.Checked = False

                chkSoftwareGw.Enabled = False
                chkSoftwareGw.Checked = False

                chkSoftwareCobrado.Enabled = False
                chkSoftwareCobrado.Checked = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an image file, shows it in pctImagem and stores its path in
    ''' novaImagemProduto. The path is cleared first, so cancelling the dialog also discards any
    ''' path chosen earlier.
    ''' </summary>
    Private Sub AbrirImagem()
        Try

            novaImagemProduto = ""
            Dim myStream As Stream = Nothing
            Dim openFileDialog1 As New OpenFileDialog()

            ' The filter has a single description/pattern pair covering the BMP, JPG, GIF, PNG and
            ' TIFF extensions.
            openFileDialog1.Filter = "Images (*.BMP;*.JPG;*.GIF,*.PNG,*.TIFF)|*.BMP;*.JPG;*.GIF;*.PNG;*.TIFF"
            openFileDialog1.FilterIndex = 2
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so relative paths used elsewhere are not affected by where the user browsed.
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    ' The path is stored before LoadAsync starts. LoadAsync loads in the
                    ' background, so a file that cannot be decoded is not reported to this Catch,
                    ' and the path stays stored.
                    If IO.File.Exists(openFileDialog1.FileName) Then
                        novaImagemProduto = openFileDialog1.FileName
                        pctImagem.LoadAsync(openFileDialog1.FileName)
                    End If


                Catch Ex As Exception
                    ' An exception while checking the file or starting the load clears the stored
                    ' path again, so the caller sees an empty string.
                    novaImagemProduto = ""
                Finally
                End Try
            End If

        Catch ex As Exception

        End Try
    End Sub




End Class
